<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class XR_SMR_MissiveDRE
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Report Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Report Designer
    'It can be modified using the Report Designer.  Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.lblNomOperantBis = New DevExpress.XtraReports.UI.XRLabel
        Me.lblMotif = New DevExpress.XtraReports.UI.XRLabel
        Me.lblMontant = New DevExpress.XtraReports.UI.XRLabel
        Me.lblIBAN_QXBAN = New DevExpress.XtraReports.UI.XRLabel
        Me.lblReference = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDEST_CODE = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBeneficiaire = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeader1 = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.Text10 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDateDExecution = New DevExpress.XtraReports.UI.XRLabel
        Me.Text33 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNombreDEuroprelevementsSEPA = New DevExpress.XtraReports.UI.XRLabel
        Me.lblMontantDeLaRemiseEUR = New DevExpress.XtraReports.UI.XRLabel
        Me.Text34 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRemettant = New DevExpress.XtraReports.UI.XRLabel
        Me.lblContact = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTelContact = New DevExpress.XtraReports.UI.XRLabel
        Me.lblFax = New DevExpress.XtraReports.UI.XRLabel
        Me.Text6 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSiret = New DevExpress.XtraReports.UI.XRLabel
        Me.Text15 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblUltimate = New DevExpress.XtraReports.UI.XRLabel
        Me.Text24 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBanque = New DevExpress.XtraReports.UI.XRLabel
        Me.Text8 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblIBANSociete = New DevExpress.XtraReports.UI.XRLabel
        Me.Text21 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblQXBANSociete = New DevExpress.XtraReports.UI.XRLabel
        Me.Text2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDomiciliation = New DevExpress.XtraReports.UI.XRLabel
        Me.Text3 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text4 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text7 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text16 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text12 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text11 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderDomiciliation = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.lblTitre = New DevExpress.XtraReports.UI.XRLabel
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabelTypeVirement_Titre = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabelTypeVirement_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.Text31 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderUltimate = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderSiret = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderFax = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderTel = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderContact = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderRemettant = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblCodeBeneficiaire = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.DetailReportSautDePage = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailSautDePage = New DevExpress.XtraReports.UI.DetailBand
        Me.XrPageBreak1 = New DevExpress.XtraReports.UI.XRPageBreak
        Me.DetailReportOperation = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailOperation = New DevExpress.XtraReports.UI.DetailBand
        Me.lblDateExpiration = New DevExpress.XtraReports.UI.XRLabel
        Me.lblOptions = New DevExpress.XtraReports.UI.XRLabel
        Me.XrCrossBandBox2 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.FormattingRule1 = New DevExpress.XtraReports.UI.FormattingRule
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblPJ = New DevExpress.XtraReports.UI.XRLabel
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Height = 0
        Me.Detail.Name = "Detail"
        '
        'lblNomOperantBis
        '
        Me.lblNomOperantBis.BackColor = System.Drawing.Color.Transparent
        Me.lblNomOperantBis.BorderColor = System.Drawing.Color.Transparent
        Me.lblNomOperantBis.CanGrow = False
        Me.lblNomOperantBis.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblNomOperantBis.ForeColor = System.Drawing.Color.Black
        Me.lblNomOperantBis.Location = New System.Drawing.Point(2, 30)
        Me.lblNomOperantBis.Multiline = True
        Me.lblNomOperantBis.Name = "lblNomOperantBis"
        Me.lblNomOperantBis.Size = New System.Drawing.Size(164, 12)
        Me.lblNomOperantBis.StylePriority.UseBackColor = False
        Me.lblNomOperantBis.StylePriority.UseBorderColor = False
        Me.lblNomOperantBis.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblMotif
        '
        Me.lblMotif.BackColor = System.Drawing.Color.Transparent
        Me.lblMotif.BorderColor = System.Drawing.Color.Transparent
        Me.lblMotif.CanShrink = True
        Me.lblMotif.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblMotif.ForeColor = System.Drawing.Color.Black
        Me.lblMotif.Location = New System.Drawing.Point(416, 17)
        Me.lblMotif.Name = "lblMotif"
        Me.lblMotif.Size = New System.Drawing.Size(231, 20)
        Me.lblMotif.StylePriority.UseBackColor = False
        Me.lblMotif.StylePriority.UseBorderColor = False
        Me.lblMotif.StylePriority.UseTextAlignment = False
        Me.lblMotif.Text = "Motif"
        Me.lblMotif.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblMontant
        '
        Me.lblMontant.BackColor = System.Drawing.Color.Transparent
        Me.lblMontant.BorderColor = System.Drawing.Color.Transparent
        Me.lblMontant.CanGrow = False
        Me.lblMontant.CanShrink = True
        Me.lblMontant.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblMontant.ForeColor = System.Drawing.Color.Black
        Me.lblMontant.Location = New System.Drawing.Point(650, 0)
        Me.lblMontant.Name = "lblMontant"
        Me.lblMontant.Size = New System.Drawing.Size(93, 12)
        Me.lblMontant.StylePriority.UseBackColor = False
        Me.lblMontant.StylePriority.UseBorderColor = False
        Me.lblMontant.StylePriority.UseTextAlignment = False
        Me.lblMontant.Text = "Montant"
        Me.lblMontant.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblIBAN_QXBAN
        '
        Me.lblIBAN_QXBAN.BackColor = System.Drawing.Color.Transparent
        Me.lblIBAN_QXBAN.BorderColor = System.Drawing.Color.Transparent
        Me.lblIBAN_QXBAN.CanGrow = False
        Me.lblIBAN_QXBAN.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblIBAN_QXBAN.ForeColor = System.Drawing.Color.Black
        Me.lblIBAN_QXBAN.Location = New System.Drawing.Point(170, 0)
        Me.lblIBAN_QXBAN.Name = "lblIBAN_QXBAN"
        Me.lblIBAN_QXBAN.Size = New System.Drawing.Size(244, 12)
        Me.lblIBAN_QXBAN.StylePriority.UseBackColor = False
        Me.lblIBAN_QXBAN.StylePriority.UseBorderColor = False
        Me.lblIBAN_QXBAN.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblReference
        '
        Me.lblReference.BackColor = System.Drawing.Color.Transparent
        Me.lblReference.BorderColor = System.Drawing.Color.Transparent
        Me.lblReference.CanShrink = True
        Me.lblReference.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblReference.ForeColor = System.Drawing.Color.Black
        Me.lblReference.Location = New System.Drawing.Point(416, 0)
        Me.lblReference.Name = "lblReference"
        Me.lblReference.Size = New System.Drawing.Size(222, 12)
        Me.lblReference.StylePriority.UseBackColor = False
        Me.lblReference.StylePriority.UseBorderColor = False
        Me.lblReference.Text = "Référence"
        Me.lblReference.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDEST_CODE
        '
        Me.lblDEST_CODE.BackColor = System.Drawing.Color.Transparent
        Me.lblDEST_CODE.BorderColor = System.Drawing.Color.Transparent
        Me.lblDEST_CODE.CanGrow = False
        Me.lblDEST_CODE.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDEST_CODE.ForeColor = System.Drawing.Color.Black
        Me.lblDEST_CODE.Location = New System.Drawing.Point(2, 17)
        Me.lblDEST_CODE.Name = "lblDEST_CODE"
        Me.lblDEST_CODE.Size = New System.Drawing.Size(164, 12)
        Me.lblDEST_CODE.StylePriority.UseBackColor = False
        Me.lblDEST_CODE.StylePriority.UseBorderColor = False
        Me.lblDEST_CODE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBeneficiaire
        '
        Me.lblBeneficiaire.BackColor = System.Drawing.Color.Transparent
        Me.lblBeneficiaire.BorderColor = System.Drawing.Color.Transparent
        Me.lblBeneficiaire.CanGrow = False
        Me.lblBeneficiaire.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBeneficiaire.ForeColor = System.Drawing.Color.Black
        Me.lblBeneficiaire.Location = New System.Drawing.Point(2, 0)
        Me.lblBeneficiaire.Name = "lblBeneficiaire"
        Me.lblBeneficiaire.Size = New System.Drawing.Size(164, 17)
        Me.lblBeneficiaire.StylePriority.UseBackColor = False
        Me.lblBeneficiaire.StylePriority.UseBorderColor = False
        Me.lblBeneficiaire.StylePriority.UseTextAlignment = False
        Me.lblBeneficiaire.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text10, Me.lblDateDExecution, Me.Text33, Me.lblNombreDEuroprelevementsSEPA, Me.lblMontantDeLaRemiseEUR, Me.Text34})
        Me.GroupHeader1.Height = 48
        Me.GroupHeader1.Level = 1
        Me.GroupHeader1.Name = "GroupHeader1"
        Me.GroupHeader1.RepeatEveryPage = True
        '
        'Text10
        '
        Me.Text10.BackColor = System.Drawing.Color.Transparent
        Me.Text10.BorderColor = System.Drawing.Color.Transparent
        Me.Text10.CanGrow = False
        Me.Text10.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text10.ForeColor = System.Drawing.Color.Black
        Me.Text10.Location = New System.Drawing.Point(0, 0)
        Me.Text10.Name = "Text10"
        Me.Text10.Size = New System.Drawing.Size(167, 13)
        Me.Text10.StylePriority.UseBackColor = False
        Me.Text10.StylePriority.UseBorderColor = False
        Me.Text10.StylePriority.UseTextAlignment = False
        Me.Text10.Text = "Date d'exécution :"
        Me.Text10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDateDExecution
        '
        Me.lblDateDExecution.BackColor = System.Drawing.Color.Transparent
        Me.lblDateDExecution.BorderColor = System.Drawing.Color.Transparent
        Me.lblDateDExecution.CanGrow = False
        Me.lblDateDExecution.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDateDExecution.ForeColor = System.Drawing.Color.Black
        Me.lblDateDExecution.Location = New System.Drawing.Point(167, 0)
        Me.lblDateDExecution.Name = "lblDateDExecution"
        Me.lblDateDExecution.Size = New System.Drawing.Size(499, 13)
        Me.lblDateDExecution.StylePriority.UseBackColor = False
        Me.lblDateDExecution.StylePriority.UseBorderColor = False
        Me.lblDateDExecution.StylePriority.UseTextAlignment = False
        Me.lblDateDExecution.Text = "Date d'exécution"
        Me.lblDateDExecution.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text33
        '
        Me.Text33.BackColor = System.Drawing.Color.Transparent
        Me.Text33.BorderColor = System.Drawing.Color.Transparent
        Me.Text33.CanGrow = False
        Me.Text33.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text33.ForeColor = System.Drawing.Color.Black
        Me.Text33.Location = New System.Drawing.Point(0, 16)
        Me.Text33.Name = "Text33"
        Me.Text33.Size = New System.Drawing.Size(167, 13)
        Me.Text33.StylePriority.UseBackColor = False
        Me.Text33.StylePriority.UseBorderColor = False
        Me.Text33.StylePriority.UseTextAlignment = False
        Me.Text33.Text = "Nb de demande de règlement :"
        Me.Text33.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNombreDEuroprelevementsSEPA
        '
        Me.lblNombreDEuroprelevementsSEPA.BackColor = System.Drawing.Color.Transparent
        Me.lblNombreDEuroprelevementsSEPA.BorderColor = System.Drawing.Color.Transparent
        Me.lblNombreDEuroprelevementsSEPA.CanGrow = False
        Me.lblNombreDEuroprelevementsSEPA.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNombreDEuroprelevementsSEPA.ForeColor = System.Drawing.Color.Black
        Me.lblNombreDEuroprelevementsSEPA.Location = New System.Drawing.Point(167, 16)
        Me.lblNombreDEuroprelevementsSEPA.Name = "lblNombreDEuroprelevementsSEPA"
        Me.lblNombreDEuroprelevementsSEPA.Size = New System.Drawing.Size(499, 13)
        Me.lblNombreDEuroprelevementsSEPA.StylePriority.UseBackColor = False
        Me.lblNombreDEuroprelevementsSEPA.StylePriority.UseBorderColor = False
        Me.lblNombreDEuroprelevementsSEPA.StylePriority.UseTextAlignment = False
        Me.lblNombreDEuroprelevementsSEPA.Text = "Nombre de demande de règlement SEPAmail"
        Me.lblNombreDEuroprelevementsSEPA.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblMontantDeLaRemiseEUR
        '
        Me.lblMontantDeLaRemiseEUR.BackColor = System.Drawing.Color.Transparent
        Me.lblMontantDeLaRemiseEUR.BorderColor = System.Drawing.Color.Transparent
        Me.lblMontantDeLaRemiseEUR.CanGrow = False
        Me.lblMontantDeLaRemiseEUR.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblMontantDeLaRemiseEUR.ForeColor = System.Drawing.Color.Black
        Me.lblMontantDeLaRemiseEUR.Location = New System.Drawing.Point(167, 33)
        Me.lblMontantDeLaRemiseEUR.Name = "lblMontantDeLaRemiseEUR"
        Me.lblMontantDeLaRemiseEUR.Size = New System.Drawing.Size(499, 13)
        Me.lblMontantDeLaRemiseEUR.StylePriority.UseBackColor = False
        Me.lblMontantDeLaRemiseEUR.StylePriority.UseBorderColor = False
        Me.lblMontantDeLaRemiseEUR.StylePriority.UseTextAlignment = False
        Me.lblMontantDeLaRemiseEUR.Text = "Montant de la remise (EUR)"
        Me.lblMontantDeLaRemiseEUR.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text34
        '
        Me.Text34.BackColor = System.Drawing.Color.Transparent
        Me.Text34.BorderColor = System.Drawing.Color.Transparent
        Me.Text34.CanGrow = False
        Me.Text34.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text34.ForeColor = System.Drawing.Color.Black
        Me.Text34.Location = New System.Drawing.Point(0, 32)
        Me.Text34.Name = "Text34"
        Me.Text34.Size = New System.Drawing.Size(167, 13)
        Me.Text34.StylePriority.UseBackColor = False
        Me.Text34.StylePriority.UseBorderColor = False
        Me.Text34.StylePriority.UseTextAlignment = False
        Me.Text34.Text = "Montant de la remise (EUR) :"
        Me.Text34.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text1
        '
        Me.Text1.BackColor = System.Drawing.Color.Transparent
        Me.Text1.BorderColor = System.Drawing.Color.Transparent
        Me.Text1.CanGrow = False
        Me.Text1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text1.ForeColor = System.Drawing.Color.Black
        Me.Text1.Location = New System.Drawing.Point(0, 0)
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(167, 13)
        Me.Text1.StylePriority.UseBackColor = False
        Me.Text1.StylePriority.UseBorderColor = False
        Me.Text1.StylePriority.UseTextAlignment = False
        Me.Text1.Text = "Remettant :"
        Me.Text1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRemettant
        '
        Me.lblRemettant.BackColor = System.Drawing.Color.Transparent
        Me.lblRemettant.BorderColor = System.Drawing.Color.Transparent
        Me.lblRemettant.CanGrow = False
        Me.lblRemettant.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblRemettant.ForeColor = System.Drawing.Color.Black
        Me.lblRemettant.Location = New System.Drawing.Point(167, 0)
        Me.lblRemettant.Name = "lblRemettant"
        Me.lblRemettant.Size = New System.Drawing.Size(583, 12)
        Me.lblRemettant.StylePriority.UseBackColor = False
        Me.lblRemettant.StylePriority.UseBorderColor = False
        Me.lblRemettant.StylePriority.UseTextAlignment = False
        Me.lblRemettant.Text = "Remettant"
        Me.lblRemettant.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblContact
        '
        Me.lblContact.BackColor = System.Drawing.Color.Transparent
        Me.lblContact.BorderColor = System.Drawing.Color.Transparent
        Me.lblContact.CanGrow = False
        Me.lblContact.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblContact.ForeColor = System.Drawing.Color.Black
        Me.lblContact.Location = New System.Drawing.Point(167, 0)
        Me.lblContact.Name = "lblContact"
        Me.lblContact.Size = New System.Drawing.Size(583, 12)
        Me.lblContact.StylePriority.UseBackColor = False
        Me.lblContact.StylePriority.UseBorderColor = False
        Me.lblContact.StylePriority.UseTextAlignment = False
        Me.lblContact.Text = "Contact :"
        Me.lblContact.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblTelContact
        '
        Me.lblTelContact.BackColor = System.Drawing.Color.Transparent
        Me.lblTelContact.BorderColor = System.Drawing.Color.Transparent
        Me.lblTelContact.CanGrow = False
        Me.lblTelContact.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblTelContact.ForeColor = System.Drawing.Color.Black
        Me.lblTelContact.Location = New System.Drawing.Point(167, 0)
        Me.lblTelContact.Name = "lblTelContact"
        Me.lblTelContact.Size = New System.Drawing.Size(583, 12)
        Me.lblTelContact.StylePriority.UseBackColor = False
        Me.lblTelContact.StylePriority.UseBorderColor = False
        Me.lblTelContact.StylePriority.UseTextAlignment = False
        Me.lblTelContact.Text = "Tél."
        Me.lblTelContact.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblFax
        '
        Me.lblFax.BackColor = System.Drawing.Color.Transparent
        Me.lblFax.BorderColor = System.Drawing.Color.Transparent
        Me.lblFax.CanGrow = False
        Me.lblFax.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblFax.ForeColor = System.Drawing.Color.Black
        Me.lblFax.Location = New System.Drawing.Point(167, 0)
        Me.lblFax.Name = "lblFax"
        Me.lblFax.Size = New System.Drawing.Size(583, 12)
        Me.lblFax.StylePriority.UseBackColor = False
        Me.lblFax.StylePriority.UseBorderColor = False
        Me.lblFax.StylePriority.UseTextAlignment = False
        Me.lblFax.Text = "Fax"
        Me.lblFax.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text6
        '
        Me.Text6.BackColor = System.Drawing.Color.Transparent
        Me.Text6.BorderColor = System.Drawing.Color.Transparent
        Me.Text6.CanGrow = False
        Me.Text6.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text6.ForeColor = System.Drawing.Color.Black
        Me.Text6.Location = New System.Drawing.Point(0, 0)
        Me.Text6.Name = "Text6"
        Me.Text6.Size = New System.Drawing.Size(167, 13)
        Me.Text6.StylePriority.UseBackColor = False
        Me.Text6.StylePriority.UseBorderColor = False
        Me.Text6.StylePriority.UseTextAlignment = False
        Me.Text6.Text = "SIRET :"
        Me.Text6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSiret
        '
        Me.lblSiret.BackColor = System.Drawing.Color.Transparent
        Me.lblSiret.BorderColor = System.Drawing.Color.Transparent
        Me.lblSiret.CanGrow = False
        Me.lblSiret.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSiret.ForeColor = System.Drawing.Color.Black
        Me.lblSiret.Location = New System.Drawing.Point(167, 0)
        Me.lblSiret.Name = "lblSiret"
        Me.lblSiret.Size = New System.Drawing.Size(583, 12)
        Me.lblSiret.StylePriority.UseBackColor = False
        Me.lblSiret.StylePriority.UseBorderColor = False
        Me.lblSiret.StylePriority.UseTextAlignment = False
        Me.lblSiret.Text = "SIRET"
        Me.lblSiret.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text15
        '
        Me.Text15.BackColor = System.Drawing.Color.Transparent
        Me.Text15.BorderColor = System.Drawing.Color.Transparent
        Me.Text15.CanGrow = False
        Me.Text15.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text15.ForeColor = System.Drawing.Color.Black
        Me.Text15.Location = New System.Drawing.Point(0, 0)
        Me.Text15.Name = "Text15"
        Me.Text15.Size = New System.Drawing.Size(167, 13)
        Me.Text15.StylePriority.UseBackColor = False
        Me.Text15.StylePriority.UseBorderColor = False
        Me.Text15.StylePriority.UseTextAlignment = False
        Me.Text15.Text = "Donneur d'ordre initial :"
        Me.Text15.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblUltimate
        '
        Me.lblUltimate.BackColor = System.Drawing.Color.Transparent
        Me.lblUltimate.BorderColor = System.Drawing.Color.Transparent
        Me.lblUltimate.CanGrow = False
        Me.lblUltimate.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblUltimate.ForeColor = System.Drawing.Color.Black
        Me.lblUltimate.Location = New System.Drawing.Point(167, 0)
        Me.lblUltimate.Name = "lblUltimate"
        Me.lblUltimate.Size = New System.Drawing.Size(583, 12)
        Me.lblUltimate.StylePriority.UseBackColor = False
        Me.lblUltimate.StylePriority.UseBorderColor = False
        Me.lblUltimate.StylePriority.UseTextAlignment = False
        Me.lblUltimate.Text = "Donneur d'ordre initial"
        Me.lblUltimate.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text24
        '
        Me.Text24.BackColor = System.Drawing.Color.Transparent
        Me.Text24.BorderColor = System.Drawing.Color.Transparent
        Me.Text24.CanGrow = False
        Me.Text24.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text24.ForeColor = System.Drawing.Color.Black
        Me.Text24.Location = New System.Drawing.Point(0, 13)
        Me.Text24.Name = "Text24"
        Me.Text24.Size = New System.Drawing.Size(167, 13)
        Me.Text24.StylePriority.UseBackColor = False
        Me.Text24.StylePriority.UseBorderColor = False
        Me.Text24.StylePriority.UseTextAlignment = False
        Me.Text24.Text = "Banque :"
        Me.Text24.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBanque
        '
        Me.lblBanque.BackColor = System.Drawing.Color.Transparent
        Me.lblBanque.BorderColor = System.Drawing.Color.Transparent
        Me.lblBanque.CanGrow = False
        Me.lblBanque.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblBanque.ForeColor = System.Drawing.Color.Black
        Me.lblBanque.Location = New System.Drawing.Point(167, 13)
        Me.lblBanque.Name = "lblBanque"
        Me.lblBanque.Size = New System.Drawing.Size(499, 13)
        Me.lblBanque.StylePriority.UseBackColor = False
        Me.lblBanque.StylePriority.UseBorderColor = False
        Me.lblBanque.StylePriority.UseTextAlignment = False
        Me.lblBanque.Text = "Banque"
        Me.lblBanque.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text8
        '
        Me.Text8.BackColor = System.Drawing.Color.Transparent
        Me.Text8.BorderColor = System.Drawing.Color.Transparent
        Me.Text8.CanGrow = False
        Me.Text8.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text8.ForeColor = System.Drawing.Color.Black
        Me.Text8.Location = New System.Drawing.Point(0, 26)
        Me.Text8.Name = "Text8"
        Me.Text8.Size = New System.Drawing.Size(167, 13)
        Me.Text8.StylePriority.UseBackColor = False
        Me.Text8.StylePriority.UseBorderColor = False
        Me.Text8.StylePriority.UseTextAlignment = False
        Me.Text8.Text = "IBAN :"
        Me.Text8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblIBANSociete
        '
        Me.lblIBANSociete.BackColor = System.Drawing.Color.Transparent
        Me.lblIBANSociete.BorderColor = System.Drawing.Color.Transparent
        Me.lblIBANSociete.CanGrow = False
        Me.lblIBANSociete.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblIBANSociete.ForeColor = System.Drawing.Color.Black
        Me.lblIBANSociete.Location = New System.Drawing.Point(167, 26)
        Me.lblIBANSociete.Name = "lblIBANSociete"
        Me.lblIBANSociete.Size = New System.Drawing.Size(499, 13)
        Me.lblIBANSociete.StylePriority.UseBackColor = False
        Me.lblIBANSociete.StylePriority.UseBorderColor = False
        Me.lblIBANSociete.StylePriority.UseTextAlignment = False
        Me.lblIBANSociete.Text = "IBAN"
        Me.lblIBANSociete.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text21
        '
        Me.Text21.BackColor = System.Drawing.Color.Transparent
        Me.Text21.BorderColor = System.Drawing.Color.Transparent
        Me.Text21.CanGrow = False
        Me.Text21.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text21.ForeColor = System.Drawing.Color.Black
        Me.Text21.Location = New System.Drawing.Point(0, 39)
        Me.Text21.Name = "Text21"
        Me.Text21.Size = New System.Drawing.Size(167, 13)
        Me.Text21.StylePriority.UseBackColor = False
        Me.Text21.StylePriority.UseBorderColor = False
        Me.Text21.StylePriority.UseTextAlignment = False
        Me.Text21.Text = "QXBAN :"
        Me.Text21.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblQXBANSociete
        '
        Me.lblQXBANSociete.BackColor = System.Drawing.Color.Transparent
        Me.lblQXBANSociete.BorderColor = System.Drawing.Color.Transparent
        Me.lblQXBANSociete.CanGrow = False
        Me.lblQXBANSociete.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblQXBANSociete.ForeColor = System.Drawing.Color.Black
        Me.lblQXBANSociete.Location = New System.Drawing.Point(167, 39)
        Me.lblQXBANSociete.Name = "lblQXBANSociete"
        Me.lblQXBANSociete.Size = New System.Drawing.Size(499, 13)
        Me.lblQXBANSociete.StylePriority.UseBackColor = False
        Me.lblQXBANSociete.StylePriority.UseBorderColor = False
        Me.lblQXBANSociete.StylePriority.UseTextAlignment = False
        Me.lblQXBANSociete.Text = "QXBAN"
        Me.lblQXBANSociete.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text2
        '
        Me.Text2.BackColor = System.Drawing.Color.Transparent
        Me.Text2.BorderColor = System.Drawing.Color.Transparent
        Me.Text2.CanGrow = False
        Me.Text2.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text2.ForeColor = System.Drawing.Color.Black
        Me.Text2.Location = New System.Drawing.Point(0, 0)
        Me.Text2.Name = "Text2"
        Me.Text2.Size = New System.Drawing.Size(167, 13)
        Me.Text2.StylePriority.UseBackColor = False
        Me.Text2.StylePriority.UseBorderColor = False
        Me.Text2.StylePriority.UseTextAlignment = False
        Me.Text2.Text = "Domiciliation :"
        Me.Text2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDomiciliation
        '
        Me.lblDomiciliation.BackColor = System.Drawing.Color.Transparent
        Me.lblDomiciliation.BorderColor = System.Drawing.Color.Transparent
        Me.lblDomiciliation.CanGrow = False
        Me.lblDomiciliation.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDomiciliation.ForeColor = System.Drawing.Color.Black
        Me.lblDomiciliation.Location = New System.Drawing.Point(167, 0)
        Me.lblDomiciliation.Name = "lblDomiciliation"
        Me.lblDomiciliation.Size = New System.Drawing.Size(499, 13)
        Me.lblDomiciliation.StylePriority.UseBackColor = False
        Me.lblDomiciliation.StylePriority.UseBorderColor = False
        Me.lblDomiciliation.StylePriority.UseTextAlignment = False
        Me.lblDomiciliation.Text = "Domiciliation"
        Me.lblDomiciliation.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text3
        '
        Me.Text3.BackColor = System.Drawing.Color.Transparent
        Me.Text3.BorderColor = System.Drawing.Color.Transparent
        Me.Text3.CanGrow = False
        Me.Text3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text3.ForeColor = System.Drawing.Color.Black
        Me.Text3.Location = New System.Drawing.Point(2, 5)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(164, 13)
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
        Me.Text4.Location = New System.Drawing.Point(170, 5)
        Me.Text4.Name = "Text4"
        Me.Text4.Size = New System.Drawing.Size(212, 12)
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
        Me.Text7.Location = New System.Drawing.Point(658, 5)
        Me.Text7.Name = "Text7"
        Me.Text7.Size = New System.Drawing.Size(83, 13)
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
        Me.Text16.Location = New System.Drawing.Point(416, 5)
        Me.Text16.Name = "Text16"
        Me.Text16.Size = New System.Drawing.Size(217, 13)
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
        Me.Text12.Location = New System.Drawing.Point(416, 20)
        Me.Text12.Name = "Text12"
        Me.Text12.Size = New System.Drawing.Size(217, 20)
        Me.Text12.StylePriority.UseBackColor = False
        Me.Text12.StylePriority.UseBorderColor = False
        Me.Text12.StylePriority.UseTextAlignment = False
        Me.Text12.Text = "Motif"
        Me.Text12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Text11
        '
        Me.Text11.BackColor = System.Drawing.Color.Transparent
        Me.Text11.BorderColor = System.Drawing.Color.Transparent
        Me.Text11.CanGrow = False
        Me.Text11.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text11.ForeColor = System.Drawing.Color.Black
        Me.Text11.Location = New System.Drawing.Point(170, 20)
        Me.Text11.Name = "Text11"
        Me.Text11.Size = New System.Drawing.Size(191, 13)
        Me.Text11.StylePriority.UseBackColor = False
        Me.Text11.StylePriority.UseBorderColor = False
        Me.Text11.Text = "Date d'expiration"
        Me.Text11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderDomiciliation
        '
        Me.GroupHeaderDomiciliation.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text2, Me.lblDomiciliation, Me.lblQXBANSociete, Me.Text21, Me.lblIBANSociete, Me.Text8, Me.lblBanque, Me.Text24})
        Me.GroupHeaderDomiciliation.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.GroupHeaderDomiciliation.Height = 60
        Me.GroupHeaderDomiciliation.Level = 2
        Me.GroupHeaderDomiciliation.Name = "GroupHeaderDomiciliation"
        Me.GroupHeaderDomiciliation.RepeatEveryPage = True
        Me.GroupHeaderDomiciliation.StylePriority.UseFont = False
        '
        'GroupFooter
        '
        Me.GroupFooter.Height = 2
        Me.GroupFooter.Level = 3
        Me.GroupFooter.Name = "GroupFooter"
        Me.GroupFooter.RepeatEveryPage = True
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTitre, Me.XrPageInfo1, Me.lblDate, Me.XrLabelTypeVirement_Titre, Me.XrLabelTypeVirement_Value})
        Me.PageHeader.Height = 94
        Me.PageHeader.Name = "PageHeader"
        '
        'lblTitre
        '
        Me.lblTitre.BackColor = System.Drawing.Color.LightGray
        Me.lblTitre.BorderColor = System.Drawing.Color.Black
        Me.lblTitre.CanGrow = False
        Me.lblTitre.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitre.ForeColor = System.Drawing.Color.Black
        Me.lblTitre.Location = New System.Drawing.Point(0, 25)
        Me.lblTitre.Name = "lblTitre"
        Me.lblTitre.Size = New System.Drawing.Size(750, 33)
        Me.lblTitre.StylePriority.UseBackColor = False
        Me.lblTitre.StylePriority.UseForeColor = False
        Me.lblTitre.StylePriority.UseTextAlignment = False
        Me.lblTitre.Text = "Bordereau de remise en banque de demande de règlement SEPAmail"
        Me.lblTitre.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrPageInfo1
        '
        Me.XrPageInfo1.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrPageInfo1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.XrPageInfo1.Format = "Page {0} / {1}"
        Me.XrPageInfo1.Location = New System.Drawing.Point(383, 0)
        Me.XrPageInfo1.Name = "XrPageInfo1"
        Me.XrPageInfo1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrPageInfo1.Size = New System.Drawing.Size(367, 17)
        Me.XrPageInfo1.StylePriority.UseBorders = False
        Me.XrPageInfo1.StylePriority.UseFont = False
        Me.XrPageInfo1.StylePriority.UseTextAlignment = False
        Me.XrPageInfo1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblDate
        '
        Me.lblDate.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblDate.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblDate.Location = New System.Drawing.Point(0, 0)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblDate.Size = New System.Drawing.Size(383, 17)
        Me.lblDate.StylePriority.UseBorders = False
        Me.lblDate.StylePriority.UseFont = False
        Me.lblDate.StylePriority.UsePadding = False
        Me.lblDate.StylePriority.UseTextAlignment = False
        Me.lblDate.Text = "Date"
        Me.lblDate.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabelTypeVirement_Titre
        '
        Me.XrLabelTypeVirement_Titre.BackColor = System.Drawing.Color.Transparent
        Me.XrLabelTypeVirement_Titre.BorderColor = System.Drawing.Color.Transparent
        Me.XrLabelTypeVirement_Titre.CanGrow = False
        Me.XrLabelTypeVirement_Titre.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabelTypeVirement_Titre.ForeColor = System.Drawing.Color.Black
        Me.XrLabelTypeVirement_Titre.Location = New System.Drawing.Point(0, 75)
        Me.XrLabelTypeVirement_Titre.Name = "XrLabelTypeVirement_Titre"
        Me.XrLabelTypeVirement_Titre.Size = New System.Drawing.Size(167, 13)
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
        Me.XrLabelTypeVirement_Value.Location = New System.Drawing.Point(167, 75)
        Me.XrLabelTypeVirement_Value.Name = "XrLabelTypeVirement_Value"
        Me.XrLabelTypeVirement_Value.Size = New System.Drawing.Size(583, 12)
        Me.XrLabelTypeVirement_Value.StylePriority.UseBackColor = False
        Me.XrLabelTypeVirement_Value.StylePriority.UseBorderColor = False
        Me.XrLabelTypeVirement_Value.StylePriority.UseTextAlignment = False
        Me.XrLabelTypeVirement_Value.Text = "SEPAmail"
        Me.XrLabelTypeVirement_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        Me.Text31.Location = New System.Drawing.Point(0, 17)
        Me.Text31.Name = "Text31"
        Me.Text31.Size = New System.Drawing.Size(665, 15)
        Me.Text31.StylePriority.UseBorderColor = False
        Me.Text31.Text = "TURBO Suite Entreprise v2"
        Me.Text31.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'GroupHeaderUltimate
        '
        Me.GroupHeaderUltimate.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text15, Me.lblUltimate})
        Me.GroupHeaderUltimate.Height = 21
        Me.GroupHeaderUltimate.Level = 4
        Me.GroupHeaderUltimate.Name = "GroupHeaderUltimate"
        Me.GroupHeaderUltimate.RepeatEveryPage = True
        '
        'GroupHeaderSiret
        '
        Me.GroupHeaderSiret.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text6, Me.lblSiret})
        Me.GroupHeaderSiret.Height = 21
        Me.GroupHeaderSiret.Level = 5
        Me.GroupHeaderSiret.Name = "GroupHeaderSiret"
        Me.GroupHeaderSiret.RepeatEveryPage = True
        '
        'GroupHeaderFax
        '
        Me.GroupHeaderFax.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblFax})
        Me.GroupHeaderFax.Height = 13
        Me.GroupHeaderFax.Level = 6
        Me.GroupHeaderFax.Name = "GroupHeaderFax"
        Me.GroupHeaderFax.RepeatEveryPage = True
        '
        'GroupHeaderTel
        '
        Me.GroupHeaderTel.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.GroupHeaderTel.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTelContact})
        Me.GroupHeaderTel.Height = 13
        Me.GroupHeaderTel.Level = 7
        Me.GroupHeaderTel.Name = "GroupHeaderTel"
        Me.GroupHeaderTel.RepeatEveryPage = True
        Me.GroupHeaderTel.StylePriority.UseBorders = False
        '
        'GroupHeaderContact
        '
        Me.GroupHeaderContact.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblContact})
        Me.GroupHeaderContact.Height = 13
        Me.GroupHeaderContact.Level = 8
        Me.GroupHeaderContact.Name = "GroupHeaderContact"
        Me.GroupHeaderContact.RepeatEveryPage = True
        '
        'GroupHeaderRemettant
        '
        Me.GroupHeaderRemettant.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text1, Me.lblRemettant})
        Me.GroupHeaderRemettant.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeaderRemettant.Height = 13
        Me.GroupHeaderRemettant.Level = 9
        Me.GroupHeaderRemettant.Name = "GroupHeaderRemettant"
        Me.GroupHeaderRemettant.PageBreak = DevExpress.XtraReports.UI.PageBreak.BeforeBand
        Me.GroupHeaderRemettant.RepeatEveryPage = True
        '
        'GroupHeader
        '
        Me.GroupHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text3, Me.Text11, Me.Text12, Me.Text16, Me.Text7, Me.Text4, Me.lblCodeBeneficiaire, Me.XrLabel1, Me.XrLabel2})
        Me.GroupHeader.Height = 62
        Me.GroupHeader.Name = "GroupHeader"
        Me.GroupHeader.RepeatEveryPage = True
        '
        'lblCodeBeneficiaire
        '
        Me.lblCodeBeneficiaire.BackColor = System.Drawing.Color.Transparent
        Me.lblCodeBeneficiaire.BorderColor = System.Drawing.Color.Transparent
        Me.lblCodeBeneficiaire.CanGrow = False
        Me.lblCodeBeneficiaire.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblCodeBeneficiaire.ForeColor = System.Drawing.Color.Black
        Me.lblCodeBeneficiaire.Location = New System.Drawing.Point(2, 20)
        Me.lblCodeBeneficiaire.Name = "lblCodeBeneficiaire"
        Me.lblCodeBeneficiaire.Size = New System.Drawing.Size(164, 13)
        Me.lblCodeBeneficiaire.StylePriority.UseBackColor = False
        Me.lblCodeBeneficiaire.StylePriority.UseBorderColor = False
        Me.lblCodeBeneficiaire.Text = "Code destinataire"
        Me.lblCodeBeneficiaire.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel1
        '
        Me.XrLabel1.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel1.BorderColor = System.Drawing.Color.Transparent
        Me.XrLabel1.CanGrow = False
        Me.XrLabel1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel1.ForeColor = System.Drawing.Color.Black
        Me.XrLabel1.Location = New System.Drawing.Point(170, 34)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Size = New System.Drawing.Size(191, 13)
        Me.XrLabel1.StylePriority.UseBackColor = False
        Me.XrLabel1.StylePriority.UseBorderColor = False
        Me.XrLabel1.Text = "Options"
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = CType((DevExpress.XtraReports.UI.VerticalAnchorStyles.Top Or DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom), DevExpress.XtraReports.UI.VerticalAnchorStyles)
        Me.XrCrossBandBox1.BorderColor = System.Drawing.Color.Black
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.GroupFooter
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 2)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.GroupHeader
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 60)
        Me.XrCrossBandBox1.Width = 750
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
        Me.DetailOperation.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDEST_CODE, Me.lblReference, Me.lblIBAN_QXBAN, Me.lblMontant, Me.lblMotif, Me.lblNomOperantBis, Me.lblBeneficiaire, Me.lblDateExpiration, Me.lblOptions, Me.lblPJ})
        Me.DetailOperation.Height = 45
        Me.DetailOperation.Name = "DetailOperation"
        '
        'lblDateExpiration
        '
        Me.lblDateExpiration.BackColor = System.Drawing.Color.Transparent
        Me.lblDateExpiration.BorderColor = System.Drawing.Color.Transparent
        Me.lblDateExpiration.CanGrow = False
        Me.lblDateExpiration.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDateExpiration.ForeColor = System.Drawing.Color.Black
        Me.lblDateExpiration.Location = New System.Drawing.Point(170, 17)
        Me.lblDateExpiration.Multiline = True
        Me.lblDateExpiration.Name = "lblDateExpiration"
        Me.lblDateExpiration.Size = New System.Drawing.Size(192, 12)
        Me.lblDateExpiration.StylePriority.UseBackColor = False
        Me.lblDateExpiration.StylePriority.UseBorderColor = False
        Me.lblDateExpiration.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblOptions
        '
        Me.lblOptions.BackColor = System.Drawing.Color.Transparent
        Me.lblOptions.BorderColor = System.Drawing.Color.Transparent
        Me.lblOptions.CanGrow = False
        Me.lblOptions.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblOptions.ForeColor = System.Drawing.Color.Black
        Me.lblOptions.Location = New System.Drawing.Point(170, 30)
        Me.lblOptions.Name = "lblOptions"
        Me.lblOptions.Size = New System.Drawing.Size(191, 13)
        Me.lblOptions.StylePriority.UseBackColor = False
        Me.lblOptions.StylePriority.UseBorderColor = False
        Me.lblOptions.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrCrossBandBox2
        '
        Me.XrCrossBandBox2.AnchorVertical = CType((DevExpress.XtraReports.UI.VerticalAnchorStyles.Top Or DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom), DevExpress.XtraReports.UI.VerticalAnchorStyles)
        Me.XrCrossBandBox2.BorderWidth = 1
        Me.XrCrossBandBox2.EndBand = Me.GroupHeader
        Me.XrCrossBandBox2.EndPoint = New System.Drawing.Point(0, 51)
        Me.XrCrossBandBox2.Name = "XrCrossBandBox2"
        Me.XrCrossBandBox2.StartBand = Me.GroupHeader
        Me.XrCrossBandBox2.StartPoint = New System.Drawing.Point(0, 1)
        Me.XrCrossBandBox2.Width = 750
        '
        'FormattingRule1
        '
        Me.FormattingRule1.Name = "FormattingRule1"
        '
        'XrLabel2
        '
        Me.XrLabel2.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel2.BorderColor = System.Drawing.Color.Transparent
        Me.XrLabel2.CanGrow = False
        Me.XrLabel2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel2.ForeColor = System.Drawing.Color.Black
        Me.XrLabel2.Location = New System.Drawing.Point(658, 20)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Size = New System.Drawing.Size(83, 13)
        Me.XrLabel2.StylePriority.UseBackColor = False
        Me.XrLabel2.StylePriority.UseBorderColor = False
        Me.XrLabel2.Text = "Pièce jointe"
        Me.XrLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblPJ
        '
        Me.lblPJ.BackColor = System.Drawing.Color.Transparent
        Me.lblPJ.BorderColor = System.Drawing.Color.Transparent
        Me.lblPJ.CanGrow = False
        Me.lblPJ.CanShrink = True
        Me.lblPJ.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPJ.ForeColor = System.Drawing.Color.Black
        Me.lblPJ.Location = New System.Drawing.Point(650, 17)
        Me.lblPJ.Name = "lblPJ"
        Me.lblPJ.Size = New System.Drawing.Size(93, 12)
        Me.lblPJ.StylePriority.UseBackColor = False
        Me.lblPJ.StylePriority.UseBorderColor = False
        Me.lblPJ.StylePriority.UseTextAlignment = False
        Me.lblPJ.Text = "Avec pièce jointe"
        Me.lblPJ.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XR_SMR_MissiveDRE
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.GroupHeader1, Me.GroupHeaderDomiciliation, Me.GroupFooter, Me.PageHeader, Me.PageFooter, Me.GroupHeaderUltimate, Me.GroupHeaderSiret, Me.GroupHeaderFax, Me.GroupHeaderTel, Me.GroupHeaderContact, Me.GroupHeaderRemettant, Me.GroupHeader, Me.DetailReportSautDePage, Me.DetailReportOperation})
        Me.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1, Me.XrCrossBandBox2})
        Me.FormattingRuleSheet.AddRange(New DevExpress.XtraReports.UI.FormattingRule() {Me.FormattingRule1})
        Me.Margins = New System.Drawing.Printing.Margins(40, 36, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.SnapToGrid = False
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblBeneficiaire As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMotif As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontant As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblIBAN_QXBAN As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblReference As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDEST_CODE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNomOperantBis As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeader1 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents Text1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRemettant As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblContact As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTelContact As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblFax As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSiret As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text15 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblUltimate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text24 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBanque As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblIBANSociete As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text21 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblQXBANSociete As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDomiciliation As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDateDExecution As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text33 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNombreDEuroprelevementsSEPA As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontantDeLaRemiseEUR As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text34 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderDomiciliation As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents lblTitre As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents Text31 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderUltimate As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderSiret As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderFax As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderTel As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderContact As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderRemettant As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents DetailReportSautDePage As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailSautDePage As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrPageBreak1 As DevExpress.XtraReports.UI.XRPageBreak
    Friend WithEvents DetailReportOperation As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailOperation As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrCrossBandBox2 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents lblCodeBeneficiaire As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDateExpiration As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelTypeVirement_Titre As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelTypeVirement_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FormattingRule1 As DevExpress.XtraReports.UI.FormattingRule
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblOptions As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPJ As DevExpress.XtraReports.UI.XRLabel
End Class
