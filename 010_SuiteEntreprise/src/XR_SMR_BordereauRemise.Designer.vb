<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_SMR_BordereauRemise
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur de Rapport
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur de Rapport
    'Elle peut être modifiée à l'aide du Concepteur de Rapport.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.lblMontant = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblIBAN = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblReference = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDateExpiration = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblOptions = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDestinataire = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeaderInfo = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.lblDateDExecution = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDateDExecution_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblNombreDEurovirementsSEPA = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblNombreDEurovirementsSEPA_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblMontantDeLaRemiseEUR_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblMontantDeLaRemiseEUR = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabelTypeRemise = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabelTypeRemise_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDonneurDordreInitialTitre = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDonneurDordreInitialValue = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblRemettantTire = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblRemettantTire_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblContact = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblContact_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTelContact = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTelContact_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblFax = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblFax_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblIBANSociete = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblIBANSociete_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDomiciliation = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDomiciliation_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text16 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text12 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text11 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeaderDomiciliation = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.lblQXBANSociete = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblQXBANSociete_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTitre = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.Text31 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeaderFax = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupHeaderTel = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupHeaderContact = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupHeaderRemettant = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupHeaderEnTete = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.lblCodeBeneficiaire = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrPageBreak1 = New DevExpress.XtraReports.UI.XRPageBreak()
        Me.DetailReportOperation = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailOperation = New DevExpress.XtraReports.UI.DetailBand()
        Me.lblMotif = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblBENEF_CODE = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblBeneficiaireFinal = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeaderTitre = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.XrLabelTypeVirement_Titre = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabelTypeVirement_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox()
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.DetailReportSautDePage = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailSautDePage = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrCrossBandBox2 = New DevExpress.XtraReports.UI.XRCrossBandBox()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPJ = New DevExpress.XtraReports.UI.XRLabel()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Height = 0
        Me.Detail.Name = "Detail"
        '
        'lblMontant
        '
        Me.lblMontant.BackColor = System.Drawing.Color.Transparent
        Me.lblMontant.BorderColor = System.Drawing.Color.Transparent
        Me.lblMontant.CanGrow = False
        Me.lblMontant.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblMontant.ForeColor = System.Drawing.Color.Black
        Me.lblMontant.Location = New System.Drawing.Point(584, 0)
        Me.lblMontant.Name = "lblMontant"
        Me.lblMontant.Size = New System.Drawing.Size(80, 13)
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
        Me.lblIBAN.Location = New System.Drawing.Point(170, 0)
        Me.lblIBAN.Name = "lblIBAN"
        Me.lblIBAN.Size = New System.Drawing.Size(270, 13)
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
        Me.lblReference.Location = New System.Drawing.Point(438, 0)
        Me.lblReference.Name = "lblReference"
        Me.lblReference.Size = New System.Drawing.Size(145, 12)
        Me.lblReference.StylePriority.UseBackColor = False
        Me.lblReference.StylePriority.UseBorderColor = False
        Me.lblReference.Text = "Référence"
        Me.lblReference.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDateExpiration
        '
        Me.lblDateExpiration.BackColor = System.Drawing.Color.Transparent
        Me.lblDateExpiration.BorderColor = System.Drawing.Color.Transparent
        Me.lblDateExpiration.CanGrow = False
        Me.lblDateExpiration.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDateExpiration.ForeColor = System.Drawing.Color.Black
        Me.lblDateExpiration.Location = New System.Drawing.Point(170, 14)
        Me.lblDateExpiration.Name = "lblDateExpiration"
        Me.lblDateExpiration.Size = New System.Drawing.Size(197, 13)
        Me.lblDateExpiration.StylePriority.UseBackColor = False
        Me.lblDateExpiration.StylePriority.UseBorderColor = False
        Me.lblDateExpiration.Text = "Date d'expiration"
        Me.lblDateExpiration.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblOptions
        '
        Me.lblOptions.BackColor = System.Drawing.Color.Transparent
        Me.lblOptions.BorderColor = System.Drawing.Color.Transparent
        Me.lblOptions.CanGrow = False
        Me.lblOptions.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblOptions.ForeColor = System.Drawing.Color.Black
        Me.lblOptions.Location = New System.Drawing.Point(170, 29)
        Me.lblOptions.Name = "lblOptions"
        Me.lblOptions.Size = New System.Drawing.Size(197, 13)
        Me.lblOptions.StylePriority.UseBackColor = False
        Me.lblOptions.StylePriority.UseBorderColor = False
        Me.lblOptions.Text = "Options"
        Me.lblOptions.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        Me.lblDestinataire.Text = "lblDestinataire"
        Me.lblDestinataire.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'GroupHeaderInfo
        '
        Me.GroupHeaderInfo.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDateDExecution, Me.lblDateDExecution_Value, Me.lblNombreDEurovirementsSEPA, Me.lblNombreDEurovirementsSEPA_Value, Me.lblMontantDeLaRemiseEUR_Value, Me.lblMontantDeLaRemiseEUR, Me.XrLabelTypeRemise, Me.XrLabelTypeRemise_Value, Me.lblDonneurDordreInitialTitre, Me.lblDonneurDordreInitialValue})
        Me.GroupHeaderInfo.Height = 91
        Me.GroupHeaderInfo.Level = 1
        Me.GroupHeaderInfo.Name = "GroupHeaderInfo"
        Me.GroupHeaderInfo.RepeatEveryPage = True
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
        Me.lblDateDExecution_Value.Location = New System.Drawing.Point(175, 0)
        Me.lblDateDExecution_Value.Name = "lblDateDExecution_Value"
        Me.lblDateDExecution_Value.Size = New System.Drawing.Size(492, 15)
        Me.lblDateDExecution_Value.StylePriority.UseBackColor = False
        Me.lblDateDExecution_Value.StylePriority.UseBorderColor = False
        Me.lblDateDExecution_Value.Text = "Date d'exécution"
        Me.lblDateDExecution_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNombreDEurovirementsSEPA
        '
        Me.lblNombreDEurovirementsSEPA.BackColor = System.Drawing.Color.Transparent
        Me.lblNombreDEurovirementsSEPA.BorderColor = System.Drawing.Color.Transparent
        Me.lblNombreDEurovirementsSEPA.CanGrow = False
        Me.lblNombreDEurovirementsSEPA.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNombreDEurovirementsSEPA.ForeColor = System.Drawing.Color.Black
        Me.lblNombreDEurovirementsSEPA.Location = New System.Drawing.Point(0, 35)
        Me.lblNombreDEurovirementsSEPA.Name = "lblNombreDEurovirementsSEPA"
        Me.lblNombreDEurovirementsSEPA.Size = New System.Drawing.Size(175, 15)
        Me.lblNombreDEurovirementsSEPA.StylePriority.UseBackColor = False
        Me.lblNombreDEurovirementsSEPA.StylePriority.UseBorderColor = False
        Me.lblNombreDEurovirementsSEPA.Text = "Nb de demandes de règlement :"
        Me.lblNombreDEurovirementsSEPA.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNombreDEurovirementsSEPA_Value
        '
        Me.lblNombreDEurovirementsSEPA_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblNombreDEurovirementsSEPA_Value.BorderColor = System.Drawing.Color.Transparent
        Me.lblNombreDEurovirementsSEPA_Value.CanGrow = False
        Me.lblNombreDEurovirementsSEPA_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNombreDEurovirementsSEPA_Value.ForeColor = System.Drawing.Color.Black
        Me.lblNombreDEurovirementsSEPA_Value.Location = New System.Drawing.Point(175, 35)
        Me.lblNombreDEurovirementsSEPA_Value.Name = "lblNombreDEurovirementsSEPA_Value"
        Me.lblNombreDEurovirementsSEPA_Value.Size = New System.Drawing.Size(492, 15)
        Me.lblNombreDEurovirementsSEPA_Value.StylePriority.UseBackColor = False
        Me.lblNombreDEurovirementsSEPA_Value.StylePriority.UseBorderColor = False
        Me.lblNombreDEurovirementsSEPA_Value.Text = "Nombre de demandes de règlement"
        Me.lblNombreDEurovirementsSEPA_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblMontantDeLaRemiseEUR_Value
        '
        Me.lblMontantDeLaRemiseEUR_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblMontantDeLaRemiseEUR_Value.BorderColor = System.Drawing.Color.Transparent
        Me.lblMontantDeLaRemiseEUR_Value.CanGrow = False
        Me.lblMontantDeLaRemiseEUR_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblMontantDeLaRemiseEUR_Value.ForeColor = System.Drawing.Color.Black
        Me.lblMontantDeLaRemiseEUR_Value.Location = New System.Drawing.Point(175, 52)
        Me.lblMontantDeLaRemiseEUR_Value.Name = "lblMontantDeLaRemiseEUR_Value"
        Me.lblMontantDeLaRemiseEUR_Value.Size = New System.Drawing.Size(492, 15)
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
        Me.lblMontantDeLaRemiseEUR.Location = New System.Drawing.Point(0, 52)
        Me.lblMontantDeLaRemiseEUR.Name = "lblMontantDeLaRemiseEUR"
        Me.lblMontantDeLaRemiseEUR.Size = New System.Drawing.Size(175, 15)
        Me.lblMontantDeLaRemiseEUR.StylePriority.UseBackColor = False
        Me.lblMontantDeLaRemiseEUR.StylePriority.UseBorderColor = False
        Me.lblMontantDeLaRemiseEUR.Text = "Montant de la remise (EUR) :"
        Me.lblMontantDeLaRemiseEUR.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabelTypeRemise
        '
        Me.XrLabelTypeRemise.BackColor = System.Drawing.Color.Transparent
        Me.XrLabelTypeRemise.BorderColor = System.Drawing.Color.Transparent
        Me.XrLabelTypeRemise.CanGrow = False
        Me.XrLabelTypeRemise.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabelTypeRemise.ForeColor = System.Drawing.Color.Black
        Me.XrLabelTypeRemise.Location = New System.Drawing.Point(0, 17)
        Me.XrLabelTypeRemise.Name = "XrLabelTypeRemise"
        Me.XrLabelTypeRemise.Size = New System.Drawing.Size(175, 15)
        Me.XrLabelTypeRemise.StylePriority.UseBackColor = False
        Me.XrLabelTypeRemise.StylePriority.UseBorderColor = False
        Me.XrLabelTypeRemise.Text = "Type de remise :"
        Me.XrLabelTypeRemise.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabelTypeRemise_Value
        '
        Me.XrLabelTypeRemise_Value.BackColor = System.Drawing.Color.Transparent
        Me.XrLabelTypeRemise_Value.BorderColor = System.Drawing.Color.Transparent
        Me.XrLabelTypeRemise_Value.CanGrow = False
        Me.XrLabelTypeRemise_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabelTypeRemise_Value.ForeColor = System.Drawing.Color.Black
        Me.XrLabelTypeRemise_Value.Location = New System.Drawing.Point(175, 17)
        Me.XrLabelTypeRemise_Value.Name = "XrLabelTypeRemise_Value"
        Me.XrLabelTypeRemise_Value.Size = New System.Drawing.Size(492, 15)
        Me.XrLabelTypeRemise_Value.StylePriority.UseBackColor = False
        Me.XrLabelTypeRemise_Value.StylePriority.UseBorderColor = False
        Me.XrLabelTypeRemise_Value.Text = "Demande de règlement SEPAmail"
        Me.XrLabelTypeRemise_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDonneurDordreInitialTitre
        '
        Me.lblDonneurDordreInitialTitre.BackColor = System.Drawing.Color.Transparent
        Me.lblDonneurDordreInitialTitre.BorderColor = System.Drawing.Color.Transparent
        Me.lblDonneurDordreInitialTitre.CanGrow = False
        Me.lblDonneurDordreInitialTitre.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDonneurDordreInitialTitre.ForeColor = System.Drawing.Color.Black
        Me.lblDonneurDordreInitialTitre.Location = New System.Drawing.Point(0, 69)
        Me.lblDonneurDordreInitialTitre.Name = "lblDonneurDordreInitialTitre"
        Me.lblDonneurDordreInitialTitre.Size = New System.Drawing.Size(175, 15)
        Me.lblDonneurDordreInitialTitre.StylePriority.UseBackColor = False
        Me.lblDonneurDordreInitialTitre.StylePriority.UseBorderColor = False
        Me.lblDonneurDordreInitialTitre.Text = "Donneur d'ordre initial :"
        Me.lblDonneurDordreInitialTitre.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDonneurDordreInitialValue
        '
        Me.lblDonneurDordreInitialValue.BackColor = System.Drawing.Color.Transparent
        Me.lblDonneurDordreInitialValue.BorderColor = System.Drawing.Color.Transparent
        Me.lblDonneurDordreInitialValue.CanGrow = False
        Me.lblDonneurDordreInitialValue.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDonneurDordreInitialValue.ForeColor = System.Drawing.Color.Black
        Me.lblDonneurDordreInitialValue.Location = New System.Drawing.Point(175, 69)
        Me.lblDonneurDordreInitialValue.Name = "lblDonneurDordreInitialValue"
        Me.lblDonneurDordreInitialValue.Size = New System.Drawing.Size(175, 15)
        Me.lblDonneurDordreInitialValue.StylePriority.UseBackColor = False
        Me.lblDonneurDordreInitialValue.StylePriority.UseBorderColor = False
        Me.lblDonneurDordreInitialValue.Text = "Donneur d'ordre initial :"
        Me.lblDonneurDordreInitialValue.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRemettantTire
        '
        Me.lblRemettantTire.BackColor = System.Drawing.Color.Transparent
        Me.lblRemettantTire.BorderColor = System.Drawing.Color.Transparent
        Me.lblRemettantTire.CanGrow = False
        Me.lblRemettantTire.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblRemettantTire.ForeColor = System.Drawing.Color.Black
        Me.lblRemettantTire.Location = New System.Drawing.Point(0, 0)
        Me.lblRemettantTire.Multiline = True
        Me.lblRemettantTire.Name = "lblRemettantTire"
        Me.lblRemettantTire.Size = New System.Drawing.Size(175, 15)
        Me.lblRemettantTire.StylePriority.UseBackColor = False
        Me.lblRemettantTire.StylePriority.UseBorderColor = False
        Me.lblRemettantTire.Text = "Remettant" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.lblRemettantTire.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRemettantTire_Value
        '
        Me.lblRemettantTire_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblRemettantTire_Value.BorderColor = System.Drawing.Color.Transparent
        Me.lblRemettantTire_Value.CanGrow = False
        Me.lblRemettantTire_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblRemettantTire_Value.ForeColor = System.Drawing.Color.Black
        Me.lblRemettantTire_Value.Location = New System.Drawing.Point(175, 0)
        Me.lblRemettantTire_Value.Name = "lblRemettantTire_Value"
        Me.lblRemettantTire_Value.Size = New System.Drawing.Size(492, 15)
        Me.lblRemettantTire_Value.StylePriority.UseBackColor = False
        Me.lblRemettantTire_Value.StylePriority.UseBorderColor = False
        Me.lblRemettantTire_Value.Text = "Remettant"
        Me.lblRemettantTire_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblContact
        '
        Me.lblContact.BackColor = System.Drawing.Color.Transparent
        Me.lblContact.BorderColor = System.Drawing.Color.Transparent
        Me.lblContact.CanGrow = False
        Me.lblContact.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblContact.ForeColor = System.Drawing.Color.Black
        Me.lblContact.Location = New System.Drawing.Point(175, 0)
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
        Me.lblContact_Value.Location = New System.Drawing.Point(242, 0)
        Me.lblContact_Value.Name = "lblContact_Value"
        Me.lblContact_Value.Size = New System.Drawing.Size(425, 15)
        Me.lblContact_Value.StylePriority.UseBackColor = False
        Me.lblContact_Value.StylePriority.UseBorderColor = False
        Me.lblContact_Value.Text = "Contact"
        Me.lblContact_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblTelContact
        '
        Me.lblTelContact.BackColor = System.Drawing.Color.Transparent
        Me.lblTelContact.BorderColor = System.Drawing.Color.Transparent
        Me.lblTelContact.CanGrow = False
        Me.lblTelContact.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblTelContact.ForeColor = System.Drawing.Color.Black
        Me.lblTelContact.Location = New System.Drawing.Point(175, 0)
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
        Me.lblTelContact_Value.Location = New System.Drawing.Point(242, 0)
        Me.lblTelContact_Value.Name = "lblTelContact_Value"
        Me.lblTelContact_Value.Size = New System.Drawing.Size(425, 15)
        Me.lblTelContact_Value.StylePriority.UseBackColor = False
        Me.lblTelContact_Value.StylePriority.UseBorderColor = False
        Me.lblTelContact_Value.Text = "Tél."
        Me.lblTelContact_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblFax
        '
        Me.lblFax.BackColor = System.Drawing.Color.Transparent
        Me.lblFax.BorderColor = System.Drawing.Color.Transparent
        Me.lblFax.CanGrow = False
        Me.lblFax.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblFax.ForeColor = System.Drawing.Color.Black
        Me.lblFax.Location = New System.Drawing.Point(175, 0)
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
        Me.lblFax_Value.Location = New System.Drawing.Point(242, 0)
        Me.lblFax_Value.Name = "lblFax_Value"
        Me.lblFax_Value.Size = New System.Drawing.Size(425, 15)
        Me.lblFax_Value.StylePriority.UseBackColor = False
        Me.lblFax_Value.StylePriority.UseBorderColor = False
        Me.lblFax_Value.Text = "Fax"
        Me.lblFax_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblIBANSociete
        '
        Me.lblIBANSociete.BackColor = System.Drawing.Color.Transparent
        Me.lblIBANSociete.BorderColor = System.Drawing.Color.Transparent
        Me.lblIBANSociete.CanGrow = False
        Me.lblIBANSociete.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblIBANSociete.ForeColor = System.Drawing.Color.Black
        Me.lblIBANSociete.Location = New System.Drawing.Point(0, 17)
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
        Me.lblIBANSociete_Value.Location = New System.Drawing.Point(175, 17)
        Me.lblIBANSociete_Value.Name = "lblIBANSociete_Value"
        Me.lblIBANSociete_Value.Size = New System.Drawing.Size(492, 15)
        Me.lblIBANSociete_Value.StylePriority.UseBackColor = False
        Me.lblIBANSociete_Value.StylePriority.UseBorderColor = False
        Me.lblIBANSociete_Value.Text = "IBAN"
        Me.lblIBANSociete_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        Me.lblDomiciliation_Value.Location = New System.Drawing.Point(175, 0)
        Me.lblDomiciliation_Value.Name = "lblDomiciliation_Value"
        Me.lblDomiciliation_Value.Size = New System.Drawing.Size(492, 15)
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
        Me.Text3.Location = New System.Drawing.Point(2, 0)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(167, 13)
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
        Me.Text4.Location = New System.Drawing.Point(170, 3)
        Me.Text4.Name = "Text4"
        Me.Text4.Size = New System.Drawing.Size(270, 13)
        Me.Text4.StylePriority.UseBackColor = False
        Me.Text4.StylePriority.UseBorderColor = False
        Me.Text4.Text = "IBAN / QXBAN"
        Me.Text4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text7
        '
        Me.Text7.BackColor = System.Drawing.Color.Transparent
        Me.Text7.BorderColor = System.Drawing.Color.Transparent
        Me.Text7.CanGrow = False
        Me.Text7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text7.ForeColor = System.Drawing.Color.Black
        Me.Text7.Location = New System.Drawing.Point(584, 0)
        Me.Text7.Name = "Text7"
        Me.Text7.Size = New System.Drawing.Size(80, 13)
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
        Me.Text16.Location = New System.Drawing.Point(438, 0)
        Me.Text16.Name = "Text16"
        Me.Text16.Size = New System.Drawing.Size(145, 13)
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
        Me.Text12.Location = New System.Drawing.Point(438, 15)
        Me.Text12.Name = "Text12"
        Me.Text12.Size = New System.Drawing.Size(145, 13)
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
        Me.Text11.Location = New System.Drawing.Point(170, 18)
        Me.Text11.Name = "Text11"
        Me.Text11.Size = New System.Drawing.Size(197, 13)
        Me.Text11.StylePriority.UseBackColor = False
        Me.Text11.StylePriority.UseBorderColor = False
        Me.Text11.Text = "Date d'expiration"
        Me.Text11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text5
        '
        Me.Text5.BackColor = System.Drawing.Color.Transparent
        Me.Text5.BorderColor = System.Drawing.Color.Transparent
        Me.Text5.CanGrow = False
        Me.Text5.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text5.ForeColor = System.Drawing.Color.Black
        Me.Text5.Location = New System.Drawing.Point(170, 33)
        Me.Text5.Name = "Text5"
        Me.Text5.Size = New System.Drawing.Size(197, 13)
        Me.Text5.StylePriority.UseBackColor = False
        Me.Text5.StylePriority.UseBorderColor = False
        Me.Text5.Text = "Options"
        Me.Text5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderDomiciliation
        '
        Me.GroupHeaderDomiciliation.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDomiciliation, Me.lblDomiciliation_Value, Me.lblIBANSociete_Value, Me.lblIBANSociete, Me.lblQXBANSociete, Me.lblQXBANSociete_Value})
        Me.GroupHeaderDomiciliation.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.GroupHeaderDomiciliation.Height = 48
        Me.GroupHeaderDomiciliation.Level = 2
        Me.GroupHeaderDomiciliation.Name = "GroupHeaderDomiciliation"
        Me.GroupHeaderDomiciliation.RepeatEveryPage = True
        Me.GroupHeaderDomiciliation.StylePriority.UseFont = False
        '
        'lblQXBANSociete
        '
        Me.lblQXBANSociete.BackColor = System.Drawing.Color.Transparent
        Me.lblQXBANSociete.BorderColor = System.Drawing.Color.Transparent
        Me.lblQXBANSociete.CanGrow = False
        Me.lblQXBANSociete.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblQXBANSociete.ForeColor = System.Drawing.Color.Black
        Me.lblQXBANSociete.Location = New System.Drawing.Point(0, 33)
        Me.lblQXBANSociete.Name = "lblQXBANSociete"
        Me.lblQXBANSociete.Size = New System.Drawing.Size(175, 15)
        Me.lblQXBANSociete.StylePriority.UseBackColor = False
        Me.lblQXBANSociete.StylePriority.UseBorderColor = False
        Me.lblQXBANSociete.Text = "QXBAN :"
        Me.lblQXBANSociete.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblQXBANSociete_Value
        '
        Me.lblQXBANSociete_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblQXBANSociete_Value.BorderColor = System.Drawing.Color.Transparent
        Me.lblQXBANSociete_Value.CanGrow = False
        Me.lblQXBANSociete_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblQXBANSociete_Value.ForeColor = System.Drawing.Color.Black
        Me.lblQXBANSociete_Value.Location = New System.Drawing.Point(175, 33)
        Me.lblQXBANSociete_Value.Name = "lblQXBANSociete_Value"
        Me.lblQXBANSociete_Value.Size = New System.Drawing.Size(492, 15)
        Me.lblQXBANSociete_Value.StylePriority.UseBackColor = False
        Me.lblQXBANSociete_Value.StylePriority.UseBorderColor = False
        Me.lblQXBANSociete_Value.Text = "QXBAN"
        Me.lblQXBANSociete_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageInfo1, Me.lblDate})
        Me.PageHeader.Height = 23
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
        Me.lblTitre.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.lblTitre.CanGrow = False
        Me.lblTitre.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitre.ForeColor = System.Drawing.Color.Black
        Me.lblTitre.Location = New System.Drawing.Point(0, 0)
        Me.lblTitre.Name = "lblTitre"
        Me.lblTitre.Size = New System.Drawing.Size(667, 33)
        Me.lblTitre.StylePriority.UseBackColor = False
        Me.lblTitre.StylePriority.UseBorders = False
        Me.lblTitre.StylePriority.UseForeColor = False
        Me.lblTitre.StylePriority.UseTextAlignment = False
        Me.lblTitre.Text = "Bordereau de remise en banque de demande de règlement SEPAmail télétransmis"
        Me.lblTitre.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text31})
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
        Me.Text31.Location = New System.Drawing.Point(0, 8)
        Me.Text31.Name = "Text31"
        Me.Text31.Size = New System.Drawing.Size(667, 15)
        Me.Text31.StylePriority.UseBorderColor = False
        Me.Text31.Text = "TURBO Suite Entreprise v2"
        Me.Text31.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'GroupHeaderFax
        '
        Me.GroupHeaderFax.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblFax, Me.lblFax_Value})
        Me.GroupHeaderFax.Height = 15
        Me.GroupHeaderFax.Level = 3
        Me.GroupHeaderFax.Name = "GroupHeaderFax"
        Me.GroupHeaderFax.RepeatEveryPage = True
        '
        'GroupHeaderTel
        '
        Me.GroupHeaderTel.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTelContact, Me.lblTelContact_Value})
        Me.GroupHeaderTel.Height = 15
        Me.GroupHeaderTel.Level = 4
        Me.GroupHeaderTel.Name = "GroupHeaderTel"
        Me.GroupHeaderTel.RepeatEveryPage = True
        '
        'GroupHeaderContact
        '
        Me.GroupHeaderContact.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblContact_Value, Me.lblContact})
        Me.GroupHeaderContact.Height = 15
        Me.GroupHeaderContact.Level = 5
        Me.GroupHeaderContact.Name = "GroupHeaderContact"
        Me.GroupHeaderContact.RepeatEveryPage = True
        '
        'GroupHeaderRemettant
        '
        Me.GroupHeaderRemettant.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblRemettantTire, Me.lblRemettantTire_Value})
        Me.GroupHeaderRemettant.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeaderRemettant.Height = 15
        Me.GroupHeaderRemettant.Level = 6
        Me.GroupHeaderRemettant.Name = "GroupHeaderRemettant"
        Me.GroupHeaderRemettant.RepeatEveryPage = True
        '
        'GroupHeaderEnTete
        '
        Me.GroupHeaderEnTete.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text3, Me.Text5, Me.Text11, Me.Text12, Me.Text16, Me.Text7, Me.Text4, Me.lblCodeBeneficiaire, Me.XrLabel1})
        Me.GroupHeaderEnTete.Height = 63
        Me.GroupHeaderEnTete.Name = "GroupHeaderEnTete"
        Me.GroupHeaderEnTete.RepeatEveryPage = True
        '
        'lblCodeBeneficiaire
        '
        Me.lblCodeBeneficiaire.BackColor = System.Drawing.Color.Transparent
        Me.lblCodeBeneficiaire.BorderColor = System.Drawing.Color.Transparent
        Me.lblCodeBeneficiaire.CanGrow = False
        Me.lblCodeBeneficiaire.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblCodeBeneficiaire.ForeColor = System.Drawing.Color.Black
        Me.lblCodeBeneficiaire.Location = New System.Drawing.Point(2, 30)
        Me.lblCodeBeneficiaire.Name = "lblCodeBeneficiaire"
        Me.lblCodeBeneficiaire.Size = New System.Drawing.Size(167, 17)
        Me.lblCodeBeneficiaire.StylePriority.UseBackColor = False
        Me.lblCodeBeneficiaire.StylePriority.UseBorderColor = False
        Me.lblCodeBeneficiaire.Text = "Code destinataire"
        Me.lblCodeBeneficiaire.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        Me.DetailOperation.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblOptions, Me.lblDateExpiration, Me.lblReference, Me.lblIBAN, Me.lblMontant, Me.lblMotif, Me.lblDestinataire, Me.lblBENEF_CODE, Me.lblBeneficiaireFinal, Me.lblPJ})
        Me.DetailOperation.Height = 49
        Me.DetailOperation.KeepTogether = True
        Me.DetailOperation.Name = "DetailOperation"
        '
        'lblMotif
        '
        Me.lblMotif.BackColor = System.Drawing.Color.Transparent
        Me.lblMotif.BorderColor = System.Drawing.Color.Transparent
        Me.lblMotif.CanGrow = False
        Me.lblMotif.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblMotif.ForeColor = System.Drawing.Color.Black
        Me.lblMotif.Location = New System.Drawing.Point(438, 15)
        Me.lblMotif.Name = "lblMotif"
        Me.lblMotif.Size = New System.Drawing.Size(147, 26)
        Me.lblMotif.StylePriority.UseBackColor = False
        Me.lblMotif.StylePriority.UseBorderColor = False
        Me.lblMotif.Text = "Motif"
        Me.lblMotif.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBENEF_CODE
        '
        Me.lblBENEF_CODE.BackColor = System.Drawing.Color.Transparent
        Me.lblBENEF_CODE.BorderColor = System.Drawing.Color.Transparent
        Me.lblBENEF_CODE.CanGrow = False
        Me.lblBENEF_CODE.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBENEF_CODE.ForeColor = System.Drawing.Color.Black
        Me.lblBENEF_CODE.Location = New System.Drawing.Point(2, 38)
        Me.lblBENEF_CODE.Name = "lblBENEF_CODE"
        Me.lblBENEF_CODE.Size = New System.Drawing.Size(166, 11)
        Me.lblBENEF_CODE.StylePriority.UseBackColor = False
        Me.lblBENEF_CODE.StylePriority.UseBorderColor = False
        Me.lblBENEF_CODE.StylePriority.UseTextAlignment = False
        Me.lblBENEF_CODE.Text = "lblBENEF_CODE"
        Me.lblBENEF_CODE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblBeneficiaireFinal
        '
        Me.lblBeneficiaireFinal.BackColor = System.Drawing.Color.Transparent
        Me.lblBeneficiaireFinal.BorderColor = System.Drawing.Color.Transparent
        Me.lblBeneficiaireFinal.CanGrow = False
        Me.lblBeneficiaireFinal.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBeneficiaireFinal.ForeColor = System.Drawing.Color.Black
        Me.lblBeneficiaireFinal.Location = New System.Drawing.Point(2, 20)
        Me.lblBeneficiaireFinal.Name = "lblBeneficiaireFinal"
        Me.lblBeneficiaireFinal.Size = New System.Drawing.Size(166, 11)
        Me.lblBeneficiaireFinal.StylePriority.UseBackColor = False
        Me.lblBeneficiaireFinal.StylePriority.UseBorderColor = False
        Me.lblBeneficiaireFinal.StylePriority.UseTextAlignment = False
        Me.lblBeneficiaireFinal.Text = "-"
        Me.lblBeneficiaireFinal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'GroupHeaderTitre
        '
        Me.GroupHeaderTitre.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTitre, Me.XrLabelTypeVirement_Titre, Me.XrLabelTypeVirement_Value})
        Me.GroupHeaderTitre.Height = 63
        Me.GroupHeaderTitre.Level = 7
        Me.GroupHeaderTitre.Name = "GroupHeaderTitre"
        Me.GroupHeaderTitre.RepeatEveryPage = True
        '
        'XrLabelTypeVirement_Titre
        '
        Me.XrLabelTypeVirement_Titre.BackColor = System.Drawing.Color.Transparent
        Me.XrLabelTypeVirement_Titre.BorderColor = System.Drawing.Color.Transparent
        Me.XrLabelTypeVirement_Titre.CanGrow = False
        Me.XrLabelTypeVirement_Titre.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabelTypeVirement_Titre.ForeColor = System.Drawing.Color.Black
        Me.XrLabelTypeVirement_Titre.Location = New System.Drawing.Point(0, 50)
        Me.XrLabelTypeVirement_Titre.Name = "XrLabelTypeVirement_Titre"
        Me.XrLabelTypeVirement_Titre.Size = New System.Drawing.Size(142, 12)
        Me.XrLabelTypeVirement_Titre.StylePriority.UseBackColor = False
        Me.XrLabelTypeVirement_Titre.StylePriority.UseBorderColor = False
        Me.XrLabelTypeVirement_Titre.StylePriority.UseTextAlignment = False
        Me.XrLabelTypeVirement_Titre.Text = "Type :"
        Me.XrLabelTypeVirement_Titre.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabelTypeVirement_Value
        '
        Me.XrLabelTypeVirement_Value.BackColor = System.Drawing.Color.Transparent
        Me.XrLabelTypeVirement_Value.BorderColor = System.Drawing.Color.Transparent
        Me.XrLabelTypeVirement_Value.CanGrow = False
        Me.XrLabelTypeVirement_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabelTypeVirement_Value.ForeColor = System.Drawing.Color.Black
        Me.XrLabelTypeVirement_Value.Location = New System.Drawing.Point(175, 50)
        Me.XrLabelTypeVirement_Value.Name = "XrLabelTypeVirement_Value"
        Me.XrLabelTypeVirement_Value.Size = New System.Drawing.Size(467, 12)
        Me.XrLabelTypeVirement_Value.StylePriority.UseBackColor = False
        Me.XrLabelTypeVirement_Value.StylePriority.UseBorderColor = False
        Me.XrLabelTypeVirement_Value.StylePriority.UseTextAlignment = False
        Me.XrLabelTypeVirement_Value.Text = "Demande de règlement SEPAmail"
        Me.XrLabelTypeVirement_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.GroupFooter
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 8)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.GroupHeaderEnTete
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 58)
        Me.XrCrossBandBox1.Width = 667
        '
        'GroupFooter
        '
        Me.GroupFooter.Height = 17
        Me.GroupFooter.Name = "GroupFooter"
        Me.GroupFooter.RepeatEveryPage = True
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
        'XrCrossBandBox2
        '
        Me.XrCrossBandBox2.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox2.BorderWidth = 1
        Me.XrCrossBandBox2.EndBand = Me.GroupHeaderEnTete
        Me.XrCrossBandBox2.EndPoint = New System.Drawing.Point(0, 52)
        Me.XrCrossBandBox2.Name = "XrCrossBandBox2"
        Me.XrCrossBandBox2.StartBand = Me.GroupHeaderEnTete
        Me.XrCrossBandBox2.StartPoint = New System.Drawing.Point(0, 0)
        Me.XrCrossBandBox2.Width = 667
        '
        'XrLabel1
        '
        Me.XrLabel1.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel1.BorderColor = System.Drawing.Color.Transparent
        Me.XrLabel1.CanGrow = False
        Me.XrLabel1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel1.ForeColor = System.Drawing.Color.Black
        Me.XrLabel1.Location = New System.Drawing.Point(586, 15)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Size = New System.Drawing.Size(80, 13)
        Me.XrLabel1.StylePriority.UseBackColor = False
        Me.XrLabel1.StylePriority.UseBorderColor = False
        Me.XrLabel1.Text = "Pièce jointe"
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblPJ
        '
        Me.lblPJ.BackColor = System.Drawing.Color.Transparent
        Me.lblPJ.BorderColor = System.Drawing.Color.Transparent
        Me.lblPJ.CanGrow = False
        Me.lblPJ.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPJ.ForeColor = System.Drawing.Color.Black
        Me.lblPJ.Location = New System.Drawing.Point(586, 14)
        Me.lblPJ.Name = "lblPJ"
        Me.lblPJ.Size = New System.Drawing.Size(80, 13)
        Me.lblPJ.StylePriority.UseBackColor = False
        Me.lblPJ.StylePriority.UseBorderColor = False
        Me.lblPJ.Text = "Avec Pièce jointe"
        Me.lblPJ.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XR_SMR_BordereauRemise
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.GroupHeaderInfo, Me.GroupHeaderDomiciliation, Me.PageHeader, Me.PageFooter, Me.GroupHeaderFax, Me.GroupHeaderTel, Me.GroupHeaderContact, Me.GroupHeaderRemettant, Me.GroupHeaderEnTete, Me.DetailReportOperation, Me.GroupHeaderTitre, Me.DetailReportSautDePage, Me.GroupFooter})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1, Me.XrCrossBandBox2})
        Me.Margins = New System.Drawing.Printing.Margins(79, 80, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.SnapToGrid = False
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblDestinataire As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontant As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblIBAN As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblReference As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDateExpiration As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblOptions As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderInfo As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents lblRemettantTire As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRemettantTire_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblContact As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblContact_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTelContact As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTelContact_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblFax As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblFax_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblIBANSociete As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblIBANSociete_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDomiciliation As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDomiciliation_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDateDExecution As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDateDExecution_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNombreDEurovirementsSEPA As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNombreDEurovirementsSEPA_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontantDeLaRemiseEUR_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontantDeLaRemiseEUR As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderDomiciliation As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents lblTitre As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents Text31 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderFax As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderTel As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderContact As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderRemettant As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderEnTete As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents XrPageBreak1 As DevExpress.XtraReports.UI.XRPageBreak
    Friend WithEvents DetailReportOperation As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailOperation As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrLabelTypeRemise As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelTypeRemise_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderTitre As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents lblMotif As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents DetailReportSautDePage As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailSautDePage As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrCrossBandBox2 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents lblCodeBeneficiaire As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBENEF_CODE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents lblDonneurDordreInitialTitre As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDonneurDordreInitialValue As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelTypeVirement_Titre As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelTypeVirement_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBeneficiaireFinal As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblQXBANSociete As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblQXBANSociete_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPJ As DevExpress.XtraReports.UI.XRLabel
End Class
