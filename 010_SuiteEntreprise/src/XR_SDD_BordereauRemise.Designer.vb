Partial Class XR_SDD_BordereauRemise
    Inherits DevExpress.XtraReports.UI.XtraReport

    'REMARQUE : la procédure suivante est requise par le Concepteur d'états XtraReport
    'Elle peut être modifiée à l'aide du Concepteur d'états XtraReport.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.lblMotif = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblMontant = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblIBAN = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblReference = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblBICDeLaBanque = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDestinataire = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeader1 = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.lblReferenceRemise = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblReferenceRemise_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDateDExecution = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDateDExecution_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblNombreDEuroprelevementsSEPA = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblNombreDEuroprelevementsSEPA_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblMontantDeLaRemiseEUR_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblMontantDeLaRemiseEUR = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblRemettant = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblRemettant_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblContact = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblContact_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTelContact = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTelContact_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblFax = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblFax_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblSiret = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblSiret_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblUltimate = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblUltimate_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblBanque = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblBanque_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblIBANSociete = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblIBANSociete_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDeviseDuCompte = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDeviseDuCompte_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDomiciliation = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDomiciliation_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text16 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text12 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text11 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeaderDomiciliation = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTitre = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.Text31 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeaderUltimate = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupHeaderSiret = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupHeaderFax = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupHeaderTel = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupHeaderContact = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupHeaderRemettant = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupHeaderEnTete = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.lblReferenceMandat = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDateSignature = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblCodeDestinataire = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblHeaderEtat = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox()
        Me.DetailReportSautDePage = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailSautDePage = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrPageBreak1 = New DevExpress.XtraReports.UI.XRPageBreak()
        Me.DetailReportOperation = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailOperation = New DevExpress.XtraReports.UI.DetailBand()
        Me.lblReferenceMandat_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDateSignature_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDEST_CODE = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblCreancierFinal = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblEtat = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeaderICS = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.lblICS = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblICS_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrCrossBandBox2 = New DevExpress.XtraReports.UI.XRCrossBandBox()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Height = 0
        Me.Detail.Name = "Detail"
        '
        'lblMotif
        '
        Me.lblMotif.BackColor = System.Drawing.Color.Transparent
        Me.lblMotif.BorderColor = System.Drawing.Color.Transparent
        Me.lblMotif.CanGrow = False
        Me.lblMotif.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblMotif.ForeColor = System.Drawing.Color.Black
        Me.lblMotif.Location = New System.Drawing.Point(408, 17)
        Me.lblMotif.Multiline = True
        Me.lblMotif.Name = "lblMotif"
        Me.lblMotif.Size = New System.Drawing.Size(158, 13)
        Me.lblMotif.StylePriority.UseBackColor = False
        Me.lblMotif.StylePriority.UseBorderColor = False
        Me.lblMotif.Text = "-"
        Me.lblMotif.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblMontant
        '
        Me.lblMontant.BackColor = System.Drawing.Color.Transparent
        Me.lblMontant.BorderColor = System.Drawing.Color.Transparent
        Me.lblMontant.CanGrow = False
        Me.lblMontant.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblMontant.ForeColor = System.Drawing.Color.Black
        Me.lblMontant.Location = New System.Drawing.Point(567, 0)
        Me.lblMontant.Name = "lblMontant"
        Me.lblMontant.Size = New System.Drawing.Size(98, 13)
        Me.lblMontant.StylePriority.UseBackColor = False
        Me.lblMontant.StylePriority.UseBorderColor = False
        Me.lblMontant.StylePriority.UseTextAlignment = False
        Me.lblMontant.Text = "Montant"
        Me.lblMontant.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblIBAN
        '
        Me.lblIBAN.BackColor = System.Drawing.Color.Transparent
        Me.lblIBAN.BorderColor = System.Drawing.Color.Transparent
        Me.lblIBAN.CanGrow = False
        Me.lblIBAN.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblIBAN.ForeColor = System.Drawing.Color.Black
        Me.lblIBAN.Location = New System.Drawing.Point(167, 0)
        Me.lblIBAN.Name = "lblIBAN"
        Me.lblIBAN.Size = New System.Drawing.Size(240, 13)
        Me.lblIBAN.StylePriority.UseBackColor = False
        Me.lblIBAN.StylePriority.UseBorderColor = False
        Me.lblIBAN.Text = "IBAN"
        Me.lblIBAN.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblReference
        '
        Me.lblReference.BackColor = System.Drawing.Color.Transparent
        Me.lblReference.BorderColor = System.Drawing.Color.Transparent
        Me.lblReference.CanGrow = False
        Me.lblReference.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblReference.ForeColor = System.Drawing.Color.Black
        Me.lblReference.Location = New System.Drawing.Point(408, 0)
        Me.lblReference.Name = "lblReference"
        Me.lblReference.Size = New System.Drawing.Size(158, 13)
        Me.lblReference.StylePriority.UseBackColor = False
        Me.lblReference.StylePriority.UseBorderColor = False
        Me.lblReference.Text = "Référence"
        Me.lblReference.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBICDeLaBanque
        '
        Me.lblBICDeLaBanque.BackColor = System.Drawing.Color.Transparent
        Me.lblBICDeLaBanque.BorderColor = System.Drawing.Color.Transparent
        Me.lblBICDeLaBanque.CanGrow = False
        Me.lblBICDeLaBanque.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBICDeLaBanque.ForeColor = System.Drawing.Color.Black
        Me.lblBICDeLaBanque.Location = New System.Drawing.Point(167, 17)
        Me.lblBICDeLaBanque.Name = "lblBICDeLaBanque"
        Me.lblBICDeLaBanque.Size = New System.Drawing.Size(240, 13)
        Me.lblBICDeLaBanque.StylePriority.UseBackColor = False
        Me.lblBICDeLaBanque.StylePriority.UseBorderColor = False
        Me.lblBICDeLaBanque.Text = "BIC de la Banque"
        Me.lblBICDeLaBanque.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDestinataire
        '
        Me.lblDestinataire.BackColor = System.Drawing.Color.Transparent
        Me.lblDestinataire.BorderColor = System.Drawing.Color.Transparent
        Me.lblDestinataire.CanGrow = False
        Me.lblDestinataire.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDestinataire.ForeColor = System.Drawing.Color.Black
        Me.lblDestinataire.Location = New System.Drawing.Point(2, 0)
        Me.lblDestinataire.Name = "lblDestinataire"
        Me.lblDestinataire.Size = New System.Drawing.Size(164, 25)
        Me.lblDestinataire.StylePriority.UseBackColor = False
        Me.lblDestinataire.StylePriority.UseBorderColor = False
        Me.lblDestinataire.StylePriority.UseTextAlignment = False
        Me.lblDestinataire.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblReferenceRemise, Me.lblReferenceRemise_Value, Me.lblDateDExecution, Me.lblDateDExecution_Value, Me.lblNombreDEuroprelevementsSEPA, Me.lblNombreDEuroprelevementsSEPA_Value, Me.lblMontantDeLaRemiseEUR_Value, Me.lblMontantDeLaRemiseEUR})
        Me.GroupHeader1.Height = 78
        Me.GroupHeader1.Level = 2
        Me.GroupHeader1.Name = "GroupHeader1"
        Me.GroupHeader1.RepeatEveryPage = True
        '
        'lblReferenceRemise
        '
        Me.lblReferenceRemise.BackColor = System.Drawing.Color.Transparent
        Me.lblReferenceRemise.BorderColor = System.Drawing.Color.Transparent
        Me.lblReferenceRemise.CanGrow = False
        Me.lblReferenceRemise.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblReferenceRemise.ForeColor = System.Drawing.Color.Black
        Me.lblReferenceRemise.Location = New System.Drawing.Point(0, 17)
        Me.lblReferenceRemise.Name = "lblReferenceRemise"
        Me.lblReferenceRemise.Size = New System.Drawing.Size(175, 15)
        Me.lblReferenceRemise.StylePriority.UseBackColor = False
        Me.lblReferenceRemise.StylePriority.UseBorderColor = False
        Me.lblReferenceRemise.Text = "Référence remise :"
        Me.lblReferenceRemise.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblReferenceRemise_Value
        '
        Me.lblReferenceRemise_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblReferenceRemise_Value.BorderColor = System.Drawing.Color.Transparent
        Me.lblReferenceRemise_Value.CanGrow = False
        Me.lblReferenceRemise_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblReferenceRemise_Value.ForeColor = System.Drawing.Color.Black
        Me.lblReferenceRemise_Value.Location = New System.Drawing.Point(183, 17)
        Me.lblReferenceRemise_Value.Name = "lblReferenceRemise_Value"
        Me.lblReferenceRemise_Value.Size = New System.Drawing.Size(483, 15)
        Me.lblReferenceRemise_Value.StylePriority.UseBackColor = False
        Me.lblReferenceRemise_Value.StylePriority.UseBorderColor = False
        Me.lblReferenceRemise_Value.Text = "Référence remise"
        Me.lblReferenceRemise_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDateDExecution
        '
        Me.lblDateDExecution.BackColor = System.Drawing.Color.Transparent
        Me.lblDateDExecution.BorderColor = System.Drawing.Color.Transparent
        Me.lblDateDExecution.CanGrow = False
        Me.lblDateDExecution.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDateDExecution.ForeColor = System.Drawing.Color.Black
        Me.lblDateDExecution.Location = New System.Drawing.Point(0, 0)
        Me.lblDateDExecution.Name = "lblDateDExecution"
        Me.lblDateDExecution.Size = New System.Drawing.Size(175, 15)
        Me.lblDateDExecution.StylePriority.UseBackColor = False
        Me.lblDateDExecution.StylePriority.UseBorderColor = False
        Me.lblDateDExecution.Text = "Date d'exécution :"
        Me.lblDateDExecution.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDateDExecution_Value
        '
        Me.lblDateDExecution_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblDateDExecution_Value.BorderColor = System.Drawing.Color.Transparent
        Me.lblDateDExecution_Value.CanGrow = False
        Me.lblDateDExecution_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDateDExecution_Value.ForeColor = System.Drawing.Color.Black
        Me.lblDateDExecution_Value.Location = New System.Drawing.Point(183, 0)
        Me.lblDateDExecution_Value.Name = "lblDateDExecution_Value"
        Me.lblDateDExecution_Value.Size = New System.Drawing.Size(483, 15)
        Me.lblDateDExecution_Value.StylePriority.UseBackColor = False
        Me.lblDateDExecution_Value.StylePriority.UseBorderColor = False
        Me.lblDateDExecution_Value.Text = "Date d'exécution"
        Me.lblDateDExecution_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNombreDEuroprelevementsSEPA
        '
        Me.lblNombreDEuroprelevementsSEPA.BackColor = System.Drawing.Color.Transparent
        Me.lblNombreDEuroprelevementsSEPA.BorderColor = System.Drawing.Color.Transparent
        Me.lblNombreDEuroprelevementsSEPA.CanGrow = False
        Me.lblNombreDEuroprelevementsSEPA.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNombreDEuroprelevementsSEPA.ForeColor = System.Drawing.Color.Black
        Me.lblNombreDEuroprelevementsSEPA.Location = New System.Drawing.Point(0, 42)
        Me.lblNombreDEuroprelevementsSEPA.Name = "lblNombreDEuroprelevementsSEPA"
        Me.lblNombreDEuroprelevementsSEPA.Size = New System.Drawing.Size(181, 15)
        Me.lblNombreDEuroprelevementsSEPA.StylePriority.UseBackColor = False
        Me.lblNombreDEuroprelevementsSEPA.StylePriority.UseBorderColor = False
        Me.lblNombreDEuroprelevementsSEPA.Text = "Nombre de prélèvements SEPA :"
        Me.lblNombreDEuroprelevementsSEPA.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNombreDEuroprelevementsSEPA_Value
        '
        Me.lblNombreDEuroprelevementsSEPA_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblNombreDEuroprelevementsSEPA_Value.BorderColor = System.Drawing.Color.Transparent
        Me.lblNombreDEuroprelevementsSEPA_Value.CanGrow = False
        Me.lblNombreDEuroprelevementsSEPA_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNombreDEuroprelevementsSEPA_Value.ForeColor = System.Drawing.Color.Black
        Me.lblNombreDEuroprelevementsSEPA_Value.Location = New System.Drawing.Point(183, 42)
        Me.lblNombreDEuroprelevementsSEPA_Value.Name = "lblNombreDEuroprelevementsSEPA_Value"
        Me.lblNombreDEuroprelevementsSEPA_Value.Size = New System.Drawing.Size(483, 15)
        Me.lblNombreDEuroprelevementsSEPA_Value.StylePriority.UseBackColor = False
        Me.lblNombreDEuroprelevementsSEPA_Value.StylePriority.UseBorderColor = False
        Me.lblNombreDEuroprelevementsSEPA_Value.Text = "Nombre de prélèvements SEPA"
        Me.lblNombreDEuroprelevementsSEPA_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblMontantDeLaRemiseEUR_Value
        '
        Me.lblMontantDeLaRemiseEUR_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblMontantDeLaRemiseEUR_Value.BorderColor = System.Drawing.Color.Transparent
        Me.lblMontantDeLaRemiseEUR_Value.CanGrow = False
        Me.lblMontantDeLaRemiseEUR_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblMontantDeLaRemiseEUR_Value.ForeColor = System.Drawing.Color.Black
        Me.lblMontantDeLaRemiseEUR_Value.Location = New System.Drawing.Point(183, 58)
        Me.lblMontantDeLaRemiseEUR_Value.Name = "lblMontantDeLaRemiseEUR_Value"
        Me.lblMontantDeLaRemiseEUR_Value.Size = New System.Drawing.Size(483, 15)
        Me.lblMontantDeLaRemiseEUR_Value.StylePriority.UseBackColor = False
        Me.lblMontantDeLaRemiseEUR_Value.StylePriority.UseBorderColor = False
        Me.lblMontantDeLaRemiseEUR_Value.Text = "Montant de la remise (EUR)"
        Me.lblMontantDeLaRemiseEUR_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblMontantDeLaRemiseEUR
        '
        Me.lblMontantDeLaRemiseEUR.BackColor = System.Drawing.Color.Transparent
        Me.lblMontantDeLaRemiseEUR.BorderColor = System.Drawing.Color.Transparent
        Me.lblMontantDeLaRemiseEUR.CanGrow = False
        Me.lblMontantDeLaRemiseEUR.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblMontantDeLaRemiseEUR.ForeColor = System.Drawing.Color.Black
        Me.lblMontantDeLaRemiseEUR.Location = New System.Drawing.Point(0, 58)
        Me.lblMontantDeLaRemiseEUR.Name = "lblMontantDeLaRemiseEUR"
        Me.lblMontantDeLaRemiseEUR.Size = New System.Drawing.Size(175, 15)
        Me.lblMontantDeLaRemiseEUR.StylePriority.UseBackColor = False
        Me.lblMontantDeLaRemiseEUR.StylePriority.UseBorderColor = False
        Me.lblMontantDeLaRemiseEUR.Text = "Montant de la remise (EUR) :"
        Me.lblMontantDeLaRemiseEUR.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRemettant
        '
        Me.lblRemettant.BackColor = System.Drawing.Color.Transparent
        Me.lblRemettant.BorderColor = System.Drawing.Color.Transparent
        Me.lblRemettant.CanGrow = False
        Me.lblRemettant.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblRemettant.ForeColor = System.Drawing.Color.Black
        Me.lblRemettant.Location = New System.Drawing.Point(0, 0)
        Me.lblRemettant.Name = "lblRemettant"
        Me.lblRemettant.Size = New System.Drawing.Size(175, 15)
        Me.lblRemettant.StylePriority.UseBackColor = False
        Me.lblRemettant.StylePriority.UseBorderColor = False
        Me.lblRemettant.Text = "Remettant :"
        Me.lblRemettant.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRemettant_Value
        '
        Me.lblRemettant_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblRemettant_Value.BorderColor = System.Drawing.Color.Transparent
        Me.lblRemettant_Value.CanGrow = False
        Me.lblRemettant_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblRemettant_Value.ForeColor = System.Drawing.Color.Black
        Me.lblRemettant_Value.Location = New System.Drawing.Point(183, 0)
        Me.lblRemettant_Value.Name = "lblRemettant_Value"
        Me.lblRemettant_Value.Size = New System.Drawing.Size(483, 15)
        Me.lblRemettant_Value.StylePriority.UseBackColor = False
        Me.lblRemettant_Value.StylePriority.UseBorderColor = False
        Me.lblRemettant_Value.Text = "Remettant"
        Me.lblRemettant_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblContact
        '
        Me.lblContact.BackColor = System.Drawing.Color.Transparent
        Me.lblContact.BorderColor = System.Drawing.Color.Transparent
        Me.lblContact.CanGrow = False
        Me.lblContact.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblContact.ForeColor = System.Drawing.Color.Black
        Me.lblContact.Location = New System.Drawing.Point(183, 0)
        Me.lblContact.Name = "lblContact"
        Me.lblContact.Size = New System.Drawing.Size(67, 15)
        Me.lblContact.StylePriority.UseBackColor = False
        Me.lblContact.StylePriority.UseBorderColor = False
        Me.lblContact.Text = "Contact :"
        Me.lblContact.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblContact_Value
        '
        Me.lblContact_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblContact_Value.BorderColor = System.Drawing.Color.Transparent
        Me.lblContact_Value.CanGrow = False
        Me.lblContact_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblContact_Value.ForeColor = System.Drawing.Color.Black
        Me.lblContact_Value.Location = New System.Drawing.Point(250, 0)
        Me.lblContact_Value.Name = "lblContact_Value"
        Me.lblContact_Value.Size = New System.Drawing.Size(417, 15)
        Me.lblContact_Value.StylePriority.UseBackColor = False
        Me.lblContact_Value.StylePriority.UseBorderColor = False
        Me.lblContact_Value.Text = "-"
        Me.lblContact_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblTelContact
        '
        Me.lblTelContact.BackColor = System.Drawing.Color.Transparent
        Me.lblTelContact.BorderColor = System.Drawing.Color.Transparent
        Me.lblTelContact.CanGrow = False
        Me.lblTelContact.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblTelContact.ForeColor = System.Drawing.Color.Black
        Me.lblTelContact.Location = New System.Drawing.Point(183, 0)
        Me.lblTelContact.Name = "lblTelContact"
        Me.lblTelContact.Size = New System.Drawing.Size(67, 15)
        Me.lblTelContact.StylePriority.UseBackColor = False
        Me.lblTelContact.StylePriority.UseBorderColor = False
        Me.lblTelContact.Text = "Tél. :"
        Me.lblTelContact.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblTelContact_Value
        '
        Me.lblTelContact_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblTelContact_Value.BorderColor = System.Drawing.Color.Transparent
        Me.lblTelContact_Value.CanGrow = False
        Me.lblTelContact_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblTelContact_Value.ForeColor = System.Drawing.Color.Black
        Me.lblTelContact_Value.Location = New System.Drawing.Point(250, 0)
        Me.lblTelContact_Value.Name = "lblTelContact_Value"
        Me.lblTelContact_Value.Size = New System.Drawing.Size(417, 15)
        Me.lblTelContact_Value.StylePriority.UseBackColor = False
        Me.lblTelContact_Value.StylePriority.UseBorderColor = False
        Me.lblTelContact_Value.Text = "-"
        Me.lblTelContact_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblFax
        '
        Me.lblFax.BackColor = System.Drawing.Color.Transparent
        Me.lblFax.BorderColor = System.Drawing.Color.Transparent
        Me.lblFax.CanGrow = False
        Me.lblFax.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblFax.ForeColor = System.Drawing.Color.Black
        Me.lblFax.Location = New System.Drawing.Point(183, 0)
        Me.lblFax.Name = "lblFax"
        Me.lblFax.Size = New System.Drawing.Size(67, 15)
        Me.lblFax.StylePriority.UseBackColor = False
        Me.lblFax.StylePriority.UseBorderColor = False
        Me.lblFax.Text = "Fax :"
        Me.lblFax.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblFax_Value
        '
        Me.lblFax_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblFax_Value.BorderColor = System.Drawing.Color.Transparent
        Me.lblFax_Value.CanGrow = False
        Me.lblFax_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblFax_Value.ForeColor = System.Drawing.Color.Black
        Me.lblFax_Value.Location = New System.Drawing.Point(250, 0)
        Me.lblFax_Value.Name = "lblFax_Value"
        Me.lblFax_Value.Size = New System.Drawing.Size(417, 15)
        Me.lblFax_Value.StylePriority.UseBackColor = False
        Me.lblFax_Value.StylePriority.UseBorderColor = False
        Me.lblFax_Value.Text = "-"
        Me.lblFax_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSiret
        '
        Me.lblSiret.BackColor = System.Drawing.Color.Transparent
        Me.lblSiret.BorderColor = System.Drawing.Color.Transparent
        Me.lblSiret.CanGrow = False
        Me.lblSiret.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSiret.ForeColor = System.Drawing.Color.Black
        Me.lblSiret.Location = New System.Drawing.Point(0, 0)
        Me.lblSiret.Name = "lblSiret"
        Me.lblSiret.Size = New System.Drawing.Size(175, 15)
        Me.lblSiret.StylePriority.UseBackColor = False
        Me.lblSiret.StylePriority.UseBorderColor = False
        Me.lblSiret.Text = "SIRET :"
        Me.lblSiret.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSiret_Value
        '
        Me.lblSiret_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblSiret_Value.BorderColor = System.Drawing.Color.Transparent
        Me.lblSiret_Value.CanGrow = False
        Me.lblSiret_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSiret_Value.ForeColor = System.Drawing.Color.Black
        Me.lblSiret_Value.Location = New System.Drawing.Point(183, 0)
        Me.lblSiret_Value.Name = "lblSiret_Value"
        Me.lblSiret_Value.Size = New System.Drawing.Size(483, 15)
        Me.lblSiret_Value.StylePriority.UseBackColor = False
        Me.lblSiret_Value.StylePriority.UseBorderColor = False
        Me.lblSiret_Value.Text = "-"
        Me.lblSiret_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblUltimate
        '
        Me.lblUltimate.BackColor = System.Drawing.Color.Transparent
        Me.lblUltimate.BorderColor = System.Drawing.Color.Transparent
        Me.lblUltimate.CanGrow = False
        Me.lblUltimate.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblUltimate.ForeColor = System.Drawing.Color.Black
        Me.lblUltimate.Location = New System.Drawing.Point(0, 0)
        Me.lblUltimate.Name = "lblUltimate"
        Me.lblUltimate.Size = New System.Drawing.Size(175, 15)
        Me.lblUltimate.StylePriority.UseBackColor = False
        Me.lblUltimate.StylePriority.UseBorderColor = False
        Me.lblUltimate.Text = "Donneur d'ordre initial :"
        Me.lblUltimate.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.lblUltimate.Visible = False
        '
        'lblUltimate_Value
        '
        Me.lblUltimate_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblUltimate_Value.BorderColor = System.Drawing.Color.Transparent
        Me.lblUltimate_Value.CanGrow = False
        Me.lblUltimate_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblUltimate_Value.ForeColor = System.Drawing.Color.Black
        Me.lblUltimate_Value.Location = New System.Drawing.Point(183, 0)
        Me.lblUltimate_Value.Name = "lblUltimate_Value"
        Me.lblUltimate_Value.Size = New System.Drawing.Size(483, 15)
        Me.lblUltimate_Value.StylePriority.UseBackColor = False
        Me.lblUltimate_Value.StylePriority.UseBorderColor = False
        Me.lblUltimate_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.lblUltimate_Value.Visible = False
        '
        'lblBanque
        '
        Me.lblBanque.BackColor = System.Drawing.Color.Transparent
        Me.lblBanque.BorderColor = System.Drawing.Color.Transparent
        Me.lblBanque.CanGrow = False
        Me.lblBanque.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblBanque.ForeColor = System.Drawing.Color.Black
        Me.lblBanque.Location = New System.Drawing.Point(0, 17)
        Me.lblBanque.Name = "lblBanque"
        Me.lblBanque.Size = New System.Drawing.Size(175, 15)
        Me.lblBanque.StylePriority.UseBackColor = False
        Me.lblBanque.StylePriority.UseBorderColor = False
        Me.lblBanque.Text = "Banque :"
        Me.lblBanque.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBanque_Value
        '
        Me.lblBanque_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblBanque_Value.BorderColor = System.Drawing.Color.Transparent
        Me.lblBanque_Value.CanGrow = False
        Me.lblBanque_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblBanque_Value.ForeColor = System.Drawing.Color.Black
        Me.lblBanque_Value.Location = New System.Drawing.Point(183, 17)
        Me.lblBanque_Value.Name = "lblBanque_Value"
        Me.lblBanque_Value.Size = New System.Drawing.Size(483, 15)
        Me.lblBanque_Value.StylePriority.UseBackColor = False
        Me.lblBanque_Value.StylePriority.UseBorderColor = False
        Me.lblBanque_Value.Text = "Banque"
        Me.lblBanque_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblIBANSociete
        '
        Me.lblIBANSociete.BackColor = System.Drawing.Color.Transparent
        Me.lblIBANSociete.BorderColor = System.Drawing.Color.Transparent
        Me.lblIBANSociete.CanGrow = False
        Me.lblIBANSociete.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblIBANSociete.ForeColor = System.Drawing.Color.Black
        Me.lblIBANSociete.Location = New System.Drawing.Point(0, 33)
        Me.lblIBANSociete.Name = "lblIBANSociete"
        Me.lblIBANSociete.Size = New System.Drawing.Size(175, 15)
        Me.lblIBANSociete.StylePriority.UseBackColor = False
        Me.lblIBANSociete.StylePriority.UseBorderColor = False
        Me.lblIBANSociete.Text = "IBAN :"
        Me.lblIBANSociete.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblIBANSociete_Value
        '
        Me.lblIBANSociete_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblIBANSociete_Value.BorderColor = System.Drawing.Color.Transparent
        Me.lblIBANSociete_Value.CanGrow = False
        Me.lblIBANSociete_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblIBANSociete_Value.ForeColor = System.Drawing.Color.Black
        Me.lblIBANSociete_Value.Location = New System.Drawing.Point(183, 33)
        Me.lblIBANSociete_Value.Name = "lblIBANSociete_Value"
        Me.lblIBANSociete_Value.Size = New System.Drawing.Size(483, 15)
        Me.lblIBANSociete_Value.StylePriority.UseBackColor = False
        Me.lblIBANSociete_Value.StylePriority.UseBorderColor = False
        Me.lblIBANSociete_Value.Text = "IBAN"
        Me.lblIBANSociete_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDeviseDuCompte
        '
        Me.lblDeviseDuCompte.BackColor = System.Drawing.Color.Transparent
        Me.lblDeviseDuCompte.BorderColor = System.Drawing.Color.Transparent
        Me.lblDeviseDuCompte.CanGrow = False
        Me.lblDeviseDuCompte.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDeviseDuCompte.ForeColor = System.Drawing.Color.Black
        Me.lblDeviseDuCompte.Location = New System.Drawing.Point(0, 50)
        Me.lblDeviseDuCompte.Name = "lblDeviseDuCompte"
        Me.lblDeviseDuCompte.Size = New System.Drawing.Size(175, 15)
        Me.lblDeviseDuCompte.StylePriority.UseBackColor = False
        Me.lblDeviseDuCompte.StylePriority.UseBorderColor = False
        Me.lblDeviseDuCompte.Text = "Devise du compte :"
        Me.lblDeviseDuCompte.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDeviseDuCompte_Value
        '
        Me.lblDeviseDuCompte_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblDeviseDuCompte_Value.BorderColor = System.Drawing.Color.Transparent
        Me.lblDeviseDuCompte_Value.CanGrow = False
        Me.lblDeviseDuCompte_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDeviseDuCompte_Value.ForeColor = System.Drawing.Color.Black
        Me.lblDeviseDuCompte_Value.Location = New System.Drawing.Point(183, 50)
        Me.lblDeviseDuCompte_Value.Name = "lblDeviseDuCompte_Value"
        Me.lblDeviseDuCompte_Value.Size = New System.Drawing.Size(483, 15)
        Me.lblDeviseDuCompte_Value.StylePriority.UseBackColor = False
        Me.lblDeviseDuCompte_Value.StylePriority.UseBorderColor = False
        Me.lblDeviseDuCompte_Value.Text = "Devise du compte"
        Me.lblDeviseDuCompte_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDomiciliation
        '
        Me.lblDomiciliation.BackColor = System.Drawing.Color.Transparent
        Me.lblDomiciliation.BorderColor = System.Drawing.Color.Transparent
        Me.lblDomiciliation.CanGrow = False
        Me.lblDomiciliation.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDomiciliation.ForeColor = System.Drawing.Color.Black
        Me.lblDomiciliation.Location = New System.Drawing.Point(0, 0)
        Me.lblDomiciliation.Name = "lblDomiciliation"
        Me.lblDomiciliation.Size = New System.Drawing.Size(175, 15)
        Me.lblDomiciliation.StylePriority.UseBackColor = False
        Me.lblDomiciliation.StylePriority.UseBorderColor = False
        Me.lblDomiciliation.Text = "Domiciliation :"
        Me.lblDomiciliation.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDomiciliation_Value
        '
        Me.lblDomiciliation_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblDomiciliation_Value.BorderColor = System.Drawing.Color.Transparent
        Me.lblDomiciliation_Value.CanGrow = False
        Me.lblDomiciliation_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDomiciliation_Value.ForeColor = System.Drawing.Color.Black
        Me.lblDomiciliation_Value.Location = New System.Drawing.Point(183, 0)
        Me.lblDomiciliation_Value.Name = "lblDomiciliation_Value"
        Me.lblDomiciliation_Value.Size = New System.Drawing.Size(483, 15)
        Me.lblDomiciliation_Value.StylePriority.UseBackColor = False
        Me.lblDomiciliation_Value.StylePriority.UseBorderColor = False
        Me.lblDomiciliation_Value.Text = "Domiciliation"
        Me.lblDomiciliation_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text3
        '
        Me.Text3.BackColor = System.Drawing.Color.Transparent
        Me.Text3.BorderColor = System.Drawing.Color.Transparent
        Me.Text3.CanGrow = False
        Me.Text3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text3.ForeColor = System.Drawing.Color.Black
        Me.Text3.Location = New System.Drawing.Point(2, 8)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(165, 13)
        Me.Text3.StylePriority.UseBackColor = False
        Me.Text3.StylePriority.UseBorderColor = False
        Me.Text3.Text = "Destinataire"
        Me.Text3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text4
        '
        Me.Text4.BackColor = System.Drawing.Color.Transparent
        Me.Text4.BorderColor = System.Drawing.Color.Transparent
        Me.Text4.CanGrow = False
        Me.Text4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text4.ForeColor = System.Drawing.Color.Black
        Me.Text4.Location = New System.Drawing.Point(167, 8)
        Me.Text4.Name = "Text4"
        Me.Text4.Size = New System.Drawing.Size(190, 13)
        Me.Text4.StylePriority.UseBackColor = False
        Me.Text4.StylePriority.UseBorderColor = False
        Me.Text4.Text = "IBAN"
        Me.Text4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text7
        '
        Me.Text7.BackColor = System.Drawing.Color.Transparent
        Me.Text7.BorderColor = System.Drawing.Color.Transparent
        Me.Text7.CanGrow = False
        Me.Text7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text7.ForeColor = System.Drawing.Color.Black
        Me.Text7.Location = New System.Drawing.Point(567, 8)
        Me.Text7.Name = "Text7"
        Me.Text7.Size = New System.Drawing.Size(98, 13)
        Me.Text7.StylePriority.UseBackColor = False
        Me.Text7.StylePriority.UseBorderColor = False
        Me.Text7.Text = "Montant"
        Me.Text7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text16
        '
        Me.Text16.BackColor = System.Drawing.Color.Transparent
        Me.Text16.BorderColor = System.Drawing.Color.Transparent
        Me.Text16.CanGrow = False
        Me.Text16.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text16.ForeColor = System.Drawing.Color.Black
        Me.Text16.Location = New System.Drawing.Point(408, 8)
        Me.Text16.Name = "Text16"
        Me.Text16.Size = New System.Drawing.Size(158, 13)
        Me.Text16.StylePriority.UseBackColor = False
        Me.Text16.StylePriority.UseBorderColor = False
        Me.Text16.Text = "Référence"
        Me.Text16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text12
        '
        Me.Text12.BackColor = System.Drawing.Color.Transparent
        Me.Text12.BorderColor = System.Drawing.Color.Transparent
        Me.Text12.CanGrow = False
        Me.Text12.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text12.ForeColor = System.Drawing.Color.Black
        Me.Text12.Location = New System.Drawing.Point(408, 25)
        Me.Text12.Name = "Text12"
        Me.Text12.Size = New System.Drawing.Size(158, 13)
        Me.Text12.StylePriority.UseBackColor = False
        Me.Text12.StylePriority.UseBorderColor = False
        Me.Text12.Text = "Motif"
        Me.Text12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text11
        '
        Me.Text11.BackColor = System.Drawing.Color.Transparent
        Me.Text11.BorderColor = System.Drawing.Color.Transparent
        Me.Text11.CanGrow = False
        Me.Text11.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text11.ForeColor = System.Drawing.Color.Black
        Me.Text11.Location = New System.Drawing.Point(167, 21)
        Me.Text11.Name = "Text11"
        Me.Text11.Size = New System.Drawing.Size(190, 13)
        Me.Text11.StylePriority.UseBackColor = False
        Me.Text11.StylePriority.UseBorderColor = False
        Me.Text11.Text = "BIC de la Banque"
        Me.Text11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderDomiciliation
        '
        Me.GroupHeaderDomiciliation.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDomiciliation, Me.lblDomiciliation_Value, Me.lblDeviseDuCompte_Value, Me.lblDeviseDuCompte, Me.lblIBANSociete_Value, Me.lblIBANSociete, Me.lblBanque_Value, Me.lblBanque})
        Me.GroupHeaderDomiciliation.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.GroupHeaderDomiciliation.Height = 70
        Me.GroupHeaderDomiciliation.Level = 3
        Me.GroupHeaderDomiciliation.Name = "GroupHeaderDomiciliation"
        Me.GroupHeaderDomiciliation.RepeatEveryPage = True
        Me.GroupHeaderDomiciliation.StylePriority.UseFont = False
        '
        'GroupFooter
        '
        Me.GroupFooter.Height = 9
        Me.GroupFooter.Level = 5
        Me.GroupFooter.Name = "GroupFooter"
        Me.GroupFooter.RepeatEveryPage = True
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageInfo1, Me.lblDate, Me.lblTitre})
        Me.PageHeader.Height = 66
        Me.PageHeader.Name = "PageHeader"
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
        Me.lblTitre.Size = New System.Drawing.Size(667, 33)
        Me.lblTitre.StylePriority.UseBackColor = False
        Me.lblTitre.StylePriority.UseBorders = False
        Me.lblTitre.StylePriority.UseForeColor = False
        Me.lblTitre.StylePriority.UseTextAlignment = False
        Me.lblTitre.Text = "Bordereau de remise en banque de prélèvements SEPA télétransmis"
        Me.lblTitre.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text31, Me.XrLabel1})
        Me.PageFooter.Height = 32
        Me.PageFooter.Name = "PageFooter"
        '
        'Text31
        '
        Me.Text31.BackColor = System.Drawing.Color.White
        Me.Text31.BorderColor = System.Drawing.Color.Transparent
        Me.Text31.CanGrow = False
        Me.Text31.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text31.ForeColor = System.Drawing.Color.Black
        Me.Text31.Location = New System.Drawing.Point(0, 17)
        Me.Text31.Name = "Text31"
        Me.Text31.Size = New System.Drawing.Size(667, 15)
        Me.Text31.StylePriority.UseBorderColor = False
        Me.Text31.Text = "TURBO Suite Entreprise v2"
        Me.Text31.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel1
        '
        Me.XrLabel1.BackColor = System.Drawing.Color.White
        Me.XrLabel1.BorderColor = System.Drawing.Color.Transparent
        Me.XrLabel1.CanGrow = False
        Me.XrLabel1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel1.ForeColor = System.Drawing.Color.Black
        Me.XrLabel1.Location = New System.Drawing.Point(0, 0)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Size = New System.Drawing.Size(667, 15)
        Me.XrLabel1.StylePriority.UseBorderColor = False
        Me.XrLabel1.StylePriority.UseTextAlignment = False
        Me.XrLabel1.Text = "* FRST : 1ère utilisation du mandat, RCUR : En cours d'utilisation, FNAL : Passage " & _
            "en état final, OOFF : Prélèvement ponctuel"
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderUltimate
        '
        Me.GroupHeaderUltimate.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblUltimate, Me.lblUltimate_Value})
        Me.GroupHeaderUltimate.Height = 18
        Me.GroupHeaderUltimate.Level = 1
        Me.GroupHeaderUltimate.Name = "GroupHeaderUltimate"
        Me.GroupHeaderUltimate.RepeatEveryPage = True
        Me.GroupHeaderUltimate.Visible = False
        '
        'GroupHeaderSiret
        '
        Me.GroupHeaderSiret.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblSiret, Me.lblSiret_Value})
        Me.GroupHeaderSiret.Height = 18
        Me.GroupHeaderSiret.Level = 4
        Me.GroupHeaderSiret.Name = "GroupHeaderSiret"
        Me.GroupHeaderSiret.RepeatEveryPage = True
        Me.GroupHeaderSiret.Visible = False
        '
        'GroupHeaderFax
        '
        Me.GroupHeaderFax.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblFax, Me.lblFax_Value})
        Me.GroupHeaderFax.Height = 15
        Me.GroupHeaderFax.Level = 6
        Me.GroupHeaderFax.Name = "GroupHeaderFax"
        Me.GroupHeaderFax.RepeatEveryPage = True
        '
        'GroupHeaderTel
        '
        Me.GroupHeaderTel.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTelContact, Me.lblTelContact_Value})
        Me.GroupHeaderTel.Height = 15
        Me.GroupHeaderTel.Level = 7
        Me.GroupHeaderTel.Name = "GroupHeaderTel"
        Me.GroupHeaderTel.RepeatEveryPage = True
        '
        'GroupHeaderContact
        '
        Me.GroupHeaderContact.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblContact_Value, Me.lblContact})
        Me.GroupHeaderContact.Height = 15
        Me.GroupHeaderContact.Level = 8
        Me.GroupHeaderContact.Name = "GroupHeaderContact"
        Me.GroupHeaderContact.RepeatEveryPage = True
        '
        'GroupHeaderRemettant
        '
        Me.GroupHeaderRemettant.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblRemettant, Me.lblRemettant_Value})
        Me.GroupHeaderRemettant.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeaderRemettant.Height = 15
        Me.GroupHeaderRemettant.Level = 9
        Me.GroupHeaderRemettant.Name = "GroupHeaderRemettant"
        Me.GroupHeaderRemettant.RepeatEveryPage = True
        '
        'GroupHeaderEnTete
        '
        Me.GroupHeaderEnTete.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text3, Me.Text11, Me.Text12, Me.Text16, Me.Text7, Me.Text4, Me.lblReferenceMandat, Me.lblDateSignature, Me.lblCodeDestinataire, Me.lblHeaderEtat})
        Me.GroupHeaderEnTete.Height = 77
        Me.GroupHeaderEnTete.Name = "GroupHeaderEnTete"
        Me.GroupHeaderEnTete.RepeatEveryPage = True
        '
        'lblReferenceMandat
        '
        Me.lblReferenceMandat.BackColor = System.Drawing.Color.Transparent
        Me.lblReferenceMandat.BorderColor = System.Drawing.Color.Black
        Me.lblReferenceMandat.CanGrow = False
        Me.lblReferenceMandat.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblReferenceMandat.ForeColor = System.Drawing.Color.Black
        Me.lblReferenceMandat.Location = New System.Drawing.Point(167, 50)
        Me.lblReferenceMandat.Name = "lblReferenceMandat"
        Me.lblReferenceMandat.Size = New System.Drawing.Size(190, 12)
        Me.lblReferenceMandat.StylePriority.UseBackColor = False
        Me.lblReferenceMandat.StylePriority.UseTextAlignment = False
        Me.lblReferenceMandat.Text = "Référence du mandat"
        Me.lblReferenceMandat.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDateSignature
        '
        Me.lblDateSignature.BackColor = System.Drawing.Color.Transparent
        Me.lblDateSignature.BorderColor = System.Drawing.Color.Black
        Me.lblDateSignature.CanGrow = False
        Me.lblDateSignature.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDateSignature.ForeColor = System.Drawing.Color.Black
        Me.lblDateSignature.Location = New System.Drawing.Point(358, 50)
        Me.lblDateSignature.Multiline = True
        Me.lblDateSignature.Name = "lblDateSignature"
        Me.lblDateSignature.Size = New System.Drawing.Size(98, 13)
        Me.lblDateSignature.StylePriority.UseBackColor = False
        Me.lblDateSignature.StylePriority.UseTextAlignment = False
        Me.lblDateSignature.Text = "Date de signature"
        Me.lblDateSignature.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCodeDestinataire
        '
        Me.lblCodeDestinataire.BackColor = System.Drawing.Color.Transparent
        Me.lblCodeDestinataire.BorderColor = System.Drawing.Color.Transparent
        Me.lblCodeDestinataire.CanGrow = False
        Me.lblCodeDestinataire.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblCodeDestinataire.ForeColor = System.Drawing.Color.Black
        Me.lblCodeDestinataire.Location = New System.Drawing.Point(2, 33)
        Me.lblCodeDestinataire.Name = "lblCodeDestinataire"
        Me.lblCodeDestinataire.Size = New System.Drawing.Size(165, 13)
        Me.lblCodeDestinataire.StylePriority.UseBackColor = False
        Me.lblCodeDestinataire.StylePriority.UseBorderColor = False
        Me.lblCodeDestinataire.Text = "Code destinataire"
        Me.lblCodeDestinataire.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblHeaderEtat
        '
        Me.lblHeaderEtat.BackColor = System.Drawing.Color.Transparent
        Me.lblHeaderEtat.BorderColor = System.Drawing.Color.Black
        Me.lblHeaderEtat.CanGrow = False
        Me.lblHeaderEtat.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblHeaderEtat.ForeColor = System.Drawing.Color.Black
        Me.lblHeaderEtat.Location = New System.Drawing.Point(467, 50)
        Me.lblHeaderEtat.Multiline = True
        Me.lblHeaderEtat.Name = "lblHeaderEtat"
        Me.lblHeaderEtat.Size = New System.Drawing.Size(98, 13)
        Me.lblHeaderEtat.StylePriority.UseBackColor = False
        Me.lblHeaderEtat.StylePriority.UseTextAlignment = False
        Me.lblHeaderEtat.Text = "Etat"
        Me.lblHeaderEtat.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox1.BorderColor = System.Drawing.Color.Black
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.GroupFooter
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 5)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.GroupHeaderEnTete
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 75)
        Me.XrCrossBandBox1.Width = 667
        '
        'DetailReportSautDePage
        '
        Me.DetailReportSautDePage.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailSautDePage})
        Me.DetailReportSautDePage.Level = 1
        Me.DetailReportSautDePage.Name = "DetailReportSautDePage"
        '
        'DetailSautDePage
        '
        Me.DetailSautDePage.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageBreak1})
        Me.DetailSautDePage.Height = 2
        Me.DetailSautDePage.Name = "DetailSautDePage"
        Me.DetailSautDePage.Visible = False
        '
        'XrPageBreak1
        '
        Me.XrPageBreak1.Location = New System.Drawing.Point(0, 0)
        Me.XrPageBreak1.Name = "XrPageBreak1"
        '
        'DetailReportOperation
        '
        Me.DetailReportOperation.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailOperation})
        Me.DetailReportOperation.Level = 0
        Me.DetailReportOperation.Name = "DetailReportOperation"
        '
        'DetailOperation
        '
        Me.DetailOperation.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblBICDeLaBanque, Me.lblReference, Me.lblIBAN, Me.lblMontant, Me.lblMotif, Me.lblDestinataire, Me.lblReferenceMandat_Value, Me.lblDateSignature_Value, Me.lblDEST_CODE, Me.lblCreancierFinal, Me.lblEtat})
        Me.DetailOperation.Height = 63
        Me.DetailOperation.Name = "DetailOperation"
        '
        'lblReferenceMandat_Value
        '
        Me.lblReferenceMandat_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblReferenceMandat_Value.BorderColor = System.Drawing.Color.Black
        Me.lblReferenceMandat_Value.CanGrow = False
        Me.lblReferenceMandat_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblReferenceMandat_Value.ForeColor = System.Drawing.Color.Black
        Me.lblReferenceMandat_Value.Location = New System.Drawing.Point(167, 42)
        Me.lblReferenceMandat_Value.Name = "lblReferenceMandat_Value"
        Me.lblReferenceMandat_Value.Size = New System.Drawing.Size(190, 12)
        Me.lblReferenceMandat_Value.StylePriority.UseBackColor = False
        Me.lblReferenceMandat_Value.StylePriority.UseTextAlignment = False
        Me.lblReferenceMandat_Value.Text = "Référence du mandat"
        Me.lblReferenceMandat_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDateSignature_Value
        '
        Me.lblDateSignature_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblDateSignature_Value.BorderColor = System.Drawing.Color.Black
        Me.lblDateSignature_Value.CanGrow = False
        Me.lblDateSignature_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDateSignature_Value.ForeColor = System.Drawing.Color.Black
        Me.lblDateSignature_Value.Location = New System.Drawing.Point(358, 42)
        Me.lblDateSignature_Value.Multiline = True
        Me.lblDateSignature_Value.Name = "lblDateSignature_Value"
        Me.lblDateSignature_Value.Size = New System.Drawing.Size(98, 13)
        Me.lblDateSignature_Value.StylePriority.UseBackColor = False
        Me.lblDateSignature_Value.StylePriority.UseTextAlignment = False
        Me.lblDateSignature_Value.Text = "Date de signature"
        Me.lblDateSignature_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDEST_CODE
        '
        Me.lblDEST_CODE.BackColor = System.Drawing.Color.Transparent
        Me.lblDEST_CODE.BorderColor = System.Drawing.Color.Transparent
        Me.lblDEST_CODE.CanGrow = False
        Me.lblDEST_CODE.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDEST_CODE.ForeColor = System.Drawing.Color.Black
        Me.lblDEST_CODE.Location = New System.Drawing.Point(2, 25)
        Me.lblDEST_CODE.Name = "lblDEST_CODE"
        Me.lblDEST_CODE.Size = New System.Drawing.Size(165, 17)
        Me.lblDEST_CODE.StylePriority.UseBackColor = False
        Me.lblDEST_CODE.StylePriority.UseBorderColor = False
        Me.lblDEST_CODE.StylePriority.UseTextAlignment = False
        Me.lblDEST_CODE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblCreancierFinal
        '
        Me.lblCreancierFinal.BackColor = System.Drawing.Color.Transparent
        Me.lblCreancierFinal.BorderColor = System.Drawing.Color.Transparent
        Me.lblCreancierFinal.CanGrow = False
        Me.lblCreancierFinal.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblCreancierFinal.ForeColor = System.Drawing.Color.Black
        Me.lblCreancierFinal.Location = New System.Drawing.Point(2, 42)
        Me.lblCreancierFinal.Name = "lblCreancierFinal"
        Me.lblCreancierFinal.Size = New System.Drawing.Size(165, 17)
        Me.lblCreancierFinal.StylePriority.UseBackColor = False
        Me.lblCreancierFinal.StylePriority.UseBorderColor = False
        Me.lblCreancierFinal.StylePriority.UseTextAlignment = False
        Me.lblCreancierFinal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblEtat
        '
        Me.lblEtat.BackColor = System.Drawing.Color.Transparent
        Me.lblEtat.BorderColor = System.Drawing.Color.Black
        Me.lblEtat.CanGrow = False
        Me.lblEtat.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEtat.ForeColor = System.Drawing.Color.Black
        Me.lblEtat.Location = New System.Drawing.Point(467, 42)
        Me.lblEtat.Multiline = True
        Me.lblEtat.Name = "lblEtat"
        Me.lblEtat.Size = New System.Drawing.Size(98, 13)
        Me.lblEtat.StylePriority.UseBackColor = False
        Me.lblEtat.StylePriority.UseTextAlignment = False
        Me.lblEtat.Text = "Etat"
        Me.lblEtat.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderICS
        '
        Me.GroupHeaderICS.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblICS, Me.lblICS_Value})
        Me.GroupHeaderICS.Height = 18
        Me.GroupHeaderICS.Level = 5
        Me.GroupHeaderICS.Name = "GroupHeaderICS"
        Me.GroupHeaderICS.RepeatEveryPage = True
        '
        'lblICS
        '
        Me.lblICS.BackColor = System.Drawing.Color.Transparent
        Me.lblICS.BorderColor = System.Drawing.Color.Transparent
        Me.lblICS.CanGrow = False
        Me.lblICS.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblICS.ForeColor = System.Drawing.Color.Black
        Me.lblICS.Location = New System.Drawing.Point(0, 0)
        Me.lblICS.Name = "lblICS"
        Me.lblICS.Size = New System.Drawing.Size(175, 15)
        Me.lblICS.StylePriority.UseBackColor = False
        Me.lblICS.StylePriority.UseBorderColor = False
        Me.lblICS.Text = "Id. du créancier (ICS) :"
        Me.lblICS.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblICS_Value
        '
        Me.lblICS_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblICS_Value.BorderColor = System.Drawing.Color.Transparent
        Me.lblICS_Value.CanGrow = False
        Me.lblICS_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblICS_Value.ForeColor = System.Drawing.Color.Black
        Me.lblICS_Value.Location = New System.Drawing.Point(183, 0)
        Me.lblICS_Value.Name = "lblICS_Value"
        Me.lblICS_Value.Size = New System.Drawing.Size(483, 15)
        Me.lblICS_Value.StylePriority.UseBackColor = False
        Me.lblICS_Value.StylePriority.UseBorderColor = False
        Me.lblICS_Value.Text = "ICS"
        Me.lblICS_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrCrossBandBox2
        '
        Me.XrCrossBandBox2.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox2.BorderWidth = 1
        Me.XrCrossBandBox2.EndBand = Me.GroupHeaderEnTete
        Me.XrCrossBandBox2.EndPoint = New System.Drawing.Point(0, 67)
        Me.XrCrossBandBox2.Name = "XrCrossBandBox2"
        Me.XrCrossBandBox2.StartBand = Me.GroupHeaderEnTete
        Me.XrCrossBandBox2.StartPoint = New System.Drawing.Point(0, 0)
        Me.XrCrossBandBox2.Width = 667
        '
        'XR_SDD_BordereauRemise
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.GroupHeader1, Me.GroupHeaderDomiciliation, Me.GroupFooter, Me.PageHeader, Me.PageFooter, Me.GroupHeaderUltimate, Me.GroupHeaderSiret, Me.GroupHeaderFax, Me.GroupHeaderTel, Me.GroupHeaderContact, Me.GroupHeaderRemettant, Me.GroupHeaderEnTete, Me.DetailReportSautDePage, Me.DetailReportOperation, Me.GroupHeaderICS})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1, Me.XrCrossBandBox2})
        Me.Margins = New System.Drawing.Printing.Margins(79, 80, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
