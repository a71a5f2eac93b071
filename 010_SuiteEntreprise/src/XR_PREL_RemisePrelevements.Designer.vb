<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_PREL_RemisePrelevements
    Inherits DevExpress.XtraReports.UI.XtraReport

#Region " Form Dispose "
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
#End Region

    'Déclaration du composant requis pour le Win Form (Concepteur).
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Win Form (Concepteur).
    'Elle peut être modifiée à l'aide du Win Form (Concepteur).  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
#Region " Design Form "
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.Text1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblRemettant = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text18 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblContact = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text19 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTelContact = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text23 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblFax = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDomiciliation = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeaderDomiciliation = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.lblRib = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text8 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblEmetteur = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand()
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
        Me.Text11 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailReportSautDePage = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailSautDePage = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrPageBreak1 = New DevExpress.XtraReports.UI.XRPageBreak()
        Me.DetailReportOperation_1 = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailOperation_1 = New DevExpress.XtraReports.UI.DetailBand()
        Me.lblPRE_MONTANT = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPRE_AGENCE = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPRE_RS = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPRE_LIBELLE = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPRE_REF = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDEST_CODE = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeader_1 = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.lblCodeDestinataire = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrCrossBandBox2 = New DevExpress.XtraReports.UI.XRCrossBandBox()
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox()
        Me.XrCrossBandBox3 = New DevExpress.XtraReports.UI.XRCrossBandBox()
        Me.GroupHeader_0 = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.Text13 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblMontantDeLaRemiseEUR_1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblNombreDEuroprelevementsSEPA_1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text33 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDateDExecution_1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text34 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblReferenceRemise_1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text10 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTypeRemise = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text12 = New DevExpress.XtraReports.UI.XRLabel()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Height = 0
        Me.Detail.Name = "Detail"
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
        Me.Text1.Size = New System.Drawing.Size(175, 15)
        Me.Text1.StylePriority.UseBackColor = False
        Me.Text1.StylePriority.UseBorderColor = False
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
        Me.lblRemettant.Location = New System.Drawing.Point(175, 0)
        Me.lblRemettant.Name = "lblRemettant"
        Me.lblRemettant.Size = New System.Drawing.Size(492, 15)
        Me.lblRemettant.StylePriority.UseBackColor = False
        Me.lblRemettant.StylePriority.UseBorderColor = False
        Me.lblRemettant.Text = "Remettant"
        Me.lblRemettant.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text18
        '
        Me.Text18.BackColor = System.Drawing.Color.Transparent
        Me.Text18.BorderColor = System.Drawing.Color.Transparent
        Me.Text18.CanGrow = False
        Me.Text18.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text18.ForeColor = System.Drawing.Color.Black
        Me.Text18.Location = New System.Drawing.Point(175, 0)
        Me.Text18.Name = "Text18"
        Me.Text18.Size = New System.Drawing.Size(67, 15)
        Me.Text18.StylePriority.UseBackColor = False
        Me.Text18.StylePriority.UseBorderColor = False
        Me.Text18.Text = "Contact :"
        Me.Text18.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblContact
        '
        Me.lblContact.BackColor = System.Drawing.Color.Transparent
        Me.lblContact.BorderColor = System.Drawing.Color.Transparent
        Me.lblContact.CanGrow = False
        Me.lblContact.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblContact.ForeColor = System.Drawing.Color.Black
        Me.lblContact.Location = New System.Drawing.Point(242, 0)
        Me.lblContact.Name = "lblContact"
        Me.lblContact.Size = New System.Drawing.Size(425, 15)
        Me.lblContact.StylePriority.UseBackColor = False
        Me.lblContact.StylePriority.UseBorderColor = False
        Me.lblContact.Text = "Contact"
        Me.lblContact.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text19
        '
        Me.Text19.BackColor = System.Drawing.Color.Transparent
        Me.Text19.BorderColor = System.Drawing.Color.Transparent
        Me.Text19.CanGrow = False
        Me.Text19.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text19.ForeColor = System.Drawing.Color.Black
        Me.Text19.Location = New System.Drawing.Point(175, 0)
        Me.Text19.Name = "Text19"
        Me.Text19.Size = New System.Drawing.Size(67, 15)
        Me.Text19.StylePriority.UseBackColor = False
        Me.Text19.StylePriority.UseBorderColor = False
        Me.Text19.Text = "Tél. :"
        Me.Text19.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblTelContact
        '
        Me.lblTelContact.BackColor = System.Drawing.Color.Transparent
        Me.lblTelContact.BorderColor = System.Drawing.Color.Transparent
        Me.lblTelContact.CanGrow = False
        Me.lblTelContact.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblTelContact.ForeColor = System.Drawing.Color.Black
        Me.lblTelContact.Location = New System.Drawing.Point(242, 0)
        Me.lblTelContact.Name = "lblTelContact"
        Me.lblTelContact.Size = New System.Drawing.Size(425, 15)
        Me.lblTelContact.StylePriority.UseBackColor = False
        Me.lblTelContact.StylePriority.UseBorderColor = False
        Me.lblTelContact.Text = "Tél."
        Me.lblTelContact.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text23
        '
        Me.Text23.BackColor = System.Drawing.Color.Transparent
        Me.Text23.BorderColor = System.Drawing.Color.Transparent
        Me.Text23.CanGrow = False
        Me.Text23.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text23.ForeColor = System.Drawing.Color.Black
        Me.Text23.Location = New System.Drawing.Point(175, 0)
        Me.Text23.Name = "Text23"
        Me.Text23.Size = New System.Drawing.Size(67, 15)
        Me.Text23.StylePriority.UseBackColor = False
        Me.Text23.StylePriority.UseBorderColor = False
        Me.Text23.Text = "Fax :"
        Me.Text23.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblFax
        '
        Me.lblFax.BackColor = System.Drawing.Color.Transparent
        Me.lblFax.BorderColor = System.Drawing.Color.Transparent
        Me.lblFax.CanGrow = False
        Me.lblFax.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblFax.ForeColor = System.Drawing.Color.Black
        Me.lblFax.Location = New System.Drawing.Point(242, 0)
        Me.lblFax.Name = "lblFax"
        Me.lblFax.Size = New System.Drawing.Size(425, 15)
        Me.lblFax.StylePriority.UseBackColor = False
        Me.lblFax.StylePriority.UseBorderColor = False
        Me.lblFax.Text = "Fax"
        Me.lblFax.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        Me.Text2.Size = New System.Drawing.Size(175, 15)
        Me.Text2.StylePriority.UseBackColor = False
        Me.Text2.StylePriority.UseBorderColor = False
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
        Me.lblDomiciliation.Location = New System.Drawing.Point(175, 0)
        Me.lblDomiciliation.Name = "lblDomiciliation"
        Me.lblDomiciliation.Size = New System.Drawing.Size(492, 15)
        Me.lblDomiciliation.StylePriority.UseBackColor = False
        Me.lblDomiciliation.StylePriority.UseBorderColor = False
        Me.lblDomiciliation.Text = "Domiciliation"
        Me.lblDomiciliation.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderDomiciliation
        '
        Me.GroupHeaderDomiciliation.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text2, Me.lblDomiciliation, Me.lblRib, Me.Text9, Me.Text8, Me.lblEmetteur})
        Me.GroupHeaderDomiciliation.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.GroupHeaderDomiciliation.Height = 53
        Me.GroupHeaderDomiciliation.Level = 1
        Me.GroupHeaderDomiciliation.Name = "GroupHeaderDomiciliation"
        Me.GroupHeaderDomiciliation.RepeatEveryPage = True
        Me.GroupHeaderDomiciliation.StylePriority.UseFont = False
        '
        'lblRib
        '
        Me.lblRib.BackColor = System.Drawing.Color.Transparent
        Me.lblRib.BorderColor = System.Drawing.Color.Black
        Me.lblRib.CanGrow = False
        Me.lblRib.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblRib.ForeColor = System.Drawing.Color.Black
        Me.lblRib.Location = New System.Drawing.Point(175, 15)
        Me.lblRib.Name = "lblRib"
        Me.lblRib.Size = New System.Drawing.Size(492, 15)
        Me.lblRib.StylePriority.UseBackColor = False
        Me.lblRib.Text = "RIB"
        Me.lblRib.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text9
        '
        Me.Text9.BackColor = System.Drawing.Color.Transparent
        Me.Text9.BorderColor = System.Drawing.Color.Black
        Me.Text9.CanGrow = False
        Me.Text9.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text9.ForeColor = System.Drawing.Color.Black
        Me.Text9.Location = New System.Drawing.Point(0, 30)
        Me.Text9.Name = "Text9"
        Me.Text9.Size = New System.Drawing.Size(175, 15)
        Me.Text9.StylePriority.UseBackColor = False
        Me.Text9.Text = "N° émetteur :"
        Me.Text9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text8
        '
        Me.Text8.BackColor = System.Drawing.Color.Transparent
        Me.Text8.BorderColor = System.Drawing.Color.Black
        Me.Text8.CanGrow = False
        Me.Text8.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text8.ForeColor = System.Drawing.Color.Black
        Me.Text8.Location = New System.Drawing.Point(0, 15)
        Me.Text8.Name = "Text8"
        Me.Text8.Size = New System.Drawing.Size(175, 15)
        Me.Text8.StylePriority.UseBackColor = False
        Me.Text8.Text = "RIB :"
        Me.Text8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblEmetteur
        '
        Me.lblEmetteur.BackColor = System.Drawing.Color.Transparent
        Me.lblEmetteur.BorderColor = System.Drawing.Color.Black
        Me.lblEmetteur.CanGrow = False
        Me.lblEmetteur.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblEmetteur.ForeColor = System.Drawing.Color.Black
        Me.lblEmetteur.Location = New System.Drawing.Point(175, 30)
        Me.lblEmetteur.Name = "lblEmetteur"
        Me.lblEmetteur.Size = New System.Drawing.Size(492, 15)
        Me.lblEmetteur.StylePriority.UseBackColor = False
        Me.lblEmetteur.Text = "Emetteur"
        Me.lblEmetteur.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupFooter
        '
        Me.GroupFooter.Height = 2
        Me.GroupFooter.Level = 2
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
        Me.lblTitre.Borders = DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom Or DevExpress.XtraPrinting.BorderSide.Left
        Me.lblTitre.CanGrow = False
        Me.lblTitre.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitre.ForeColor = System.Drawing.Color.Black
        Me.lblTitre.Location = New System.Drawing.Point(0, 21)
        Me.lblTitre.Name = "lblTitre"
        Me.lblTitre.Size = New System.Drawing.Size(667, 33)
        Me.lblTitre.StylePriority.UseBackColor = False
        Me.lblTitre.StylePriority.UseBorders = False
        Me.lblTitre.StylePriority.UseForeColor = False
        Me.lblTitre.StylePriority.UseTextAlignment = False
        Me.lblTitre.Text = "Bordereau de remise en banque de Prélèvements strTitre"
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
        Me.Text31.Location = New System.Drawing.Point(0, 17)
        Me.Text31.Name = "Text31"
        Me.Text31.Size = New System.Drawing.Size(667, 15)
        Me.Text31.StylePriority.UseBorderColor = False
        Me.Text31.Text = "TURBO Suite Entreprise v2"
        Me.Text31.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'GroupHeaderFax
        '
        Me.GroupHeaderFax.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text23, Me.lblFax})
        Me.GroupHeaderFax.Height = 15
        Me.GroupHeaderFax.Level = 2
        Me.GroupHeaderFax.Name = "GroupHeaderFax"
        Me.GroupHeaderFax.RepeatEveryPage = True
        '
        'GroupHeaderTel
        '
        Me.GroupHeaderTel.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text19, Me.lblTelContact})
        Me.GroupHeaderTel.Height = 15
        Me.GroupHeaderTel.Level = 2
        Me.GroupHeaderTel.Name = "GroupHeaderTel"
        Me.GroupHeaderTel.RepeatEveryPage = True
        '
        'GroupHeaderContact
        '
        Me.GroupHeaderContact.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblContact, Me.Text18})
        Me.GroupHeaderContact.Height = 15
        Me.GroupHeaderContact.Level = 3
        Me.GroupHeaderContact.Name = "GroupHeaderContact"
        Me.GroupHeaderContact.RepeatEveryPage = True
        '
        'GroupHeaderRemettant
        '
        Me.GroupHeaderRemettant.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text1, Me.lblRemettant})
        Me.GroupHeaderRemettant.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeaderRemettant.Height = 15
        Me.GroupHeaderRemettant.Level = 4
        Me.GroupHeaderRemettant.Name = "GroupHeaderRemettant"
        Me.GroupHeaderRemettant.PageBreak = DevExpress.XtraReports.UI.PageBreak.BeforeBand
        Me.GroupHeaderRemettant.RepeatEveryPage = True
        '
        'Text11
        '
        Me.Text11.BackColor = System.Drawing.Color.Transparent
        Me.Text11.BorderColor = System.Drawing.Color.Black
        Me.Text11.CanGrow = False
        Me.Text11.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text11.ForeColor = System.Drawing.Color.Black
        Me.Text11.Location = New System.Drawing.Point(417, 19)
        Me.Text11.Name = "Text11"
        Me.Text11.Size = New System.Drawing.Size(246, 14)
        Me.Text11.StylePriority.UseBackColor = False
        Me.Text11.StylePriority.UseTextAlignment = False
        Me.Text11.Text = "Référence"
        Me.Text11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text5
        '
        Me.Text5.BackColor = System.Drawing.Color.Transparent
        Me.Text5.BorderColor = System.Drawing.Color.Black
        Me.Text5.CanGrow = False
        Me.Text5.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text5.ForeColor = System.Drawing.Color.Black
        Me.Text5.Location = New System.Drawing.Point(158, 19)
        Me.Text5.Name = "Text5"
        Me.Text5.Size = New System.Drawing.Size(258, 14)
        Me.Text5.StylePriority.UseBackColor = False
        Me.Text5.StylePriority.UseTextAlignment = False
        Me.Text5.Text = "Libellé"
        Me.Text5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text4
        '
        Me.Text4.BackColor = System.Drawing.Color.Transparent
        Me.Text4.BorderColor = System.Drawing.Color.Black
        Me.Text4.CanGrow = False
        Me.Text4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text4.ForeColor = System.Drawing.Color.Black
        Me.Text4.Location = New System.Drawing.Point(417, 4)
        Me.Text4.Name = "Text4"
        Me.Text4.Size = New System.Drawing.Size(158, 14)
        Me.Text4.StylePriority.UseBackColor = False
        Me.Text4.StylePriority.UseTextAlignment = False
        Me.Text4.Text = "RIB"
        Me.Text4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text3
        '
        Me.Text3.BackColor = System.Drawing.Color.Transparent
        Me.Text3.BorderColor = System.Drawing.Color.Black
        Me.Text3.CanGrow = False
        Me.Text3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text3.ForeColor = System.Drawing.Color.Black
        Me.Text3.Location = New System.Drawing.Point(8, 4)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(150, 14)
        Me.Text3.StylePriority.UseBackColor = False
        Me.Text3.StylePriority.UseTextAlignment = False
        Me.Text3.Text = "Destinataire"
        Me.Text3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text6
        '
        Me.Text6.BackColor = System.Drawing.Color.Transparent
        Me.Text6.BorderColor = System.Drawing.Color.Black
        Me.Text6.CanGrow = False
        Me.Text6.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text6.ForeColor = System.Drawing.Color.Black
        Me.Text6.Location = New System.Drawing.Point(158, 4)
        Me.Text6.Name = "Text6"
        Me.Text6.Size = New System.Drawing.Size(258, 14)
        Me.Text6.StylePriority.UseBackColor = False
        Me.Text6.StylePriority.UseTextAlignment = False
        Me.Text6.Text = "Domiciliation bancaire"
        Me.Text6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text7
        '
        Me.Text7.BackColor = System.Drawing.Color.Transparent
        Me.Text7.BorderColor = System.Drawing.Color.Black
        Me.Text7.CanGrow = False
        Me.Text7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text7.ForeColor = System.Drawing.Color.Black
        Me.Text7.Location = New System.Drawing.Point(575, 4)
        Me.Text7.Name = "Text7"
        Me.Text7.Size = New System.Drawing.Size(83, 14)
        Me.Text7.StylePriority.UseBackColor = False
        Me.Text7.StylePriority.UseTextAlignment = False
        Me.Text7.Text = "Montant "
        Me.Text7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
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
        'DetailReportOperation_1
        '
        Me.DetailReportOperation_1.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailOperation_1, Me.GroupHeader_1})
        Me.DetailReportOperation_1.Level = 0
        Me.DetailReportOperation_1.Name = "DetailReportOperation_1"
        '
        'DetailOperation_1
        '
        Me.DetailOperation_1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblPRE_MONTANT, Me.lblPRE_AGENCE, Me.lblPRE_RS, Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB, Me.lblPRE_LIBELLE, Me.lblPRE_REF, Me.lblDEST_CODE})
        Me.DetailOperation_1.Height = 34
        Me.DetailOperation_1.Name = "DetailOperation_1"
        '
        'lblPRE_MONTANT
        '
        Me.lblPRE_MONTANT.BackColor = System.Drawing.Color.Transparent
        Me.lblPRE_MONTANT.BorderColor = System.Drawing.Color.Black
        Me.lblPRE_MONTANT.CanGrow = False
        Me.lblPRE_MONTANT.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPRE_MONTANT.ForeColor = System.Drawing.Color.Black
        Me.lblPRE_MONTANT.Location = New System.Drawing.Point(575, 1)
        Me.lblPRE_MONTANT.Name = "lblPRE_MONTANT"
        Me.lblPRE_MONTANT.Size = New System.Drawing.Size(83, 15)
        Me.lblPRE_MONTANT.StylePriority.UseBackColor = False
        Me.lblPRE_MONTANT.StylePriority.UseTextAlignment = False
        Me.lblPRE_MONTANT.Text = "PRE_MONTANT"
        Me.lblPRE_MONTANT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblPRE_AGENCE
        '
        Me.lblPRE_AGENCE.BackColor = System.Drawing.Color.Transparent
        Me.lblPRE_AGENCE.BorderColor = System.Drawing.Color.Black
        Me.lblPRE_AGENCE.CanGrow = False
        Me.lblPRE_AGENCE.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPRE_AGENCE.ForeColor = System.Drawing.Color.Black
        Me.lblPRE_AGENCE.Location = New System.Drawing.Point(158, 1)
        Me.lblPRE_AGENCE.Name = "lblPRE_AGENCE"
        Me.lblPRE_AGENCE.Size = New System.Drawing.Size(258, 15)
        Me.lblPRE_AGENCE.StylePriority.UseBackColor = False
        Me.lblPRE_AGENCE.StylePriority.UseTextAlignment = False
        Me.lblPRE_AGENCE.Text = "PRE_AGENCE"
        Me.lblPRE_AGENCE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblPRE_RS
        '
        Me.lblPRE_RS.BackColor = System.Drawing.Color.Transparent
        Me.lblPRE_RS.BorderColor = System.Drawing.Color.Black
        Me.lblPRE_RS.CanGrow = False
        Me.lblPRE_RS.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPRE_RS.ForeColor = System.Drawing.Color.Black
        Me.lblPRE_RS.Location = New System.Drawing.Point(8, 1)
        Me.lblPRE_RS.Name = "lblPRE_RS"
        Me.lblPRE_RS.Size = New System.Drawing.Size(150, 15)
        Me.lblPRE_RS.StylePriority.UseBackColor = False
        Me.lblPRE_RS.StylePriority.UseTextAlignment = False
        Me.lblPRE_RS.Text = "PRE_RS"
        Me.lblPRE_RS.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB
        '
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB.BackColor = System.Drawing.Color.Transparent
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB.BorderColor = System.Drawing.Color.Black
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB.CanGrow = False
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB.ForeColor = System.Drawing.Color.Black
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB.Location = New System.Drawing.Point(417, 1)
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB.Name = "lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB"
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB.Size = New System.Drawing.Size(158, 15)
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB.StylePriority.UseBackColor = False
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB.StylePriority.UseTextAlignment = False
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB.Text = "PRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB"
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblPRE_LIBELLE
        '
        Me.lblPRE_LIBELLE.BackColor = System.Drawing.Color.Transparent
        Me.lblPRE_LIBELLE.BorderColor = System.Drawing.Color.Black
        Me.lblPRE_LIBELLE.CanGrow = False
        Me.lblPRE_LIBELLE.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPRE_LIBELLE.ForeColor = System.Drawing.Color.Black
        Me.lblPRE_LIBELLE.Location = New System.Drawing.Point(158, 17)
        Me.lblPRE_LIBELLE.Name = "lblPRE_LIBELLE"
        Me.lblPRE_LIBELLE.Size = New System.Drawing.Size(258, 15)
        Me.lblPRE_LIBELLE.StylePriority.UseBackColor = False
        Me.lblPRE_LIBELLE.StylePriority.UseTextAlignment = False
        Me.lblPRE_LIBELLE.Text = "PRE_LIBELLE"
        Me.lblPRE_LIBELLE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblPRE_REF
        '
        Me.lblPRE_REF.BackColor = System.Drawing.Color.Transparent
        Me.lblPRE_REF.BorderColor = System.Drawing.Color.Black
        Me.lblPRE_REF.CanGrow = False
        Me.lblPRE_REF.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPRE_REF.ForeColor = System.Drawing.Color.Black
        Me.lblPRE_REF.Location = New System.Drawing.Point(417, 17)
        Me.lblPRE_REF.Name = "lblPRE_REF"
        Me.lblPRE_REF.Size = New System.Drawing.Size(233, 15)
        Me.lblPRE_REF.StylePriority.UseBackColor = False
        Me.lblPRE_REF.StylePriority.UseTextAlignment = False
        Me.lblPRE_REF.Text = "PRE_REF"
        Me.lblPRE_REF.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDEST_CODE
        '
        Me.lblDEST_CODE.BackColor = System.Drawing.Color.Transparent
        Me.lblDEST_CODE.BorderColor = System.Drawing.Color.Black
        Me.lblDEST_CODE.CanGrow = False
        Me.lblDEST_CODE.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDEST_CODE.ForeColor = System.Drawing.Color.Black
        Me.lblDEST_CODE.Location = New System.Drawing.Point(8, 17)
        Me.lblDEST_CODE.Name = "lblDEST_CODE"
        Me.lblDEST_CODE.Size = New System.Drawing.Size(150, 15)
        Me.lblDEST_CODE.StylePriority.UseBackColor = False
        Me.lblDEST_CODE.StylePriority.UseTextAlignment = False
        Me.lblDEST_CODE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeader_1
        '
        Me.GroupHeader_1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text11, Me.Text5, Me.Text4, Me.Text3, Me.Text6, Me.Text7, Me.lblCodeDestinataire})
        Me.GroupHeader_1.Height = 53
        Me.GroupHeader_1.Name = "GroupHeader_1"
        Me.GroupHeader_1.RepeatEveryPage = True
        '
        'lblCodeDestinataire
        '
        Me.lblCodeDestinataire.BackColor = System.Drawing.Color.Transparent
        Me.lblCodeDestinataire.BorderColor = System.Drawing.Color.Black
        Me.lblCodeDestinataire.CanGrow = False
        Me.lblCodeDestinataire.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblCodeDestinataire.ForeColor = System.Drawing.Color.Black
        Me.lblCodeDestinataire.Location = New System.Drawing.Point(8, 19)
        Me.lblCodeDestinataire.Name = "lblCodeDestinataire"
        Me.lblCodeDestinataire.Size = New System.Drawing.Size(150, 14)
        Me.lblCodeDestinataire.StylePriority.UseBackColor = False
        Me.lblCodeDestinataire.StylePriority.UseTextAlignment = False
        Me.lblCodeDestinataire.Text = "Code destinataire"
        Me.lblCodeDestinataire.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrCrossBandBox2
        '
        Me.XrCrossBandBox2.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox2.BorderWidth = 1
        Me.XrCrossBandBox2.EndBand = Me.GroupHeader_1
        Me.XrCrossBandBox2.EndPoint = New System.Drawing.Point(0, 37)
        Me.XrCrossBandBox2.Name = "XrCrossBandBox2"
        Me.XrCrossBandBox2.StartBand = Me.GroupHeader_1
        Me.XrCrossBandBox2.StartPoint = New System.Drawing.Point(0, 0)
        Me.XrCrossBandBox2.Width = 666
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.GroupFooter
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 2)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.DetailOperation_1
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 0)
        Me.XrCrossBandBox1.Width = 667
        '
        'XrCrossBandBox3
        '
        Me.XrCrossBandBox3.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox3.BorderWidth = 1
        Me.XrCrossBandBox3.EndBand = Me.GroupFooter
        Me.XrCrossBandBox3.EndPoint = New System.Drawing.Point(0, 2)
        Me.XrCrossBandBox3.Name = "XrCrossBandBox3"
        Me.XrCrossBandBox3.StartBand = Me.GroupHeader_1
        Me.XrCrossBandBox3.StartPoint = New System.Drawing.Point(0, 49)
        Me.XrCrossBandBox3.Width = 667
        '
        'GroupHeader_0
        '
        Me.GroupHeader_0.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text13, Me.lblMontantDeLaRemiseEUR_1, Me.lblNombreDEuroprelevementsSEPA_1, Me.Text33, Me.lblDateDExecution_1, Me.Text34, Me.lblReferenceRemise_1, Me.Text10, Me.lblTypeRemise, Me.Text12})
        Me.GroupHeader_0.Height = 85
        Me.GroupHeader_0.Name = "GroupHeader_0"
        Me.GroupHeader_0.RepeatEveryPage = True
        '
        'Text13
        '
        Me.Text13.BackColor = System.Drawing.Color.Transparent
        Me.Text13.BorderColor = System.Drawing.Color.Transparent
        Me.Text13.CanGrow = False
        Me.Text13.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text13.ForeColor = System.Drawing.Color.Black
        Me.Text13.Location = New System.Drawing.Point(1, 21)
        Me.Text13.Name = "Text13"
        Me.Text13.Size = New System.Drawing.Size(175, 15)
        Me.Text13.StylePriority.UseBackColor = False
        Me.Text13.StylePriority.UseBorderColor = False
        Me.Text13.Text = "Référence remise :"
        Me.Text13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblMontantDeLaRemiseEUR_1
        '
        Me.lblMontantDeLaRemiseEUR_1.BackColor = System.Drawing.Color.Transparent
        Me.lblMontantDeLaRemiseEUR_1.BorderColor = System.Drawing.Color.Transparent
        Me.lblMontantDeLaRemiseEUR_1.CanGrow = False
        Me.lblMontantDeLaRemiseEUR_1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblMontantDeLaRemiseEUR_1.ForeColor = System.Drawing.Color.Black
        Me.lblMontantDeLaRemiseEUR_1.Location = New System.Drawing.Point(176, 65)
        Me.lblMontantDeLaRemiseEUR_1.Name = "lblMontantDeLaRemiseEUR_1"
        Me.lblMontantDeLaRemiseEUR_1.Size = New System.Drawing.Size(492, 15)
        Me.lblMontantDeLaRemiseEUR_1.StylePriority.UseBackColor = False
        Me.lblMontantDeLaRemiseEUR_1.StylePriority.UseBorderColor = False
        Me.lblMontantDeLaRemiseEUR_1.Text = "Montant de la remise (EUR)"
        Me.lblMontantDeLaRemiseEUR_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNombreDEuroprelevementsSEPA_1
        '
        Me.lblNombreDEuroprelevementsSEPA_1.BackColor = System.Drawing.Color.Transparent
        Me.lblNombreDEuroprelevementsSEPA_1.BorderColor = System.Drawing.Color.Transparent
        Me.lblNombreDEuroprelevementsSEPA_1.CanGrow = False
        Me.lblNombreDEuroprelevementsSEPA_1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNombreDEuroprelevementsSEPA_1.ForeColor = System.Drawing.Color.Black
        Me.lblNombreDEuroprelevementsSEPA_1.Location = New System.Drawing.Point(176, 49)
        Me.lblNombreDEuroprelevementsSEPA_1.Name = "lblNombreDEuroprelevementsSEPA_1"
        Me.lblNombreDEuroprelevementsSEPA_1.Size = New System.Drawing.Size(492, 15)
        Me.lblNombreDEuroprelevementsSEPA_1.StylePriority.UseBackColor = False
        Me.lblNombreDEuroprelevementsSEPA_1.StylePriority.UseBorderColor = False
        Me.lblNombreDEuroprelevementsSEPA_1.Text = "Nombre de prélèvements SEPA"
        Me.lblNombreDEuroprelevementsSEPA_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text33
        '
        Me.Text33.BackColor = System.Drawing.Color.Transparent
        Me.Text33.BorderColor = System.Drawing.Color.Transparent
        Me.Text33.CanGrow = False
        Me.Text33.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text33.ForeColor = System.Drawing.Color.Black
        Me.Text33.Location = New System.Drawing.Point(1, 49)
        Me.Text33.Name = "Text33"
        Me.Text33.Size = New System.Drawing.Size(175, 15)
        Me.Text33.StylePriority.UseBackColor = False
        Me.Text33.StylePriority.UseBorderColor = False
        Me.Text33.Text = "Nombre de prélèvements :"
        Me.Text33.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDateDExecution_1
        '
        Me.lblDateDExecution_1.BackColor = System.Drawing.Color.Transparent
        Me.lblDateDExecution_1.BorderColor = System.Drawing.Color.Transparent
        Me.lblDateDExecution_1.CanGrow = False
        Me.lblDateDExecution_1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDateDExecution_1.ForeColor = System.Drawing.Color.Black
        Me.lblDateDExecution_1.Location = New System.Drawing.Point(176, 6)
        Me.lblDateDExecution_1.Name = "lblDateDExecution_1"
        Me.lblDateDExecution_1.Size = New System.Drawing.Size(492, 15)
        Me.lblDateDExecution_1.StylePriority.UseBackColor = False
        Me.lblDateDExecution_1.StylePriority.UseBorderColor = False
        Me.lblDateDExecution_1.Text = "Date d'exécution"
        Me.lblDateDExecution_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text34
        '
        Me.Text34.BackColor = System.Drawing.Color.Transparent
        Me.Text34.BorderColor = System.Drawing.Color.Transparent
        Me.Text34.CanGrow = False
        Me.Text34.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text34.ForeColor = System.Drawing.Color.Black
        Me.Text34.Location = New System.Drawing.Point(1, 65)
        Me.Text34.Name = "Text34"
        Me.Text34.Size = New System.Drawing.Size(175, 15)
        Me.Text34.StylePriority.UseBackColor = False
        Me.Text34.StylePriority.UseBorderColor = False
        Me.Text34.Text = "Montant de la remise (EUR) :"
        Me.Text34.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblReferenceRemise_1
        '
        Me.lblReferenceRemise_1.BackColor = System.Drawing.Color.Transparent
        Me.lblReferenceRemise_1.BorderColor = System.Drawing.Color.Transparent
        Me.lblReferenceRemise_1.CanGrow = False
        Me.lblReferenceRemise_1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblReferenceRemise_1.ForeColor = System.Drawing.Color.Black
        Me.lblReferenceRemise_1.Location = New System.Drawing.Point(176, 21)
        Me.lblReferenceRemise_1.Name = "lblReferenceRemise_1"
        Me.lblReferenceRemise_1.Size = New System.Drawing.Size(492, 15)
        Me.lblReferenceRemise_1.StylePriority.UseBackColor = False
        Me.lblReferenceRemise_1.StylePriority.UseBorderColor = False
        Me.lblReferenceRemise_1.Text = "Référence remise"
        Me.lblReferenceRemise_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text10
        '
        Me.Text10.BackColor = System.Drawing.Color.Transparent
        Me.Text10.BorderColor = System.Drawing.Color.Transparent
        Me.Text10.CanGrow = False
        Me.Text10.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text10.ForeColor = System.Drawing.Color.Black
        Me.Text10.Location = New System.Drawing.Point(1, 6)
        Me.Text10.Name = "Text10"
        Me.Text10.Size = New System.Drawing.Size(175, 15)
        Me.Text10.StylePriority.UseBackColor = False
        Me.Text10.StylePriority.UseBorderColor = False
        Me.Text10.Text = "Date d'exécution :"
        Me.Text10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblTypeRemise
        '
        Me.lblTypeRemise.BackColor = System.Drawing.Color.Transparent
        Me.lblTypeRemise.BorderColor = System.Drawing.Color.Black
        Me.lblTypeRemise.CanGrow = False
        Me.lblTypeRemise.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblTypeRemise.ForeColor = System.Drawing.Color.Black
        Me.lblTypeRemise.Location = New System.Drawing.Point(176, 36)
        Me.lblTypeRemise.Name = "lblTypeRemise"
        Me.lblTypeRemise.Size = New System.Drawing.Size(492, 12)
        Me.lblTypeRemise.StylePriority.UseBackColor = False
        Me.lblTypeRemise.Text = "TypeRemise"
        Me.lblTypeRemise.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text12
        '
        Me.Text12.BackColor = System.Drawing.Color.Transparent
        Me.Text12.BorderColor = System.Drawing.Color.Black
        Me.Text12.CanGrow = False
        Me.Text12.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text12.ForeColor = System.Drawing.Color.Black
        Me.Text12.Location = New System.Drawing.Point(0, 36)
        Me.Text12.Name = "Text12"
        Me.Text12.Size = New System.Drawing.Size(175, 12)
        Me.Text12.StylePriority.UseBackColor = False
        Me.Text12.Text = "Type de remise :"
        Me.Text12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XR_PREL_RemisePrelevements
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.GroupHeaderDomiciliation, Me.GroupFooter, Me.PageHeader, Me.PageFooter, Me.GroupHeaderFax, Me.GroupHeaderTel, Me.GroupHeaderContact, Me.GroupHeaderRemettant, Me.DetailReportSautDePage, Me.DetailReportOperation_1, Me.GroupHeader_0})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox2, Me.XrCrossBandBox3})
        Me.Margins = New System.Drawing.Printing.Margins(79, 80, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.SnapToGrid = False
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents Text1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRemettant As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text18 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblContact As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text19 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTelContact As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text23 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblFax As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDomiciliation As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderDomiciliation As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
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
    Friend WithEvents DetailReportSautDePage As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailSautDePage As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrPageBreak1 As DevExpress.XtraReports.UI.XRPageBreak
    Friend WithEvents DetailReportOperation_1 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailOperation_1 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblRib As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEmetteur As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPRE_MONTANT As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPRE_AGENCE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPRE_RS As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeader_1 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents lblPRE_LIBELLE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPRE_REF As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDEST_CODE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCodeDestinataire As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrCrossBandBox2 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox3 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents GroupHeader_0 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents Text13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontantDeLaRemiseEUR_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNombreDEuroprelevementsSEPA_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text33 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDateDExecution_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text34 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblReferenceRemise_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTypeRemise As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text12 As DevExpress.XtraReports.UI.XRLabel
#End Region

End Class
