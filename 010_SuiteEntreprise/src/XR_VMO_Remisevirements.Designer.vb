<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_VMO_Remisevirements
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the ReportDesigner.
    Private components As System.ComponentModel.IContainer

    'Le Concepteur de rapports XtraReport pour Windows Forms exige la méthode suivante.
    'Elle peut être modifiée à l'aide du Concepteur de rapports XtraReport pour Windows Forms.  
    'Ne la modifiez pas avec l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.lblTitre = New DevExpress.XtraReports.UI.XRLabel
        Me.Text1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNomSoc = New DevExpress.XtraReports.UI.XRLabel
        Me.lblContact = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTelContact = New DevExpress.XtraReports.UI.XRLabel
        Me.lblFaxContact = New DevExpress.XtraReports.UI.XRLabel
        Me.Text2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDomiciliation = New DevExpress.XtraReports.UI.XRLabel
        Me.Text8 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRib = New DevExpress.XtraReports.UI.XRLabel
        Me.Text9 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNo_emetteur = New DevExpress.XtraReports.UI.XRLabel
        Me.Text10 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text12 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTypeRemise = New DevExpress.XtraReports.UI.XRLabel
        Me.Text13 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblReferenceRemise = New DevExpress.XtraReports.UI.XRLabel
        Me.Text14 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNombreTotal = New DevExpress.XtraReports.UI.XRLabel
        Me.Text15 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDateRemise = New DevExpress.XtraReports.UI.XRLabel
        Me.lblMontantTotal = New DevExpress.XtraReports.UI.XRLabel
        Me.Text7 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text6 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text3 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text4 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text5 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.lblVIR_RS_BENEF = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_RIB_MEMBRE = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_RIB_BENEF = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_RS_MEMBRE = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.Text26 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderEntetes = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReport = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Details = New DevExpress.XtraReports.UI.DetailBand
        Me.lblVIR_MONTANT = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_EXECUTION = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderDom = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderFaxContact = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderTelContact = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderContact = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderRemettant = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderTitle = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrPageBreak1 = New DevExpress.XtraReports.UI.XRPageBreak
        Me.DetailReportSautDePage = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailSautDePage = New DevExpress.XtraReports.UI.DetailBand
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
        'lblTitre
        '
        Me.lblTitre.BackColor = System.Drawing.Color.LightGray
        Me.lblTitre.BorderColor = System.Drawing.Color.Black
        Me.lblTitre.Borders = CType(((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom) _
                    Or DevExpress.XtraPrinting.BorderSide.All), DevExpress.XtraPrinting.BorderSide)
        Me.lblTitre.CanGrow = False
        Me.lblTitre.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitre.ForeColor = System.Drawing.Color.Black
        Me.lblTitre.Location = New System.Drawing.Point(0, 2)
        Me.lblTitre.Name = "lblTitre"
        Me.lblTitre.Size = New System.Drawing.Size(786, 25)
        Me.lblTitre.StylePriority.UseBackColor = False
        Me.lblTitre.StylePriority.UseBorders = False
        Me.lblTitre.StylePriority.UseTextAlignment = False
        Me.lblTitre.Text = "Bordereau de remise en banque de Virements multi-ordonnateurs (VMO)"
        Me.lblTitre.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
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
        Me.Text1.Size = New System.Drawing.Size(133, 13)
        Me.Text1.StylePriority.UseBackColor = False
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
        Me.lblNomSoc.Location = New System.Drawing.Point(133, 0)
        Me.lblNomSoc.Name = "lblNomSoc"
        Me.lblNomSoc.Size = New System.Drawing.Size(653, 12)
        Me.lblNomSoc.StylePriority.UseBackColor = False
        Me.lblNomSoc.Text = "strNom_Soc"
        Me.lblNomSoc.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblContact
        '
        Me.lblContact.BackColor = System.Drawing.Color.Transparent
        Me.lblContact.BorderColor = System.Drawing.Color.Black
        Me.lblContact.CanGrow = False
        Me.lblContact.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblContact.ForeColor = System.Drawing.Color.Black
        Me.lblContact.Location = New System.Drawing.Point(133, 0)
        Me.lblContact.Name = "lblContact"
        Me.lblContact.Size = New System.Drawing.Size(652, 12)
        Me.lblContact.StylePriority.UseBackColor = False
        Me.lblContact.Text = "Contact : str_Contact"
        Me.lblContact.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblTelContact
        '
        Me.lblTelContact.BackColor = System.Drawing.Color.Transparent
        Me.lblTelContact.BorderColor = System.Drawing.Color.Black
        Me.lblTelContact.CanGrow = False
        Me.lblTelContact.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblTelContact.ForeColor = System.Drawing.Color.Black
        Me.lblTelContact.Location = New System.Drawing.Point(133, 0)
        Me.lblTelContact.Name = "lblTelContact"
        Me.lblTelContact.Size = New System.Drawing.Size(653, 12)
        Me.lblTelContact.StylePriority.UseBackColor = False
        Me.lblTelContact.Text = "Tél. : strTel_Contact"
        Me.lblTelContact.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblFaxContact
        '
        Me.lblFaxContact.BackColor = System.Drawing.Color.Transparent
        Me.lblFaxContact.BorderColor = System.Drawing.Color.Black
        Me.lblFaxContact.CanGrow = False
        Me.lblFaxContact.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblFaxContact.ForeColor = System.Drawing.Color.Black
        Me.lblFaxContact.Location = New System.Drawing.Point(133, 0)
        Me.lblFaxContact.Name = "lblFaxContact"
        Me.lblFaxContact.Size = New System.Drawing.Size(653, 12)
        Me.lblFaxContact.StylePriority.UseBackColor = False
        Me.lblFaxContact.Text = "Fax : strFax_Contact"
        Me.lblFaxContact.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text2
        '
        Me.Text2.BackColor = System.Drawing.Color.Transparent
        Me.Text2.BorderColor = System.Drawing.Color.Black
        Me.Text2.CanGrow = False
        Me.Text2.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text2.ForeColor = System.Drawing.Color.Black
        Me.Text2.Location = New System.Drawing.Point(0, 3)
        Me.Text2.Name = "Text2"
        Me.Text2.Size = New System.Drawing.Size(133, 13)
        Me.Text2.StylePriority.UseBackColor = False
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
        Me.lblDomiciliation.Location = New System.Drawing.Point(133, 3)
        Me.lblDomiciliation.Name = "lblDomiciliation"
        Me.lblDomiciliation.Size = New System.Drawing.Size(653, 12)
        Me.lblDomiciliation.StylePriority.UseBackColor = False
        Me.lblDomiciliation.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text8
        '
        Me.Text8.BackColor = System.Drawing.Color.Transparent
        Me.Text8.BorderColor = System.Drawing.Color.Black
        Me.Text8.CanGrow = False
        Me.Text8.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text8.ForeColor = System.Drawing.Color.Black
        Me.Text8.Location = New System.Drawing.Point(0, 16)
        Me.Text8.Name = "Text8"
        Me.Text8.Size = New System.Drawing.Size(133, 13)
        Me.Text8.StylePriority.UseBackColor = False
        Me.Text8.Text = "RIB :"
        Me.Text8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRib
        '
        Me.lblRib.BackColor = System.Drawing.Color.Transparent
        Me.lblRib.BorderColor = System.Drawing.Color.Black
        Me.lblRib.CanGrow = False
        Me.lblRib.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblRib.ForeColor = System.Drawing.Color.Black
        Me.lblRib.Location = New System.Drawing.Point(133, 16)
        Me.lblRib.Name = "lblRib"
        Me.lblRib.Size = New System.Drawing.Size(653, 12)
        Me.lblRib.StylePriority.UseBackColor = False
        Me.lblRib.Text = "Rib"
        Me.lblRib.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text9
        '
        Me.Text9.BackColor = System.Drawing.Color.Transparent
        Me.Text9.BorderColor = System.Drawing.Color.Black
        Me.Text9.CanGrow = False
        Me.Text9.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text9.ForeColor = System.Drawing.Color.Black
        Me.Text9.Location = New System.Drawing.Point(0, 29)
        Me.Text9.Name = "Text9"
        Me.Text9.Size = New System.Drawing.Size(133, 13)
        Me.Text9.StylePriority.UseBackColor = False
        Me.Text9.Text = "N° émetteur :"
        Me.Text9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNo_emetteur
        '
        Me.lblNo_emetteur.BackColor = System.Drawing.Color.Transparent
        Me.lblNo_emetteur.BorderColor = System.Drawing.Color.Black
        Me.lblNo_emetteur.CanGrow = False
        Me.lblNo_emetteur.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNo_emetteur.ForeColor = System.Drawing.Color.Black
        Me.lblNo_emetteur.Location = New System.Drawing.Point(133, 29)
        Me.lblNo_emetteur.Name = "lblNo_emetteur"
        Me.lblNo_emetteur.Size = New System.Drawing.Size(653, 13)
        Me.lblNo_emetteur.StylePriority.UseBackColor = False
        Me.lblNo_emetteur.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text10
        '
        Me.Text10.BackColor = System.Drawing.Color.Transparent
        Me.Text10.BorderColor = System.Drawing.Color.Black
        Me.Text10.CanGrow = False
        Me.Text10.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text10.ForeColor = System.Drawing.Color.Black
        Me.Text10.Location = New System.Drawing.Point(0, 53)
        Me.Text10.Name = "Text10"
        Me.Text10.Size = New System.Drawing.Size(133, 13)
        Me.Text10.StylePriority.UseBackColor = False
        Me.Text10.Text = "Date d'exécution :"
        Me.Text10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text12
        '
        Me.Text12.BackColor = System.Drawing.Color.Transparent
        Me.Text12.BorderColor = System.Drawing.Color.Black
        Me.Text12.CanGrow = False
        Me.Text12.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text12.ForeColor = System.Drawing.Color.Black
        Me.Text12.Location = New System.Drawing.Point(0, 66)
        Me.Text12.Name = "Text12"
        Me.Text12.Size = New System.Drawing.Size(133, 13)
        Me.Text12.StylePriority.UseBackColor = False
        Me.Text12.Text = "Type de remise :"
        Me.Text12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblTypeRemise
        '
        Me.lblTypeRemise.BackColor = System.Drawing.Color.Transparent
        Me.lblTypeRemise.BorderColor = System.Drawing.Color.Black
        Me.lblTypeRemise.CanGrow = False
        Me.lblTypeRemise.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblTypeRemise.ForeColor = System.Drawing.Color.Black
        Me.lblTypeRemise.Location = New System.Drawing.Point(133, 66)
        Me.lblTypeRemise.Name = "lblTypeRemise"
        Me.lblTypeRemise.Size = New System.Drawing.Size(653, 12)
        Me.lblTypeRemise.StylePriority.UseBackColor = False
        Me.lblTypeRemise.Text = "Type_Remise"
        Me.lblTypeRemise.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text13
        '
        Me.Text13.BackColor = System.Drawing.Color.Transparent
        Me.Text13.BorderColor = System.Drawing.Color.Black
        Me.Text13.CanGrow = False
        Me.Text13.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text13.ForeColor = System.Drawing.Color.Black
        Me.Text13.Location = New System.Drawing.Point(0, 79)
        Me.Text13.Name = "Text13"
        Me.Text13.Size = New System.Drawing.Size(133, 15)
        Me.Text13.StylePriority.UseBackColor = False
        Me.Text13.Text = "Référence remise :"
        Me.Text13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblReferenceRemise
        '
        Me.lblReferenceRemise.BackColor = System.Drawing.Color.Transparent
        Me.lblReferenceRemise.BorderColor = System.Drawing.Color.Black
        Me.lblReferenceRemise.CanGrow = False
        Me.lblReferenceRemise.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblReferenceRemise.ForeColor = System.Drawing.Color.Black
        Me.lblReferenceRemise.Location = New System.Drawing.Point(133, 79)
        Me.lblReferenceRemise.Name = "lblReferenceRemise"
        Me.lblReferenceRemise.Size = New System.Drawing.Size(653, 15)
        Me.lblReferenceRemise.StylePriority.UseBackColor = False
        Me.lblReferenceRemise.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text14
        '
        Me.Text14.BackColor = System.Drawing.Color.Transparent
        Me.Text14.BorderColor = System.Drawing.Color.Black
        Me.Text14.CanGrow = False
        Me.Text14.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text14.ForeColor = System.Drawing.Color.Black
        Me.Text14.Location = New System.Drawing.Point(0, 103)
        Me.Text14.Name = "Text14"
        Me.Text14.Size = New System.Drawing.Size(133, 13)
        Me.Text14.StylePriority.UseBackColor = False
        Me.Text14.Text = "Nombre de virements :"
        Me.Text14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNombreTotal
        '
        Me.lblNombreTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblNombreTotal.BorderColor = System.Drawing.Color.Black
        Me.lblNombreTotal.CanGrow = False
        Me.lblNombreTotal.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNombreTotal.ForeColor = System.Drawing.Color.Black
        Me.lblNombreTotal.Location = New System.Drawing.Point(133, 103)
        Me.lblNombreTotal.Name = "lblNombreTotal"
        Me.lblNombreTotal.Size = New System.Drawing.Size(653, 12)
        Me.lblNombreTotal.StylePriority.UseBackColor = False
        Me.lblNombreTotal.Text = "Nombre_Total"
        Me.lblNombreTotal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text15
        '
        Me.Text15.BackColor = System.Drawing.Color.Transparent
        Me.Text15.BorderColor = System.Drawing.Color.Black
        Me.Text15.CanGrow = False
        Me.Text15.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text15.ForeColor = System.Drawing.Color.Black
        Me.Text15.Location = New System.Drawing.Point(0, 116)
        Me.Text15.Name = "Text15"
        Me.Text15.Size = New System.Drawing.Size(133, 13)
        Me.Text15.StylePriority.UseBackColor = False
        Me.Text15.Text = "Montant remise (EUR) :"
        Me.Text15.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDateRemise
        '
        Me.lblDateRemise.BackColor = System.Drawing.Color.Transparent
        Me.lblDateRemise.BorderColor = System.Drawing.Color.Black
        Me.lblDateRemise.CanGrow = False
        Me.lblDateRemise.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDateRemise.ForeColor = System.Drawing.Color.Black
        Me.lblDateRemise.Location = New System.Drawing.Point(133, 53)
        Me.lblDateRemise.Name = "lblDateRemise"
        Me.lblDateRemise.Size = New System.Drawing.Size(653, 12)
        Me.lblDateRemise.StylePriority.UseBackColor = False
        Me.lblDateRemise.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblMontantTotal
        '
        Me.lblMontantTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblMontantTotal.BorderColor = System.Drawing.Color.Black
        Me.lblMontantTotal.CanGrow = False
        Me.lblMontantTotal.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblMontantTotal.ForeColor = System.Drawing.Color.Black
        Me.lblMontantTotal.Location = New System.Drawing.Point(133, 116)
        Me.lblMontantTotal.Name = "lblMontantTotal"
        Me.lblMontantTotal.Size = New System.Drawing.Size(653, 12)
        Me.lblMontantTotal.StylePriority.UseBackColor = False
        Me.lblMontantTotal.Text = "Montant_Total"
        Me.lblMontantTotal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text7
        '
        Me.Text7.BackColor = System.Drawing.Color.Transparent
        Me.Text7.BorderColor = System.Drawing.Color.Black
        Me.Text7.CanGrow = False
        Me.Text7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text7.ForeColor = System.Drawing.Color.Black
        Me.Text7.Location = New System.Drawing.Point(503, 6)
        Me.Text7.Name = "Text7"
        Me.Text7.Size = New System.Drawing.Size(148, 12)
        Me.Text7.StylePriority.UseBackColor = False
        Me.Text7.StylePriority.UseTextAlignment = False
        Me.Text7.Text = "RIB Bénéficiaire"
        Me.Text7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text6
        '
        Me.Text6.BackColor = System.Drawing.Color.Transparent
        Me.Text6.BorderColor = System.Drawing.Color.Black
        Me.Text6.CanGrow = False
        Me.Text6.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text6.ForeColor = System.Drawing.Color.Black
        Me.Text6.Location = New System.Drawing.Point(180, 6)
        Me.Text6.Name = "Text6"
        Me.Text6.Size = New System.Drawing.Size(149, 12)
        Me.Text6.StylePriority.UseBackColor = False
        Me.Text6.StylePriority.UseTextAlignment = False
        Me.Text6.Text = "RIB Membre"
        Me.Text6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text3
        '
        Me.Text3.BackColor = System.Drawing.Color.Transparent
        Me.Text3.BorderColor = System.Drawing.Color.Black
        Me.Text3.CanGrow = False
        Me.Text3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text3.ForeColor = System.Drawing.Color.Black
        Me.Text3.Location = New System.Drawing.Point(6, 6)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(168, 12)
        Me.Text3.StylePriority.UseBackColor = False
        Me.Text3.StylePriority.UseTextAlignment = False
        Me.Text3.Text = "Membre (émetteur)"
        Me.Text3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text4
        '
        Me.Text4.BackColor = System.Drawing.Color.Transparent
        Me.Text4.BorderColor = System.Drawing.Color.Black
        Me.Text4.CanGrow = False
        Me.Text4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text4.ForeColor = System.Drawing.Color.Black
        Me.Text4.Location = New System.Drawing.Point(334, 6)
        Me.Text4.Name = "Text4"
        Me.Text4.Size = New System.Drawing.Size(165, 12)
        Me.Text4.StylePriority.UseBackColor = False
        Me.Text4.StylePriority.UseTextAlignment = False
        Me.Text4.Text = "Bénéficiaire"
        Me.Text4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text5
        '
        Me.Text5.BackColor = System.Drawing.Color.Transparent
        Me.Text5.BorderColor = System.Drawing.Color.Black
        Me.Text5.CanGrow = False
        Me.Text5.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text5.ForeColor = System.Drawing.Color.Black
        Me.Text5.Location = New System.Drawing.Point(709, 6)
        Me.Text5.Name = "Text5"
        Me.Text5.Size = New System.Drawing.Size(72, 12)
        Me.Text5.StylePriority.UseBackColor = False
        Me.Text5.StylePriority.UseTextAlignment = False
        Me.Text5.Text = "Montant"
        Me.Text5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'GroupFooter
        '
        Me.GroupFooter.BackColor = System.Drawing.Color.Transparent
        Me.GroupFooter.Height = 2
        Me.GroupFooter.Name = "GroupFooter"
        Me.GroupFooter.RepeatEveryPage = True
        Me.GroupFooter.StylePriority.UseBackColor = False
        '
        'PageHeader
        '
        Me.PageHeader.BackColor = System.Drawing.Color.Transparent
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDate, Me.XrPageInfo1})
        Me.PageHeader.Height = 25
        Me.PageHeader.Name = "PageHeader"
        Me.PageHeader.StylePriority.UseBackColor = False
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
        Me.XrPageInfo1.Size = New System.Drawing.Size(452, 17)
        Me.XrPageInfo1.StylePriority.UseFont = False
        Me.XrPageInfo1.StylePriority.UseTextAlignment = False
        Me.XrPageInfo1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblVIR_RS_BENEF
        '
        Me.lblVIR_RS_BENEF.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_RS_BENEF.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_RS_BENEF.CanGrow = False
        Me.lblVIR_RS_BENEF.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_RS_BENEF.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_RS_BENEF.Location = New System.Drawing.Point(334, 0)
        Me.lblVIR_RS_BENEF.Name = "lblVIR_RS_BENEF"
        Me.lblVIR_RS_BENEF.Size = New System.Drawing.Size(164, 15)
        Me.lblVIR_RS_BENEF.StylePriority.UseBackColor = False
        Me.lblVIR_RS_BENEF.StylePriority.UseTextAlignment = False
        Me.lblVIR_RS_BENEF.Text = "VIR_RS_BENEF"
        Me.lblVIR_RS_BENEF.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblVIR_RIB_MEMBRE
        '
        Me.lblVIR_RIB_MEMBRE.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_RIB_MEMBRE.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_RIB_MEMBRE.CanGrow = False
        Me.lblVIR_RIB_MEMBRE.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_RIB_MEMBRE.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_RIB_MEMBRE.Location = New System.Drawing.Point(180, 0)
        Me.lblVIR_RIB_MEMBRE.Name = "lblVIR_RIB_MEMBRE"
        Me.lblVIR_RIB_MEMBRE.Size = New System.Drawing.Size(149, 15)
        Me.lblVIR_RIB_MEMBRE.StylePriority.UseBackColor = False
        Me.lblVIR_RIB_MEMBRE.StylePriority.UseTextAlignment = False
        Me.lblVIR_RIB_MEMBRE.Text = "VIR_RIB_MEMBRE"
        Me.lblVIR_RIB_MEMBRE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblVIR_RIB_BENEF
        '
        Me.lblVIR_RIB_BENEF.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_RIB_BENEF.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_RIB_BENEF.CanGrow = False
        Me.lblVIR_RIB_BENEF.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_RIB_BENEF.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_RIB_BENEF.Location = New System.Drawing.Point(503, 0)
        Me.lblVIR_RIB_BENEF.Name = "lblVIR_RIB_BENEF"
        Me.lblVIR_RIB_BENEF.Size = New System.Drawing.Size(148, 15)
        Me.lblVIR_RIB_BENEF.StylePriority.UseBackColor = False
        Me.lblVIR_RIB_BENEF.StylePriority.UseTextAlignment = False
        Me.lblVIR_RIB_BENEF.Text = "VIR_RIB_BENEF"
        Me.lblVIR_RIB_BENEF.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblVIR_RS_MEMBRE
        '
        Me.lblVIR_RS_MEMBRE.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_RS_MEMBRE.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_RS_MEMBRE.CanGrow = False
        Me.lblVIR_RS_MEMBRE.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_RS_MEMBRE.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_RS_MEMBRE.Location = New System.Drawing.Point(6, 0)
        Me.lblVIR_RS_MEMBRE.Name = "lblVIR_RS_MEMBRE"
        Me.lblVIR_RS_MEMBRE.Size = New System.Drawing.Size(168, 15)
        Me.lblVIR_RS_MEMBRE.StylePriority.UseBackColor = False
        Me.lblVIR_RS_MEMBRE.StylePriority.UseTextAlignment = False
        Me.lblVIR_RS_MEMBRE.Text = "VIR_RS_MEMBRE"
        Me.lblVIR_RS_MEMBRE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageFooter
        '
        Me.PageFooter.BackColor = System.Drawing.Color.Transparent
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text26})
        Me.PageFooter.Height = 32
        Me.PageFooter.Name = "PageFooter"
        Me.PageFooter.StylePriority.UseBackColor = False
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
        Me.Text26.Size = New System.Drawing.Size(786, 15)
        Me.Text26.StylePriority.UseBackColor = False
        Me.Text26.Text = "TURBO Suite Entreprise v2"
        Me.Text26.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'GroupHeaderEntetes
        '
        Me.GroupHeaderEntetes.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text3, Me.Text5, Me.Text4, Me.Text6, Me.Text7, Me.XrLabel1})
        Me.GroupHeaderEntetes.Height = 34
        Me.GroupHeaderEntetes.Level = 1
        Me.GroupHeaderEntetes.Name = "GroupHeaderEntetes"
        Me.GroupHeaderEntetes.RepeatEveryPage = True
        '
        'XrLabel1
        '
        Me.XrLabel1.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel1.BorderColor = System.Drawing.Color.Black
        Me.XrLabel1.CanGrow = False
        Me.XrLabel1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel1.ForeColor = System.Drawing.Color.Black
        Me.XrLabel1.Location = New System.Drawing.Point(655, 6)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Size = New System.Drawing.Size(50, 12)
        Me.XrLabel1.StylePriority.UseBackColor = False
        Me.XrLabel1.StylePriority.UseTextAlignment = False
        Me.XrLabel1.Text = "Exécution"
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailReport
        '
        Me.DetailReport.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Details})
        Me.DetailReport.Level = 0
        Me.DetailReport.Name = "DetailReport"
        '
        'Details
        '
        Me.Details.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblVIR_RS_MEMBRE, Me.lblVIR_RIB_BENEF, Me.lblVIR_RIB_MEMBRE, Me.lblVIR_RS_BENEF, Me.lblVIR_MONTANT, Me.lblVIR_EXECUTION})
        Me.Details.Height = 17
        Me.Details.Name = "Details"
        '
        'lblVIR_MONTANT
        '
        Me.lblVIR_MONTANT.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_MONTANT.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_MONTANT.CanGrow = False
        Me.lblVIR_MONTANT.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_MONTANT.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_MONTANT.Location = New System.Drawing.Point(709, 0)
        Me.lblVIR_MONTANT.Name = "lblVIR_MONTANT"
        Me.lblVIR_MONTANT.Size = New System.Drawing.Size(72, 15)
        Me.lblVIR_MONTANT.StylePriority.UseBackColor = False
        Me.lblVIR_MONTANT.StylePriority.UseTextAlignment = False
        Me.lblVIR_MONTANT.Text = "VIR_MONTANT"
        Me.lblVIR_MONTANT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblVIR_EXECUTION
        '
        Me.lblVIR_EXECUTION.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_EXECUTION.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_EXECUTION.CanGrow = False
        Me.lblVIR_EXECUTION.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_EXECUTION.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_EXECUTION.Location = New System.Drawing.Point(655, 0)
        Me.lblVIR_EXECUTION.Name = "lblVIR_EXECUTION"
        Me.lblVIR_EXECUTION.Size = New System.Drawing.Size(50, 15)
        Me.lblVIR_EXECUTION.StylePriority.UseBackColor = False
        Me.lblVIR_EXECUTION.StylePriority.UseTextAlignment = False
        Me.lblVIR_EXECUTION.Text = "VIR_EXECUTION"
        Me.lblVIR_EXECUTION.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderDom
        '
        Me.GroupHeaderDom.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text2, Me.lblDateRemise, Me.Text15, Me.lblNombreTotal, Me.Text14, Me.lblReferenceRemise, Me.Text13, Me.lblTypeRemise, Me.Text12, Me.Text10, Me.lblNo_emetteur, Me.Text9, Me.lblRib, Me.Text8, Me.lblDomiciliation, Me.lblMontantTotal})
        Me.GroupHeaderDom.Height = 141
        Me.GroupHeaderDom.Level = 2
        Me.GroupHeaderDom.Name = "GroupHeaderDom"
        Me.GroupHeaderDom.RepeatEveryPage = True
        '
        'GroupHeaderFaxContact
        '
        Me.GroupHeaderFaxContact.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblFaxContact})
        Me.GroupHeaderFaxContact.Height = 13
        Me.GroupHeaderFaxContact.Level = 3
        Me.GroupHeaderFaxContact.Name = "GroupHeaderFaxContact"
        Me.GroupHeaderFaxContact.RepeatEveryPage = True
        '
        'GroupHeaderTelContact
        '
        Me.GroupHeaderTelContact.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTelContact})
        Me.GroupHeaderTelContact.Height = 13
        Me.GroupHeaderTelContact.Level = 4
        Me.GroupHeaderTelContact.Name = "GroupHeaderTelContact"
        Me.GroupHeaderTelContact.RepeatEveryPage = True
        '
        'GroupHeaderContact
        '
        Me.GroupHeaderContact.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblContact})
        Me.GroupHeaderContact.Height = 13
        Me.GroupHeaderContact.Level = 5
        Me.GroupHeaderContact.Name = "GroupHeaderContact"
        Me.GroupHeaderContact.RepeatEveryPage = True
        '
        'GroupHeaderRemettant
        '
        Me.GroupHeaderRemettant.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblNomSoc, Me.Text1})
        Me.GroupHeaderRemettant.Height = 13
        Me.GroupHeaderRemettant.Level = 6
        Me.GroupHeaderRemettant.Name = "GroupHeaderRemettant"
        Me.GroupHeaderRemettant.RepeatEveryPage = True
        '
        'GroupHeaderTitle
        '
        Me.GroupHeaderTitle.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTitre})
        Me.GroupHeaderTitle.Height = 33
        Me.GroupHeaderTitle.Level = 7
        Me.GroupHeaderTitle.Name = "GroupHeaderTitle"
        Me.GroupHeaderTitle.RepeatEveryPage = True
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.GroupFooter
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 2)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.GroupHeaderEntetes
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 31)
        Me.XrCrossBandBox1.Width = 786
        '
        'XrPageBreak1
        '
        Me.XrPageBreak1.Location = New System.Drawing.Point(0, 0)
        Me.XrPageBreak1.Name = "XrPageBreak1"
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
        Me.XrCrossBandBox2.EndBand = Me.GroupHeaderEntetes
        Me.XrCrossBandBox2.EndPoint = New System.Drawing.Point(0, 23)
        Me.XrCrossBandBox2.Name = "XrCrossBandBox2"
        Me.XrCrossBandBox2.StartBand = Me.GroupHeaderEntetes
        Me.XrCrossBandBox2.StartPoint = New System.Drawing.Point(0, 0)
        Me.XrCrossBandBox2.Width = 786
        '
        'XR_VMO_Remisevirements
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.GroupFooter, Me.PageHeader, Me.PageFooter, Me.GroupHeaderEntetes, Me.DetailReport, Me.GroupHeaderDom, Me.GroupHeaderFaxContact, Me.GroupHeaderTelContact, Me.GroupHeaderContact, Me.GroupHeaderRemettant, Me.GroupHeaderTitle, Me.DetailReportSautDePage})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1, Me.XrCrossBandBox2})
        Me.Margins = New System.Drawing.Printing.Margins(20, 20, 40, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.SnapToGrid = False
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblVIR_RS_BENEF As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_RIB_MEMBRE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_RIB_BENEF As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_RS_MEMBRE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTitre As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNomSoc As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblContact As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTelContact As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblFaxContact As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDomiciliation As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRib As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNo_emetteur As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTypeRemise As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblReferenceRemise As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNombreTotal As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text15 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDateRemise As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontantTotal As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents GroupHeaderEntetes As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents DetailReport As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Details As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents GroupHeaderDom As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderFaxContact As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderTelContact As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderContact As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderRemettant As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderTitle As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents Text26 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrPageBreak1 As DevExpress.XtraReports.UI.XRPageBreak
    Friend WithEvents DetailReportSautDePage As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailSautDePage As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_MONTANT As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_EXECUTION As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrCrossBandBox2 As DevExpress.XtraReports.UI.XRCrossBandBox
End Class
