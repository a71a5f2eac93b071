Partial Class XR_VIRINT_RemiseVirements
    Inherits DevExpress.XtraReports.UI.XtraReport

    'NOTE : la procédure suivante est requise par Concepteur de rapports
    'Peut être modifiée à l'aide du Concepteur de rapports.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.VIR_RS = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_EXECUTION = New DevExpress.XtraReports.UI.XRLabel
        Me.VIR_MONTANT = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_DEVISE = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_REF_OPE = New DevExpress.XtraReports.UI.XRLabel
        Me.VIR_MOTIF = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_BQE_NOM = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_ECO = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_MODE_REG_TEXT = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_FRAIS_TEXT = New DevExpress.XtraReports.UI.XRLabel
        Me.VIR_IBAN = New DevExpress.XtraReports.UI.XRLabel
        Me.Text28 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDevise_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblIban = New DevExpress.XtraReports.UI.XRLabel
        Me.lblIban_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBanque = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBanque_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDomiciliation = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDomiciliation_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.Text9 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNo_emetteur = New DevExpress.XtraReports.UI.XRLabel
        Me.Text33 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text15 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblMontantTotal = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNombreTotal = New DevExpress.XtraReports.UI.XRLabel
        Me.Text13 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblReferenceRemise = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDateExecution = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDateExecution_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblbln_rft_Intitule = New DevExpress.XtraReports.UI.XRLabel
        Me.Text3 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text20 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text16 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text25 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text22 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text29 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text5 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text4 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text7 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDevise = New DevExpress.XtraReports.UI.XRLabel
        Me.Text27 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_DEVISE_ENTETE = New DevExpress.XtraReports.UI.XRLabel
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTitre = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.Text21 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderExec = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderDom = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblCompteDonneurOrdre = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderSiret = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblSiret = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSiret_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderFaxContact = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblFax = New DevExpress.XtraReports.UI.XRLabel
        Me.lblFax_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderTelContact = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblTel_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTel = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderContact = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblContact = New DevExpress.XtraReports.UI.XRLabel
        Me.lblContact_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderNom_Soc = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblNomSociete_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNomSociete = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderTitre = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.DetailReport = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Details = New DevExpress.XtraReports.UI.DetailBand
        Me.BENEF_CODE = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_BQE_BIC = New DevExpress.XtraReports.UI.XRLabel
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.GroupHeaderTitreDetails = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblCodeBeneficiaire = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderDevise = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderCompteADebiter = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblCompteADebiter = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDeviseCompteADebiter = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDeviseCompteADebiter_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblIBANCompteADebiter = New DevExpress.XtraReports.UI.XRLabel
        Me.lblIBANCompteADebiter_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBanqueCompteADebiter = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBanqueCompteADebiter_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReportSautDePage = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailSautDePage = New DevExpress.XtraReports.UI.DetailBand
        Me.XrPageBreak1 = New DevExpress.XtraReports.UI.XRPageBreak
        Me.XrCrossBandBox2 = New DevExpress.XtraReports.UI.XRCrossBandBox
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.BackColor = System.Drawing.Color.Transparent
        Me.Detail.Height = 0
        Me.Detail.Name = "Detail"
        Me.Detail.StylePriority.UseBackColor = False
        '
        'VIR_RS
        '
        Me.VIR_RS.BackColor = System.Drawing.Color.Transparent
        Me.VIR_RS.BorderColor = System.Drawing.Color.Black
        Me.VIR_RS.CanGrow = False
        Me.VIR_RS.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.VIR_RS.ForeColor = System.Drawing.Color.Black
        Me.VIR_RS.Location = New System.Drawing.Point(8, 8)
        Me.VIR_RS.Name = "VIR_RS"
        Me.VIR_RS.Size = New System.Drawing.Size(125, 14)
        Me.VIR_RS.StylePriority.UseBackColor = False
        Me.VIR_RS.Text = "VIR_RS"
        Me.VIR_RS.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblVIR_EXECUTION
        '
        Me.lblVIR_EXECUTION.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_EXECUTION.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_EXECUTION.CanGrow = False
        Me.lblVIR_EXECUTION.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_EXECUTION.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_EXECUTION.Location = New System.Drawing.Point(508, 8)
        Me.lblVIR_EXECUTION.Name = "lblVIR_EXECUTION"
        Me.lblVIR_EXECUTION.Size = New System.Drawing.Size(92, 14)
        Me.lblVIR_EXECUTION.StylePriority.UseBackColor = False
        Me.lblVIR_EXECUTION.Text = "VIR_EXECUTION"
        Me.lblVIR_EXECUTION.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'VIR_MONTANT
        '
        Me.VIR_MONTANT.BackColor = System.Drawing.Color.Transparent
        Me.VIR_MONTANT.BorderColor = System.Drawing.Color.Black
        Me.VIR_MONTANT.CanGrow = False
        Me.VIR_MONTANT.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.VIR_MONTANT.ForeColor = System.Drawing.Color.Black
        Me.VIR_MONTANT.Location = New System.Drawing.Point(602, 8)
        Me.VIR_MONTANT.Name = "VIR_MONTANT"
        Me.VIR_MONTANT.Size = New System.Drawing.Size(100, 14)
        Me.VIR_MONTANT.StylePriority.UseBackColor = False
        Me.VIR_MONTANT.Text = "VIR_MONTANT"
        Me.VIR_MONTANT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'lblVIR_DEVISE
        '
        Me.lblVIR_DEVISE.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_DEVISE.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_DEVISE.CanGrow = False
        Me.lblVIR_DEVISE.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_DEVISE.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_DEVISE.Location = New System.Drawing.Point(708, 8)
        Me.lblVIR_DEVISE.Name = "lblVIR_DEVISE"
        Me.lblVIR_DEVISE.Size = New System.Drawing.Size(33, 14)
        Me.lblVIR_DEVISE.StylePriority.UseBackColor = False
        Me.lblVIR_DEVISE.Text = "VIR_DEVISE"
        Me.lblVIR_DEVISE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblVIR_REF_OPE
        '
        Me.lblVIR_REF_OPE.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_REF_OPE.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_REF_OPE.CanGrow = False
        Me.lblVIR_REF_OPE.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_REF_OPE.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_REF_OPE.Location = New System.Drawing.Point(142, 25)
        Me.lblVIR_REF_OPE.Name = "lblVIR_REF_OPE"
        Me.lblVIR_REF_OPE.Size = New System.Drawing.Size(192, 14)
        Me.lblVIR_REF_OPE.StylePriority.UseBackColor = False
        Me.lblVIR_REF_OPE.Text = "VIR_REF_OPE"
        Me.lblVIR_REF_OPE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'VIR_MOTIF
        '
        Me.VIR_MOTIF.BackColor = System.Drawing.Color.Transparent
        Me.VIR_MOTIF.BorderColor = System.Drawing.Color.Black
        Me.VIR_MOTIF.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.VIR_MOTIF.ForeColor = System.Drawing.Color.Black
        Me.VIR_MOTIF.KeepTogether = True
        Me.VIR_MOTIF.Location = New System.Drawing.Point(8, 42)
        Me.VIR_MOTIF.Name = "VIR_MOTIF"
        Me.VIR_MOTIF.Size = New System.Drawing.Size(492, 14)
        Me.VIR_MOTIF.StylePriority.UseBackColor = False
        Me.VIR_MOTIF.StylePriority.UseTextAlignment = False
        Me.VIR_MOTIF.Text = "VIR_MOTIF"
        Me.VIR_MOTIF.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopJustify
        '
        'lblVIR_BQE_NOM
        '
        Me.lblVIR_BQE_NOM.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_BQE_NOM.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_BQE_NOM.CanGrow = False
        Me.lblVIR_BQE_NOM.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_BQE_NOM.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_BQE_NOM.Location = New System.Drawing.Point(342, 8)
        Me.lblVIR_BQE_NOM.Name = "lblVIR_BQE_NOM"
        Me.lblVIR_BQE_NOM.Size = New System.Drawing.Size(158, 14)
        Me.lblVIR_BQE_NOM.StylePriority.UseBackColor = False
        Me.lblVIR_BQE_NOM.Text = "VIR_BQE_NOM"
        Me.lblVIR_BQE_NOM.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblVIR_ECO
        '
        Me.lblVIR_ECO.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_ECO.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_ECO.CanGrow = False
        Me.lblVIR_ECO.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_ECO.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_ECO.Location = New System.Drawing.Point(708, 25)
        Me.lblVIR_ECO.Name = "lblVIR_ECO"
        Me.lblVIR_ECO.Size = New System.Drawing.Size(31, 14)
        Me.lblVIR_ECO.StylePriority.UseBackColor = False
        Me.lblVIR_ECO.Text = "VIR_ECO"
        Me.lblVIR_ECO.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblVIR_MODE_REG_TEXT
        '
        Me.lblVIR_MODE_REG_TEXT.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_MODE_REG_TEXT.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_MODE_REG_TEXT.CanGrow = False
        Me.lblVIR_MODE_REG_TEXT.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_MODE_REG_TEXT.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_MODE_REG_TEXT.Location = New System.Drawing.Point(508, 25)
        Me.lblVIR_MODE_REG_TEXT.Name = "lblVIR_MODE_REG_TEXT"
        Me.lblVIR_MODE_REG_TEXT.Size = New System.Drawing.Size(192, 14)
        Me.lblVIR_MODE_REG_TEXT.StylePriority.UseBackColor = False
        Me.lblVIR_MODE_REG_TEXT.Text = "VIR_MODE_REG_TEXT"
        Me.lblVIR_MODE_REG_TEXT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblVIR_FRAIS_TEXT
        '
        Me.lblVIR_FRAIS_TEXT.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_FRAIS_TEXT.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_FRAIS_TEXT.CanGrow = False
        Me.lblVIR_FRAIS_TEXT.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_FRAIS_TEXT.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_FRAIS_TEXT.Location = New System.Drawing.Point(508, 42)
        Me.lblVIR_FRAIS_TEXT.Name = "lblVIR_FRAIS_TEXT"
        Me.lblVIR_FRAIS_TEXT.Size = New System.Drawing.Size(192, 14)
        Me.lblVIR_FRAIS_TEXT.StylePriority.UseBackColor = False
        Me.lblVIR_FRAIS_TEXT.Text = "VIR_FRAIS_TEXT"
        Me.lblVIR_FRAIS_TEXT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'VIR_IBAN
        '
        Me.VIR_IBAN.BackColor = System.Drawing.Color.Transparent
        Me.VIR_IBAN.BorderColor = System.Drawing.Color.Black
        Me.VIR_IBAN.CanGrow = False
        Me.VIR_IBAN.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.VIR_IBAN.ForeColor = System.Drawing.Color.Black
        Me.VIR_IBAN.Location = New System.Drawing.Point(142, 8)
        Me.VIR_IBAN.Name = "VIR_IBAN"
        Me.VIR_IBAN.Size = New System.Drawing.Size(192, 14)
        Me.VIR_IBAN.StylePriority.UseBackColor = False
        Me.VIR_IBAN.Text = "VIR_IBAN"
        Me.VIR_IBAN.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Text28
        '
        Me.Text28.BackColor = System.Drawing.Color.Transparent
        Me.Text28.BorderColor = System.Drawing.Color.Black
        Me.Text28.CanGrow = False
        Me.Text28.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text28.ForeColor = System.Drawing.Color.Black
        Me.Text28.Location = New System.Drawing.Point(0, 67)
        Me.Text28.Name = "Text28"
        Me.Text28.Size = New System.Drawing.Size(133, 15)
        Me.Text28.StylePriority.UseBackColor = False
        Me.Text28.Text = "Devise du compte :"
        Me.Text28.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblDevise_Value
        '
        Me.lblDevise_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblDevise_Value.BorderColor = System.Drawing.Color.Black
        Me.lblDevise_Value.CanGrow = False
        Me.lblDevise_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDevise_Value.ForeColor = System.Drawing.Color.Black
        Me.lblDevise_Value.Location = New System.Drawing.Point(183, 67)
        Me.lblDevise_Value.Name = "lblDevise_Value"
        Me.lblDevise_Value.Size = New System.Drawing.Size(533, 15)
        Me.lblDevise_Value.StylePriority.UseBackColor = False
        Me.lblDevise_Value.Text = "Devise"
        Me.lblDevise_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblIban
        '
        Me.lblIban.BackColor = System.Drawing.Color.Transparent
        Me.lblIban.BorderColor = System.Drawing.Color.Black
        Me.lblIban.CanGrow = False
        Me.lblIban.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblIban.ForeColor = System.Drawing.Color.Black
        Me.lblIban.Location = New System.Drawing.Point(0, 50)
        Me.lblIban.Name = "lblIban"
        Me.lblIban.Size = New System.Drawing.Size(133, 15)
        Me.lblIban.StylePriority.UseBackColor = False
        Me.lblIban.Text = "IBAN :"
        Me.lblIban.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblIban_Value
        '
        Me.lblIban_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblIban_Value.BorderColor = System.Drawing.Color.Black
        Me.lblIban_Value.CanGrow = False
        Me.lblIban_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblIban_Value.ForeColor = System.Drawing.Color.Black
        Me.lblIban_Value.Location = New System.Drawing.Point(183, 50)
        Me.lblIban_Value.Name = "lblIban_Value"
        Me.lblIban_Value.Size = New System.Drawing.Size(533, 15)
        Me.lblIban_Value.StylePriority.UseBackColor = False
        Me.lblIban_Value.Text = "IbanSoc"
        Me.lblIban_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblBanque
        '
        Me.lblBanque.BackColor = System.Drawing.Color.Transparent
        Me.lblBanque.BorderColor = System.Drawing.Color.Black
        Me.lblBanque.CanGrow = False
        Me.lblBanque.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblBanque.ForeColor = System.Drawing.Color.Black
        Me.lblBanque.Location = New System.Drawing.Point(0, 33)
        Me.lblBanque.Name = "lblBanque"
        Me.lblBanque.Size = New System.Drawing.Size(133, 15)
        Me.lblBanque.StylePriority.UseBackColor = False
        Me.lblBanque.Text = "Banque :"
        Me.lblBanque.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblBanque_Value
        '
        Me.lblBanque_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblBanque_Value.BorderColor = System.Drawing.Color.Black
        Me.lblBanque_Value.CanGrow = False
        Me.lblBanque_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblBanque_Value.ForeColor = System.Drawing.Color.Black
        Me.lblBanque_Value.Location = New System.Drawing.Point(183, 33)
        Me.lblBanque_Value.Name = "lblBanque_Value"
        Me.lblBanque_Value.Size = New System.Drawing.Size(533, 15)
        Me.lblBanque_Value.StylePriority.UseBackColor = False
        Me.lblBanque_Value.Text = "Banque"
        Me.lblBanque_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblDomiciliation
        '
        Me.lblDomiciliation.BackColor = System.Drawing.Color.Transparent
        Me.lblDomiciliation.BorderColor = System.Drawing.Color.Black
        Me.lblDomiciliation.CanGrow = False
        Me.lblDomiciliation.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDomiciliation.ForeColor = System.Drawing.Color.Black
        Me.lblDomiciliation.Location = New System.Drawing.Point(0, 17)
        Me.lblDomiciliation.Name = "lblDomiciliation"
        Me.lblDomiciliation.Size = New System.Drawing.Size(133, 15)
        Me.lblDomiciliation.StylePriority.UseBackColor = False
        Me.lblDomiciliation.Text = "Domiciliation :"
        Me.lblDomiciliation.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblDomiciliation_Value
        '
        Me.lblDomiciliation_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblDomiciliation_Value.BorderColor = System.Drawing.Color.Black
        Me.lblDomiciliation_Value.CanGrow = False
        Me.lblDomiciliation_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDomiciliation_Value.ForeColor = System.Drawing.Color.Black
        Me.lblDomiciliation_Value.Location = New System.Drawing.Point(183, 17)
        Me.lblDomiciliation_Value.Name = "lblDomiciliation_Value"
        Me.lblDomiciliation_Value.Size = New System.Drawing.Size(533, 15)
        Me.lblDomiciliation_Value.StylePriority.UseBackColor = False
        Me.lblDomiciliation_Value.Text = "Domiciliation"
        Me.lblDomiciliation_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Text9
        '
        Me.Text9.BackColor = System.Drawing.Color.Transparent
        Me.Text9.BorderColor = System.Drawing.Color.Black
        Me.Text9.CanGrow = False
        Me.Text9.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text9.ForeColor = System.Drawing.Color.Black
        Me.Text9.Location = New System.Drawing.Point(0, 83)
        Me.Text9.Name = "Text9"
        Me.Text9.Size = New System.Drawing.Size(133, 15)
        Me.Text9.StylePriority.UseBackColor = False
        Me.Text9.Text = "N° émetteur :"
        Me.Text9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblNo_emetteur
        '
        Me.lblNo_emetteur.BackColor = System.Drawing.Color.Transparent
        Me.lblNo_emetteur.BorderColor = System.Drawing.Color.Black
        Me.lblNo_emetteur.CanGrow = False
        Me.lblNo_emetteur.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNo_emetteur.ForeColor = System.Drawing.Color.Black
        Me.lblNo_emetteur.Location = New System.Drawing.Point(183, 83)
        Me.lblNo_emetteur.Name = "lblNo_emetteur"
        Me.lblNo_emetteur.Size = New System.Drawing.Size(533, 15)
        Me.lblNo_emetteur.StylePriority.UseBackColor = False
        Me.lblNo_emetteur.Text = "No_emetteur"
        Me.lblNo_emetteur.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Text33
        '
        Me.Text33.BackColor = System.Drawing.Color.Transparent
        Me.Text33.BorderColor = System.Drawing.Color.Black
        Me.Text33.CanGrow = False
        Me.Text33.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text33.ForeColor = System.Drawing.Color.Black
        Me.Text33.Location = New System.Drawing.Point(0, 72)
        Me.Text33.Name = "Text33"
        Me.Text33.Size = New System.Drawing.Size(133, 12)
        Me.Text33.StylePriority.UseBackColor = False
        Me.Text33.Text = "Montant par devise :"
        Me.Text33.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Text15
        '
        Me.Text15.BackColor = System.Drawing.Color.Transparent
        Me.Text15.BorderColor = System.Drawing.Color.Black
        Me.Text15.CanGrow = False
        Me.Text15.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Italic)
        Me.Text15.ForeColor = System.Drawing.Color.Black
        Me.Text15.Location = New System.Drawing.Point(0, 57)
        Me.Text15.Name = "Text15"
        Me.Text15.Size = New System.Drawing.Size(183, 15)
        Me.Text15.StylePriority.UseBackColor = False
        Me.Text15.Text = "Somme de contrôle interne banque :"
        Me.Text15.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblMontantTotal
        '
        Me.lblMontantTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblMontantTotal.BorderColor = System.Drawing.Color.Black
        Me.lblMontantTotal.CanGrow = False
        Me.lblMontantTotal.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Italic)
        Me.lblMontantTotal.ForeColor = System.Drawing.Color.Black
        Me.lblMontantTotal.Location = New System.Drawing.Point(183, 57)
        Me.lblMontantTotal.Name = "lblMontantTotal"
        Me.lblMontantTotal.Size = New System.Drawing.Size(483, 15)
        Me.lblMontantTotal.StylePriority.UseBackColor = False
        Me.lblMontantTotal.Text = "MontantTotal"
        Me.lblMontantTotal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblNombreTotal
        '
        Me.lblNombreTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblNombreTotal.BorderColor = System.Drawing.Color.Black
        Me.lblNombreTotal.CanGrow = False
        Me.lblNombreTotal.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNombreTotal.ForeColor = System.Drawing.Color.Black
        Me.lblNombreTotal.Location = New System.Drawing.Point(183, 42)
        Me.lblNombreTotal.Name = "lblNombreTotal"
        Me.lblNombreTotal.Size = New System.Drawing.Size(533, 15)
        Me.lblNombreTotal.StylePriority.UseBackColor = False
        Me.lblNombreTotal.Text = "NombreTotal"
        Me.lblNombreTotal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Text13
        '
        Me.Text13.BackColor = System.Drawing.Color.Transparent
        Me.Text13.BorderColor = System.Drawing.Color.Black
        Me.Text13.CanGrow = False
        Me.Text13.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text13.ForeColor = System.Drawing.Color.Black
        Me.Text13.Location = New System.Drawing.Point(0, 16)
        Me.Text13.Name = "Text13"
        Me.Text13.Size = New System.Drawing.Size(133, 15)
        Me.Text13.StylePriority.UseBackColor = False
        Me.Text13.Text = "Référence remise :"
        Me.Text13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblReferenceRemise
        '
        Me.lblReferenceRemise.BackColor = System.Drawing.Color.Transparent
        Me.lblReferenceRemise.BorderColor = System.Drawing.Color.Black
        Me.lblReferenceRemise.CanGrow = False
        Me.lblReferenceRemise.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblReferenceRemise.ForeColor = System.Drawing.Color.Black
        Me.lblReferenceRemise.Location = New System.Drawing.Point(183, 17)
        Me.lblReferenceRemise.Name = "lblReferenceRemise"
        Me.lblReferenceRemise.Size = New System.Drawing.Size(533, 15)
        Me.lblReferenceRemise.StylePriority.UseBackColor = False
        Me.lblReferenceRemise.Text = "ReferenceRemise"
        Me.lblReferenceRemise.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblDateExecution
        '
        Me.lblDateExecution.BackColor = System.Drawing.Color.Transparent
        Me.lblDateExecution.BorderColor = System.Drawing.Color.Black
        Me.lblDateExecution.CanGrow = False
        Me.lblDateExecution.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDateExecution.ForeColor = System.Drawing.Color.Black
        Me.lblDateExecution.Location = New System.Drawing.Point(0, 0)
        Me.lblDateExecution.Name = "lblDateExecution"
        Me.lblDateExecution.Size = New System.Drawing.Size(133, 15)
        Me.lblDateExecution.StylePriority.UseBackColor = False
        Me.lblDateExecution.Text = "Date d'exécution :"
        Me.lblDateExecution.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblDateExecution_Value
        '
        Me.lblDateExecution_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblDateExecution_Value.BorderColor = System.Drawing.Color.Black
        Me.lblDateExecution_Value.CanGrow = False
        Me.lblDateExecution_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDateExecution_Value.ForeColor = System.Drawing.Color.Black
        Me.lblDateExecution_Value.Location = New System.Drawing.Point(183, 0)
        Me.lblDateExecution_Value.Name = "lblDateExecution_Value"
        Me.lblDateExecution_Value.Size = New System.Drawing.Size(533, 15)
        Me.lblDateExecution_Value.StylePriority.UseBackColor = False
        Me.lblDateExecution_Value.Text = "DateRemise"
        Me.lblDateExecution_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblbln_rft_Intitule
        '
        Me.lblbln_rft_Intitule.BackColor = System.Drawing.Color.Transparent
        Me.lblbln_rft_Intitule.BorderColor = System.Drawing.Color.Black
        Me.lblbln_rft_Intitule.CanGrow = False
        Me.lblbln_rft_Intitule.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblbln_rft_Intitule.ForeColor = System.Drawing.Color.Black
        Me.lblbln_rft_Intitule.Location = New System.Drawing.Point(0, 42)
        Me.lblbln_rft_Intitule.Name = "lblbln_rft_Intitule"
        Me.lblbln_rft_Intitule.Size = New System.Drawing.Size(133, 15)
        Me.lblbln_rft_Intitule.StylePriority.UseBackColor = False
        Me.lblbln_rft_Intitule.Text = "Nombre de virements :"
        Me.lblbln_rft_Intitule.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Text3
        '
        Me.Text3.BackColor = System.Drawing.Color.Transparent
        Me.Text3.BorderColor = System.Drawing.Color.Black
        Me.Text3.CanGrow = False
        Me.Text3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text3.ForeColor = System.Drawing.Color.Black
        Me.Text3.Location = New System.Drawing.Point(8, 6)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(125, 14)
        Me.Text3.StylePriority.UseBackColor = False
        Me.Text3.Text = "Bénéficiaire"
        Me.Text3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Text20
        '
        Me.Text20.BackColor = System.Drawing.Color.Transparent
        Me.Text20.BorderColor = System.Drawing.Color.Black
        Me.Text20.CanGrow = False
        Me.Text20.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text20.ForeColor = System.Drawing.Color.Black
        Me.Text20.Location = New System.Drawing.Point(508, 6)
        Me.Text20.Name = "Text20"
        Me.Text20.Size = New System.Drawing.Size(92, 14)
        Me.Text20.StylePriority.UseBackColor = False
        Me.Text20.Text = "Exécution"
        Me.Text20.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Text16
        '
        Me.Text16.BackColor = System.Drawing.Color.Transparent
        Me.Text16.BorderColor = System.Drawing.Color.Black
        Me.Text16.CanGrow = False
        Me.Text16.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text16.ForeColor = System.Drawing.Color.Black
        Me.Text16.Location = New System.Drawing.Point(8, 40)
        Me.Text16.Name = "Text16"
        Me.Text16.Size = New System.Drawing.Size(492, 14)
        Me.Text16.StylePriority.UseBackColor = False
        Me.Text16.Text = "Motifs"
        Me.Text16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Text25
        '
        Me.Text25.BackColor = System.Drawing.Color.Transparent
        Me.Text25.BorderColor = System.Drawing.Color.Black
        Me.Text25.CanGrow = False
        Me.Text25.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text25.ForeColor = System.Drawing.Color.Black
        Me.Text25.Location = New System.Drawing.Point(142, 23)
        Me.Text25.Name = "Text25"
        Me.Text25.Size = New System.Drawing.Size(192, 14)
        Me.Text25.StylePriority.UseBackColor = False
        Me.Text25.Text = "Référence opération"
        Me.Text25.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Text22
        '
        Me.Text22.BackColor = System.Drawing.Color.Transparent
        Me.Text22.BorderColor = System.Drawing.Color.Black
        Me.Text22.CanGrow = False
        Me.Text22.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text22.ForeColor = System.Drawing.Color.Black
        Me.Text22.Location = New System.Drawing.Point(508, 40)
        Me.Text22.Name = "Text22"
        Me.Text22.Size = New System.Drawing.Size(192, 14)
        Me.Text22.StylePriority.UseBackColor = False
        Me.Text22.Text = "Code Frais"
        Me.Text22.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Text29
        '
        Me.Text29.BackColor = System.Drawing.Color.Transparent
        Me.Text29.BorderColor = System.Drawing.Color.Black
        Me.Text29.CanGrow = False
        Me.Text29.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text29.ForeColor = System.Drawing.Color.Black
        Me.Text29.Location = New System.Drawing.Point(508, 25)
        Me.Text29.Name = "Text29"
        Me.Text29.Size = New System.Drawing.Size(192, 14)
        Me.Text29.StylePriority.UseBackColor = False
        Me.Text29.Text = "Mode de règlement"
        Me.Text29.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Text5
        '
        Me.Text5.BackColor = System.Drawing.Color.Transparent
        Me.Text5.BorderColor = System.Drawing.Color.Black
        Me.Text5.CanGrow = False
        Me.Text5.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text5.ForeColor = System.Drawing.Color.Black
        Me.Text5.Location = New System.Drawing.Point(342, 6)
        Me.Text5.Name = "Text5"
        Me.Text5.Size = New System.Drawing.Size(158, 14)
        Me.Text5.StylePriority.UseBackColor = False
        Me.Text5.Text = "Banque"
        Me.Text5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Text4
        '
        Me.Text4.BackColor = System.Drawing.Color.Transparent
        Me.Text4.BorderColor = System.Drawing.Color.Black
        Me.Text4.CanGrow = False
        Me.Text4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text4.ForeColor = System.Drawing.Color.Black
        Me.Text4.Location = New System.Drawing.Point(142, 6)
        Me.Text4.Name = "Text4"
        Me.Text4.Size = New System.Drawing.Size(192, 14)
        Me.Text4.StylePriority.UseBackColor = False
        Me.Text4.Text = "IBAN / BBAN"
        Me.Text4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Text7
        '
        Me.Text7.BackColor = System.Drawing.Color.Transparent
        Me.Text7.BorderColor = System.Drawing.Color.Black
        Me.Text7.CanGrow = False
        Me.Text7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text7.ForeColor = System.Drawing.Color.Black
        Me.Text7.Location = New System.Drawing.Point(602, 6)
        Me.Text7.Name = "Text7"
        Me.Text7.Size = New System.Drawing.Size(100, 14)
        Me.Text7.StylePriority.UseBackColor = False
        Me.Text7.Text = "Montant"
        Me.Text7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'lblDevise
        '
        Me.lblDevise.BackColor = System.Drawing.Color.Transparent
        Me.lblDevise.BorderColor = System.Drawing.Color.Black
        Me.lblDevise.CanGrow = False
        Me.lblDevise.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDevise.ForeColor = System.Drawing.Color.Black
        Me.lblDevise.Location = New System.Drawing.Point(708, 6)
        Me.lblDevise.Name = "lblDevise"
        Me.lblDevise.Size = New System.Drawing.Size(32, 14)
        Me.lblDevise.StylePriority.UseBackColor = False
        Me.lblDevise.Text = "Devise"
        Me.lblDevise.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Text27
        '
        Me.Text27.BackColor = System.Drawing.Color.Transparent
        Me.Text27.BorderColor = System.Drawing.Color.Black
        Me.Text27.CanGrow = False
        Me.Text27.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text27.ForeColor = System.Drawing.Color.Black
        Me.Text27.Location = New System.Drawing.Point(708, 23)
        Me.Text27.Name = "Text27"
        Me.Text27.Size = New System.Drawing.Size(32, 14)
        Me.Text27.StylePriority.UseBackColor = False
        Me.Text27.Text = "Eco"
        Me.Text27.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblVIR_DEVISE_ENTETE
        '
        Me.lblVIR_DEVISE_ENTETE.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_DEVISE_ENTETE.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_DEVISE_ENTETE.CanGrow = False
        Me.lblVIR_DEVISE_ENTETE.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblVIR_DEVISE_ENTETE.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_DEVISE_ENTETE.Location = New System.Drawing.Point(183, 0)
        Me.lblVIR_DEVISE_ENTETE.Name = "lblVIR_DEVISE_ENTETE"
        Me.lblVIR_DEVISE_ENTETE.Size = New System.Drawing.Size(533, 15)
        Me.lblVIR_DEVISE_ENTETE.StylePriority.UseBackColor = False
        Me.lblVIR_DEVISE_ENTETE.Text = "VIR_DEVISE_ENTETE"
        Me.lblVIR_DEVISE_ENTETE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'PageHeader
        '
        Me.PageHeader.BackColor = System.Drawing.Color.Transparent
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageInfo1, Me.lblDate})
        Me.PageHeader.Height = 25
        Me.PageHeader.Name = "PageHeader"
        Me.PageHeader.StylePriority.UseBackColor = False
        '
        'XrPageInfo1
        '
        Me.XrPageInfo1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.XrPageInfo1.Format = "Page {0} / {1}"
        Me.XrPageInfo1.Location = New System.Drawing.Point(414, 0)
        Me.XrPageInfo1.Name = "XrPageInfo1"
        Me.XrPageInfo1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrPageInfo1.Size = New System.Drawing.Size(328, 17)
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
        Me.lblTitre.Location = New System.Drawing.Point(0, 0)
        Me.lblTitre.Multiline = True
        Me.lblTitre.Name = "lblTitre"
        Me.lblTitre.Size = New System.Drawing.Size(742, 33)
        Me.lblTitre.StylePriority.UseBackColor = False
        Me.lblTitre.StylePriority.UseBorders = False
        Me.lblTitre.StylePriority.UseFont = False
        Me.lblTitre.StylePriority.UseTextAlignment = False
        Me.lblTitre.Text = "Bordereau de remise en banque de Virements Internationaux ou Européens magnétique" & _
            "s"
        Me.lblTitre.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'PageFooter
        '
        Me.PageFooter.BackColor = System.Drawing.Color.Transparent
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text21})
        Me.PageFooter.Height = 30
        Me.PageFooter.Name = "PageFooter"
        Me.PageFooter.StylePriority.UseBackColor = False
        '
        'Text21
        '
        Me.Text21.BackColor = System.Drawing.Color.Transparent
        Me.Text21.BorderColor = System.Drawing.Color.Black
        Me.Text21.CanGrow = False
        Me.Text21.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text21.ForeColor = System.Drawing.Color.Black
        Me.Text21.Location = New System.Drawing.Point(0, 8)
        Me.Text21.Name = "Text21"
        Me.Text21.Size = New System.Drawing.Size(742, 13)
        Me.Text21.StylePriority.UseBackColor = False
        Me.Text21.Text = "TURBO Suite Entreprise v2"
        Me.Text21.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'GroupHeaderExec
        '
        Me.GroupHeaderExec.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDateExecution, Me.lblDateExecution_Value, Me.lblbln_rft_Intitule, Me.lblReferenceRemise, Me.Text13, Me.lblNombreTotal, Me.lblMontantTotal, Me.Text15, Me.Text33})
        Me.GroupHeaderExec.Height = 85
        Me.GroupHeaderExec.Level = 2
        Me.GroupHeaderExec.Name = "GroupHeaderExec"
        Me.GroupHeaderExec.RepeatEveryPage = True
        '
        'GroupHeaderDom
        '
        Me.GroupHeaderDom.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDomiciliation, Me.Text9, Me.lblDomiciliation_Value, Me.lblNo_emetteur, Me.lblBanque_Value, Me.lblBanque, Me.lblIban_Value, Me.lblIban, Me.lblDevise_Value, Me.Text28, Me.lblCompteDonneurOrdre})
        Me.GroupHeaderDom.Height = 102
        Me.GroupHeaderDom.Level = 4
        Me.GroupHeaderDom.Name = "GroupHeaderDom"
        Me.GroupHeaderDom.RepeatEveryPage = True
        '
        'lblCompteDonneurOrdre
        '
        Me.lblCompteDonneurOrdre.BackColor = System.Drawing.Color.Transparent
        Me.lblCompteDonneurOrdre.BorderColor = System.Drawing.Color.Black
        Me.lblCompteDonneurOrdre.CanGrow = False
        Me.lblCompteDonneurOrdre.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblCompteDonneurOrdre.ForeColor = System.Drawing.Color.Black
        Me.lblCompteDonneurOrdre.Location = New System.Drawing.Point(0, 0)
        Me.lblCompteDonneurOrdre.Name = "lblCompteDonneurOrdre"
        Me.lblCompteDonneurOrdre.Size = New System.Drawing.Size(192, 15)
        Me.lblCompteDonneurOrdre.StylePriority.UseBackColor = False
        Me.lblCompteDonneurOrdre.StylePriority.UseFont = False
        Me.lblCompteDonneurOrdre.Text = "Compte donneur d'ordre :"
        Me.lblCompteDonneurOrdre.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'GroupHeaderSiret
        '
        Me.GroupHeaderSiret.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblSiret, Me.lblSiret_Value})
        Me.GroupHeaderSiret.Height = 17
        Me.GroupHeaderSiret.Level = 5
        Me.GroupHeaderSiret.Name = "GroupHeaderSiret"
        Me.GroupHeaderSiret.RepeatEveryPage = True
        '
        'lblSiret
        '
        Me.lblSiret.BackColor = System.Drawing.Color.Transparent
        Me.lblSiret.BorderColor = System.Drawing.Color.Black
        Me.lblSiret.CanGrow = False
        Me.lblSiret.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSiret.ForeColor = System.Drawing.Color.Black
        Me.lblSiret.Location = New System.Drawing.Point(0, 0)
        Me.lblSiret.Name = "lblSiret"
        Me.lblSiret.Size = New System.Drawing.Size(83, 15)
        Me.lblSiret.StylePriority.UseBackColor = False
        Me.lblSiret.Text = "SIRET :"
        Me.lblSiret.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblSiret_Value
        '
        Me.lblSiret_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblSiret_Value.BorderColor = System.Drawing.Color.Black
        Me.lblSiret_Value.CanGrow = False
        Me.lblSiret_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSiret_Value.ForeColor = System.Drawing.Color.Black
        Me.lblSiret_Value.Location = New System.Drawing.Point(183, 0)
        Me.lblSiret_Value.Name = "lblSiret_Value"
        Me.lblSiret_Value.Size = New System.Drawing.Size(533, 15)
        Me.lblSiret_Value.StylePriority.UseBackColor = False
        Me.lblSiret_Value.Text = "Siret"
        Me.lblSiret_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'GroupHeaderFaxContact
        '
        Me.GroupHeaderFaxContact.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblFax, Me.lblFax_Value})
        Me.GroupHeaderFaxContact.Height = 15
        Me.GroupHeaderFaxContact.Level = 6
        Me.GroupHeaderFaxContact.Name = "GroupHeaderFaxContact"
        Me.GroupHeaderFaxContact.RepeatEveryPage = True
        '
        'lblFax
        '
        Me.lblFax.BackColor = System.Drawing.Color.Transparent
        Me.lblFax.BorderColor = System.Drawing.Color.Black
        Me.lblFax.CanGrow = False
        Me.lblFax.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblFax.ForeColor = System.Drawing.Color.Black
        Me.lblFax.Location = New System.Drawing.Point(183, 0)
        Me.lblFax.Name = "lblFax"
        Me.lblFax.Size = New System.Drawing.Size(58, 15)
        Me.lblFax.StylePriority.UseBackColor = False
        Me.lblFax.Text = "Fax :"
        Me.lblFax.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblFax_Value
        '
        Me.lblFax_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblFax_Value.BorderColor = System.Drawing.Color.Black
        Me.lblFax_Value.CanGrow = False
        Me.lblFax_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblFax_Value.ForeColor = System.Drawing.Color.Black
        Me.lblFax_Value.Location = New System.Drawing.Point(242, 0)
        Me.lblFax_Value.Name = "lblFax_Value"
        Me.lblFax_Value.Size = New System.Drawing.Size(483, 15)
        Me.lblFax_Value.StylePriority.UseBackColor = False
        Me.lblFax_Value.Text = "FaxContact"
        Me.lblFax_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'GroupHeaderTelContact
        '
        Me.GroupHeaderTelContact.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTel_Value, Me.lblTel})
        Me.GroupHeaderTelContact.Height = 15
        Me.GroupHeaderTelContact.Level = 7
        Me.GroupHeaderTelContact.Name = "GroupHeaderTelContact"
        Me.GroupHeaderTelContact.RepeatEveryPage = True
        '
        'lblTel_Value
        '
        Me.lblTel_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblTel_Value.BorderColor = System.Drawing.Color.Black
        Me.lblTel_Value.CanGrow = False
        Me.lblTel_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblTel_Value.ForeColor = System.Drawing.Color.Black
        Me.lblTel_Value.Location = New System.Drawing.Point(242, 0)
        Me.lblTel_Value.Name = "lblTel_Value"
        Me.lblTel_Value.Size = New System.Drawing.Size(483, 15)
        Me.lblTel_Value.StylePriority.UseBackColor = False
        Me.lblTel_Value.Text = "TelContact"
        Me.lblTel_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblTel
        '
        Me.lblTel.BackColor = System.Drawing.Color.Transparent
        Me.lblTel.BorderColor = System.Drawing.Color.Black
        Me.lblTel.CanGrow = False
        Me.lblTel.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblTel.ForeColor = System.Drawing.Color.Black
        Me.lblTel.Location = New System.Drawing.Point(183, 0)
        Me.lblTel.Name = "lblTel"
        Me.lblTel.Size = New System.Drawing.Size(58, 15)
        Me.lblTel.StylePriority.UseBackColor = False
        Me.lblTel.Text = "Tél. :"
        Me.lblTel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'GroupHeaderContact
        '
        Me.GroupHeaderContact.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblContact, Me.lblContact_Value})
        Me.GroupHeaderContact.Height = 15
        Me.GroupHeaderContact.Level = 8
        Me.GroupHeaderContact.Name = "GroupHeaderContact"
        Me.GroupHeaderContact.RepeatEveryPage = True
        '
        'lblContact
        '
        Me.lblContact.BackColor = System.Drawing.Color.Transparent
        Me.lblContact.BorderColor = System.Drawing.Color.Black
        Me.lblContact.CanGrow = False
        Me.lblContact.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblContact.ForeColor = System.Drawing.Color.Black
        Me.lblContact.Location = New System.Drawing.Point(183, 0)
        Me.lblContact.Name = "lblContact"
        Me.lblContact.Size = New System.Drawing.Size(50, 15)
        Me.lblContact.StylePriority.UseBackColor = False
        Me.lblContact.Text = "Contact :"
        Me.lblContact.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblContact_Value
        '
        Me.lblContact_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblContact_Value.BorderColor = System.Drawing.Color.Black
        Me.lblContact_Value.CanGrow = False
        Me.lblContact_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblContact_Value.ForeColor = System.Drawing.Color.Black
        Me.lblContact_Value.Location = New System.Drawing.Point(242, 0)
        Me.lblContact_Value.Name = "lblContact_Value"
        Me.lblContact_Value.Size = New System.Drawing.Size(483, 15)
        Me.lblContact_Value.StylePriority.UseBackColor = False
        Me.lblContact_Value.Text = "Contact"
        Me.lblContact_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'GroupHeaderNom_Soc
        '
        Me.GroupHeaderNom_Soc.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblNomSociete_Value, Me.lblNomSociete})
        Me.GroupHeaderNom_Soc.Height = 15
        Me.GroupHeaderNom_Soc.Level = 9
        Me.GroupHeaderNom_Soc.Name = "GroupHeaderNom_Soc"
        Me.GroupHeaderNom_Soc.RepeatEveryPage = True
        '
        'lblNomSociete_Value
        '
        Me.lblNomSociete_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblNomSociete_Value.BorderColor = System.Drawing.Color.Black
        Me.lblNomSociete_Value.CanGrow = False
        Me.lblNomSociete_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNomSociete_Value.ForeColor = System.Drawing.Color.Black
        Me.lblNomSociete_Value.Location = New System.Drawing.Point(183, 0)
        Me.lblNomSociete_Value.Name = "lblNomSociete_Value"
        Me.lblNomSociete_Value.Size = New System.Drawing.Size(533, 15)
        Me.lblNomSociete_Value.StylePriority.UseBackColor = False
        Me.lblNomSociete_Value.Text = "Nom_Soc"
        Me.lblNomSociete_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblNomSociete
        '
        Me.lblNomSociete.BackColor = System.Drawing.Color.Transparent
        Me.lblNomSociete.BorderColor = System.Drawing.Color.Black
        Me.lblNomSociete.CanGrow = False
        Me.lblNomSociete.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNomSociete.ForeColor = System.Drawing.Color.Black
        Me.lblNomSociete.Location = New System.Drawing.Point(0, 0)
        Me.lblNomSociete.Name = "lblNomSociete"
        Me.lblNomSociete.Size = New System.Drawing.Size(83, 15)
        Me.lblNomSociete.StylePriority.UseBackColor = False
        Me.lblNomSociete.Text = "Remettant :"
        Me.lblNomSociete.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'GroupHeaderTitre
        '
        Me.GroupHeaderTitre.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTitre})
        Me.GroupHeaderTitre.Height = 50
        Me.GroupHeaderTitre.Level = 10
        Me.GroupHeaderTitre.Name = "GroupHeaderTitre"
        Me.GroupHeaderTitre.RepeatEveryPage = True
        '
        'GroupFooter
        '
        Me.GroupFooter.Height = 15
        Me.GroupFooter.Level = 1
        Me.GroupFooter.Name = "GroupFooter"
        Me.GroupFooter.RepeatEveryPage = True
        '
        'DetailReport
        '
        Me.DetailReport.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Details})
        Me.DetailReport.Level = 0
        Me.DetailReport.Name = "DetailReport"
        '
        'Details
        '
        Me.Details.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.VIR_MONTANT, Me.lblVIR_FRAIS_TEXT, Me.lblVIR_MODE_REG_TEXT, Me.lblVIR_ECO, Me.lblVIR_BQE_NOM, Me.VIR_MOTIF, Me.lblVIR_REF_OPE, Me.lblVIR_DEVISE, Me.VIR_IBAN, Me.lblVIR_EXECUTION, Me.VIR_RS, Me.BENEF_CODE, Me.lblVIR_BQE_BIC})
        Me.Details.Height = 65
        Me.Details.KeepTogether = True
        Me.Details.Name = "Details"
        '
        'BENEF_CODE
        '
        Me.BENEF_CODE.BackColor = System.Drawing.Color.Transparent
        Me.BENEF_CODE.BorderColor = System.Drawing.Color.Black
        Me.BENEF_CODE.CanGrow = False
        Me.BENEF_CODE.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.BENEF_CODE.ForeColor = System.Drawing.Color.Black
        Me.BENEF_CODE.Location = New System.Drawing.Point(8, 25)
        Me.BENEF_CODE.Name = "BENEF_CODE"
        Me.BENEF_CODE.Size = New System.Drawing.Size(125, 14)
        Me.BENEF_CODE.StylePriority.UseBackColor = False
        Me.BENEF_CODE.Text = "BENEF_CODE"
        Me.BENEF_CODE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblVIR_BQE_BIC
        '
        Me.lblVIR_BQE_BIC.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_BQE_BIC.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_BQE_BIC.CanGrow = False
        Me.lblVIR_BQE_BIC.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_BQE_BIC.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_BQE_BIC.Location = New System.Drawing.Point(342, 25)
        Me.lblVIR_BQE_BIC.Name = "lblVIR_BQE_BIC"
        Me.lblVIR_BQE_BIC.Size = New System.Drawing.Size(158, 14)
        Me.lblVIR_BQE_BIC.StylePriority.UseBackColor = False
        Me.lblVIR_BQE_BIC.Text = "-"
        Me.lblVIR_BQE_BIC.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = CType((DevExpress.XtraReports.UI.VerticalAnchorStyles.Top Or DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom), DevExpress.XtraReports.UI.VerticalAnchorStyles)
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.GroupFooter
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 8)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.GroupHeaderTitreDetails
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 67)
        Me.XrCrossBandBox1.Width = 742
        '
        'GroupHeaderTitreDetails
        '
        Me.GroupHeaderTitreDetails.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text20, Me.Text16, Me.Text3, Me.Text22, Me.Text29, Me.Text5, Me.Text4, Me.Text7, Me.lblDevise, Me.Text27, Me.Text25, Me.lblCodeBeneficiaire, Me.XrLabel1})
        Me.GroupHeaderTitreDetails.Height = 74
        Me.GroupHeaderTitreDetails.Name = "GroupHeaderTitreDetails"
        Me.GroupHeaderTitreDetails.RepeatEveryPage = True
        '
        'lblCodeBeneficiaire
        '
        Me.lblCodeBeneficiaire.BackColor = System.Drawing.Color.Transparent
        Me.lblCodeBeneficiaire.BorderColor = System.Drawing.Color.Black
        Me.lblCodeBeneficiaire.CanGrow = False
        Me.lblCodeBeneficiaire.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblCodeBeneficiaire.ForeColor = System.Drawing.Color.Black
        Me.lblCodeBeneficiaire.Location = New System.Drawing.Point(8, 25)
        Me.lblCodeBeneficiaire.Name = "lblCodeBeneficiaire"
        Me.lblCodeBeneficiaire.Size = New System.Drawing.Size(125, 14)
        Me.lblCodeBeneficiaire.StylePriority.UseBackColor = False
        Me.lblCodeBeneficiaire.Text = "Code bénéficiaire"
        Me.lblCodeBeneficiaire.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel1
        '
        Me.XrLabel1.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel1.BorderColor = System.Drawing.Color.Black
        Me.XrLabel1.CanGrow = False
        Me.XrLabel1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel1.ForeColor = System.Drawing.Color.Black
        Me.XrLabel1.Location = New System.Drawing.Point(342, 25)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Size = New System.Drawing.Size(158, 14)
        Me.XrLabel1.StylePriority.UseBackColor = False
        Me.XrLabel1.Text = "BIC"
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'GroupHeaderDevise
        '
        Me.GroupHeaderDevise.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblVIR_DEVISE_ENTETE})
        Me.GroupHeaderDevise.Height = 25
        Me.GroupHeaderDevise.Level = 1
        Me.GroupHeaderDevise.Name = "GroupHeaderDevise"
        Me.GroupHeaderDevise.RepeatEveryPage = True
        '
        'GroupHeaderCompteADebiter
        '
        Me.GroupHeaderCompteADebiter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblCompteADebiter, Me.lblDeviseCompteADebiter, Me.lblDeviseCompteADebiter_Value, Me.lblIBANCompteADebiter, Me.lblIBANCompteADebiter_Value, Me.lblBanqueCompteADebiter, Me.lblBanqueCompteADebiter_Value})
        Me.GroupHeaderCompteADebiter.Height = 73
        Me.GroupHeaderCompteADebiter.Level = 3
        Me.GroupHeaderCompteADebiter.Name = "GroupHeaderCompteADebiter"
        Me.GroupHeaderCompteADebiter.RepeatEveryPage = True
        '
        'lblCompteADebiter
        '
        Me.lblCompteADebiter.BackColor = System.Drawing.Color.Transparent
        Me.lblCompteADebiter.BorderColor = System.Drawing.Color.Black
        Me.lblCompteADebiter.CanGrow = False
        Me.lblCompteADebiter.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblCompteADebiter.ForeColor = System.Drawing.Color.Black
        Me.lblCompteADebiter.Location = New System.Drawing.Point(0, 0)
        Me.lblCompteADebiter.Name = "lblCompteADebiter"
        Me.lblCompteADebiter.Size = New System.Drawing.Size(192, 15)
        Me.lblCompteADebiter.StylePriority.UseBackColor = False
        Me.lblCompteADebiter.StylePriority.UseFont = False
        Me.lblCompteADebiter.Text = "Compte à débiter :"
        Me.lblCompteADebiter.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblDeviseCompteADebiter
        '
        Me.lblDeviseCompteADebiter.BackColor = System.Drawing.Color.Transparent
        Me.lblDeviseCompteADebiter.BorderColor = System.Drawing.Color.Black
        Me.lblDeviseCompteADebiter.CanGrow = False
        Me.lblDeviseCompteADebiter.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDeviseCompteADebiter.ForeColor = System.Drawing.Color.Black
        Me.lblDeviseCompteADebiter.Location = New System.Drawing.Point(0, 50)
        Me.lblDeviseCompteADebiter.Name = "lblDeviseCompteADebiter"
        Me.lblDeviseCompteADebiter.Size = New System.Drawing.Size(133, 15)
        Me.lblDeviseCompteADebiter.StylePriority.UseBackColor = False
        Me.lblDeviseCompteADebiter.Text = "Devise du compte :"
        Me.lblDeviseCompteADebiter.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblDeviseCompteADebiter_Value
        '
        Me.lblDeviseCompteADebiter_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblDeviseCompteADebiter_Value.BorderColor = System.Drawing.Color.Black
        Me.lblDeviseCompteADebiter_Value.CanGrow = False
        Me.lblDeviseCompteADebiter_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDeviseCompteADebiter_Value.ForeColor = System.Drawing.Color.Black
        Me.lblDeviseCompteADebiter_Value.Location = New System.Drawing.Point(183, 50)
        Me.lblDeviseCompteADebiter_Value.Name = "lblDeviseCompteADebiter_Value"
        Me.lblDeviseCompteADebiter_Value.Size = New System.Drawing.Size(533, 15)
        Me.lblDeviseCompteADebiter_Value.StylePriority.UseBackColor = False
        Me.lblDeviseCompteADebiter_Value.Text = "Devise"
        Me.lblDeviseCompteADebiter_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblIBANCompteADebiter
        '
        Me.lblIBANCompteADebiter.BackColor = System.Drawing.Color.Transparent
        Me.lblIBANCompteADebiter.BorderColor = System.Drawing.Color.Black
        Me.lblIBANCompteADebiter.CanGrow = False
        Me.lblIBANCompteADebiter.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblIBANCompteADebiter.ForeColor = System.Drawing.Color.Black
        Me.lblIBANCompteADebiter.Location = New System.Drawing.Point(0, 33)
        Me.lblIBANCompteADebiter.Name = "lblIBANCompteADebiter"
        Me.lblIBANCompteADebiter.Size = New System.Drawing.Size(133, 15)
        Me.lblIBANCompteADebiter.StylePriority.UseBackColor = False
        Me.lblIBANCompteADebiter.Text = "IBAN :"
        Me.lblIBANCompteADebiter.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblIBANCompteADebiter_Value
        '
        Me.lblIBANCompteADebiter_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblIBANCompteADebiter_Value.BorderColor = System.Drawing.Color.Black
        Me.lblIBANCompteADebiter_Value.CanGrow = False
        Me.lblIBANCompteADebiter_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblIBANCompteADebiter_Value.ForeColor = System.Drawing.Color.Black
        Me.lblIBANCompteADebiter_Value.Location = New System.Drawing.Point(183, 33)
        Me.lblIBANCompteADebiter_Value.Name = "lblIBANCompteADebiter_Value"
        Me.lblIBANCompteADebiter_Value.Size = New System.Drawing.Size(533, 15)
        Me.lblIBANCompteADebiter_Value.StylePriority.UseBackColor = False
        Me.lblIBANCompteADebiter_Value.Text = "IbanSoc"
        Me.lblIBANCompteADebiter_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblBanqueCompteADebiter
        '
        Me.lblBanqueCompteADebiter.BackColor = System.Drawing.Color.Transparent
        Me.lblBanqueCompteADebiter.BorderColor = System.Drawing.Color.Black
        Me.lblBanqueCompteADebiter.CanGrow = False
        Me.lblBanqueCompteADebiter.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblBanqueCompteADebiter.ForeColor = System.Drawing.Color.Black
        Me.lblBanqueCompteADebiter.Location = New System.Drawing.Point(0, 17)
        Me.lblBanqueCompteADebiter.Name = "lblBanqueCompteADebiter"
        Me.lblBanqueCompteADebiter.Size = New System.Drawing.Size(133, 15)
        Me.lblBanqueCompteADebiter.StylePriority.UseBackColor = False
        Me.lblBanqueCompteADebiter.Text = "Banque :"
        Me.lblBanqueCompteADebiter.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblBanqueCompteADebiter_Value
        '
        Me.lblBanqueCompteADebiter_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblBanqueCompteADebiter_Value.BorderColor = System.Drawing.Color.Black
        Me.lblBanqueCompteADebiter_Value.CanGrow = False
        Me.lblBanqueCompteADebiter_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblBanqueCompteADebiter_Value.ForeColor = System.Drawing.Color.Black
        Me.lblBanqueCompteADebiter_Value.Location = New System.Drawing.Point(183, 17)
        Me.lblBanqueCompteADebiter_Value.Name = "lblBanqueCompteADebiter_Value"
        Me.lblBanqueCompteADebiter_Value.Size = New System.Drawing.Size(533, 15)
        Me.lblBanqueCompteADebiter_Value.StylePriority.UseBackColor = False
        Me.lblBanqueCompteADebiter_Value.Text = "Banque"
        Me.lblBanqueCompteADebiter_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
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
        'XrCrossBandBox2
        '
        Me.XrCrossBandBox2.AnchorVertical = CType((DevExpress.XtraReports.UI.VerticalAnchorStyles.Top Or DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom), DevExpress.XtraReports.UI.VerticalAnchorStyles)
        Me.XrCrossBandBox2.BorderWidth = 1
        Me.XrCrossBandBox2.EndBand = Me.GroupHeaderTitreDetails
        Me.XrCrossBandBox2.EndPoint = New System.Drawing.Point(0, 58)
        Me.XrCrossBandBox2.Name = "XrCrossBandBox2"
        Me.XrCrossBandBox2.StartBand = Me.GroupHeaderTitreDetails
        Me.XrCrossBandBox2.StartPoint = New System.Drawing.Point(0, 0)
        Me.XrCrossBandBox2.Width = 742
        '
        'XR_VIRINT_RemiseVirements
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.PageFooter, Me.GroupHeaderExec, Me.GroupHeaderDom, Me.GroupHeaderSiret, Me.GroupHeaderFaxContact, Me.GroupHeaderTelContact, Me.GroupHeaderContact, Me.GroupHeaderNom_Soc, Me.GroupHeaderTitre, Me.GroupFooter, Me.DetailReport, Me.GroupHeaderDevise, Me.GroupHeaderTitreDetails, Me.GroupHeaderCompteADebiter, Me.DetailReportSautDePage})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1, Me.XrCrossBandBox2})
        Me.Margins = New System.Drawing.Printing.Margins(42, 43, 43, 20)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
