<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_SMR_Historique
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Base de report remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur de Report
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur de Report
    'Elle peut être modifiée à l'aide du Concepteur de Report.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.lblNomOperantBis = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblCtRs = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblCtIban = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblCtRefId = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblMotif = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblCtMontant = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDateExpiration = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblOptions = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDEST_CODE = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeader1 = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.Text3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text25 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text16 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text11 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblCodeBeneficiaire = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblNomSoc = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text18 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblContact = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text19 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTelContact = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text23 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblFaxContact = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblSiret = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text20 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblUltimate = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDeviseSoc = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblIbanSoc = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblBanque = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDomiciliation = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblMontantTotal_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblNombreTotal_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblReference = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDateRemise = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeader2 = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblNombreTotal = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblMontantTotal = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeader3 = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblQxbanSoc = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.lblTitre = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabelTypeVirement_Titre = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabelTypeVirement_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.Text26 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeaderUltimate = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupHeaderSiret = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupHeaderFaxContact = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupHeaderTelContact = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupHeaderContact = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupHeaderNomSoc = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox()
        Me.XrCrossBandBox2 = New DevExpress.XtraReports.UI.XRCrossBandBox()
        Me.XrLabel8 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPJ = New DevExpress.XtraReports.UI.XRLabel()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblNomOperantBis, Me.lblCtRs, Me.lblCtIban, Me.lblCtRefId, Me.lblMotif, Me.lblCtMontant, Me.lblDateExpiration, Me.lblOptions, Me.lblDEST_CODE, Me.lblPJ})
        Me.Detail.Height = 48
        Me.Detail.Name = "Detail"
        '
        'lblNomOperantBis
        '
        Me.lblNomOperantBis.BackColor = System.Drawing.Color.Transparent
        Me.lblNomOperantBis.BorderColor = System.Drawing.Color.Black
        Me.lblNomOperantBis.CanGrow = False
        Me.lblNomOperantBis.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblNomOperantBis.ForeColor = System.Drawing.Color.Black
        Me.lblNomOperantBis.Location = New System.Drawing.Point(2, 32)
        Me.lblNomOperantBis.Multiline = True
        Me.lblNomOperantBis.Name = "lblNomOperantBis"
        Me.lblNomOperantBis.Size = New System.Drawing.Size(165, 16)
        Me.lblNomOperantBis.StylePriority.UseBackColor = False
        Me.lblNomOperantBis.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCtRs
        '
        Me.lblCtRs.BackColor = System.Drawing.Color.Transparent
        Me.lblCtRs.BorderColor = System.Drawing.Color.Black
        Me.lblCtRs.CanGrow = False
        Me.lblCtRs.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblCtRs.ForeColor = System.Drawing.Color.Black
        Me.lblCtRs.Location = New System.Drawing.Point(2, 0)
        Me.lblCtRs.Multiline = True
        Me.lblCtRs.Name = "lblCtRs"
        Me.lblCtRs.Size = New System.Drawing.Size(165, 16)
        Me.lblCtRs.StylePriority.UseBackColor = False
        Me.lblCtRs.StylePriority.UseTextAlignment = False
        Me.lblCtRs.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblCtIban
        '
        Me.lblCtIban.BackColor = System.Drawing.Color.Transparent
        Me.lblCtIban.BorderColor = System.Drawing.Color.Black
        Me.lblCtIban.CanGrow = False
        Me.lblCtIban.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblCtIban.ForeColor = System.Drawing.Color.Black
        Me.lblCtIban.Location = New System.Drawing.Point(175, 0)
        Me.lblCtIban.Multiline = True
        Me.lblCtIban.Name = "lblCtIban"
        Me.lblCtIban.Size = New System.Drawing.Size(263, 17)
        Me.lblCtIban.StylePriority.UseBackColor = False
        Me.lblCtIban.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCtRefId
        '
        Me.lblCtRefId.BackColor = System.Drawing.Color.Transparent
        Me.lblCtRefId.BorderColor = System.Drawing.Color.Black
        Me.lblCtRefId.CanGrow = False
        Me.lblCtRefId.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblCtRefId.ForeColor = System.Drawing.Color.Black
        Me.lblCtRefId.Location = New System.Drawing.Point(438, 0)
        Me.lblCtRefId.Multiline = True
        Me.lblCtRefId.Name = "lblCtRefId"
        Me.lblCtRefId.Size = New System.Drawing.Size(185, 13)
        Me.lblCtRefId.StylePriority.UseBackColor = False
        Me.lblCtRefId.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblMotif
        '
        Me.lblMotif.BackColor = System.Drawing.Color.Transparent
        Me.lblMotif.BorderColor = System.Drawing.Color.Black
        Me.lblMotif.CanGrow = False
        Me.lblMotif.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblMotif.ForeColor = System.Drawing.Color.Black
        Me.lblMotif.Location = New System.Drawing.Point(438, 18)
        Me.lblMotif.Multiline = True
        Me.lblMotif.Name = "lblMotif"
        Me.lblMotif.Size = New System.Drawing.Size(168, 26)
        Me.lblMotif.StylePriority.UseBackColor = False
        Me.lblMotif.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCtMontant
        '
        Me.lblCtMontant.BackColor = System.Drawing.Color.Transparent
        Me.lblCtMontant.BorderColor = System.Drawing.Color.Black
        Me.lblCtMontant.CanGrow = False
        Me.lblCtMontant.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblCtMontant.ForeColor = System.Drawing.Color.Black
        Me.lblCtMontant.Location = New System.Drawing.Point(623, 0)
        Me.lblCtMontant.Multiline = True
        Me.lblCtMontant.Name = "lblCtMontant"
        Me.lblCtMontant.Size = New System.Drawing.Size(82, 12)
        Me.lblCtMontant.StylePriority.UseBackColor = False
        Me.lblCtMontant.StylePriority.UseTextAlignment = False
        Me.lblCtMontant.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblDateExpiration
        '
        Me.lblDateExpiration.BackColor = System.Drawing.Color.Transparent
        Me.lblDateExpiration.BorderColor = System.Drawing.Color.Black
        Me.lblDateExpiration.CanGrow = False
        Me.lblDateExpiration.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDateExpiration.ForeColor = System.Drawing.Color.Black
        Me.lblDateExpiration.Location = New System.Drawing.Point(175, 17)
        Me.lblDateExpiration.Multiline = True
        Me.lblDateExpiration.Name = "lblDateExpiration"
        Me.lblDateExpiration.Size = New System.Drawing.Size(198, 15)
        Me.lblDateExpiration.StylePriority.UseBackColor = False
        Me.lblDateExpiration.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblOptions
        '
        Me.lblOptions.BackColor = System.Drawing.Color.Transparent
        Me.lblOptions.BorderColor = System.Drawing.Color.Black
        Me.lblOptions.CanGrow = False
        Me.lblOptions.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblOptions.ForeColor = System.Drawing.Color.Black
        Me.lblOptions.Location = New System.Drawing.Point(175, 32)
        Me.lblOptions.Multiline = True
        Me.lblOptions.Name = "lblOptions"
        Me.lblOptions.Size = New System.Drawing.Size(198, 14)
        Me.lblOptions.StylePriority.UseBackColor = False
        Me.lblOptions.Text = "Options"
        Me.lblOptions.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDEST_CODE
        '
        Me.lblDEST_CODE.BackColor = System.Drawing.Color.Transparent
        Me.lblDEST_CODE.BorderColor = System.Drawing.Color.Black
        Me.lblDEST_CODE.CanGrow = False
        Me.lblDEST_CODE.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDEST_CODE.ForeColor = System.Drawing.Color.Black
        Me.lblDEST_CODE.Location = New System.Drawing.Point(2, 16)
        Me.lblDEST_CODE.Multiline = True
        Me.lblDEST_CODE.Name = "lblDEST_CODE"
        Me.lblDEST_CODE.Size = New System.Drawing.Size(165, 16)
        Me.lblDEST_CODE.StylePriority.UseBackColor = False
        Me.lblDEST_CODE.StylePriority.UseTextAlignment = False
        Me.lblDEST_CODE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text3, Me.Text4, Me.Text7, Me.Text25, Me.Text16, Me.Text5, Me.Text11, Me.lblCodeBeneficiaire, Me.XrLabel8})
        Me.GroupHeader1.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("RECT_NUM", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeader1.Height = 65
        Me.GroupHeader1.Name = "GroupHeader1"
        Me.GroupHeader1.RepeatEveryPage = True
        '
        'Text3
        '
        Me.Text3.BackColor = System.Drawing.Color.Transparent
        Me.Text3.BorderColor = System.Drawing.Color.Black
        Me.Text3.CanGrow = False
        Me.Text3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text3.ForeColor = System.Drawing.Color.Black
        Me.Text3.Location = New System.Drawing.Point(2, 6)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(165, 15)
        Me.Text3.StylePriority.UseBackColor = False
        Me.Text3.Text = "Destinataire"
        Me.Text3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text4
        '
        Me.Text4.BackColor = System.Drawing.Color.Transparent
        Me.Text4.BorderColor = System.Drawing.Color.Black
        Me.Text4.CanGrow = False
        Me.Text4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text4.ForeColor = System.Drawing.Color.Black
        Me.Text4.Location = New System.Drawing.Point(175, 6)
        Me.Text4.Name = "Text4"
        Me.Text4.Size = New System.Drawing.Size(246, 12)
        Me.Text4.StylePriority.UseBackColor = False
        Me.Text4.Text = "IBAN / QXBAN"
        Me.Text4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text7
        '
        Me.Text7.BackColor = System.Drawing.Color.Transparent
        Me.Text7.BorderColor = System.Drawing.Color.Black
        Me.Text7.CanGrow = False
        Me.Text7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text7.ForeColor = System.Drawing.Color.Black
        Me.Text7.Location = New System.Drawing.Point(607, 3)
        Me.Text7.Name = "Text7"
        Me.Text7.Size = New System.Drawing.Size(98, 13)
        Me.Text7.StylePriority.UseBackColor = False
        Me.Text7.Text = "Montant"
        Me.Text7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text25
        '
        Me.Text25.BackColor = System.Drawing.Color.Transparent
        Me.Text25.BorderColor = System.Drawing.Color.Black
        Me.Text25.CanGrow = False
        Me.Text25.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text25.ForeColor = System.Drawing.Color.Black
        Me.Text25.Location = New System.Drawing.Point(438, 3)
        Me.Text25.Name = "Text25"
        Me.Text25.Size = New System.Drawing.Size(145, 13)
        Me.Text25.StylePriority.UseBackColor = False
        Me.Text25.Text = "Référence"
        Me.Text25.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text16
        '
        Me.Text16.BackColor = System.Drawing.Color.Transparent
        Me.Text16.BorderColor = System.Drawing.Color.Black
        Me.Text16.CanGrow = False
        Me.Text16.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text16.ForeColor = System.Drawing.Color.Black
        Me.Text16.Location = New System.Drawing.Point(436, 22)
        Me.Text16.Name = "Text16"
        Me.Text16.Size = New System.Drawing.Size(169, 26)
        Me.Text16.StylePriority.UseBackColor = False
        Me.Text16.Text = "Motif"
        Me.Text16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text5
        '
        Me.Text5.BackColor = System.Drawing.Color.Transparent
        Me.Text5.BorderColor = System.Drawing.Color.Black
        Me.Text5.CanGrow = False
        Me.Text5.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text5.ForeColor = System.Drawing.Color.Black
        Me.Text5.Location = New System.Drawing.Point(175, 20)
        Me.Text5.Name = "Text5"
        Me.Text5.Size = New System.Drawing.Size(200, 13)
        Me.Text5.StylePriority.UseBackColor = False
        Me.Text5.Text = "Date d'expiration"
        Me.Text5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text11
        '
        Me.Text11.BackColor = System.Drawing.Color.Transparent
        Me.Text11.BorderColor = System.Drawing.Color.Black
        Me.Text11.CanGrow = False
        Me.Text11.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text11.ForeColor = System.Drawing.Color.Black
        Me.Text11.Location = New System.Drawing.Point(175, 34)
        Me.Text11.Name = "Text11"
        Me.Text11.Size = New System.Drawing.Size(200, 13)
        Me.Text11.StylePriority.UseBackColor = False
        Me.Text11.Text = "Options"
        Me.Text11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCodeBeneficiaire
        '
        Me.lblCodeBeneficiaire.BackColor = System.Drawing.Color.Transparent
        Me.lblCodeBeneficiaire.BorderColor = System.Drawing.Color.Black
        Me.lblCodeBeneficiaire.CanGrow = False
        Me.lblCodeBeneficiaire.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblCodeBeneficiaire.ForeColor = System.Drawing.Color.Black
        Me.lblCodeBeneficiaire.Location = New System.Drawing.Point(2, 21)
        Me.lblCodeBeneficiaire.Name = "lblCodeBeneficiaire"
        Me.lblCodeBeneficiaire.Size = New System.Drawing.Size(165, 17)
        Me.lblCodeBeneficiaire.StylePriority.UseBackColor = False
        Me.lblCodeBeneficiaire.Text = "Code destinataire"
        Me.lblCodeBeneficiaire.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text1
        '
        Me.Text1.BackColor = System.Drawing.Color.Transparent
        Me.Text1.BorderColor = System.Drawing.Color.Black
        Me.Text1.CanGrow = False
        Me.Text1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text1.ForeColor = System.Drawing.Color.Black
        Me.Text1.Location = New System.Drawing.Point(0, 0)
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(175, 13)
        Me.Text1.StylePriority.UseBackColor = False
        Me.Text1.StylePriority.UseTextAlignment = False
        Me.Text1.Text = "Remettant :"
        Me.Text1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNomSoc
        '
        Me.lblNomSoc.BackColor = System.Drawing.Color.Transparent
        Me.lblNomSoc.BorderColor = System.Drawing.Color.Black
        Me.lblNomSoc.CanGrow = False
        Me.lblNomSoc.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNomSoc.ForeColor = System.Drawing.Color.Black
        Me.lblNomSoc.Location = New System.Drawing.Point(175, 0)
        Me.lblNomSoc.Name = "lblNomSoc"
        Me.lblNomSoc.Size = New System.Drawing.Size(533, 12)
        Me.lblNomSoc.StylePriority.UseBackColor = False
        Me.lblNomSoc.StylePriority.UseTextAlignment = False
        Me.lblNomSoc.Text = "?NomSoc"
        Me.lblNomSoc.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text18
        '
        Me.Text18.BackColor = System.Drawing.Color.Transparent
        Me.Text18.BorderColor = System.Drawing.Color.Black
        Me.Text18.CanGrow = False
        Me.Text18.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text18.ForeColor = System.Drawing.Color.Black
        Me.Text18.Location = New System.Drawing.Point(175, 0)
        Me.Text18.Name = "Text18"
        Me.Text18.Size = New System.Drawing.Size(67, 13)
        Me.Text18.StylePriority.UseBackColor = False
        Me.Text18.StylePriority.UseTextAlignment = False
        Me.Text18.Text = "Contact :"
        Me.Text18.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblContact
        '
        Me.lblContact.BackColor = System.Drawing.Color.Transparent
        Me.lblContact.BorderColor = System.Drawing.Color.Black
        Me.lblContact.CanGrow = False
        Me.lblContact.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblContact.ForeColor = System.Drawing.Color.Black
        Me.lblContact.Location = New System.Drawing.Point(242, 0)
        Me.lblContact.Name = "lblContact"
        Me.lblContact.Size = New System.Drawing.Size(467, 12)
        Me.lblContact.StylePriority.UseBackColor = False
        Me.lblContact.StylePriority.UseTextAlignment = False
        Me.lblContact.Text = "Contact"
        Me.lblContact.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text19
        '
        Me.Text19.BackColor = System.Drawing.Color.Transparent
        Me.Text19.BorderColor = System.Drawing.Color.Black
        Me.Text19.CanGrow = False
        Me.Text19.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text19.ForeColor = System.Drawing.Color.Black
        Me.Text19.Location = New System.Drawing.Point(175, 0)
        Me.Text19.Name = "Text19"
        Me.Text19.Size = New System.Drawing.Size(67, 13)
        Me.Text19.StylePriority.UseBackColor = False
        Me.Text19.StylePriority.UseTextAlignment = False
        Me.Text19.Text = "Tél. :"
        Me.Text19.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblTelContact
        '
        Me.lblTelContact.BackColor = System.Drawing.Color.Transparent
        Me.lblTelContact.BorderColor = System.Drawing.Color.Black
        Me.lblTelContact.CanGrow = False
        Me.lblTelContact.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblTelContact.ForeColor = System.Drawing.Color.Black
        Me.lblTelContact.Location = New System.Drawing.Point(242, 0)
        Me.lblTelContact.Name = "lblTelContact"
        Me.lblTelContact.Size = New System.Drawing.Size(467, 12)
        Me.lblTelContact.StylePriority.UseBackColor = False
        Me.lblTelContact.StylePriority.UseTextAlignment = False
        Me.lblTelContact.Text = "TelContact"
        Me.lblTelContact.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text23
        '
        Me.Text23.BackColor = System.Drawing.Color.Transparent
        Me.Text23.BorderColor = System.Drawing.Color.Black
        Me.Text23.CanGrow = False
        Me.Text23.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text23.ForeColor = System.Drawing.Color.Black
        Me.Text23.Location = New System.Drawing.Point(175, 0)
        Me.Text23.Name = "Text23"
        Me.Text23.Size = New System.Drawing.Size(67, 13)
        Me.Text23.StylePriority.UseBackColor = False
        Me.Text23.StylePriority.UseTextAlignment = False
        Me.Text23.Text = "Fax :"
        Me.Text23.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblFaxContact
        '
        Me.lblFaxContact.BackColor = System.Drawing.Color.Transparent
        Me.lblFaxContact.BorderColor = System.Drawing.Color.Black
        Me.lblFaxContact.CanGrow = False
        Me.lblFaxContact.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblFaxContact.ForeColor = System.Drawing.Color.Black
        Me.lblFaxContact.Location = New System.Drawing.Point(242, 0)
        Me.lblFaxContact.Name = "lblFaxContact"
        Me.lblFaxContact.Size = New System.Drawing.Size(467, 12)
        Me.lblFaxContact.StylePriority.UseBackColor = False
        Me.lblFaxContact.StylePriority.UseTextAlignment = False
        Me.lblFaxContact.Text = "FaxContact"
        Me.lblFaxContact.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text6
        '
        Me.Text6.BackColor = System.Drawing.Color.Transparent
        Me.Text6.BorderColor = System.Drawing.Color.Black
        Me.Text6.CanGrow = False
        Me.Text6.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text6.ForeColor = System.Drawing.Color.Black
        Me.Text6.Location = New System.Drawing.Point(0, 0)
        Me.Text6.Name = "Text6"
        Me.Text6.Size = New System.Drawing.Size(175, 13)
        Me.Text6.StylePriority.UseBackColor = False
        Me.Text6.StylePriority.UseTextAlignment = False
        Me.Text6.Text = "SIRET :"
        Me.Text6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSiret
        '
        Me.lblSiret.BackColor = System.Drawing.Color.Transparent
        Me.lblSiret.BorderColor = System.Drawing.Color.Black
        Me.lblSiret.CanGrow = False
        Me.lblSiret.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSiret.ForeColor = System.Drawing.Color.Black
        Me.lblSiret.Location = New System.Drawing.Point(175, 0)
        Me.lblSiret.Name = "lblSiret"
        Me.lblSiret.Size = New System.Drawing.Size(533, 12)
        Me.lblSiret.StylePriority.UseBackColor = False
        Me.lblSiret.StylePriority.UseTextAlignment = False
        Me.lblSiret.Text = "Siret"
        Me.lblSiret.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text20
        '
        Me.Text20.BackColor = System.Drawing.Color.Transparent
        Me.Text20.BorderColor = System.Drawing.Color.Black
        Me.Text20.CanGrow = False
        Me.Text20.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text20.ForeColor = System.Drawing.Color.Black
        Me.Text20.Location = New System.Drawing.Point(0, 0)
        Me.Text20.Name = "Text20"
        Me.Text20.Size = New System.Drawing.Size(175, 13)
        Me.Text20.StylePriority.UseBackColor = False
        Me.Text20.StylePriority.UseTextAlignment = False
        Me.Text20.Text = "Donneur d'ordre initial :"
        Me.Text20.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblUltimate
        '
        Me.lblUltimate.BackColor = System.Drawing.Color.Transparent
        Me.lblUltimate.BorderColor = System.Drawing.Color.Black
        Me.lblUltimate.CanGrow = False
        Me.lblUltimate.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblUltimate.ForeColor = System.Drawing.Color.Black
        Me.lblUltimate.Location = New System.Drawing.Point(175, 0)
        Me.lblUltimate.Name = "lblUltimate"
        Me.lblUltimate.Size = New System.Drawing.Size(533, 12)
        Me.lblUltimate.StylePriority.UseBackColor = False
        Me.lblUltimate.StylePriority.UseTextAlignment = False
        Me.lblUltimate.Text = "Ultimate"
        Me.lblUltimate.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDeviseSoc
        '
        Me.lblDeviseSoc.BackColor = System.Drawing.Color.Transparent
        Me.lblDeviseSoc.BorderColor = System.Drawing.Color.Black
        Me.lblDeviseSoc.CanGrow = False
        Me.lblDeviseSoc.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDeviseSoc.ForeColor = System.Drawing.Color.Black
        Me.lblDeviseSoc.Location = New System.Drawing.Point(175, 67)
        Me.lblDeviseSoc.Name = "lblDeviseSoc"
        Me.lblDeviseSoc.Size = New System.Drawing.Size(533, 12)
        Me.lblDeviseSoc.StylePriority.UseBackColor = False
        Me.lblDeviseSoc.StylePriority.UseTextAlignment = False
        Me.lblDeviseSoc.Text = "Devise du compte :"
        Me.lblDeviseSoc.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblIbanSoc
        '
        Me.lblIbanSoc.BackColor = System.Drawing.Color.Transparent
        Me.lblIbanSoc.BorderColor = System.Drawing.Color.Black
        Me.lblIbanSoc.CanGrow = False
        Me.lblIbanSoc.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblIbanSoc.ForeColor = System.Drawing.Color.Black
        Me.lblIbanSoc.Location = New System.Drawing.Point(175, 33)
        Me.lblIbanSoc.Name = "lblIbanSoc"
        Me.lblIbanSoc.Size = New System.Drawing.Size(533, 12)
        Me.lblIbanSoc.StylePriority.UseBackColor = False
        Me.lblIbanSoc.StylePriority.UseTextAlignment = False
        Me.lblIbanSoc.Text = "IBAN"
        Me.lblIbanSoc.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBanque
        '
        Me.lblBanque.BackColor = System.Drawing.Color.Transparent
        Me.lblBanque.BorderColor = System.Drawing.Color.Black
        Me.lblBanque.CanGrow = False
        Me.lblBanque.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblBanque.ForeColor = System.Drawing.Color.Black
        Me.lblBanque.Location = New System.Drawing.Point(175, 17)
        Me.lblBanque.Name = "lblBanque"
        Me.lblBanque.Size = New System.Drawing.Size(533, 12)
        Me.lblBanque.StylePriority.UseBackColor = False
        Me.lblBanque.StylePriority.UseTextAlignment = False
        Me.lblBanque.Text = "Banque :"
        Me.lblBanque.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDomiciliation
        '
        Me.lblDomiciliation.BackColor = System.Drawing.Color.Transparent
        Me.lblDomiciliation.BorderColor = System.Drawing.Color.Black
        Me.lblDomiciliation.CanGrow = False
        Me.lblDomiciliation.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDomiciliation.ForeColor = System.Drawing.Color.Black
        Me.lblDomiciliation.Location = New System.Drawing.Point(175, 0)
        Me.lblDomiciliation.Name = "lblDomiciliation"
        Me.lblDomiciliation.Size = New System.Drawing.Size(533, 12)
        Me.lblDomiciliation.StylePriority.UseBackColor = False
        Me.lblDomiciliation.StylePriority.UseTextAlignment = False
        Me.lblDomiciliation.Text = "Domiciliation :"
        Me.lblDomiciliation.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblMontantTotal_Value
        '
        Me.lblMontantTotal_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblMontantTotal_Value.BorderColor = System.Drawing.Color.Black
        Me.lblMontantTotal_Value.CanGrow = False
        Me.lblMontantTotal_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblMontantTotal_Value.ForeColor = System.Drawing.Color.Black
        Me.lblMontantTotal_Value.Location = New System.Drawing.Point(175, 58)
        Me.lblMontantTotal_Value.Name = "lblMontantTotal_Value"
        Me.lblMontantTotal_Value.Size = New System.Drawing.Size(533, 13)
        Me.lblMontantTotal_Value.StylePriority.UseBackColor = False
        Me.lblMontantTotal_Value.StylePriority.UseTextAlignment = False
        Me.lblMontantTotal_Value.Text = "Montant de la remise (EUR) :"
        Me.lblMontantTotal_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNombreTotal_Value
        '
        Me.lblNombreTotal_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblNombreTotal_Value.BorderColor = System.Drawing.Color.Black
        Me.lblNombreTotal_Value.CanGrow = False
        Me.lblNombreTotal_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNombreTotal_Value.ForeColor = System.Drawing.Color.Black
        Me.lblNombreTotal_Value.Location = New System.Drawing.Point(175, 42)
        Me.lblNombreTotal_Value.Name = "lblNombreTotal_Value"
        Me.lblNombreTotal_Value.Size = New System.Drawing.Size(533, 12)
        Me.lblNombreTotal_Value.StylePriority.UseBackColor = False
        Me.lblNombreTotal_Value.StylePriority.UseTextAlignment = False
        Me.lblNombreTotal_Value.Text = "Nombre de demandes de règlement SEPAmail :"
        Me.lblNombreTotal_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblReference
        '
        Me.lblReference.BackColor = System.Drawing.Color.Transparent
        Me.lblReference.BorderColor = System.Drawing.Color.Black
        Me.lblReference.CanGrow = False
        Me.lblReference.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblReference.ForeColor = System.Drawing.Color.Black
        Me.lblReference.Location = New System.Drawing.Point(175, 25)
        Me.lblReference.Name = "lblReference"
        Me.lblReference.Size = New System.Drawing.Size(533, 12)
        Me.lblReference.StylePriority.UseBackColor = False
        Me.lblReference.StylePriority.UseTextAlignment = False
        Me.lblReference.Text = "Référence remise :"
        Me.lblReference.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDateRemise
        '
        Me.lblDateRemise.BackColor = System.Drawing.Color.Transparent
        Me.lblDateRemise.BorderColor = System.Drawing.Color.Black
        Me.lblDateRemise.CanGrow = False
        Me.lblDateRemise.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDateRemise.ForeColor = System.Drawing.Color.Black
        Me.lblDateRemise.Location = New System.Drawing.Point(175, 8)
        Me.lblDateRemise.Name = "lblDateRemise"
        Me.lblDateRemise.Size = New System.Drawing.Size(533, 13)
        Me.lblDateRemise.StylePriority.UseBackColor = False
        Me.lblDateRemise.StylePriority.UseTextAlignment = False
        Me.lblDateRemise.Text = "Date d'exécution :"
        Me.lblDateRemise.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeader2
        '
        Me.GroupHeader2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDateRemise, Me.lblNombreTotal_Value, Me.lblMontantTotal_Value, Me.XrLabel5, Me.lblReference, Me.XrLabel6, Me.lblNombreTotal, Me.lblMontantTotal})
        Me.GroupHeader2.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("Group1", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeader2.Height = 78
        Me.GroupHeader2.Level = 1
        Me.GroupHeader2.Name = "GroupHeader2"
        '
        'XrLabel5
        '
        Me.XrLabel5.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel5.BorderColor = System.Drawing.Color.Black
        Me.XrLabel5.CanGrow = False
        Me.XrLabel5.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel5.ForeColor = System.Drawing.Color.Black
        Me.XrLabel5.Location = New System.Drawing.Point(0, 8)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.Size = New System.Drawing.Size(167, 13)
        Me.XrLabel5.StylePriority.UseBackColor = False
        Me.XrLabel5.StylePriority.UseTextAlignment = False
        Me.XrLabel5.Text = "Date d'exécution :"
        Me.XrLabel5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel6
        '
        Me.XrLabel6.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel6.BorderColor = System.Drawing.Color.Black
        Me.XrLabel6.CanGrow = False
        Me.XrLabel6.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel6.ForeColor = System.Drawing.Color.Black
        Me.XrLabel6.Location = New System.Drawing.Point(0, 25)
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.Size = New System.Drawing.Size(167, 12)
        Me.XrLabel6.StylePriority.UseBackColor = False
        Me.XrLabel6.StylePriority.UseTextAlignment = False
        Me.XrLabel6.Text = "Référence remise :"
        Me.XrLabel6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNombreTotal
        '
        Me.lblNombreTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblNombreTotal.BorderColor = System.Drawing.Color.Black
        Me.lblNombreTotal.CanGrow = False
        Me.lblNombreTotal.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNombreTotal.ForeColor = System.Drawing.Color.Black
        Me.lblNombreTotal.Location = New System.Drawing.Point(0, 42)
        Me.lblNombreTotal.Name = "lblNombreTotal"
        Me.lblNombreTotal.Size = New System.Drawing.Size(167, 12)
        Me.lblNombreTotal.StylePriority.UseBackColor = False
        Me.lblNombreTotal.StylePriority.UseTextAlignment = False
        Me.lblNombreTotal.Text = "Nombre d'opération :"
        Me.lblNombreTotal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblMontantTotal
        '
        Me.lblMontantTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblMontantTotal.BorderColor = System.Drawing.Color.Black
        Me.lblMontantTotal.CanGrow = False
        Me.lblMontantTotal.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblMontantTotal.ForeColor = System.Drawing.Color.Black
        Me.lblMontantTotal.Location = New System.Drawing.Point(0, 58)
        Me.lblMontantTotal.Name = "lblMontantTotal"
        Me.lblMontantTotal.Size = New System.Drawing.Size(167, 13)
        Me.lblMontantTotal.StylePriority.UseBackColor = False
        Me.lblMontantTotal.StylePriority.UseTextAlignment = False
        Me.lblMontantTotal.Text = "Montant de la remise (EUR) :"
        Me.lblMontantTotal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeader3
        '
        Me.GroupHeader3.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDomiciliation, Me.lblBanque, Me.lblIbanSoc, Me.lblDeviseSoc, Me.XrLabel1, Me.XrLabel2, Me.XrLabel3, Me.XrLabel4, Me.XrLabel7, Me.lblQxbanSoc})
        Me.GroupHeader3.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("Group2", DevExpress.XtraReports.UI.XRColumnSortOrder.Descending)})
        Me.GroupHeader3.Height = 79
        Me.GroupHeader3.Level = 2
        Me.GroupHeader3.Name = "GroupHeader3"
        '
        'XrLabel1
        '
        Me.XrLabel1.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel1.BorderColor = System.Drawing.Color.Black
        Me.XrLabel1.CanGrow = False
        Me.XrLabel1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel1.ForeColor = System.Drawing.Color.Black
        Me.XrLabel1.Location = New System.Drawing.Point(0, 0)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Size = New System.Drawing.Size(167, 13)
        Me.XrLabel1.StylePriority.UseBackColor = False
        Me.XrLabel1.StylePriority.UseTextAlignment = False
        Me.XrLabel1.Text = "Domiciliation :"
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel2
        '
        Me.XrLabel2.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel2.BorderColor = System.Drawing.Color.Black
        Me.XrLabel2.CanGrow = False
        Me.XrLabel2.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel2.ForeColor = System.Drawing.Color.Black
        Me.XrLabel2.Location = New System.Drawing.Point(0, 17)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Size = New System.Drawing.Size(167, 12)
        Me.XrLabel2.StylePriority.UseBackColor = False
        Me.XrLabel2.StylePriority.UseTextAlignment = False
        Me.XrLabel2.Text = "Banque :"
        Me.XrLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel3
        '
        Me.XrLabel3.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel3.BorderColor = System.Drawing.Color.Black
        Me.XrLabel3.CanGrow = False
        Me.XrLabel3.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel3.ForeColor = System.Drawing.Color.Black
        Me.XrLabel3.Location = New System.Drawing.Point(0, 33)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Size = New System.Drawing.Size(167, 12)
        Me.XrLabel3.StylePriority.UseBackColor = False
        Me.XrLabel3.StylePriority.UseTextAlignment = False
        Me.XrLabel3.Text = "IBAN :"
        Me.XrLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel4
        '
        Me.XrLabel4.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel4.BorderColor = System.Drawing.Color.Black
        Me.XrLabel4.CanGrow = False
        Me.XrLabel4.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel4.ForeColor = System.Drawing.Color.Black
        Me.XrLabel4.Location = New System.Drawing.Point(0, 67)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Size = New System.Drawing.Size(167, 12)
        Me.XrLabel4.StylePriority.UseBackColor = False
        Me.XrLabel4.StylePriority.UseTextAlignment = False
        Me.XrLabel4.Text = "Devise du compte :"
        Me.XrLabel4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel7
        '
        Me.XrLabel7.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel7.BorderColor = System.Drawing.Color.Black
        Me.XrLabel7.CanGrow = False
        Me.XrLabel7.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel7.ForeColor = System.Drawing.Color.Black
        Me.XrLabel7.Location = New System.Drawing.Point(0, 50)
        Me.XrLabel7.Name = "XrLabel7"
        Me.XrLabel7.Size = New System.Drawing.Size(167, 12)
        Me.XrLabel7.StylePriority.UseBackColor = False
        Me.XrLabel7.StylePriority.UseTextAlignment = False
        Me.XrLabel7.Text = "QXBAN :"
        Me.XrLabel7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblQxbanSoc
        '
        Me.lblQxbanSoc.BackColor = System.Drawing.Color.Transparent
        Me.lblQxbanSoc.BorderColor = System.Drawing.Color.Black
        Me.lblQxbanSoc.CanGrow = False
        Me.lblQxbanSoc.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblQxbanSoc.ForeColor = System.Drawing.Color.Black
        Me.lblQxbanSoc.Location = New System.Drawing.Point(175, 50)
        Me.lblQxbanSoc.Name = "lblQxbanSoc"
        Me.lblQxbanSoc.Size = New System.Drawing.Size(533, 12)
        Me.lblQxbanSoc.StylePriority.UseBackColor = False
        Me.lblQxbanSoc.StylePriority.UseTextAlignment = False
        Me.lblQxbanSoc.Text = "QXBAN"
        Me.lblQxbanSoc.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTitre, Me.XrPageInfo1, Me.lblDate, Me.XrLabelTypeVirement_Titre, Me.XrLabelTypeVirement_Value})
        Me.PageHeader.Height = 97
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
        Me.lblTitre.Size = New System.Drawing.Size(708, 33)
        Me.lblTitre.StylePriority.UseBackColor = False
        Me.lblTitre.StylePriority.UseBorders = False
        Me.lblTitre.StylePriority.UseTextAlignment = False
        Me.lblTitre.Text = "Bordereau de remise en banque de demandes de règlement SEPAmail télétransmis"
        Me.lblTitre.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrPageInfo1
        '
        Me.XrPageInfo1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.XrPageInfo1.Format = "Page {0} / {1}"
        Me.XrPageInfo1.Location = New System.Drawing.Point(358, 0)
        Me.XrPageInfo1.Name = "XrPageInfo1"
        Me.XrPageInfo1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrPageInfo1.Size = New System.Drawing.Size(350, 17)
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
        Me.lblDate.Size = New System.Drawing.Size(358, 17)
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
        Me.XrLabelTypeVirement_Titre.Location = New System.Drawing.Point(0, 83)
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
        Me.XrLabelTypeVirement_Value.Location = New System.Drawing.Point(175, 83)
        Me.XrLabelTypeVirement_Value.Name = "XrLabelTypeVirement_Value"
        Me.XrLabelTypeVirement_Value.Size = New System.Drawing.Size(467, 12)
        Me.XrLabelTypeVirement_Value.StylePriority.UseBackColor = False
        Me.XrLabelTypeVirement_Value.StylePriority.UseBorderColor = False
        Me.XrLabelTypeVirement_Value.StylePriority.UseTextAlignment = False
        Me.XrLabelTypeVirement_Value.Text = "Demande de règlement SEPAmail"
        Me.XrLabelTypeVirement_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text26})
        Me.PageFooter.Height = 32
        Me.PageFooter.Name = "PageFooter"
        '
        'Text26
        '
        Me.Text26.BackColor = System.Drawing.Color.Transparent
        Me.Text26.BorderColor = System.Drawing.Color.Black
        Me.Text26.CanGrow = False
        Me.Text26.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text26.ForeColor = System.Drawing.Color.Black
        Me.Text26.Location = New System.Drawing.Point(0, 17)
        Me.Text26.Name = "Text26"
        Me.Text26.Size = New System.Drawing.Size(666, 15)
        Me.Text26.StylePriority.UseBackColor = False
        Me.Text26.Text = "TURBO Suite Entreprise v2"
        Me.Text26.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'GroupHeaderUltimate
        '
        Me.GroupHeaderUltimate.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text20, Me.lblUltimate})
        Me.GroupHeaderUltimate.Height = 13
        Me.GroupHeaderUltimate.Level = 3
        Me.GroupHeaderUltimate.Name = "GroupHeaderUltimate"
        '
        'GroupHeaderSiret
        '
        Me.GroupHeaderSiret.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text6, Me.lblSiret})
        Me.GroupHeaderSiret.Height = 13
        Me.GroupHeaderSiret.Level = 4
        Me.GroupHeaderSiret.Name = "GroupHeaderSiret"
        '
        'GroupHeaderFaxContact
        '
        Me.GroupHeaderFaxContact.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text23, Me.lblFaxContact})
        Me.GroupHeaderFaxContact.Height = 13
        Me.GroupHeaderFaxContact.Level = 5
        Me.GroupHeaderFaxContact.Name = "GroupHeaderFaxContact"
        '
        'GroupHeaderTelContact
        '
        Me.GroupHeaderTelContact.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text19, Me.lblTelContact})
        Me.GroupHeaderTelContact.Height = 13
        Me.GroupHeaderTelContact.Level = 6
        Me.GroupHeaderTelContact.Name = "GroupHeaderTelContact"
        '
        'GroupHeaderContact
        '
        Me.GroupHeaderContact.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text18, Me.lblContact})
        Me.GroupHeaderContact.Height = 13
        Me.GroupHeaderContact.Level = 7
        Me.GroupHeaderContact.Name = "GroupHeaderContact"
        '
        'GroupHeaderNomSoc
        '
        Me.GroupHeaderNomSoc.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text1, Me.lblNomSoc})
        Me.GroupHeaderNomSoc.Height = 13
        Me.GroupHeaderNomSoc.Level = 8
        Me.GroupHeaderNomSoc.Name = "GroupHeaderNomSoc"
        '
        'GroupFooter
        '
        Me.GroupFooter.Height = 2
        Me.GroupFooter.Name = "GroupFooter"
        Me.GroupFooter.RepeatEveryPage = True
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.GroupFooter
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 2)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.GroupHeader1
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 62)
        Me.XrCrossBandBox1.Width = 710
        '
        'XrCrossBandBox2
        '
        Me.XrCrossBandBox2.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox2.BorderWidth = 1
        Me.XrCrossBandBox2.EndBand = Me.GroupHeader1
        Me.XrCrossBandBox2.EndPoint = New System.Drawing.Point(0, 52)
        Me.XrCrossBandBox2.Name = "XrCrossBandBox2"
        Me.XrCrossBandBox2.StartBand = Me.GroupHeader1
        Me.XrCrossBandBox2.StartPoint = New System.Drawing.Point(0, 1)
        Me.XrCrossBandBox2.Width = 711
        '
        'XrLabel8
        '
        Me.XrLabel8.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel8.BorderColor = System.Drawing.Color.Black
        Me.XrLabel8.CanGrow = False
        Me.XrLabel8.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel8.ForeColor = System.Drawing.Color.Black
        Me.XrLabel8.Location = New System.Drawing.Point(607, 17)
        Me.XrLabel8.Name = "XrLabel8"
        Me.XrLabel8.Size = New System.Drawing.Size(98, 13)
        Me.XrLabel8.StylePriority.UseBackColor = False
        Me.XrLabel8.Text = "Pièce jointe"
        Me.XrLabel8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblPJ
        '
        Me.lblPJ.BackColor = System.Drawing.Color.Transparent
        Me.lblPJ.BorderColor = System.Drawing.Color.Black
        Me.lblPJ.CanGrow = False
        Me.lblPJ.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPJ.ForeColor = System.Drawing.Color.Black
        Me.lblPJ.Location = New System.Drawing.Point(607, 17)
        Me.lblPJ.Name = "lblPJ"
        Me.lblPJ.Size = New System.Drawing.Size(98, 13)
        Me.lblPJ.StylePriority.UseBackColor = False
        Me.lblPJ.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XR_SMR_Historique
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.GroupHeader1, Me.GroupHeader2, Me.GroupHeader3, Me.PageHeader, Me.PageFooter, Me.GroupHeaderUltimate, Me.GroupHeaderSiret, Me.GroupHeaderFaxContact, Me.GroupHeaderTelContact, Me.GroupHeaderContact, Me.GroupHeaderNomSoc, Me.GroupFooter})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1, Me.XrCrossBandBox2})
        Me.Margins = New System.Drawing.Printing.Margins(80, 36, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.SnapToGrid = False
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblCtRs As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCtIban As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCtRefId As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMotif As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCtMontant As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDateExpiration As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblOptions As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNomOperantBis As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeader1 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents Text1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNomSoc As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text18 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblContact As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text19 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTelContact As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text23 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblFaxContact As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSiret As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text20 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblUltimate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDeviseSoc As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblIbanSoc As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBanque As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDomiciliation As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontantTotal_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNombreTotal_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblReference As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDateRemise As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text25 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeader2 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeader3 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents lblTitre As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text26 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderUltimate As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderSiret As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderFaxContact As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderTelContact As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderContact As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderNomSoc As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNombreTotal As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontantTotal As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDEST_CODE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCodeBeneficiaire As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrCrossBandBox2 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrLabelTypeVirement_Titre As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelTypeVirement_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblQxbanSoc As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPJ As DevExpress.XtraReports.UI.XRLabel
End Class
