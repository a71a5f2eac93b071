#Region " Imports "

Imports DevExpress.XtraReports.UI

#End Region

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_SDD_Historique
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso (Not components Is Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur de Rapport.
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur de Rapport.
    'Elle peut être modifiée à l'aide du Concepteur de Rapport.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.lblDdRs = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDdIban = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDdRefId = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDdMontant = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDdBqeBic = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDdEco = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDateSignature_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblReferenceMandat_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDdRi = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDEST_CODE = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCreancierFinal = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderEnTete = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.Text3 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text4 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text7 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text25 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text16 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text5 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text11 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblReferenceMandat = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDateSignature = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCodeDestinataire = New DevExpress.XtraReports.UI.XRLabel
        Me.Text1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNomSoc = New DevExpress.XtraReports.UI.XRLabel
        Me.Text18 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblContact = New DevExpress.XtraReports.UI.XRLabel
        Me.Text19 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTelContact = New DevExpress.XtraReports.UI.XRLabel
        Me.Text23 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblFaxContact = New DevExpress.XtraReports.UI.XRLabel
        Me.Text6 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSiret = New DevExpress.XtraReports.UI.XRLabel
        Me.Text20 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblUltimate = New DevExpress.XtraReports.UI.XRLabel
        Me.Text28 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDeviseSoc = New DevExpress.XtraReports.UI.XRLabel
        Me.Text8 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblIbanSoc = New DevExpress.XtraReports.UI.XRLabel
        Me.Text24 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBanque = New DevExpress.XtraReports.UI.XRLabel
        Me.Text2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDomiciliation = New DevExpress.XtraReports.UI.XRLabel
        Me.lblMontantTotal = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNombreTotal = New DevExpress.XtraReports.UI.XRLabel
        Me.Text13 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblReference = New DevExpress.XtraReports.UI.XRLabel
        Me.Text10 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDateRemise = New DevExpress.XtraReports.UI.XRLabel
        Me.Text14 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text15 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeader2 = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeader3 = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTitre = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.Text26 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderUltimate = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderSiret = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderFaxContact = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderTelContact = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderContact = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderNomSoc = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.GroupHeaderICS = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblICS = New DevExpress.XtraReports.UI.XRLabel
        Me.lblICS_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.XrCrossBandBox2 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblHeaderEtat = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEtat = New DevExpress.XtraReports.UI.XRLabel
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDdRs, Me.lblDdIban, Me.lblDdRefId, Me.lblDdMontant, Me.lblDdBqeBic, Me.lblDdEco, Me.lblDateSignature_Value, Me.lblReferenceMandat_Value, Me.lblDdRi, Me.lblDEST_CODE, Me.lblCreancierFinal, Me.lblEtat})
        Me.Detail.Height = 63
        Me.Detail.Name = "Detail"
        '
        'lblDdRs
        '
        Me.lblDdRs.BackColor = System.Drawing.Color.Transparent
        Me.lblDdRs.BorderColor = System.Drawing.Color.Black
        Me.lblDdRs.CanGrow = False
        Me.lblDdRs.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDdRs.ForeColor = System.Drawing.Color.Black
        Me.lblDdRs.Location = New System.Drawing.Point(2, 2)
        Me.lblDdRs.Multiline = True
        Me.lblDdRs.Name = "lblDdRs"
        Me.lblDdRs.Size = New System.Drawing.Size(148, 23)
        Me.lblDdRs.StylePriority.UseBackColor = False
        Me.lblDdRs.StylePriority.UseTextAlignment = False
        Me.lblDdRs.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblDdIban
        '
        Me.lblDdIban.BackColor = System.Drawing.Color.Transparent
        Me.lblDdIban.BorderColor = System.Drawing.Color.Black
        Me.lblDdIban.CanGrow = False
        Me.lblDdIban.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDdIban.ForeColor = System.Drawing.Color.Black
        Me.lblDdIban.Location = New System.Drawing.Point(150, 0)
        Me.lblDdIban.Multiline = True
        Me.lblDdIban.Name = "lblDdIban"
        Me.lblDdIban.Size = New System.Drawing.Size(200, 13)
        Me.lblDdIban.StylePriority.UseBackColor = False
        Me.lblDdIban.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDdRefId
        '
        Me.lblDdRefId.BackColor = System.Drawing.Color.Transparent
        Me.lblDdRefId.BorderColor = System.Drawing.Color.Black
        Me.lblDdRefId.CanGrow = False
        Me.lblDdRefId.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDdRefId.ForeColor = System.Drawing.Color.Black
        Me.lblDdRefId.Location = New System.Drawing.Point(350, 0)
        Me.lblDdRefId.Multiline = True
        Me.lblDdRefId.Name = "lblDdRefId"
        Me.lblDdRefId.Size = New System.Drawing.Size(217, 13)
        Me.lblDdRefId.StylePriority.UseBackColor = False
        Me.lblDdRefId.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDdMontant
        '
        Me.lblDdMontant.BackColor = System.Drawing.Color.Transparent
        Me.lblDdMontant.BorderColor = System.Drawing.Color.Black
        Me.lblDdMontant.CanGrow = False
        Me.lblDdMontant.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDdMontant.ForeColor = System.Drawing.Color.Black
        Me.lblDdMontant.Location = New System.Drawing.Point(567, 0)
        Me.lblDdMontant.Multiline = True
        Me.lblDdMontant.Name = "lblDdMontant"
        Me.lblDdMontant.Size = New System.Drawing.Size(98, 13)
        Me.lblDdMontant.StylePriority.UseBackColor = False
        Me.lblDdMontant.StylePriority.UseTextAlignment = False
        Me.lblDdMontant.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblDdBqeBic
        '
        Me.lblDdBqeBic.BackColor = System.Drawing.Color.Transparent
        Me.lblDdBqeBic.BorderColor = System.Drawing.Color.Black
        Me.lblDdBqeBic.CanGrow = False
        Me.lblDdBqeBic.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDdBqeBic.ForeColor = System.Drawing.Color.Black
        Me.lblDdBqeBic.Location = New System.Drawing.Point(150, 15)
        Me.lblDdBqeBic.Multiline = True
        Me.lblDdBqeBic.Name = "lblDdBqeBic"
        Me.lblDdBqeBic.Size = New System.Drawing.Size(200, 13)
        Me.lblDdBqeBic.StylePriority.UseBackColor = False
        Me.lblDdBqeBic.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDdEco
        '
        Me.lblDdEco.BackColor = System.Drawing.Color.Transparent
        Me.lblDdEco.BorderColor = System.Drawing.Color.Black
        Me.lblDdEco.CanGrow = False
        Me.lblDdEco.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDdEco.ForeColor = System.Drawing.Color.Black
        Me.lblDdEco.Location = New System.Drawing.Point(150, 28)
        Me.lblDdEco.Multiline = True
        Me.lblDdEco.Name = "lblDdEco"
        Me.lblDdEco.Size = New System.Drawing.Size(200, 13)
        Me.lblDdEco.StylePriority.UseBackColor = False
        Me.lblDdEco.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDateSignature_Value
        '
        Me.lblDateSignature_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblDateSignature_Value.BorderColor = System.Drawing.Color.Black
        Me.lblDateSignature_Value.CanGrow = False
        Me.lblDateSignature_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDateSignature_Value.ForeColor = System.Drawing.Color.Black
        Me.lblDateSignature_Value.Location = New System.Drawing.Point(350, 42)
        Me.lblDateSignature_Value.Multiline = True
        Me.lblDateSignature_Value.Name = "lblDateSignature_Value"
        Me.lblDateSignature_Value.Size = New System.Drawing.Size(98, 13)
        Me.lblDateSignature_Value.StylePriority.UseBackColor = False
        Me.lblDateSignature_Value.StylePriority.UseTextAlignment = False
        Me.lblDateSignature_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblReferenceMandat_Value
        '
        Me.lblReferenceMandat_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblReferenceMandat_Value.BorderColor = System.Drawing.Color.Black
        Me.lblReferenceMandat_Value.CanGrow = False
        Me.lblReferenceMandat_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblReferenceMandat_Value.ForeColor = System.Drawing.Color.Black
        Me.lblReferenceMandat_Value.Location = New System.Drawing.Point(150, 42)
        Me.lblReferenceMandat_Value.Multiline = True
        Me.lblReferenceMandat_Value.Name = "lblReferenceMandat_Value"
        Me.lblReferenceMandat_Value.Size = New System.Drawing.Size(200, 12)
        Me.lblReferenceMandat_Value.StylePriority.UseBackColor = False
        Me.lblReferenceMandat_Value.StylePriority.UseTextAlignment = False
        Me.lblReferenceMandat_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDdRi
        '
        Me.lblDdRi.BackColor = System.Drawing.Color.Transparent
        Me.lblDdRi.BorderColor = System.Drawing.Color.Black
        Me.lblDdRi.CanGrow = False
        Me.lblDdRi.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDdRi.ForeColor = System.Drawing.Color.Black
        Me.lblDdRi.Location = New System.Drawing.Point(350, 15)
        Me.lblDdRi.Multiline = True
        Me.lblDdRi.Name = "lblDdRi"
        Me.lblDdRi.Size = New System.Drawing.Size(217, 26)
        Me.lblDdRi.StylePriority.UseBackColor = False
        Me.lblDdRi.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDEST_CODE
        '
        Me.lblDEST_CODE.BackColor = System.Drawing.Color.Transparent
        Me.lblDEST_CODE.BorderColor = System.Drawing.Color.Transparent
        Me.lblDEST_CODE.CanGrow = False
        Me.lblDEST_CODE.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDEST_CODE.ForeColor = System.Drawing.Color.Black
        Me.lblDEST_CODE.Location = New System.Drawing.Point(2, 26)
        Me.lblDEST_CODE.Name = "lblDEST_CODE"
        Me.lblDEST_CODE.Size = New System.Drawing.Size(148, 17)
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
        Me.lblCreancierFinal.Location = New System.Drawing.Point(2, 43)
        Me.lblCreancierFinal.Name = "lblCreancierFinal"
        Me.lblCreancierFinal.Size = New System.Drawing.Size(148, 17)
        Me.lblCreancierFinal.StylePriority.UseBackColor = False
        Me.lblCreancierFinal.StylePriority.UseBorderColor = False
        Me.lblCreancierFinal.StylePriority.UseTextAlignment = False
        Me.lblCreancierFinal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'GroupHeaderEnTete
        '
        Me.GroupHeaderEnTete.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text3, Me.Text4, Me.Text7, Me.Text25, Me.Text16, Me.Text5, Me.Text11, Me.lblReferenceMandat, Me.lblDateSignature, Me.lblCodeDestinataire, Me.lblHeaderEtat})
        Me.GroupHeaderEnTete.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("RECT_NUM", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeaderEnTete.Height = 78
        Me.GroupHeaderEnTete.Name = "GroupHeaderEnTete"
        Me.GroupHeaderEnTete.RepeatEveryPage = True
        '
        'Text3
        '
        Me.Text3.BackColor = System.Drawing.Color.Transparent
        Me.Text3.BorderColor = System.Drawing.Color.Black
        Me.Text3.CanGrow = False
        Me.Text3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text3.ForeColor = System.Drawing.Color.Black
        Me.Text3.Location = New System.Drawing.Point(2, 8)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(148, 17)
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
        Me.Text4.Location = New System.Drawing.Point(150, 3)
        Me.Text4.Name = "Text4"
        Me.Text4.Size = New System.Drawing.Size(200, 13)
        Me.Text4.StylePriority.UseBackColor = False
        Me.Text4.Text = "IBAN"
        Me.Text4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text7
        '
        Me.Text7.BackColor = System.Drawing.Color.Transparent
        Me.Text7.BorderColor = System.Drawing.Color.Black
        Me.Text7.CanGrow = False
        Me.Text7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text7.ForeColor = System.Drawing.Color.Black
        Me.Text7.Location = New System.Drawing.Point(567, 3)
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
        Me.Text25.Location = New System.Drawing.Point(350, 3)
        Me.Text25.Name = "Text25"
        Me.Text25.Size = New System.Drawing.Size(217, 13)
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
        Me.Text16.Location = New System.Drawing.Point(350, 18)
        Me.Text16.Name = "Text16"
        Me.Text16.Size = New System.Drawing.Size(217, 26)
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
        Me.Text5.Location = New System.Drawing.Point(150, 18)
        Me.Text5.Name = "Text5"
        Me.Text5.Size = New System.Drawing.Size(200, 13)
        Me.Text5.StylePriority.UseBackColor = False
        Me.Text5.Text = "BIC de la Banque"
        Me.Text5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text11
        '
        Me.Text11.BackColor = System.Drawing.Color.Transparent
        Me.Text11.BorderColor = System.Drawing.Color.Black
        Me.Text11.CanGrow = False
        Me.Text11.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text11.ForeColor = System.Drawing.Color.Black
        Me.Text11.Location = New System.Drawing.Point(150, 33)
        Me.Text11.Name = "Text11"
        Me.Text11.Size = New System.Drawing.Size(200, 13)
        Me.Text11.StylePriority.UseBackColor = False
        Me.Text11.Text = "Code eco"
        Me.Text11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblReferenceMandat
        '
        Me.lblReferenceMandat.BackColor = System.Drawing.Color.Transparent
        Me.lblReferenceMandat.BorderColor = System.Drawing.Color.Black
        Me.lblReferenceMandat.CanGrow = False
        Me.lblReferenceMandat.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblReferenceMandat.ForeColor = System.Drawing.Color.Black
        Me.lblReferenceMandat.Location = New System.Drawing.Point(150, 50)
        Me.lblReferenceMandat.Multiline = True
        Me.lblReferenceMandat.Name = "lblReferenceMandat"
        Me.lblReferenceMandat.Size = New System.Drawing.Size(200, 12)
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
        Me.lblDateSignature.Location = New System.Drawing.Point(350, 50)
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
        Me.lblCodeDestinataire.Size = New System.Drawing.Size(148, 12)
        Me.lblCodeDestinataire.StylePriority.UseBackColor = False
        Me.lblCodeDestinataire.StylePriority.UseBorderColor = False
        Me.lblCodeDestinataire.Text = "Code destinataire"
        Me.lblCodeDestinataire.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        Me.lblNomSoc.Location = New System.Drawing.Point(183, 0)
        Me.lblNomSoc.Name = "lblNomSoc"
        Me.lblNomSoc.Size = New System.Drawing.Size(483, 12)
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
        Me.Text18.Location = New System.Drawing.Point(183, 0)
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
        Me.lblContact.Location = New System.Drawing.Point(250, 0)
        Me.lblContact.Name = "lblContact"
        Me.lblContact.Size = New System.Drawing.Size(417, 12)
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
        Me.Text19.Location = New System.Drawing.Point(183, 0)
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
        Me.lblTelContact.Location = New System.Drawing.Point(250, 0)
        Me.lblTelContact.Name = "lblTelContact"
        Me.lblTelContact.Size = New System.Drawing.Size(417, 12)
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
        Me.Text23.Location = New System.Drawing.Point(183, 0)
        Me.Text23.Name = "Text23"
        Me.Text23.Size = New System.Drawing.Size(66, 13)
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
        Me.lblFaxContact.Location = New System.Drawing.Point(250, 0)
        Me.lblFaxContact.Name = "lblFaxContact"
        Me.lblFaxContact.Size = New System.Drawing.Size(417, 12)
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
        Me.Text6.Size = New System.Drawing.Size(178, 13)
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
        Me.lblSiret.Location = New System.Drawing.Point(183, 0)
        Me.lblSiret.Name = "lblSiret"
        Me.lblSiret.Size = New System.Drawing.Size(483, 12)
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
        Me.Text20.Size = New System.Drawing.Size(178, 13)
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
        Me.lblUltimate.Location = New System.Drawing.Point(183, 0)
        Me.lblUltimate.Name = "lblUltimate"
        Me.lblUltimate.Size = New System.Drawing.Size(483, 12)
        Me.lblUltimate.StylePriority.UseBackColor = False
        Me.lblUltimate.StylePriority.UseTextAlignment = False
        Me.lblUltimate.Text = "Ultimate"
        Me.lblUltimate.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text28
        '
        Me.Text28.BackColor = System.Drawing.Color.Transparent
        Me.Text28.BorderColor = System.Drawing.Color.Black
        Me.Text28.CanGrow = False
        Me.Text28.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text28.ForeColor = System.Drawing.Color.Black
        Me.Text28.Location = New System.Drawing.Point(0, 47)
        Me.Text28.Name = "Text28"
        Me.Text28.Size = New System.Drawing.Size(175, 13)
        Me.Text28.StylePriority.UseBackColor = False
        Me.Text28.StylePriority.UseTextAlignment = False
        Me.Text28.Text = "Devise du compte :"
        Me.Text28.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDeviseSoc
        '
        Me.lblDeviseSoc.BackColor = System.Drawing.Color.Transparent
        Me.lblDeviseSoc.BorderColor = System.Drawing.Color.Black
        Me.lblDeviseSoc.CanGrow = False
        Me.lblDeviseSoc.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDeviseSoc.ForeColor = System.Drawing.Color.Black
        Me.lblDeviseSoc.Location = New System.Drawing.Point(183, 47)
        Me.lblDeviseSoc.Name = "lblDeviseSoc"
        Me.lblDeviseSoc.Size = New System.Drawing.Size(483, 12)
        Me.lblDeviseSoc.StylePriority.UseBackColor = False
        Me.lblDeviseSoc.StylePriority.UseTextAlignment = False
        Me.lblDeviseSoc.Text = "DeviseSoc"
        Me.lblDeviseSoc.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text8
        '
        Me.Text8.BackColor = System.Drawing.Color.Transparent
        Me.Text8.BorderColor = System.Drawing.Color.Black
        Me.Text8.CanGrow = False
        Me.Text8.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text8.ForeColor = System.Drawing.Color.Black
        Me.Text8.Location = New System.Drawing.Point(0, 34)
        Me.Text8.Name = "Text8"
        Me.Text8.Size = New System.Drawing.Size(175, 13)
        Me.Text8.StylePriority.UseBackColor = False
        Me.Text8.StylePriority.UseTextAlignment = False
        Me.Text8.Text = "IBAN :"
        Me.Text8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblIbanSoc
        '
        Me.lblIbanSoc.BackColor = System.Drawing.Color.Transparent
        Me.lblIbanSoc.BorderColor = System.Drawing.Color.Black
        Me.lblIbanSoc.CanGrow = False
        Me.lblIbanSoc.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblIbanSoc.ForeColor = System.Drawing.Color.Black
        Me.lblIbanSoc.Location = New System.Drawing.Point(183, 34)
        Me.lblIbanSoc.Name = "lblIbanSoc"
        Me.lblIbanSoc.Size = New System.Drawing.Size(483, 12)
        Me.lblIbanSoc.StylePriority.UseBackColor = False
        Me.lblIbanSoc.StylePriority.UseTextAlignment = False
        Me.lblIbanSoc.Text = "IbanSoc"
        Me.lblIbanSoc.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text24
        '
        Me.Text24.BackColor = System.Drawing.Color.Transparent
        Me.Text24.BorderColor = System.Drawing.Color.Black
        Me.Text24.CanGrow = False
        Me.Text24.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text24.ForeColor = System.Drawing.Color.Black
        Me.Text24.Location = New System.Drawing.Point(0, 21)
        Me.Text24.Name = "Text24"
        Me.Text24.Size = New System.Drawing.Size(175, 13)
        Me.Text24.StylePriority.UseBackColor = False
        Me.Text24.StylePriority.UseTextAlignment = False
        Me.Text24.Text = "Banque :"
        Me.Text24.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBanque
        '
        Me.lblBanque.BackColor = System.Drawing.Color.Transparent
        Me.lblBanque.BorderColor = System.Drawing.Color.Black
        Me.lblBanque.CanGrow = False
        Me.lblBanque.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblBanque.ForeColor = System.Drawing.Color.Black
        Me.lblBanque.Location = New System.Drawing.Point(183, 21)
        Me.lblBanque.Name = "lblBanque"
        Me.lblBanque.Size = New System.Drawing.Size(483, 12)
        Me.lblBanque.StylePriority.UseBackColor = False
        Me.lblBanque.StylePriority.UseTextAlignment = False
        Me.lblBanque.Text = "Banque"
        Me.lblBanque.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text2
        '
        Me.Text2.BackColor = System.Drawing.Color.Transparent
        Me.Text2.BorderColor = System.Drawing.Color.Black
        Me.Text2.CanGrow = False
        Me.Text2.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text2.ForeColor = System.Drawing.Color.Black
        Me.Text2.Location = New System.Drawing.Point(0, 8)
        Me.Text2.Name = "Text2"
        Me.Text2.Size = New System.Drawing.Size(175, 13)
        Me.Text2.StylePriority.UseBackColor = False
        Me.Text2.StylePriority.UseTextAlignment = False
        Me.Text2.Text = "Domiciliation :"
        Me.Text2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDomiciliation
        '
        Me.lblDomiciliation.BackColor = System.Drawing.Color.Transparent
        Me.lblDomiciliation.BorderColor = System.Drawing.Color.Black
        Me.lblDomiciliation.CanGrow = False
        Me.lblDomiciliation.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDomiciliation.ForeColor = System.Drawing.Color.Black
        Me.lblDomiciliation.Location = New System.Drawing.Point(183, 8)
        Me.lblDomiciliation.Name = "lblDomiciliation"
        Me.lblDomiciliation.Size = New System.Drawing.Size(483, 13)
        Me.lblDomiciliation.StylePriority.UseBackColor = False
        Me.lblDomiciliation.StylePriority.UseTextAlignment = False
        Me.lblDomiciliation.Text = "Domiciliation"
        Me.lblDomiciliation.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblMontantTotal
        '
        Me.lblMontantTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblMontantTotal.BorderColor = System.Drawing.Color.Black
        Me.lblMontantTotal.CanGrow = False
        Me.lblMontantTotal.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblMontantTotal.ForeColor = System.Drawing.Color.Black
        Me.lblMontantTotal.Location = New System.Drawing.Point(183, 47)
        Me.lblMontantTotal.Name = "lblMontantTotal"
        Me.lblMontantTotal.Size = New System.Drawing.Size(483, 12)
        Me.lblMontantTotal.StylePriority.UseBackColor = False
        Me.lblMontantTotal.StylePriority.UseTextAlignment = False
        Me.lblMontantTotal.Text = "MontantTotal"
        Me.lblMontantTotal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNombreTotal
        '
        Me.lblNombreTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblNombreTotal.BorderColor = System.Drawing.Color.Black
        Me.lblNombreTotal.CanGrow = False
        Me.lblNombreTotal.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNombreTotal.ForeColor = System.Drawing.Color.Black
        Me.lblNombreTotal.Location = New System.Drawing.Point(183, 34)
        Me.lblNombreTotal.Name = "lblNombreTotal"
        Me.lblNombreTotal.Size = New System.Drawing.Size(483, 12)
        Me.lblNombreTotal.StylePriority.UseBackColor = False
        Me.lblNombreTotal.StylePriority.UseTextAlignment = False
        Me.lblNombreTotal.Text = "NombreTotal"
        Me.lblNombreTotal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text13
        '
        Me.Text13.BackColor = System.Drawing.Color.Transparent
        Me.Text13.BorderColor = System.Drawing.Color.Black
        Me.Text13.CanGrow = False
        Me.Text13.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text13.ForeColor = System.Drawing.Color.Black
        Me.Text13.Location = New System.Drawing.Point(0, 21)
        Me.Text13.Name = "Text13"
        Me.Text13.Size = New System.Drawing.Size(175, 13)
        Me.Text13.StylePriority.UseBackColor = False
        Me.Text13.StylePriority.UseTextAlignment = False
        Me.Text13.Text = "Référence remise :"
        Me.Text13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblReference
        '
        Me.lblReference.BackColor = System.Drawing.Color.Transparent
        Me.lblReference.BorderColor = System.Drawing.Color.Black
        Me.lblReference.CanGrow = False
        Me.lblReference.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblReference.ForeColor = System.Drawing.Color.Black
        Me.lblReference.Location = New System.Drawing.Point(183, 21)
        Me.lblReference.Name = "lblReference"
        Me.lblReference.Size = New System.Drawing.Size(483, 12)
        Me.lblReference.StylePriority.UseBackColor = False
        Me.lblReference.StylePriority.UseTextAlignment = False
        Me.lblReference.Text = "Reference"
        Me.lblReference.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text10
        '
        Me.Text10.BackColor = System.Drawing.Color.Transparent
        Me.Text10.BorderColor = System.Drawing.Color.Black
        Me.Text10.CanGrow = False
        Me.Text10.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text10.ForeColor = System.Drawing.Color.Black
        Me.Text10.Location = New System.Drawing.Point(0, 8)
        Me.Text10.Name = "Text10"
        Me.Text10.Size = New System.Drawing.Size(175, 13)
        Me.Text10.StylePriority.UseBackColor = False
        Me.Text10.StylePriority.UseTextAlignment = False
        Me.Text10.Text = "Date d'exécution :"
        Me.Text10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDateRemise
        '
        Me.lblDateRemise.BackColor = System.Drawing.Color.Transparent
        Me.lblDateRemise.BorderColor = System.Drawing.Color.Black
        Me.lblDateRemise.CanGrow = False
        Me.lblDateRemise.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDateRemise.ForeColor = System.Drawing.Color.Black
        Me.lblDateRemise.Location = New System.Drawing.Point(183, 8)
        Me.lblDateRemise.Name = "lblDateRemise"
        Me.lblDateRemise.Size = New System.Drawing.Size(483, 13)
        Me.lblDateRemise.StylePriority.UseBackColor = False
        Me.lblDateRemise.StylePriority.UseTextAlignment = False
        Me.lblDateRemise.Text = "DateRemise"
        Me.lblDateRemise.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text14
        '
        Me.Text14.BackColor = System.Drawing.Color.Transparent
        Me.Text14.BorderColor = System.Drawing.Color.Black
        Me.Text14.CanGrow = False
        Me.Text14.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text14.ForeColor = System.Drawing.Color.Black
        Me.Text14.Location = New System.Drawing.Point(0, 34)
        Me.Text14.Name = "Text14"
        Me.Text14.Size = New System.Drawing.Size(181, 13)
        Me.Text14.StylePriority.UseBackColor = False
        Me.Text14.StylePriority.UseTextAlignment = False
        Me.Text14.Text = "Nombre d'€uroprélèvrments SEPA :"
        Me.Text14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text15
        '
        Me.Text15.BackColor = System.Drawing.Color.Transparent
        Me.Text15.BorderColor = System.Drawing.Color.Black
        Me.Text15.CanGrow = False
        Me.Text15.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text15.ForeColor = System.Drawing.Color.Black
        Me.Text15.Location = New System.Drawing.Point(0, 47)
        Me.Text15.Name = "Text15"
        Me.Text15.Size = New System.Drawing.Size(175, 13)
        Me.Text15.StylePriority.UseBackColor = False
        Me.Text15.StylePriority.UseTextAlignment = False
        Me.Text15.Text = "Montant de la remise (EUR) :"
        Me.Text15.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeader2
        '
        Me.GroupHeader2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text10, Me.Text14, Me.lblDateRemise, Me.Text15, Me.lblReference, Me.Text13, Me.lblNombreTotal, Me.lblMontantTotal})
        Me.GroupHeader2.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("Group1", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeader2.Height = 64
        Me.GroupHeader2.Level = 1
        Me.GroupHeader2.Name = "GroupHeader2"
        '
        'GroupHeader3
        '
        Me.GroupHeader3.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text2, Me.lblDomiciliation, Me.lblBanque, Me.Text24, Me.lblIbanSoc, Me.Text8, Me.lblDeviseSoc, Me.Text28})
        Me.GroupHeader3.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("Group2", DevExpress.XtraReports.UI.XRColumnSortOrder.Descending)})
        Me.GroupHeader3.Height = 63
        Me.GroupHeader3.Level = 2
        Me.GroupHeader3.Name = "GroupHeader3"
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageInfo1, Me.lblDate, Me.lblTitre})
        Me.PageHeader.Height = 68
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
        Me.lblTitre.Location = New System.Drawing.Point(0, 25)
        Me.lblTitre.Name = "lblTitre"
        Me.lblTitre.Size = New System.Drawing.Size(667, 33)
        Me.lblTitre.StylePriority.UseBackColor = False
        Me.lblTitre.StylePriority.UseBorders = False
        Me.lblTitre.StylePriority.UseTextAlignment = False
        Me.lblTitre.Text = "Bordereau de remise en banque de prélèvements SEPA télétransmis"
        Me.lblTitre.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text26, Me.XrLabel1})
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
        Me.GroupHeaderFaxContact.Level = 6
        Me.GroupHeaderFaxContact.Name = "GroupHeaderFaxContact"
        '
        'GroupHeaderTelContact
        '
        Me.GroupHeaderTelContact.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text19, Me.lblTelContact})
        Me.GroupHeaderTelContact.Height = 13
        Me.GroupHeaderTelContact.Level = 7
        Me.GroupHeaderTelContact.Name = "GroupHeaderTelContact"
        '
        'GroupHeaderContact
        '
        Me.GroupHeaderContact.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text18, Me.lblContact})
        Me.GroupHeaderContact.Height = 13
        Me.GroupHeaderContact.Level = 8
        Me.GroupHeaderContact.Name = "GroupHeaderContact"
        '
        'GroupHeaderNomSoc
        '
        Me.GroupHeaderNomSoc.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text1, Me.lblNomSoc})
        Me.GroupHeaderNomSoc.Height = 13
        Me.GroupHeaderNomSoc.Level = 9
        Me.GroupHeaderNomSoc.Name = "GroupHeaderNomSoc"
        '
        'GroupFooter
        '
        Me.GroupFooter.Height = 13
        Me.GroupFooter.Name = "GroupFooter"
        Me.GroupFooter.RepeatEveryPage = True
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.GroupFooter
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 10)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.GroupHeaderEnTete
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 75)
        Me.XrCrossBandBox1.Width = 667
        '
        'GroupHeaderICS
        '
        Me.GroupHeaderICS.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblICS, Me.lblICS_Value})
        Me.GroupHeaderICS.Height = 14
        Me.GroupHeaderICS.Level = 5
        Me.GroupHeaderICS.Name = "GroupHeaderICS"
        '
        'lblICS
        '
        Me.lblICS.BackColor = System.Drawing.Color.Transparent
        Me.lblICS.BorderColor = System.Drawing.Color.Black
        Me.lblICS.CanGrow = False
        Me.lblICS.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblICS.ForeColor = System.Drawing.Color.Black
        Me.lblICS.Location = New System.Drawing.Point(0, 0)
        Me.lblICS.Name = "lblICS"
        Me.lblICS.Size = New System.Drawing.Size(178, 13)
        Me.lblICS.StylePriority.UseBackColor = False
        Me.lblICS.StylePriority.UseTextAlignment = False
        Me.lblICS.Text = "Id. du créancier (ICS) :"
        Me.lblICS.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblICS_Value
        '
        Me.lblICS_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblICS_Value.BorderColor = System.Drawing.Color.Black
        Me.lblICS_Value.CanGrow = False
        Me.lblICS_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblICS_Value.ForeColor = System.Drawing.Color.Black
        Me.lblICS_Value.Location = New System.Drawing.Point(183, 0)
        Me.lblICS_Value.Name = "lblICS_Value"
        Me.lblICS_Value.Size = New System.Drawing.Size(474, 12)
        Me.lblICS_Value.StylePriority.UseBackColor = False
        Me.lblICS_Value.StylePriority.UseTextAlignment = False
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
        'lblHeaderEtat
        '
        Me.lblHeaderEtat.BackColor = System.Drawing.Color.Transparent
        Me.lblHeaderEtat.BorderColor = System.Drawing.Color.Black
        Me.lblHeaderEtat.CanGrow = False
        Me.lblHeaderEtat.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblHeaderEtat.ForeColor = System.Drawing.Color.Black
        Me.lblHeaderEtat.Location = New System.Drawing.Point(458, 50)
        Me.lblHeaderEtat.Multiline = True
        Me.lblHeaderEtat.Name = "lblHeaderEtat"
        Me.lblHeaderEtat.Size = New System.Drawing.Size(98, 13)
        Me.lblHeaderEtat.StylePriority.UseBackColor = False
        Me.lblHeaderEtat.StylePriority.UseTextAlignment = False
        Me.lblHeaderEtat.Text = "Etat"
        Me.lblHeaderEtat.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        'XR_SDD_Historique
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.GroupHeaderEnTete, Me.GroupHeader2, Me.GroupHeader3, Me.PageHeader, Me.PageFooter, Me.GroupHeaderUltimate, Me.GroupHeaderSiret, Me.GroupHeaderFaxContact, Me.GroupHeaderTelContact, Me.GroupHeaderContact, Me.GroupHeaderNomSoc, Me.GroupFooter, Me.GroupHeaderICS})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1, Me.XrCrossBandBox2})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblDdRs As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDdIban As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDdRefId As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDdRi As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDdMontant As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDdBqeBic As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDdEco As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderEnTete As DevExpress.XtraReports.UI.GroupHeaderBand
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
    Friend WithEvents Text28 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDeviseSoc As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblIbanSoc As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text24 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBanque As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDomiciliation As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontantTotal As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNombreTotal As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblReference As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDateRemise As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text15 As DevExpress.XtraReports.UI.XRLabel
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
    Friend WithEvents GroupHeaderICS As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents lblICS As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblICS_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrCrossBandBox2 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents lblDateSignature_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblReferenceMandat_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblReferenceMandat As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDateSignature As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCodeDestinataire As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDEST_CODE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCreancierFinal As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblHeaderEtat As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEtat As DevExpress.XtraReports.UI.XRLabel
End Class
