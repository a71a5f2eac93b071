<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class XR_VIREUR_VirementsStockDetail
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur de Rapport XtraReport 
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur de Rapport XtraReport
    'Elle peut être modifiée à l'aide du Concepteur de Rapport XtraReport.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.lblReferenceRemise = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text38 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDateExecution = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text36 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblEquivalent = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblIBAN = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblCodeBic = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text22 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblCodePaysBanque = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text20 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblBanque = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblLibelle = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text17 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text15 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text13 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text12 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblCodePays = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblIdNational = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblRaisonSociale = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblCodeBeneficiaire = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblAdresse = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblMontant = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text32 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text31 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text14 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text11 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text10 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Box1 = New DevExpress.XtraReports.UI.XRControl()
        Me.Box4 = New DevExpress.XtraReports.UI.XRControl()
        Me.Box3 = New DevExpress.XtraReports.UI.XRControl()
        Me.OleDbDataAdapter1 = New OleDbDataAdapter()
        Me.OleDbCommand1 = New OleDbCommand()
        Me.OleDbConnection1 = New OleDbConnection()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.lblSociete = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text16 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Box2 = New DevExpress.XtraReports.UI.XRControl()
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.Text2 = New DevExpress.XtraReports.UI.XRLabel()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblReferenceRemise, Me.Text38, Me.lblDateExecution, Me.Text36, Me.lblEquivalent, Me.lblIBAN, Me.lblCodeBic, Me.Text22, Me.lblCodePaysBanque, Me.Text20, Me.lblBanque, Me.lblLibelle, Me.Text17, Me.Text15, Me.Text13, Me.Text12, Me.lblCodePays, Me.Text6, Me.lblIdNational, Me.Text4, Me.lblRaisonSociale, Me.lblCodeBeneficiaire, Me.lblAdresse, Me.lblMontant, Me.Text32, Me.Text31, Me.Text14, Me.Text11, Me.Text10, Me.Text9, Me.Box1, Me.Box4, Me.Box3})
        Me.Detail.Height = 442
        Me.Detail.Name = "Detail"
        '
        'lblReferenceRemise
        '
        Me.lblReferenceRemise.BackColor = System.Drawing.Color.Transparent
        Me.lblReferenceRemise.BorderColor = System.Drawing.Color.Black
        Me.lblReferenceRemise.CanGrow = False
        Me.lblReferenceRemise.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblReferenceRemise.ForeColor = System.Drawing.Color.Black
        Me.lblReferenceRemise.Location = New System.Drawing.Point(133, 417)
        Me.lblReferenceRemise.Name = "lblReferenceRemise"
        Me.lblReferenceRemise.Size = New System.Drawing.Size(533, 17)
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
        Me.Text38.Location = New System.Drawing.Point(17, 417)
        Me.Text38.Name = "Text38"
        Me.Text38.Size = New System.Drawing.Size(116, 17)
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
        Me.lblDateExecution.Location = New System.Drawing.Point(133, 400)
        Me.lblDateExecution.Name = "lblDateExecution"
        Me.lblDateExecution.Size = New System.Drawing.Size(533, 17)
        Me.lblDateExecution.StylePriority.UseBackColor = False
        Me.lblDateExecution.Text = "Date d'execution"
        Me.lblDateExecution.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text36
        '
        Me.Text36.BackColor = System.Drawing.Color.Transparent
        Me.Text36.BorderColor = System.Drawing.Color.Black
        Me.Text36.CanGrow = False
        Me.Text36.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text36.ForeColor = System.Drawing.Color.Black
        Me.Text36.Location = New System.Drawing.Point(17, 400)
        Me.Text36.Name = "Text36"
        Me.Text36.Size = New System.Drawing.Size(117, 17)
        Me.Text36.StylePriority.UseBackColor = False
        Me.Text36.Text = "Date d'exécution : "
        Me.Text36.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblEquivalent
        '
        Me.lblEquivalent.BackColor = System.Drawing.Color.Transparent
        Me.lblEquivalent.BorderColor = System.Drawing.Color.Black
        Me.lblEquivalent.CanGrow = False
        Me.lblEquivalent.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Italic)
        Me.lblEquivalent.ForeColor = System.Drawing.Color.Black
        Me.lblEquivalent.Location = New System.Drawing.Point(133, 383)
        Me.lblEquivalent.Name = "lblEquivalent"
        Me.lblEquivalent.Size = New System.Drawing.Size(533, 17)
        Me.lblEquivalent.StylePriority.UseBackColor = False
        Me.lblEquivalent.Text = "Equivalent"
        Me.lblEquivalent.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblIBAN
        '
        Me.lblIBAN.BackColor = System.Drawing.Color.Transparent
        Me.lblIBAN.BorderColor = System.Drawing.Color.Black
        Me.lblIBAN.CanGrow = False
        Me.lblIBAN.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblIBAN.ForeColor = System.Drawing.Color.Black
        Me.lblIBAN.Location = New System.Drawing.Point(133, 292)
        Me.lblIBAN.Name = "lblIBAN"
        Me.lblIBAN.Size = New System.Drawing.Size(533, 17)
        Me.lblIBAN.StylePriority.UseBackColor = False
        Me.lblIBAN.Text = "IBAN"
        Me.lblIBAN.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCodeBic
        '
        Me.lblCodeBic.BackColor = System.Drawing.Color.Transparent
        Me.lblCodeBic.BorderColor = System.Drawing.Color.Black
        Me.lblCodeBic.CanGrow = False
        Me.lblCodeBic.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblCodeBic.ForeColor = System.Drawing.Color.Black
        Me.lblCodeBic.Location = New System.Drawing.Point(258, 275)
        Me.lblCodeBic.Name = "lblCodeBic"
        Me.lblCodeBic.Size = New System.Drawing.Size(408, 17)
        Me.lblCodeBic.StylePriority.UseBackColor = False
        Me.lblCodeBic.Text = "Code BIC"
        Me.lblCodeBic.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text22
        '
        Me.Text22.BackColor = System.Drawing.Color.Transparent
        Me.Text22.BorderColor = System.Drawing.Color.Black
        Me.Text22.CanGrow = False
        Me.Text22.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text22.ForeColor = System.Drawing.Color.Black
        Me.Text22.Location = New System.Drawing.Point(133, 275)
        Me.Text22.Name = "Text22"
        Me.Text22.Size = New System.Drawing.Size(125, 17)
        Me.Text22.StylePriority.UseBackColor = False
        Me.Text22.Text = "Code BIC :"
        Me.Text22.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCodePaysBanque
        '
        Me.lblCodePaysBanque.BackColor = System.Drawing.Color.Transparent
        Me.lblCodePaysBanque.BorderColor = System.Drawing.Color.Black
        Me.lblCodePaysBanque.CanGrow = False
        Me.lblCodePaysBanque.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblCodePaysBanque.ForeColor = System.Drawing.Color.Black
        Me.lblCodePaysBanque.Location = New System.Drawing.Point(258, 258)
        Me.lblCodePaysBanque.Name = "lblCodePaysBanque"
        Me.lblCodePaysBanque.Size = New System.Drawing.Size(408, 17)
        Me.lblCodePaysBanque.StylePriority.UseBackColor = False
        Me.lblCodePaysBanque.Text = "Code pays banque"
        Me.lblCodePaysBanque.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text20
        '
        Me.Text20.BackColor = System.Drawing.Color.Transparent
        Me.Text20.BorderColor = System.Drawing.Color.Black
        Me.Text20.CanGrow = False
        Me.Text20.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text20.ForeColor = System.Drawing.Color.Black
        Me.Text20.Location = New System.Drawing.Point(133, 258)
        Me.Text20.Name = "Text20"
        Me.Text20.Size = New System.Drawing.Size(125, 17)
        Me.Text20.StylePriority.UseBackColor = False
        Me.Text20.Text = "Code Pays Banque :"
        Me.Text20.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBanque
        '
        Me.lblBanque.BackColor = System.Drawing.Color.Transparent
        Me.lblBanque.BorderColor = System.Drawing.Color.Black
        Me.lblBanque.CanGrow = False
        Me.lblBanque.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblBanque.ForeColor = System.Drawing.Color.Black
        Me.lblBanque.Location = New System.Drawing.Point(133, 242)
        Me.lblBanque.Name = "lblBanque"
        Me.lblBanque.Size = New System.Drawing.Size(533, 17)
        Me.lblBanque.StylePriority.UseBackColor = False
        Me.lblBanque.Text = "Banque"
        Me.lblBanque.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblLibelle
        '
        Me.lblLibelle.BackColor = System.Drawing.Color.Transparent
        Me.lblLibelle.BorderColor = System.Drawing.Color.Black
        Me.lblLibelle.CanGrow = False
        Me.lblLibelle.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblLibelle.ForeColor = System.Drawing.Color.Black
        Me.lblLibelle.Location = New System.Drawing.Point(133, 225)
        Me.lblLibelle.Name = "lblLibelle"
        Me.lblLibelle.Size = New System.Drawing.Size(533, 17)
        Me.lblLibelle.StylePriority.UseBackColor = False
        Me.lblLibelle.Text = "Libelle"
        Me.lblLibelle.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text17
        '
        Me.Text17.BackColor = System.Drawing.Color.Transparent
        Me.Text17.BorderColor = System.Drawing.Color.Black
        Me.Text17.CanGrow = False
        Me.Text17.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text17.ForeColor = System.Drawing.Color.Black
        Me.Text17.Location = New System.Drawing.Point(8, 292)
        Me.Text17.Name = "Text17"
        Me.Text17.Size = New System.Drawing.Size(125, 17)
        Me.Text17.StylePriority.UseBackColor = False
        Me.Text17.Text = "IBAN :"
        Me.Text17.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text15
        '
        Me.Text15.BackColor = System.Drawing.Color.Transparent
        Me.Text15.BorderColor = System.Drawing.Color.Black
        Me.Text15.CanGrow = False
        Me.Text15.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text15.ForeColor = System.Drawing.Color.Black
        Me.Text15.Location = New System.Drawing.Point(8, 242)
        Me.Text15.Name = "Text15"
        Me.Text15.Size = New System.Drawing.Size(125, 50)
        Me.Text15.StylePriority.UseBackColor = False
        Me.Text15.Text = "Banque :"
        Me.Text15.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text13
        '
        Me.Text13.BackColor = System.Drawing.Color.Transparent
        Me.Text13.BorderColor = System.Drawing.Color.Black
        Me.Text13.CanGrow = False
        Me.Text13.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text13.ForeColor = System.Drawing.Color.Black
        Me.Text13.Location = New System.Drawing.Point(8, 225)
        Me.Text13.Name = "Text13"
        Me.Text13.Size = New System.Drawing.Size(125, 17)
        Me.Text13.StylePriority.UseBackColor = False
        Me.Text13.Text = "Libellé :"
        Me.Text13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text12
        '
        Me.Text12.BackColor = System.Drawing.Color.White
        Me.Text12.BorderColor = System.Drawing.Color.Black
        Me.Text12.CanGrow = False
        Me.Text12.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Text12.ForeColor = System.Drawing.Color.Black
        Me.Text12.Location = New System.Drawing.Point(17, 192)
        Me.Text12.Name = "Text12"
        Me.Text12.Size = New System.Drawing.Size(317, 17)
        Me.Text12.Text = " COMPTE BANCAIRE"
        Me.Text12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCodePays
        '
        Me.lblCodePays.BackColor = System.Drawing.Color.Transparent
        Me.lblCodePays.BorderColor = System.Drawing.Color.Black
        Me.lblCodePays.CanGrow = False
        Me.lblCodePays.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblCodePays.ForeColor = System.Drawing.Color.Black
        Me.lblCodePays.Location = New System.Drawing.Point(142, 83)
        Me.lblCodePays.Name = "lblCodePays"
        Me.lblCodePays.Size = New System.Drawing.Size(525, 17)
        Me.lblCodePays.StylePriority.UseBackColor = False
        Me.lblCodePays.Text = "Code pays"
        Me.lblCodePays.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text6
        '
        Me.Text6.BackColor = System.Drawing.Color.Transparent
        Me.Text6.BorderColor = System.Drawing.Color.Black
        Me.Text6.CanGrow = False
        Me.Text6.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text6.ForeColor = System.Drawing.Color.Black
        Me.Text6.Location = New System.Drawing.Point(17, 83)
        Me.Text6.Name = "Text6"
        Me.Text6.Size = New System.Drawing.Size(125, 17)
        Me.Text6.StylePriority.UseBackColor = False
        Me.Text6.Text = "Code Pays :"
        Me.Text6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblIdNational
        '
        Me.lblIdNational.BackColor = System.Drawing.Color.Transparent
        Me.lblIdNational.BorderColor = System.Drawing.Color.Black
        Me.lblIdNational.CanGrow = False
        Me.lblIdNational.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblIdNational.ForeColor = System.Drawing.Color.Black
        Me.lblIdNational.Location = New System.Drawing.Point(142, 67)
        Me.lblIdNational.Name = "lblIdNational"
        Me.lblIdNational.Size = New System.Drawing.Size(525, 17)
        Me.lblIdNational.StylePriority.UseBackColor = False
        Me.lblIdNational.Text = "Id national"
        Me.lblIdNational.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text4
        '
        Me.Text4.BackColor = System.Drawing.Color.Transparent
        Me.Text4.BorderColor = System.Drawing.Color.Black
        Me.Text4.CanGrow = False
        Me.Text4.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text4.ForeColor = System.Drawing.Color.Black
        Me.Text4.Location = New System.Drawing.Point(17, 67)
        Me.Text4.Name = "Text4"
        Me.Text4.Size = New System.Drawing.Size(125, 17)
        Me.Text4.StylePriority.UseBackColor = False
        Me.Text4.Text = "ID National :"
        Me.Text4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRaisonSociale
        '
        Me.lblRaisonSociale.BackColor = System.Drawing.Color.Transparent
        Me.lblRaisonSociale.BorderColor = System.Drawing.Color.Black
        Me.lblRaisonSociale.CanGrow = False
        Me.lblRaisonSociale.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblRaisonSociale.ForeColor = System.Drawing.Color.Black
        Me.lblRaisonSociale.Location = New System.Drawing.Point(142, 50)
        Me.lblRaisonSociale.Name = "lblRaisonSociale"
        Me.lblRaisonSociale.Size = New System.Drawing.Size(525, 17)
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
        Me.lblCodeBeneficiaire.Location = New System.Drawing.Point(142, 33)
        Me.lblCodeBeneficiaire.Name = "lblCodeBeneficiaire"
        Me.lblCodeBeneficiaire.Size = New System.Drawing.Size(525, 17)
        Me.lblCodeBeneficiaire.StylePriority.UseBackColor = False
        Me.lblCodeBeneficiaire.Text = "Code bénéficiaire"
        Me.lblCodeBeneficiaire.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblAdresse
        '
        Me.lblAdresse.BackColor = System.Drawing.Color.Transparent
        Me.lblAdresse.BorderColor = System.Drawing.Color.Black
        Me.lblAdresse.CanGrow = False
        Me.lblAdresse.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblAdresse.ForeColor = System.Drawing.Color.Black
        Me.lblAdresse.Location = New System.Drawing.Point(142, 100)
        Me.lblAdresse.Multiline = True
        Me.lblAdresse.Name = "lblAdresse"
        Me.lblAdresse.Size = New System.Drawing.Size(525, 67)
        Me.lblAdresse.StylePriority.UseBackColor = False
        Me.lblAdresse.Text = "Adresse"
        Me.lblAdresse.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblMontant
        '
        Me.lblMontant.BackColor = System.Drawing.Color.Transparent
        Me.lblMontant.BorderColor = System.Drawing.Color.Black
        Me.lblMontant.CanGrow = False
        Me.lblMontant.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblMontant.ForeColor = System.Drawing.Color.Black
        Me.lblMontant.Location = New System.Drawing.Point(133, 367)
        Me.lblMontant.Name = "lblMontant"
        Me.lblMontant.Size = New System.Drawing.Size(533, 17)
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
        Me.Text32.Size = New System.Drawing.Size(117, 33)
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
        Me.Text31.Location = New System.Drawing.Point(17, 333)
        Me.Text31.Name = "Text31"
        Me.Text31.Size = New System.Drawing.Size(317, 17)
        Me.Text31.Text = " VIREMENT"
        Me.Text31.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text14
        '
        Me.Text14.BackColor = System.Drawing.Color.Transparent
        Me.Text14.BorderColor = System.Drawing.Color.Black
        Me.Text14.CanGrow = False
        Me.Text14.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text14.ForeColor = System.Drawing.Color.Black
        Me.Text14.Location = New System.Drawing.Point(17, 100)
        Me.Text14.Name = "Text14"
        Me.Text14.Size = New System.Drawing.Size(125, 67)
        Me.Text14.StylePriority.UseBackColor = False
        Me.Text14.Text = "Adresse :"
        Me.Text14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text11
        '
        Me.Text11.BackColor = System.Drawing.Color.Transparent
        Me.Text11.BorderColor = System.Drawing.Color.Black
        Me.Text11.CanGrow = False
        Me.Text11.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text11.ForeColor = System.Drawing.Color.Black
        Me.Text11.Location = New System.Drawing.Point(17, 50)
        Me.Text11.Name = "Text11"
        Me.Text11.Size = New System.Drawing.Size(125, 17)
        Me.Text11.StylePriority.UseBackColor = False
        Me.Text11.Text = "Raison Sociale :"
        Me.Text11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text10
        '
        Me.Text10.BackColor = System.Drawing.Color.Transparent
        Me.Text10.BorderColor = System.Drawing.Color.Black
        Me.Text10.CanGrow = False
        Me.Text10.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text10.ForeColor = System.Drawing.Color.Black
        Me.Text10.Location = New System.Drawing.Point(17, 33)
        Me.Text10.Name = "Text10"
        Me.Text10.Size = New System.Drawing.Size(125, 17)
        Me.Text10.StylePriority.UseBackColor = False
        Me.Text10.Text = "Code bénéficiaire :"
        Me.Text10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text9
        '
        Me.Text9.BackColor = System.Drawing.Color.White
        Me.Text9.BorderColor = System.Drawing.Color.Black
        Me.Text9.CanGrow = False
        Me.Text9.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Text9.ForeColor = System.Drawing.Color.Black
        Me.Text9.Location = New System.Drawing.Point(17, 8)
        Me.Text9.Name = "Text9"
        Me.Text9.Size = New System.Drawing.Size(317, 17)
        Me.Text9.Text = " BENEFICIAIRE"
        Me.Text9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box1
        '
        Me.Box1.BackColor = System.Drawing.Color.Transparent
        Me.Box1.BorderColor = System.Drawing.Color.Black
        Me.Box1.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box1.Location = New System.Drawing.Point(0, 17)
        Me.Box1.Name = "Box1"
        Me.Box1.Size = New System.Drawing.Size(667, 158)
        Me.Box1.StylePriority.UseBackColor = False
        Me.Box1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box4
        '
        Me.Box4.BackColor = System.Drawing.Color.Transparent
        Me.Box4.BorderColor = System.Drawing.Color.Black
        Me.Box4.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box4.Location = New System.Drawing.Point(0, 200)
        Me.Box4.Name = "Box4"
        Me.Box4.Size = New System.Drawing.Size(667, 117)
        Me.Box4.StylePriority.UseBackColor = False
        Me.Box4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box3
        '
        Me.Box3.BackColor = System.Drawing.Color.Transparent
        Me.Box3.BorderColor = System.Drawing.Color.Black
        Me.Box3.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box3.Location = New System.Drawing.Point(0, 342)
        Me.Box3.Name = "Box3"
        Me.Box3.Size = New System.Drawing.Size(667, 100)
        Me.Box3.StylePriority.UseBackColor = False
        Me.Box3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'OleDbDataAdapter1
        '
        Me.OleDbDataAdapter1.SelectCommand = Me.OleDbCommand1
        Me.OleDbDataAdapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "VIREMENT", New System.Data.Common.DataColumnMapping() {})})
        '
        'OleDbCommand1
        '
        Me.OleDbCommand1.CommandText = "SELECT * FROM VIREMENT"
        Me.OleDbCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=D:\Projets\SE2005\NlleGamme\bin\donne" & _
            "esCreationEtats\BPVirEurW.mdb"
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblSociete, Me.Text16, Me.Box2, Me.lblDate, Me.XrPageInfo1})
        Me.PageHeader.Height = 85
        Me.PageHeader.Name = "PageHeader"
        '
        'lblSociete
        '
        Me.lblSociete.BackColor = System.Drawing.Color.Transparent
        Me.lblSociete.BorderColor = System.Drawing.Color.Black
        Me.lblSociete.CanGrow = False
        Me.lblSociete.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblSociete.ForeColor = System.Drawing.Color.Black
        Me.lblSociete.Location = New System.Drawing.Point(0, 50)
        Me.lblSociete.Name = "lblSociete"
        Me.lblSociete.Size = New System.Drawing.Size(667, 25)
        Me.lblSociete.StylePriority.UseBackColor = False
        Me.lblSociete.StylePriority.UseTextAlignment = False
        Me.lblSociete.Text = "Société : Société"
        Me.lblSociete.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Text16
        '
        Me.Text16.BackColor = System.Drawing.Color.Transparent
        Me.Text16.BorderColor = System.Drawing.Color.Black
        Me.Text16.CanGrow = False
        Me.Text16.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Text16.ForeColor = System.Drawing.Color.Black
        Me.Text16.Location = New System.Drawing.Point(0, 25)
        Me.Text16.Name = "Text16"
        Me.Text16.Size = New System.Drawing.Size(667, 25)
        Me.Text16.StylePriority.UseBackColor = False
        Me.Text16.StylePriority.UseTextAlignment = False
        Me.Text16.Text = "Détail du virement européen"
        Me.Text16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Box2
        '
        Me.Box2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Box2.BorderColor = System.Drawing.Color.Black
        Me.Box2.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box2.Location = New System.Drawing.Point(0, 25)
        Me.Box2.Name = "Box2"
        Me.Box2.Size = New System.Drawing.Size(667, 50)
        Me.Box2.StylePriority.UseBackColor = False
        Me.Box2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text2})
        Me.PageFooter.Height = 32
        Me.PageFooter.Name = "PageFooter"
        '
        'Text2
        '
        Me.Text2.BackColor = System.Drawing.Color.Transparent
        Me.Text2.BorderColor = System.Drawing.Color.Black
        Me.Text2.CanGrow = False
        Me.Text2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text2.ForeColor = System.Drawing.Color.Black
        Me.Text2.Location = New System.Drawing.Point(0, 17)
        Me.Text2.Name = "Text2"
        Me.Text2.Size = New System.Drawing.Size(667, 15)
        Me.Text2.StylePriority.UseBackColor = False
        Me.Text2.Text = "TURBO Suite Entreprise v2"
        Me.Text2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XR_VIREUR_VirementsStockDetail
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.PageFooter})
        Me.DataAdapter = Me.OleDbDataAdapter1
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.1"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblReferenceRemise As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text38 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDateExecution As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text36 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEquivalent As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblIBAN As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCodeBic As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text22 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCodePaysBanque As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text20 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBanque As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblLibelle As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text17 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text15 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Box4 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents lblCodePays As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblIdNational As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRaisonSociale As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCodeBeneficiaire As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Box1 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents lblAdresse As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontant As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text32 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text31 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Box3 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents Text14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents OleDbDataAdapter1 As OleDbDataAdapter
    Friend WithEvents OleDbCommand1 As OleDbCommand
    Friend WithEvents OleDbConnection1 As OleDbConnection
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents lblSociete As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Box2 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents Text2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo

End Class
