<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_VIRINT_VirementsStockDetail
    Inherits DevExpress.XtraReports.UI.XtraReport
#Region " Code généré par le Concepteur de composants "

    'XtraReport remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur 
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur de composants 
    'Peut être modifiée à l'aide du Concepteur de composants. 
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.lblIBANBBAN = New DevExpress.XtraReports.UI.XRLabel
        Me.Text25 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text20 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text13 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text23 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text19 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text14 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text11 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text4 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text10 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text17 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text9 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text6 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text3 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblMotif = New DevExpress.XtraReports.UI.XRLabel
        Me.Text18 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTelephone = New DevExpress.XtraReports.UI.XRLabel
        Me.lblReferenceRemise = New DevExpress.XtraReports.UI.XRLabel
        Me.Text38 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDateExecution = New DevExpress.XtraReports.UI.XRLabel
        Me.Text36 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblMontant = New DevExpress.XtraReports.UI.XRLabel
        Me.Text32 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text31 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCodeBICCompteBancaire = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCodePaysCompteBancaire = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBanque = New DevExpress.XtraReports.UI.XRLabel
        Me.lblLibelleCompte = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAdresse = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCodePays = New DevExpress.XtraReports.UI.XRLabel
        Me.lblIdNational = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRaisonSociale = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCodeBeneficiaire = New DevExpress.XtraReports.UI.XRLabel
        Me.Box1 = New DevExpress.XtraReports.UI.XRControl
        Me.Box4 = New DevExpress.XtraReports.UI.XRControl
        Me.Box3 = New DevExpress.XtraReports.UI.XRControl
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.lblNomSocieteVirementInternationalAExecutionDeplacee = New DevExpress.XtraReports.UI.XRLabel
        Me.Text5 = New DevExpress.XtraReports.UI.XRLabel
        Me.Box6 = New DevExpress.XtraReports.UI.XRControl
        Me.lblNomSocieteVirementInternational = New DevExpress.XtraReports.UI.XRLabel
        Me.Text2 = New DevExpress.XtraReports.UI.XRLabel
        Me.Box5 = New DevExpress.XtraReports.UI.XRControl
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.Text7 = New DevExpress.XtraReports.UI.XRLabel
        Me.Detail1 = New DevExpress.XtraReports.UI.DetailBand
        Me.GroupHeaderVirIntAExecutionDeplacee = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderVirInt = New DevExpress.XtraReports.UI.GroupHeaderBand
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblIBANBBAN, Me.Text25, Me.Text20, Me.Text13, Me.Text23, Me.Text19, Me.Text14, Me.Text11, Me.Text4, Me.Text10, Me.Text17, Me.Text9, Me.Text6, Me.Text3, Me.lblMotif, Me.Text18, Me.lblTelephone, Me.lblReferenceRemise, Me.Text38, Me.lblDateExecution, Me.Text36, Me.lblMontant, Me.Text32, Me.Text31, Me.lblCodeBICCompteBancaire, Me.lblCodePaysCompteBancaire, Me.lblBanque, Me.lblLibelleCompte, Me.lblAdresse, Me.lblCodePays, Me.lblIdNational, Me.lblRaisonSociale, Me.lblCodeBeneficiaire, Me.Box1, Me.Box4, Me.Box3})
        Me.Detail.Height = 483
        Me.Detail.Name = "Detail"
        '
        'lblIBANBBAN
        '
        Me.lblIBANBBAN.BackColor = System.Drawing.Color.Transparent
        Me.lblIBANBBAN.BorderColor = System.Drawing.Color.Black
        Me.lblIBANBBAN.CanGrow = False
        Me.lblIBANBBAN.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblIBANBBAN.ForeColor = System.Drawing.Color.Black
        Me.lblIBANBBAN.Location = New System.Drawing.Point(150, 300)
        Me.lblIBANBBAN.Name = "lblIBANBBAN"
        Me.lblIBANBBAN.Size = New System.Drawing.Size(517, 17)
        Me.lblIBANBBAN.StylePriority.UseBackColor = False
        Me.lblIBANBBAN.Text = "IBAN/BBAN"
        Me.lblIBANBBAN.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text25
        '
        Me.Text25.BackColor = System.Drawing.Color.Transparent
        Me.Text25.BorderColor = System.Drawing.Color.Black
        Me.Text25.CanGrow = False
        Me.Text25.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text25.ForeColor = System.Drawing.Color.Black
        Me.Text25.Location = New System.Drawing.Point(150, 283)
        Me.Text25.Name = "Text25"
        Me.Text25.Size = New System.Drawing.Size(117, 17)
        Me.Text25.StylePriority.UseBackColor = False
        Me.Text25.Text = "Code BIC :"
        Me.Text25.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text20
        '
        Me.Text20.BackColor = System.Drawing.Color.Transparent
        Me.Text20.BorderColor = System.Drawing.Color.Black
        Me.Text20.CanGrow = False
        Me.Text20.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text20.ForeColor = System.Drawing.Color.Black
        Me.Text20.Location = New System.Drawing.Point(150, 267)
        Me.Text20.Name = "Text20"
        Me.Text20.Size = New System.Drawing.Size(117, 17)
        Me.Text20.StylePriority.UseBackColor = False
        Me.Text20.Text = "Code Pays :"
        Me.Text20.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text13
        '
        Me.Text13.BackColor = System.Drawing.Color.Transparent
        Me.Text13.BorderColor = System.Drawing.Color.Black
        Me.Text13.CanGrow = False
        Me.Text13.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text13.ForeColor = System.Drawing.Color.Black
        Me.Text13.Location = New System.Drawing.Point(17, 300)
        Me.Text13.Name = "Text13"
        Me.Text13.Size = New System.Drawing.Size(133, 17)
        Me.Text13.StylePriority.UseBackColor = False
        Me.Text13.Text = "IBAN / BBAN :"
        Me.Text13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text23
        '
        Me.Text23.BackColor = System.Drawing.Color.Transparent
        Me.Text23.BorderColor = System.Drawing.Color.Black
        Me.Text23.CanGrow = False
        Me.Text23.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text23.ForeColor = System.Drawing.Color.Black
        Me.Text23.Location = New System.Drawing.Point(17, 250)
        Me.Text23.Name = "Text23"
        Me.Text23.Size = New System.Drawing.Size(133, 50)
        Me.Text23.StylePriority.UseBackColor = False
        Me.Text23.Text = "Banque :"
        Me.Text23.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text19
        '
        Me.Text19.BackColor = System.Drawing.Color.Transparent
        Me.Text19.BorderColor = System.Drawing.Color.Black
        Me.Text19.CanGrow = False
        Me.Text19.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text19.ForeColor = System.Drawing.Color.Black
        Me.Text19.Location = New System.Drawing.Point(17, 233)
        Me.Text19.Name = "Text19"
        Me.Text19.Size = New System.Drawing.Size(133, 17)
        Me.Text19.StylePriority.UseBackColor = False
        Me.Text19.Text = "Libellé compte :"
        Me.Text19.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text14
        '
        Me.Text14.BackColor = System.Drawing.Color.White
        Me.Text14.BorderColor = System.Drawing.Color.Black
        Me.Text14.CanGrow = False
        Me.Text14.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Text14.ForeColor = System.Drawing.Color.Black
        Me.Text14.Location = New System.Drawing.Point(17, 208)
        Me.Text14.Name = "Text14"
        Me.Text14.Size = New System.Drawing.Size(320, 17)
        Me.Text14.Text = "COMPTE BANCAIRE"
        Me.Text14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text11
        '
        Me.Text11.BackColor = System.Drawing.Color.Transparent
        Me.Text11.BorderColor = System.Drawing.Color.Black
        Me.Text11.CanGrow = False
        Me.Text11.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text11.ForeColor = System.Drawing.Color.Black
        Me.Text11.Location = New System.Drawing.Point(17, 167)
        Me.Text11.Name = "Text11"
        Me.Text11.Size = New System.Drawing.Size(138, 17)
        Me.Text11.StylePriority.UseBackColor = False
        Me.Text11.Text = "Téléphone :"
        Me.Text11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text4
        '
        Me.Text4.BackColor = System.Drawing.Color.Transparent
        Me.Text4.BorderColor = System.Drawing.Color.Black
        Me.Text4.CanGrow = False
        Me.Text4.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text4.ForeColor = System.Drawing.Color.Black
        Me.Text4.Location = New System.Drawing.Point(17, 100)
        Me.Text4.Name = "Text4"
        Me.Text4.Size = New System.Drawing.Size(133, 67)
        Me.Text4.StylePriority.UseBackColor = False
        Me.Text4.Text = "Adresse :"
        Me.Text4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text10
        '
        Me.Text10.BackColor = System.Drawing.Color.Transparent
        Me.Text10.BorderColor = System.Drawing.Color.Black
        Me.Text10.CanGrow = False
        Me.Text10.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text10.ForeColor = System.Drawing.Color.Black
        Me.Text10.Location = New System.Drawing.Point(17, 83)
        Me.Text10.Name = "Text10"
        Me.Text10.Size = New System.Drawing.Size(133, 17)
        Me.Text10.StylePriority.UseBackColor = False
        Me.Text10.Text = "Code Pays :"
        Me.Text10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text17
        '
        Me.Text17.BackColor = System.Drawing.Color.Transparent
        Me.Text17.BorderColor = System.Drawing.Color.Black
        Me.Text17.CanGrow = False
        Me.Text17.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text17.ForeColor = System.Drawing.Color.Black
        Me.Text17.Location = New System.Drawing.Point(17, 67)
        Me.Text17.Name = "Text17"
        Me.Text17.Size = New System.Drawing.Size(133, 17)
        Me.Text17.StylePriority.UseBackColor = False
        Me.Text17.Text = "ID National :"
        Me.Text17.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text9
        '
        Me.Text9.BackColor = System.Drawing.Color.Transparent
        Me.Text9.BorderColor = System.Drawing.Color.Black
        Me.Text9.CanGrow = False
        Me.Text9.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text9.ForeColor = System.Drawing.Color.Black
        Me.Text9.Location = New System.Drawing.Point(17, 50)
        Me.Text9.Name = "Text9"
        Me.Text9.Size = New System.Drawing.Size(133, 17)
        Me.Text9.StylePriority.UseBackColor = False
        Me.Text9.Text = "Raison sociale :"
        Me.Text9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text6
        '
        Me.Text6.BackColor = System.Drawing.Color.Transparent
        Me.Text6.BorderColor = System.Drawing.Color.Black
        Me.Text6.CanGrow = False
        Me.Text6.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text6.ForeColor = System.Drawing.Color.Black
        Me.Text6.Location = New System.Drawing.Point(17, 33)
        Me.Text6.Name = "Text6"
        Me.Text6.Size = New System.Drawing.Size(133, 17)
        Me.Text6.StylePriority.UseBackColor = False
        Me.Text6.Text = "Code bénéficiaire :"
        Me.Text6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text3
        '
        Me.Text3.BackColor = System.Drawing.Color.White
        Me.Text3.BorderColor = System.Drawing.Color.Black
        Me.Text3.CanGrow = False
        Me.Text3.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Text3.ForeColor = System.Drawing.Color.Black
        Me.Text3.Location = New System.Drawing.Point(17, 8)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(317, 17)
        Me.Text3.Text = "BENEFICIAIRE"
        Me.Text3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblMotif
        '
        Me.lblMotif.BackColor = System.Drawing.Color.Transparent
        Me.lblMotif.BorderColor = System.Drawing.Color.Black
        Me.lblMotif.CanGrow = False
        Me.lblMotif.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblMotif.ForeColor = System.Drawing.Color.Black
        Me.lblMotif.Location = New System.Drawing.Point(150, 417)
        Me.lblMotif.Multiline = True
        Me.lblMotif.Name = "lblMotif"
        Me.lblMotif.Size = New System.Drawing.Size(517, 66)
        Me.lblMotif.StylePriority.UseBackColor = False
        Me.lblMotif.Text = "lbl_Motifs"
        Me.lblMotif.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text18
        '
        Me.Text18.BackColor = System.Drawing.Color.Transparent
        Me.Text18.BorderColor = System.Drawing.Color.Black
        Me.Text18.CanGrow = False
        Me.Text18.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text18.ForeColor = System.Drawing.Color.Black
        Me.Text18.Location = New System.Drawing.Point(17, 417)
        Me.Text18.Name = "Text18"
        Me.Text18.Size = New System.Drawing.Size(133, 17)
        Me.Text18.StylePriority.UseBackColor = False
        Me.Text18.Text = "Motifs :"
        Me.Text18.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblTelephone
        '
        Me.lblTelephone.BackColor = System.Drawing.Color.Transparent
        Me.lblTelephone.BorderColor = System.Drawing.Color.Black
        Me.lblTelephone.CanGrow = False
        Me.lblTelephone.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblTelephone.ForeColor = System.Drawing.Color.Black
        Me.lblTelephone.Location = New System.Drawing.Point(150, 167)
        Me.lblTelephone.Name = "lblTelephone"
        Me.lblTelephone.Size = New System.Drawing.Size(517, 17)
        Me.lblTelephone.StylePriority.UseBackColor = False
        Me.lblTelephone.Text = "Telephone"
        Me.lblTelephone.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblReferenceRemise
        '
        Me.lblReferenceRemise.BackColor = System.Drawing.Color.Transparent
        Me.lblReferenceRemise.BorderColor = System.Drawing.Color.Black
        Me.lblReferenceRemise.CanGrow = False
        Me.lblReferenceRemise.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblReferenceRemise.ForeColor = System.Drawing.Color.Black
        Me.lblReferenceRemise.Location = New System.Drawing.Point(150, 400)
        Me.lblReferenceRemise.Name = "lblReferenceRemise"
        Me.lblReferenceRemise.Size = New System.Drawing.Size(517, 17)
        Me.lblReferenceRemise.StylePriority.UseBackColor = False
        Me.lblReferenceRemise.Text = "Reference remise"
        Me.lblReferenceRemise.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text38
        '
        Me.Text38.BackColor = System.Drawing.Color.Transparent
        Me.Text38.BorderColor = System.Drawing.Color.Black
        Me.Text38.CanGrow = False
        Me.Text38.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text38.ForeColor = System.Drawing.Color.Black
        Me.Text38.Location = New System.Drawing.Point(17, 400)
        Me.Text38.Name = "Text38"
        Me.Text38.Size = New System.Drawing.Size(133, 17)
        Me.Text38.StylePriority.UseBackColor = False
        Me.Text38.Text = "Référence remise :"
        Me.Text38.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDateExecution
        '
        Me.lblDateExecution.BackColor = System.Drawing.Color.Transparent
        Me.lblDateExecution.BorderColor = System.Drawing.Color.Black
        Me.lblDateExecution.CanGrow = False
        Me.lblDateExecution.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblDateExecution.ForeColor = System.Drawing.Color.Black
        Me.lblDateExecution.Location = New System.Drawing.Point(150, 383)
        Me.lblDateExecution.Name = "lblDateExecution"
        Me.lblDateExecution.Size = New System.Drawing.Size(517, 17)
        Me.lblDateExecution.StylePriority.UseBackColor = False
        Me.lblDateExecution.Text = "Date execution"
        Me.lblDateExecution.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text36
        '
        Me.Text36.BackColor = System.Drawing.Color.Transparent
        Me.Text36.BorderColor = System.Drawing.Color.Black
        Me.Text36.CanGrow = False
        Me.Text36.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text36.ForeColor = System.Drawing.Color.Black
        Me.Text36.Location = New System.Drawing.Point(17, 383)
        Me.Text36.Name = "Text36"
        Me.Text36.Size = New System.Drawing.Size(133, 17)
        Me.Text36.StylePriority.UseBackColor = False
        Me.Text36.Text = "Date d'exécution : "
        Me.Text36.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblMontant
        '
        Me.lblMontant.BackColor = System.Drawing.Color.Transparent
        Me.lblMontant.BorderColor = System.Drawing.Color.Black
        Me.lblMontant.CanGrow = False
        Me.lblMontant.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblMontant.ForeColor = System.Drawing.Color.Black
        Me.lblMontant.Location = New System.Drawing.Point(150, 367)
        Me.lblMontant.Name = "lblMontant"
        Me.lblMontant.Size = New System.Drawing.Size(517, 17)
        Me.lblMontant.StylePriority.UseBackColor = False
        Me.lblMontant.Text = "Montant"
        Me.lblMontant.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text32
        '
        Me.Text32.BackColor = System.Drawing.Color.Transparent
        Me.Text32.BorderColor = System.Drawing.Color.Black
        Me.Text32.CanGrow = False
        Me.Text32.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text32.ForeColor = System.Drawing.Color.Black
        Me.Text32.Location = New System.Drawing.Point(17, 367)
        Me.Text32.Name = "Text32"
        Me.Text32.Size = New System.Drawing.Size(133, 17)
        Me.Text32.StylePriority.UseBackColor = False
        Me.Text32.Text = "Montant :"
        Me.Text32.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text31
        '
        Me.Text31.BackColor = System.Drawing.Color.White
        Me.Text31.BorderColor = System.Drawing.Color.Black
        Me.Text31.CanGrow = False
        Me.Text31.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Text31.ForeColor = System.Drawing.Color.Black
        Me.Text31.Location = New System.Drawing.Point(17, 342)
        Me.Text31.Name = "Text31"
        Me.Text31.Size = New System.Drawing.Size(317, 17)
        Me.Text31.Text = "VIREMENT"
        Me.Text31.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCodeBICCompteBancaire
        '
        Me.lblCodeBICCompteBancaire.BackColor = System.Drawing.Color.Transparent
        Me.lblCodeBICCompteBancaire.BorderColor = System.Drawing.Color.Black
        Me.lblCodeBICCompteBancaire.CanGrow = False
        Me.lblCodeBICCompteBancaire.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblCodeBICCompteBancaire.ForeColor = System.Drawing.Color.Black
        Me.lblCodeBICCompteBancaire.Location = New System.Drawing.Point(267, 283)
        Me.lblCodeBICCompteBancaire.Name = "lblCodeBICCompteBancaire"
        Me.lblCodeBICCompteBancaire.Size = New System.Drawing.Size(400, 17)
        Me.lblCodeBICCompteBancaire.StylePriority.UseBackColor = False
        Me.lblCodeBICCompteBancaire.Text = "Code pays"
        Me.lblCodeBICCompteBancaire.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCodePaysCompteBancaire
        '
        Me.lblCodePaysCompteBancaire.BackColor = System.Drawing.Color.Transparent
        Me.lblCodePaysCompteBancaire.BorderColor = System.Drawing.Color.Black
        Me.lblCodePaysCompteBancaire.CanGrow = False
        Me.lblCodePaysCompteBancaire.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblCodePaysCompteBancaire.ForeColor = System.Drawing.Color.Black
        Me.lblCodePaysCompteBancaire.Location = New System.Drawing.Point(267, 267)
        Me.lblCodePaysCompteBancaire.Name = "lblCodePaysCompteBancaire"
        Me.lblCodePaysCompteBancaire.Size = New System.Drawing.Size(400, 17)
        Me.lblCodePaysCompteBancaire.StylePriority.UseBackColor = False
        Me.lblCodePaysCompteBancaire.Text = "Code pays"
        Me.lblCodePaysCompteBancaire.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBanque
        '
        Me.lblBanque.BackColor = System.Drawing.Color.Transparent
        Me.lblBanque.BorderColor = System.Drawing.Color.Black
        Me.lblBanque.CanGrow = False
        Me.lblBanque.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblBanque.ForeColor = System.Drawing.Color.Black
        Me.lblBanque.Location = New System.Drawing.Point(150, 250)
        Me.lblBanque.Name = "lblBanque"
        Me.lblBanque.Size = New System.Drawing.Size(517, 17)
        Me.lblBanque.StylePriority.UseBackColor = False
        Me.lblBanque.Text = "Banque"
        Me.lblBanque.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblLibelleCompte
        '
        Me.lblLibelleCompte.BackColor = System.Drawing.Color.Transparent
        Me.lblLibelleCompte.BorderColor = System.Drawing.Color.Black
        Me.lblLibelleCompte.CanGrow = False
        Me.lblLibelleCompte.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblLibelleCompte.ForeColor = System.Drawing.Color.Black
        Me.lblLibelleCompte.Location = New System.Drawing.Point(150, 233)
        Me.lblLibelleCompte.Name = "lblLibelleCompte"
        Me.lblLibelleCompte.Size = New System.Drawing.Size(517, 17)
        Me.lblLibelleCompte.StylePriority.UseBackColor = False
        Me.lblLibelleCompte.Text = "Libelle compte"
        Me.lblLibelleCompte.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblAdresse
        '
        Me.lblAdresse.BackColor = System.Drawing.Color.Transparent
        Me.lblAdresse.BorderColor = System.Drawing.Color.Black
        Me.lblAdresse.CanGrow = False
        Me.lblAdresse.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblAdresse.ForeColor = System.Drawing.Color.Black
        Me.lblAdresse.Location = New System.Drawing.Point(150, 100)
        Me.lblAdresse.Multiline = True
        Me.lblAdresse.Name = "lblAdresse"
        Me.lblAdresse.Size = New System.Drawing.Size(517, 67)
        Me.lblAdresse.StylePriority.UseBackColor = False
        Me.lblAdresse.Text = "Adresse"
        Me.lblAdresse.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCodePays
        '
        Me.lblCodePays.BackColor = System.Drawing.Color.Transparent
        Me.lblCodePays.BorderColor = System.Drawing.Color.Black
        Me.lblCodePays.CanGrow = False
        Me.lblCodePays.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblCodePays.ForeColor = System.Drawing.Color.Black
        Me.lblCodePays.Location = New System.Drawing.Point(150, 83)
        Me.lblCodePays.Name = "lblCodePays"
        Me.lblCodePays.Size = New System.Drawing.Size(517, 17)
        Me.lblCodePays.StylePriority.UseBackColor = False
        Me.lblCodePays.Text = "Code pays"
        Me.lblCodePays.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblIdNational
        '
        Me.lblIdNational.BackColor = System.Drawing.Color.Transparent
        Me.lblIdNational.BorderColor = System.Drawing.Color.Black
        Me.lblIdNational.CanGrow = False
        Me.lblIdNational.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblIdNational.ForeColor = System.Drawing.Color.Black
        Me.lblIdNational.Location = New System.Drawing.Point(150, 67)
        Me.lblIdNational.Name = "lblIdNational"
        Me.lblIdNational.Size = New System.Drawing.Size(517, 17)
        Me.lblIdNational.StylePriority.UseBackColor = False
        Me.lblIdNational.Text = "Id National"
        Me.lblIdNational.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRaisonSociale
        '
        Me.lblRaisonSociale.BackColor = System.Drawing.Color.Transparent
        Me.lblRaisonSociale.BorderColor = System.Drawing.Color.Black
        Me.lblRaisonSociale.CanGrow = False
        Me.lblRaisonSociale.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblRaisonSociale.ForeColor = System.Drawing.Color.Black
        Me.lblRaisonSociale.Location = New System.Drawing.Point(150, 50)
        Me.lblRaisonSociale.Name = "lblRaisonSociale"
        Me.lblRaisonSociale.Size = New System.Drawing.Size(517, 17)
        Me.lblRaisonSociale.StylePriority.UseBackColor = False
        Me.lblRaisonSociale.Text = "Raison sociale"
        Me.lblRaisonSociale.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCodeBeneficiaire
        '
        Me.lblCodeBeneficiaire.BackColor = System.Drawing.Color.Transparent
        Me.lblCodeBeneficiaire.BorderColor = System.Drawing.Color.Black
        Me.lblCodeBeneficiaire.CanGrow = False
        Me.lblCodeBeneficiaire.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblCodeBeneficiaire.ForeColor = System.Drawing.Color.Black
        Me.lblCodeBeneficiaire.Location = New System.Drawing.Point(150, 33)
        Me.lblCodeBeneficiaire.Name = "lblCodeBeneficiaire"
        Me.lblCodeBeneficiaire.Size = New System.Drawing.Size(517, 17)
        Me.lblCodeBeneficiaire.StylePriority.UseBackColor = False
        Me.lblCodeBeneficiaire.Text = "Code bénéficiaire"
        Me.lblCodeBeneficiaire.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box1
        '
        Me.Box1.BackColor = System.Drawing.Color.Transparent
        Me.Box1.BorderColor = System.Drawing.Color.Black
        Me.Box1.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box1.Location = New System.Drawing.Point(0, 17)
        Me.Box1.Name = "Box1"
        Me.Box1.Size = New System.Drawing.Size(667, 175)
        Me.Box1.StylePriority.UseBackColor = False
        Me.Box1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box4
        '
        Me.Box4.BackColor = System.Drawing.Color.Transparent
        Me.Box4.BorderColor = System.Drawing.Color.Black
        Me.Box4.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box4.Location = New System.Drawing.Point(0, 217)
        Me.Box4.Name = "Box4"
        Me.Box4.Size = New System.Drawing.Size(667, 108)
        Me.Box4.StylePriority.UseBackColor = False
        Me.Box4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box3
        '
        Me.Box3.BackColor = System.Drawing.Color.Transparent
        Me.Box3.BorderColor = System.Drawing.Color.Black
        Me.Box3.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box3.Location = New System.Drawing.Point(0, 350)
        Me.Box3.Name = "Box3"
        Me.Box3.Size = New System.Drawing.Size(667, 133)
        Me.Box3.StylePriority.UseBackColor = False
        Me.Box3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDate, Me.XrPageInfo1})
        Me.PageHeader.Height = 25
        Me.PageHeader.Name = "PageHeader"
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
        'lblNomSocieteVirementInternationalAExecutionDeplacee
        '
        Me.lblNomSocieteVirementInternationalAExecutionDeplacee.BackColor = System.Drawing.Color.Transparent
        Me.lblNomSocieteVirementInternationalAExecutionDeplacee.BorderColor = System.Drawing.Color.Black
        Me.lblNomSocieteVirementInternationalAExecutionDeplacee.CanGrow = False
        Me.lblNomSocieteVirementInternationalAExecutionDeplacee.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblNomSocieteVirementInternationalAExecutionDeplacee.ForeColor = System.Drawing.Color.Black
        Me.lblNomSocieteVirementInternationalAExecutionDeplacee.Location = New System.Drawing.Point(0, 25)
        Me.lblNomSocieteVirementInternationalAExecutionDeplacee.Name = "lblNomSocieteVirementInternationalAExecutionDeplacee"
        Me.lblNomSocieteVirementInternationalAExecutionDeplacee.Size = New System.Drawing.Size(667, 25)
        Me.lblNomSocieteVirementInternationalAExecutionDeplacee.StylePriority.UseBackColor = False
        Me.lblNomSocieteVirementInternationalAExecutionDeplacee.StylePriority.UseTextAlignment = False
        Me.lblNomSocieteVirementInternationalAExecutionDeplacee.Text = "Societe"
        Me.lblNomSocieteVirementInternationalAExecutionDeplacee.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Text5
        '
        Me.Text5.BackColor = System.Drawing.Color.Transparent
        Me.Text5.BorderColor = System.Drawing.Color.Black
        Me.Text5.CanGrow = False
        Me.Text5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Text5.ForeColor = System.Drawing.Color.Black
        Me.Text5.Location = New System.Drawing.Point(0, 0)
        Me.Text5.Name = "Text5"
        Me.Text5.Size = New System.Drawing.Size(667, 25)
        Me.Text5.StylePriority.UseBackColor = False
        Me.Text5.StylePriority.UseTextAlignment = False
        Me.Text5.Text = "Détail du virement international à exécution déplacée"
        Me.Text5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Box6
        '
        Me.Box6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Box6.BorderColor = System.Drawing.Color.Black
        Me.Box6.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box6.Location = New System.Drawing.Point(0, 0)
        Me.Box6.Name = "Box6"
        Me.Box6.Size = New System.Drawing.Size(667, 50)
        Me.Box6.StylePriority.UseBackColor = False
        Me.Box6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNomSocieteVirementInternational
        '
        Me.lblNomSocieteVirementInternational.BackColor = System.Drawing.Color.Transparent
        Me.lblNomSocieteVirementInternational.BorderColor = System.Drawing.Color.Black
        Me.lblNomSocieteVirementInternational.CanGrow = False
        Me.lblNomSocieteVirementInternational.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblNomSocieteVirementInternational.ForeColor = System.Drawing.Color.Black
        Me.lblNomSocieteVirementInternational.Location = New System.Drawing.Point(0, 25)
        Me.lblNomSocieteVirementInternational.Name = "lblNomSocieteVirementInternational"
        Me.lblNomSocieteVirementInternational.Size = New System.Drawing.Size(667, 25)
        Me.lblNomSocieteVirementInternational.StylePriority.UseBackColor = False
        Me.lblNomSocieteVirementInternational.StylePriority.UseTextAlignment = False
        Me.lblNomSocieteVirementInternational.Text = "Societe"
        Me.lblNomSocieteVirementInternational.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Text2
        '
        Me.Text2.BackColor = System.Drawing.Color.Transparent
        Me.Text2.BorderColor = System.Drawing.Color.Black
        Me.Text2.CanGrow = False
        Me.Text2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Text2.ForeColor = System.Drawing.Color.Black
        Me.Text2.Location = New System.Drawing.Point(0, 0)
        Me.Text2.Name = "Text2"
        Me.Text2.Size = New System.Drawing.Size(667, 25)
        Me.Text2.StylePriority.UseBackColor = False
        Me.Text2.StylePriority.UseTextAlignment = False
        Me.Text2.Text = "Détail du virement international"
        Me.Text2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Box5
        '
        Me.Box5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Box5.BorderColor = System.Drawing.Color.Black
        Me.Box5.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box5.Location = New System.Drawing.Point(0, 0)
        Me.Box5.Name = "Box5"
        Me.Box5.Size = New System.Drawing.Size(667, 50)
        Me.Box5.StylePriority.UseBackColor = False
        Me.Box5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text7})
        Me.PageFooter.Height = 32
        Me.PageFooter.Name = "PageFooter"
        '
        'Text7
        '
        Me.Text7.BackColor = System.Drawing.Color.Transparent
        Me.Text7.BorderColor = System.Drawing.Color.Black
        Me.Text7.CanGrow = False
        Me.Text7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text7.ForeColor = System.Drawing.Color.Black
        Me.Text7.Location = New System.Drawing.Point(0, 17)
        Me.Text7.Name = "Text7"
        Me.Text7.Size = New System.Drawing.Size(667, 15)
        Me.Text7.StylePriority.UseBackColor = False
        Me.Text7.Text = "TURBO Suite Entreprise v2"
        Me.Text7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Detail1
        '
        Me.Detail1.Name = "Detail1"
        '
        'GroupHeaderVirIntAExecutionDeplacee
        '
        Me.GroupHeaderVirIntAExecutionDeplacee.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text5, Me.lblNomSocieteVirementInternationalAExecutionDeplacee, Me.Box6})
        Me.GroupHeaderVirIntAExecutionDeplacee.Height = 60
        Me.GroupHeaderVirIntAExecutionDeplacee.Name = "GroupHeaderVirIntAExecutionDeplacee"
        '
        'GroupHeaderVirInt
        '
        Me.GroupHeaderVirInt.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text2, Me.lblNomSocieteVirementInternational, Me.Box5})
        Me.GroupHeaderVirInt.Height = 60
        Me.GroupHeaderVirInt.Level = 1
        Me.GroupHeaderVirInt.Name = "GroupHeaderVirInt"
        '
        'XR_VIRINT_VirementsStockDetail
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.PageFooter, Me.GroupHeaderVirIntAExecutionDeplacee, Me.GroupHeaderVirInt})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.1"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblIBANBBAN As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Box3 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents Text25 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text20 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text23 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text19 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text17 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Box1 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents lblMotif As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text18 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTelephone As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblReferenceRemise As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text38 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDateExecution As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text36 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontant As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text32 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text31 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCodeBICCompteBancaire As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCodePaysCompteBancaire As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBanque As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblLibelleCompte As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Box4 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents lblAdresse As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCodePays As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblIdNational As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRaisonSociale As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCodeBeneficiaire As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents lblNomSocieteVirementInternationalAExecutionDeplacee As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Box6 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents lblNomSocieteVirementInternational As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Box5 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents Text7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents Detail1 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents GroupHeaderVirIntAExecutionDeplacee As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderVirInt As DevExpress.XtraReports.UI.GroupHeaderBand
#End Region

End Class
