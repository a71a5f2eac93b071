<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_VIREUR_BeneficiairesDetail
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Component overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Designer
    Private components As System.ComponentModel.IContainer

    ' NOTE: The following procedure is required by the component designer
    ' It can be modified using the component designer. 
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.Text6 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrControl3 = New DevExpress.XtraReports.UI.XRControl
        Me.GroupHeaderBeneficiaire = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.Text8 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBENEF_CODEPAYS = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBENEF_IDNAT = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBENEF_TEL = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBENEF_RS = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBENEF_CODE = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAdresse = New DevExpress.XtraReports.UI.XRLabel
        Me.Text5 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text4 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text3 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text2 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrControl1 = New DevExpress.XtraReports.UI.XRControl
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.XrControl7 = New DevExpress.XtraReports.UI.XRControl
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.lblNomSoc = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTitre = New DevExpress.XtraReports.UI.XRLabel
        Me.Box2 = New DevExpress.XtraReports.UI.XRControl
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.Text12 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailCompteHeader = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailCompte = New DevExpress.XtraReports.UI.DetailBand
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblIban = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBQE_BIC = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBQE_CODEPAYS = New DevExpress.XtraReports.UI.XRLabel
        Me.Text18 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text17 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBQE_NOM = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDOB_AGENCE = New DevExpress.XtraReports.UI.XRLabel
        Me.Text13 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text16 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrControl2 = New DevExpress.XtraReports.UI.XRControl
        Me.DetailGroupeHeader = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailGroupe = New DevExpress.XtraReports.UI.DetailBand
        Me.lblBENEF_REPERE = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBENEF_MONTANT = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAuto = New DevExpress.XtraReports.UI.XRLabel
        Me.XrControl4 = New DevExpress.XtraReports.UI.XRControl
        Me.DetailNoGroupeHeader = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailNoGroupe = New DevExpress.XtraReports.UI.DetailBand
        Me.XrControl5 = New DevExpress.XtraReports.UI.XRControl
        Me.Text14 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailNoCompteHeader = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailNoCompte = New DevExpress.XtraReports.UI.DetailBand
        Me.XrControl6 = New DevExpress.XtraReports.UI.XRControl
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderCompte = New DevExpress.XtraReports.UI.GroupHeaderBand
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Height = 0
        Me.Detail.Name = "Detail"
        '
        'Text6
        '
        Me.Text6.BackColor = System.Drawing.Color.White
        Me.Text6.BorderColor = System.Drawing.Color.Black
        Me.Text6.CanGrow = False
        Me.Text6.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Text6.ForeColor = System.Drawing.Color.Black
        Me.Text6.Location = New System.Drawing.Point(17, 0)
        Me.Text6.Name = "Text6"
        Me.Text6.Size = New System.Drawing.Size(317, 16)
        Me.Text6.StylePriority.UseBackColor = False
        Me.Text6.Text = "COMPTE(S) BANCAIRE(S)"
        Me.Text6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrControl3
        '
        Me.XrControl3.BackColor = System.Drawing.Color.Transparent
        Me.XrControl3.BorderColor = System.Drawing.Color.Black
        Me.XrControl3.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrControl3.Location = New System.Drawing.Point(0, 8)
        Me.XrControl3.Name = "XrControl3"
        Me.XrControl3.Size = New System.Drawing.Size(667, 8)
        Me.XrControl3.StylePriority.UseBackColor = False
        Me.XrControl3.StylePriority.UseBorders = False
        Me.XrControl3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderBeneficiaire
        '
        Me.GroupHeaderBeneficiaire.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text8, Me.lblBENEF_CODEPAYS, Me.XrLabel3, Me.lblBENEF_IDNAT, Me.XrLabel4, Me.lblBENEF_TEL, Me.lblBENEF_RS, Me.lblBENEF_CODE, Me.lblAdresse, Me.Text5, Me.Text4, Me.Text3, Me.Text2, Me.XrControl1})
        Me.GroupHeaderBeneficiaire.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("BENEF_CODE", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeaderBeneficiaire.Height = 204
        Me.GroupHeaderBeneficiaire.Level = 1
        Me.GroupHeaderBeneficiaire.Name = "GroupHeaderBeneficiaire"
        '
        'Text8
        '
        Me.Text8.BackColor = System.Drawing.Color.White
        Me.Text8.BorderColor = System.Drawing.Color.Black
        Me.Text8.CanGrow = False
        Me.Text8.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Text8.ForeColor = System.Drawing.Color.Black
        Me.Text8.Location = New System.Drawing.Point(17, 8)
        Me.Text8.Name = "Text8"
        Me.Text8.Size = New System.Drawing.Size(317, 17)
        Me.Text8.StylePriority.UseBackColor = False
        Me.Text8.Text = "BENEFICIAIRE"
        Me.Text8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBENEF_CODEPAYS
        '
        Me.lblBENEF_CODEPAYS.BackColor = System.Drawing.Color.Transparent
        Me.lblBENEF_CODEPAYS.BorderColor = System.Drawing.Color.Black
        Me.lblBENEF_CODEPAYS.CanGrow = False
        Me.lblBENEF_CODEPAYS.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblBENEF_CODEPAYS.ForeColor = System.Drawing.Color.Black
        Me.lblBENEF_CODEPAYS.Location = New System.Drawing.Point(125, 83)
        Me.lblBENEF_CODEPAYS.Name = "lblBENEF_CODEPAYS"
        Me.lblBENEF_CODEPAYS.Size = New System.Drawing.Size(542, 17)
        Me.lblBENEF_CODEPAYS.StylePriority.UseBackColor = False
        Me.lblBENEF_CODEPAYS.Text = "BENEF_CODEPAYS"
        Me.lblBENEF_CODEPAYS.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel3
        '
        Me.XrLabel3.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel3.BorderColor = System.Drawing.Color.Black
        Me.XrLabel3.CanGrow = False
        Me.XrLabel3.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.XrLabel3.ForeColor = System.Drawing.Color.Black
        Me.XrLabel3.Location = New System.Drawing.Point(17, 83)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Size = New System.Drawing.Size(108, 17)
        Me.XrLabel3.StylePriority.UseBackColor = False
        Me.XrLabel3.Text = "Code Pays : "
        Me.XrLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBENEF_IDNAT
        '
        Me.lblBENEF_IDNAT.BackColor = System.Drawing.Color.Transparent
        Me.lblBENEF_IDNAT.BorderColor = System.Drawing.Color.Black
        Me.lblBENEF_IDNAT.CanGrow = False
        Me.lblBENEF_IDNAT.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblBENEF_IDNAT.ForeColor = System.Drawing.Color.Black
        Me.lblBENEF_IDNAT.Location = New System.Drawing.Point(125, 67)
        Me.lblBENEF_IDNAT.Name = "lblBENEF_IDNAT"
        Me.lblBENEF_IDNAT.Size = New System.Drawing.Size(542, 17)
        Me.lblBENEF_IDNAT.StylePriority.UseBackColor = False
        Me.lblBENEF_IDNAT.Text = "BENEF_IDNAT"
        Me.lblBENEF_IDNAT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel4
        '
        Me.XrLabel4.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel4.BorderColor = System.Drawing.Color.Black
        Me.XrLabel4.CanGrow = False
        Me.XrLabel4.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.XrLabel4.ForeColor = System.Drawing.Color.Black
        Me.XrLabel4.Location = New System.Drawing.Point(17, 67)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Size = New System.Drawing.Size(108, 17)
        Me.XrLabel4.StylePriority.UseBackColor = False
        Me.XrLabel4.Text = "ID National : "
        Me.XrLabel4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBENEF_TEL
        '
        Me.lblBENEF_TEL.BackColor = System.Drawing.Color.Transparent
        Me.lblBENEF_TEL.BorderColor = System.Drawing.Color.Black
        Me.lblBENEF_TEL.CanGrow = False
        Me.lblBENEF_TEL.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblBENEF_TEL.ForeColor = System.Drawing.Color.Black
        Me.lblBENEF_TEL.Location = New System.Drawing.Point(125, 158)
        Me.lblBENEF_TEL.Name = "lblBENEF_TEL"
        Me.lblBENEF_TEL.Size = New System.Drawing.Size(542, 17)
        Me.lblBENEF_TEL.StylePriority.UseBackColor = False
        Me.lblBENEF_TEL.Text = "BENEF_TEL"
        Me.lblBENEF_TEL.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBENEF_RS
        '
        Me.lblBENEF_RS.BackColor = System.Drawing.Color.Transparent
        Me.lblBENEF_RS.BorderColor = System.Drawing.Color.Black
        Me.lblBENEF_RS.CanGrow = False
        Me.lblBENEF_RS.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblBENEF_RS.ForeColor = System.Drawing.Color.Black
        Me.lblBENEF_RS.Location = New System.Drawing.Point(125, 50)
        Me.lblBENEF_RS.Name = "lblBENEF_RS"
        Me.lblBENEF_RS.Size = New System.Drawing.Size(542, 17)
        Me.lblBENEF_RS.StylePriority.UseBackColor = False
        Me.lblBENEF_RS.Text = "BENEF_RS"
        Me.lblBENEF_RS.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBENEF_CODE
        '
        Me.lblBENEF_CODE.BackColor = System.Drawing.Color.Transparent
        Me.lblBENEF_CODE.BorderColor = System.Drawing.Color.Black
        Me.lblBENEF_CODE.CanGrow = False
        Me.lblBENEF_CODE.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblBENEF_CODE.ForeColor = System.Drawing.Color.Black
        Me.lblBENEF_CODE.Location = New System.Drawing.Point(125, 33)
        Me.lblBENEF_CODE.Name = "lblBENEF_CODE"
        Me.lblBENEF_CODE.Size = New System.Drawing.Size(542, 17)
        Me.lblBENEF_CODE.StylePriority.UseBackColor = False
        Me.lblBENEF_CODE.Text = "BENEF_CODE"
        Me.lblBENEF_CODE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblAdresse
        '
        Me.lblAdresse.BackColor = System.Drawing.Color.Transparent
        Me.lblAdresse.BorderColor = System.Drawing.Color.Black
        Me.lblAdresse.CanGrow = False
        Me.lblAdresse.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblAdresse.ForeColor = System.Drawing.Color.Black
        Me.lblAdresse.Location = New System.Drawing.Point(125, 100)
        Me.lblAdresse.Name = "lblAdresse"
        Me.lblAdresse.Size = New System.Drawing.Size(542, 58)
        Me.lblAdresse.StylePriority.UseBackColor = False
        Me.lblAdresse.Text = "Adresse"
        Me.lblAdresse.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text5
        '
        Me.Text5.BackColor = System.Drawing.Color.Transparent
        Me.Text5.BorderColor = System.Drawing.Color.Black
        Me.Text5.CanGrow = False
        Me.Text5.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text5.ForeColor = System.Drawing.Color.Black
        Me.Text5.Location = New System.Drawing.Point(17, 158)
        Me.Text5.Name = "Text5"
        Me.Text5.Size = New System.Drawing.Size(108, 17)
        Me.Text5.StylePriority.UseBackColor = False
        Me.Text5.Text = "Téléphone : "
        Me.Text5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        Me.Text4.Size = New System.Drawing.Size(108, 17)
        Me.Text4.StylePriority.UseBackColor = False
        Me.Text4.Text = "Adresse : "
        Me.Text4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text3
        '
        Me.Text3.BackColor = System.Drawing.Color.Transparent
        Me.Text3.BorderColor = System.Drawing.Color.Black
        Me.Text3.CanGrow = False
        Me.Text3.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text3.ForeColor = System.Drawing.Color.Black
        Me.Text3.Location = New System.Drawing.Point(17, 50)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(108, 17)
        Me.Text3.StylePriority.UseBackColor = False
        Me.Text3.Text = "Raison sociale : "
        Me.Text3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text2
        '
        Me.Text2.BackColor = System.Drawing.Color.Transparent
        Me.Text2.BorderColor = System.Drawing.Color.Black
        Me.Text2.CanGrow = False
        Me.Text2.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text2.ForeColor = System.Drawing.Color.Black
        Me.Text2.Location = New System.Drawing.Point(17, 33)
        Me.Text2.Name = "Text2"
        Me.Text2.Size = New System.Drawing.Size(108, 17)
        Me.Text2.StylePriority.UseBackColor = False
        Me.Text2.Text = "Code bénéficiaire : "
        Me.Text2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrControl1
        '
        Me.XrControl1.BackColor = System.Drawing.Color.Transparent
        Me.XrControl1.BorderColor = System.Drawing.Color.Black
        Me.XrControl1.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.XrControl1.Location = New System.Drawing.Point(0, 17)
        Me.XrControl1.Name = "XrControl1"
        Me.XrControl1.Size = New System.Drawing.Size(667, 175)
        Me.XrControl1.StylePriority.UseBackColor = False
        Me.XrControl1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupFooter
        '
        Me.GroupFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrControl7})
        Me.GroupFooter.Height = 8
        Me.GroupFooter.Level = 1
        Me.GroupFooter.Name = "GroupFooter"
        Me.GroupFooter.RepeatEveryPage = True
        '
        'XrControl7
        '
        Me.XrControl7.BackColor = System.Drawing.Color.Transparent
        Me.XrControl7.BorderColor = System.Drawing.Color.Black
        Me.XrControl7.Borders = CType((DevExpress.XtraPrinting.BorderSide.Bottom Or DevExpress.XtraPrinting.BorderSide.Left) _
                    Or DevExpress.XtraPrinting.BorderSide.Right, DevExpress.XtraPrinting.BorderSide)
        Me.XrControl7.Location = New System.Drawing.Point(0, 0)
        Me.XrControl7.Name = "XrControl7"
        Me.XrControl7.Size = New System.Drawing.Size(667, 8)
        Me.XrControl7.StylePriority.UseBackColor = False
        Me.XrControl7.StylePriority.UseBorders = False
        Me.XrControl7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDate, Me.XrPageInfo1, Me.lblNomSoc, Me.lblTitre, Me.Box2})
        Me.PageHeader.Height = 85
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
        'lblNomSoc
        '
        Me.lblNomSoc.BackColor = System.Drawing.Color.Transparent
        Me.lblNomSoc.BorderColor = System.Drawing.Color.Black
        Me.lblNomSoc.CanGrow = False
        Me.lblNomSoc.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblNomSoc.ForeColor = System.Drawing.Color.Black
        Me.lblNomSoc.Location = New System.Drawing.Point(0, 50)
        Me.lblNomSoc.Name = "lblNomSoc"
        Me.lblNomSoc.Size = New System.Drawing.Size(667, 25)
        Me.lblNomSoc.StylePriority.UseBackColor = False
        Me.lblNomSoc.StylePriority.UseTextAlignment = False
        Me.lblNomSoc.Text = "lblNomSoc"
        Me.lblNomSoc.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblTitre
        '
        Me.lblTitre.BackColor = System.Drawing.Color.Transparent
        Me.lblTitre.BorderColor = System.Drawing.Color.Black
        Me.lblTitre.CanGrow = False
        Me.lblTitre.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitre.ForeColor = System.Drawing.Color.Black
        Me.lblTitre.Location = New System.Drawing.Point(0, 25)
        Me.lblTitre.Name = "lblTitre"
        Me.lblTitre.Size = New System.Drawing.Size(667, 25)
        Me.lblTitre.StylePriority.UseBackColor = False
        Me.lblTitre.StylePriority.UseTextAlignment = False
        Me.lblTitre.Text = "Détail du bénéficiaire européen : BENEF_CODE"
        Me.lblTitre.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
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
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text12})
        Me.PageFooter.Height = 32
        Me.PageFooter.Name = "PageFooter"
        '
        'Text12
        '
        Me.Text12.BackColor = System.Drawing.Color.Transparent
        Me.Text12.BorderColor = System.Drawing.Color.Black
        Me.Text12.CanGrow = False
        Me.Text12.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text12.ForeColor = System.Drawing.Color.Black
        Me.Text12.Location = New System.Drawing.Point(0, 17)
        Me.Text12.Name = "Text12"
        Me.Text12.Size = New System.Drawing.Size(667, 15)
        Me.Text12.StylePriority.UseBackColor = False
        Me.Text12.Text = "TURBO Suite Entreprise v2"
        Me.Text12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'DetailCompteHeader
        '
        Me.DetailCompteHeader.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailCompte, Me.DetailGroupeHeader, Me.DetailNoGroupeHeader})
        Me.DetailCompteHeader.Level = 0
        Me.DetailCompteHeader.Name = "DetailCompteHeader"
        '
        'DetailCompte
        '
        Me.DetailCompte.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel2, Me.lblIban, Me.lblBQE_BIC, Me.lblBQE_CODEPAYS, Me.Text18, Me.Text17, Me.lblBQE_NOM, Me.XrLabel5, Me.lblDOB_AGENCE, Me.Text13, Me.Text16, Me.XrControl2})
        Me.DetailCompte.Height = 125
        Me.DetailCompte.Name = "DetailCompte"
        '
        'XrLabel2
        '
        Me.XrLabel2.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel2.BorderColor = System.Drawing.Color.Black
        Me.XrLabel2.CanGrow = False
        Me.XrLabel2.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.XrLabel2.ForeColor = System.Drawing.Color.Black
        Me.XrLabel2.Location = New System.Drawing.Point(33, 100)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Size = New System.Drawing.Size(633, 17)
        Me.XrLabel2.StylePriority.UseBackColor = False
        Me.XrLabel2.StylePriority.UseFont = False
        Me.XrLabel2.Text = "Groupe(s) associé(s) :"
        Me.XrLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblIban
        '
        Me.lblIban.BackColor = System.Drawing.Color.Transparent
        Me.lblIban.BorderColor = System.Drawing.Color.Black
        Me.lblIban.CanGrow = False
        Me.lblIban.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblIban.ForeColor = System.Drawing.Color.Black
        Me.lblIban.Location = New System.Drawing.Point(100, 75)
        Me.lblIban.Name = "lblIban"
        Me.lblIban.Size = New System.Drawing.Size(567, 17)
        Me.lblIban.StylePriority.UseBackColor = False
        Me.lblIban.Text = "Iban"
        Me.lblIban.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBQE_BIC
        '
        Me.lblBQE_BIC.BackColor = System.Drawing.Color.Transparent
        Me.lblBQE_BIC.BorderColor = System.Drawing.Color.Black
        Me.lblBQE_BIC.CanGrow = False
        Me.lblBQE_BIC.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblBQE_BIC.ForeColor = System.Drawing.Color.Black
        Me.lblBQE_BIC.Location = New System.Drawing.Point(225, 58)
        Me.lblBQE_BIC.Name = "lblBQE_BIC"
        Me.lblBQE_BIC.Size = New System.Drawing.Size(442, 17)
        Me.lblBQE_BIC.StylePriority.UseBackColor = False
        Me.lblBQE_BIC.Text = "BQE_BIC"
        Me.lblBQE_BIC.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBQE_CODEPAYS
        '
        Me.lblBQE_CODEPAYS.BackColor = System.Drawing.Color.Transparent
        Me.lblBQE_CODEPAYS.BorderColor = System.Drawing.Color.Black
        Me.lblBQE_CODEPAYS.CanGrow = False
        Me.lblBQE_CODEPAYS.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblBQE_CODEPAYS.ForeColor = System.Drawing.Color.Black
        Me.lblBQE_CODEPAYS.Location = New System.Drawing.Point(225, 42)
        Me.lblBQE_CODEPAYS.Name = "lblBQE_CODEPAYS"
        Me.lblBQE_CODEPAYS.Size = New System.Drawing.Size(442, 17)
        Me.lblBQE_CODEPAYS.StylePriority.UseBackColor = False
        Me.lblBQE_CODEPAYS.Text = "BQE_CODEPAYS"
        Me.lblBQE_CODEPAYS.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text18
        '
        Me.Text18.BackColor = System.Drawing.Color.Transparent
        Me.Text18.BorderColor = System.Drawing.Color.Black
        Me.Text18.CanGrow = False
        Me.Text18.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text18.ForeColor = System.Drawing.Color.Black
        Me.Text18.Location = New System.Drawing.Point(100, 58)
        Me.Text18.Name = "Text18"
        Me.Text18.Size = New System.Drawing.Size(125, 17)
        Me.Text18.StylePriority.UseBackColor = False
        Me.Text18.Text = "Code BIC : "
        Me.Text18.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text17
        '
        Me.Text17.BackColor = System.Drawing.Color.Transparent
        Me.Text17.BorderColor = System.Drawing.Color.Black
        Me.Text17.CanGrow = False
        Me.Text17.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text17.ForeColor = System.Drawing.Color.Black
        Me.Text17.Location = New System.Drawing.Point(100, 42)
        Me.Text17.Name = "Text17"
        Me.Text17.Size = New System.Drawing.Size(125, 17)
        Me.Text17.StylePriority.UseBackColor = False
        Me.Text17.Text = "Code Pays Banque : "
        Me.Text17.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBQE_NOM
        '
        Me.lblBQE_NOM.BackColor = System.Drawing.Color.Transparent
        Me.lblBQE_NOM.BorderColor = System.Drawing.Color.Black
        Me.lblBQE_NOM.CanGrow = False
        Me.lblBQE_NOM.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblBQE_NOM.ForeColor = System.Drawing.Color.Black
        Me.lblBQE_NOM.Location = New System.Drawing.Point(100, 25)
        Me.lblBQE_NOM.Name = "lblBQE_NOM"
        Me.lblBQE_NOM.Size = New System.Drawing.Size(567, 17)
        Me.lblBQE_NOM.StylePriority.UseBackColor = False
        Me.lblBQE_NOM.Text = "BQE_NOM"
        Me.lblBQE_NOM.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel5
        '
        Me.XrLabel5.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel5.BorderColor = System.Drawing.Color.Black
        Me.XrLabel5.CanGrow = False
        Me.XrLabel5.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.XrLabel5.ForeColor = System.Drawing.Color.Black
        Me.XrLabel5.Location = New System.Drawing.Point(17, 25)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.Size = New System.Drawing.Size(83, 17)
        Me.XrLabel5.StylePriority.UseBackColor = False
        Me.XrLabel5.Text = "Banque : "
        Me.XrLabel5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDOB_AGENCE
        '
        Me.lblDOB_AGENCE.BackColor = System.Drawing.Color.Transparent
        Me.lblDOB_AGENCE.BorderColor = System.Drawing.Color.Black
        Me.lblDOB_AGENCE.CanGrow = False
        Me.lblDOB_AGENCE.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblDOB_AGENCE.ForeColor = System.Drawing.Color.Black
        Me.lblDOB_AGENCE.Location = New System.Drawing.Point(100, 8)
        Me.lblDOB_AGENCE.Name = "lblDOB_AGENCE"
        Me.lblDOB_AGENCE.Size = New System.Drawing.Size(567, 17)
        Me.lblDOB_AGENCE.StylePriority.UseBackColor = False
        Me.lblDOB_AGENCE.Text = "DOB_AGENCE"
        Me.lblDOB_AGENCE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text13
        '
        Me.Text13.BackColor = System.Drawing.Color.Transparent
        Me.Text13.BorderColor = System.Drawing.Color.Black
        Me.Text13.CanGrow = False
        Me.Text13.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text13.ForeColor = System.Drawing.Color.Black
        Me.Text13.Location = New System.Drawing.Point(17, 75)
        Me.Text13.Name = "Text13"
        Me.Text13.Size = New System.Drawing.Size(83, 17)
        Me.Text13.StylePriority.UseBackColor = False
        Me.Text13.Text = "IBAN :"
        Me.Text13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text16
        '
        Me.Text16.BackColor = System.Drawing.Color.Transparent
        Me.Text16.BorderColor = System.Drawing.Color.Black
        Me.Text16.CanGrow = False
        Me.Text16.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text16.ForeColor = System.Drawing.Color.Black
        Me.Text16.Location = New System.Drawing.Point(17, 8)
        Me.Text16.Name = "Text16"
        Me.Text16.Size = New System.Drawing.Size(83, 17)
        Me.Text16.StylePriority.UseBackColor = False
        Me.Text16.Text = "Libellé : "
        Me.Text16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrControl2
        '
        Me.XrControl2.BackColor = System.Drawing.Color.Transparent
        Me.XrControl2.BorderColor = System.Drawing.Color.Black
        Me.XrControl2.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl2.Location = New System.Drawing.Point(0, 0)
        Me.XrControl2.Name = "XrControl2"
        Me.XrControl2.Size = New System.Drawing.Size(667, 125)
        Me.XrControl2.StylePriority.UseBackColor = False
        Me.XrControl2.StylePriority.UseBorders = False
        Me.XrControl2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailGroupeHeader
        '
        Me.DetailGroupeHeader.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailGroupe})
        Me.DetailGroupeHeader.Level = 0
        Me.DetailGroupeHeader.Name = "DetailGroupeHeader"
        '
        'DetailGroupe
        '
        Me.DetailGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblBENEF_REPERE, Me.lblBENEF_MONTANT, Me.lblAuto, Me.XrControl4})
        Me.DetailGroupe.Height = 33
        Me.DetailGroupe.Name = "DetailGroupe"
        '
        'lblBENEF_REPERE
        '
        Me.lblBENEF_REPERE.BackColor = System.Drawing.Color.Transparent
        Me.lblBENEF_REPERE.BorderColor = System.Drawing.Color.Black
        Me.lblBENEF_REPERE.CanGrow = False
        Me.lblBENEF_REPERE.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblBENEF_REPERE.ForeColor = System.Drawing.Color.Black
        Me.lblBENEF_REPERE.Location = New System.Drawing.Point(33, 8)
        Me.lblBENEF_REPERE.Name = "lblBENEF_REPERE"
        Me.lblBENEF_REPERE.Size = New System.Drawing.Size(175, 17)
        Me.lblBENEF_REPERE.StylePriority.UseBackColor = False
        Me.lblBENEF_REPERE.StylePriority.UseFont = False
        Me.lblBENEF_REPERE.Text = "BENEF_REPERE"
        Me.lblBENEF_REPERE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBENEF_MONTANT
        '
        Me.lblBENEF_MONTANT.BackColor = System.Drawing.Color.Transparent
        Me.lblBENEF_MONTANT.BorderColor = System.Drawing.Color.Black
        Me.lblBENEF_MONTANT.CanGrow = False
        Me.lblBENEF_MONTANT.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblBENEF_MONTANT.ForeColor = System.Drawing.Color.Black
        Me.lblBENEF_MONTANT.Location = New System.Drawing.Point(208, 8)
        Me.lblBENEF_MONTANT.Name = "lblBENEF_MONTANT"
        Me.lblBENEF_MONTANT.Size = New System.Drawing.Size(175, 17)
        Me.lblBENEF_MONTANT.StylePriority.UseBackColor = False
        Me.lblBENEF_MONTANT.StylePriority.UseFont = False
        Me.lblBENEF_MONTANT.Text = "BENEF_MONTANT"
        Me.lblBENEF_MONTANT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblAuto
        '
        Me.lblAuto.BackColor = System.Drawing.Color.Transparent
        Me.lblAuto.BorderColor = System.Drawing.Color.Black
        Me.lblAuto.CanGrow = False
        Me.lblAuto.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblAuto.ForeColor = System.Drawing.Color.Black
        Me.lblAuto.Location = New System.Drawing.Point(392, 8)
        Me.lblAuto.Name = "lblAuto"
        Me.lblAuto.Size = New System.Drawing.Size(117, 17)
        Me.lblAuto.StylePriority.UseBackColor = False
        Me.lblAuto.StylePriority.UseFont = False
        Me.lblAuto.Text = "Auto"
        Me.lblAuto.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrControl4
        '
        Me.XrControl4.BackColor = System.Drawing.Color.Transparent
        Me.XrControl4.BorderColor = System.Drawing.Color.Black
        Me.XrControl4.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl4.Location = New System.Drawing.Point(0, 0)
        Me.XrControl4.Name = "XrControl4"
        Me.XrControl4.Size = New System.Drawing.Size(667, 33)
        Me.XrControl4.StylePriority.UseBackColor = False
        Me.XrControl4.StylePriority.UseBorders = False
        Me.XrControl4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailNoGroupeHeader
        '
        Me.DetailNoGroupeHeader.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailNoGroupe})
        Me.DetailNoGroupeHeader.Level = 1
        Me.DetailNoGroupeHeader.Name = "DetailNoGroupeHeader"
        '
        'DetailNoGroupe
        '
        Me.DetailNoGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrControl5, Me.Text14})
        Me.DetailNoGroupe.Height = 15
        Me.DetailNoGroupe.Name = "DetailNoGroupe"
        '
        'XrControl5
        '
        Me.XrControl5.BackColor = System.Drawing.Color.Transparent
        Me.XrControl5.BorderColor = System.Drawing.Color.Black
        Me.XrControl5.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl5.Location = New System.Drawing.Point(0, 0)
        Me.XrControl5.Name = "XrControl5"
        Me.XrControl5.Size = New System.Drawing.Size(667, 15)
        Me.XrControl5.StylePriority.UseBackColor = False
        Me.XrControl5.StylePriority.UseBorders = False
        Me.XrControl5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text14
        '
        Me.Text14.BackColor = System.Drawing.Color.Transparent
        Me.Text14.BorderColor = System.Drawing.Color.Black
        Me.Text14.CanGrow = False
        Me.Text14.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text14.ForeColor = System.Drawing.Color.Black
        Me.Text14.Location = New System.Drawing.Point(33, 0)
        Me.Text14.Name = "Text14"
        Me.Text14.Size = New System.Drawing.Size(633, 15)
        Me.Text14.StylePriority.UseBackColor = False
        Me.Text14.StylePriority.UseFont = False
        Me.Text14.Text = "Aucun groupe associé à ce compte"
        Me.Text14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailNoCompteHeader
        '
        Me.DetailNoCompteHeader.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailNoCompte})
        Me.DetailNoCompteHeader.Level = 1
        Me.DetailNoCompteHeader.Name = "DetailNoCompteHeader"
        '
        'DetailNoCompte
        '
        Me.DetailNoCompte.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrControl6, Me.XrLabel1})
        Me.DetailNoCompte.Height = 15
        Me.DetailNoCompte.Name = "DetailNoCompte"
        '
        'XrControl6
        '
        Me.XrControl6.BackColor = System.Drawing.Color.Transparent
        Me.XrControl6.BorderColor = System.Drawing.Color.Black
        Me.XrControl6.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl6.Location = New System.Drawing.Point(0, 0)
        Me.XrControl6.Name = "XrControl6"
        Me.XrControl6.Size = New System.Drawing.Size(667, 15)
        Me.XrControl6.StylePriority.UseBackColor = False
        Me.XrControl6.StylePriority.UseBorders = False
        Me.XrControl6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel1
        '
        Me.XrLabel1.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel1.BorderColor = System.Drawing.Color.Black
        Me.XrLabel1.CanGrow = False
        Me.XrLabel1.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.XrLabel1.ForeColor = System.Drawing.Color.Black
        Me.XrLabel1.Location = New System.Drawing.Point(17, 0)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Size = New System.Drawing.Size(650, 15)
        Me.XrLabel1.StylePriority.UseBackColor = False
        Me.XrLabel1.StylePriority.UseFont = False
        Me.XrLabel1.Text = "Aucun compte associé à ce bénéficiaire"
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderCompte
        '
        Me.GroupHeaderCompte.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text6, Me.XrControl3})
        Me.GroupHeaderCompte.Height = 16
        Me.GroupHeaderCompte.Name = "GroupHeaderCompte"
        Me.GroupHeaderCompte.RepeatEveryPage = True
        '
        'XR_VIREUR_BeneficiairesDetail
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.GroupHeaderBeneficiaire, Me.GroupFooter, Me.PageHeader, Me.PageFooter, Me.DetailCompteHeader, Me.DetailNoCompteHeader, Me.GroupHeaderCompte})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents GroupHeaderBeneficiaire As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents Text12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents lblNomSoc As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTitre As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Box2 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents DetailCompteHeader As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailCompte As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailNoCompteHeader As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailNoCompte As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrControl3 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents Text6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailGroupeHeader As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailGroupe As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailNoGroupeHeader As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailNoGroupe As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrControl1 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrControl2 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents XrControl4 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents XrControl5 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents Text14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrControl6 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrControl7 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents GroupHeaderCompte As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents Text8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBENEF_CODEPAYS As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBENEF_IDNAT As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBENEF_TEL As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBENEF_RS As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBENEF_CODE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAdresse As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblIban As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBQE_BIC As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBQE_CODEPAYS As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text18 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text17 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBQE_NOM As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDOB_AGENCE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBENEF_REPERE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBENEF_MONTANT As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAuto As DevExpress.XtraReports.UI.XRLabel
End Class
