<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_SCT_BeneficiairesDetail
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the XtraReport designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the DevExpress Report Designer
    'It can be modified using the DevExpress Report Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.Text6 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrControl3 = New DevExpress.XtraReports.UI.XRControl
        Me.GroupHeaderBeneficiaire = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.Text8 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblPaysBenef = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBenefAd2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBenefAd1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBenefMail = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBenefRef = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBenefRs = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBenefCode = New DevExpress.XtraReports.UI.XRLabel
        Me.Text5 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text4 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text18 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text17 = New DevExpress.XtraReports.UI.XRLabel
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
        Me.Text23 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text24 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text25 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text13 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDobAgence = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBqeNom = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBqeBic = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDobIban2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblPaysBanque = New DevExpress.XtraReports.UI.XRLabel
        Me.Text16 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrControl2 = New DevExpress.XtraReports.UI.XRControl
        Me.DetailGroupeHeader = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailGroupe = New DevExpress.XtraReports.UI.DetailBand
        Me.lblBenefRefId = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBenefRI = New DevExpress.XtraReports.UI.XRLabel
        Me.Text19 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text15 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblGroupeBenefRepereBenefMontantBenefDevise = New DevExpress.XtraReports.UI.XRLabel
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
        Me.XrControl3.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or (DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right)), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl3.Location = New System.Drawing.Point(0, 8)
        Me.XrControl3.Name = "XrControl3"
        Me.XrControl3.Size = New System.Drawing.Size(666, 8)
        Me.XrControl3.StylePriority.UseBackColor = False
        Me.XrControl3.StylePriority.UseBorders = False
        Me.XrControl3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderBeneficiaire
        '
        Me.GroupHeaderBeneficiaire.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text8, Me.lblPaysBenef, Me.lblBenefAd2, Me.lblBenefAd1, Me.lblBenefMail, Me.lblBenefRef, Me.lblBenefRs, Me.lblBenefCode, Me.Text5, Me.Text4, Me.Text18, Me.Text17, Me.Text3, Me.Text2, Me.XrControl1})
        Me.GroupHeaderBeneficiaire.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("BENEF_CODE", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeaderBeneficiaire.Height = 169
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
        'lblPaysBenef
        '
        Me.lblPaysBenef.BackColor = System.Drawing.Color.Transparent
        Me.lblPaysBenef.BorderColor = System.Drawing.Color.Black
        Me.lblPaysBenef.CanGrow = False
        Me.lblPaysBenef.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblPaysBenef.ForeColor = System.Drawing.Color.Black
        Me.lblPaysBenef.Location = New System.Drawing.Point(125, 117)
        Me.lblPaysBenef.Name = "lblPaysBenef"
        Me.lblPaysBenef.Size = New System.Drawing.Size(542, 17)
        Me.lblPaysBenef.StylePriority.UseBackColor = False
        Me.lblPaysBenef.Text = "lblPaysBenef"
        Me.lblPaysBenef.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBenefAd2
        '
        Me.lblBenefAd2.BackColor = System.Drawing.Color.Transparent
        Me.lblBenefAd2.BorderColor = System.Drawing.Color.Black
        Me.lblBenefAd2.CanGrow = False
        Me.lblBenefAd2.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblBenefAd2.ForeColor = System.Drawing.Color.Black
        Me.lblBenefAd2.Location = New System.Drawing.Point(125, 100)
        Me.lblBenefAd2.Name = "lblBenefAd2"
        Me.lblBenefAd2.Size = New System.Drawing.Size(542, 17)
        Me.lblBenefAd2.StylePriority.UseBackColor = False
        Me.lblBenefAd2.Text = "lblBenefAd2"
        Me.lblBenefAd2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBenefAd1
        '
        Me.lblBenefAd1.BackColor = System.Drawing.Color.Transparent
        Me.lblBenefAd1.BorderColor = System.Drawing.Color.Black
        Me.lblBenefAd1.CanGrow = False
        Me.lblBenefAd1.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblBenefAd1.ForeColor = System.Drawing.Color.Black
        Me.lblBenefAd1.Location = New System.Drawing.Point(125, 83)
        Me.lblBenefAd1.Name = "lblBenefAd1"
        Me.lblBenefAd1.Size = New System.Drawing.Size(542, 17)
        Me.lblBenefAd1.StylePriority.UseBackColor = False
        Me.lblBenefAd1.Text = "lblBenefAd1"
        Me.lblBenefAd1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBenefMail
        '
        Me.lblBenefMail.BackColor = System.Drawing.Color.Transparent
        Me.lblBenefMail.BorderColor = System.Drawing.Color.Black
        Me.lblBenefMail.CanGrow = False
        Me.lblBenefMail.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblBenefMail.ForeColor = System.Drawing.Color.Black
        Me.lblBenefMail.Location = New System.Drawing.Point(125, 133)
        Me.lblBenefMail.Name = "lblBenefMail"
        Me.lblBenefMail.Size = New System.Drawing.Size(542, 17)
        Me.lblBenefMail.StylePriority.UseBackColor = False
        Me.lblBenefMail.Text = "lblBenefMail"
        Me.lblBenefMail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBenefRef
        '
        Me.lblBenefRef.BackColor = System.Drawing.Color.Transparent
        Me.lblBenefRef.BorderColor = System.Drawing.Color.Black
        Me.lblBenefRef.CanGrow = False
        Me.lblBenefRef.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblBenefRef.ForeColor = System.Drawing.Color.Black
        Me.lblBenefRef.Location = New System.Drawing.Point(125, 67)
        Me.lblBenefRef.Name = "lblBenefRef"
        Me.lblBenefRef.Size = New System.Drawing.Size(542, 17)
        Me.lblBenefRef.StylePriority.UseBackColor = False
        Me.lblBenefRef.Text = "lblBenefRef"
        Me.lblBenefRef.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBenefRs
        '
        Me.lblBenefRs.BackColor = System.Drawing.Color.Transparent
        Me.lblBenefRs.BorderColor = System.Drawing.Color.Black
        Me.lblBenefRs.CanGrow = False
        Me.lblBenefRs.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblBenefRs.ForeColor = System.Drawing.Color.Black
        Me.lblBenefRs.Location = New System.Drawing.Point(125, 50)
        Me.lblBenefRs.Name = "lblBenefRs"
        Me.lblBenefRs.Size = New System.Drawing.Size(542, 17)
        Me.lblBenefRs.StylePriority.UseBackColor = False
        Me.lblBenefRs.Text = "lblBenefRs"
        Me.lblBenefRs.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBenefCode
        '
        Me.lblBenefCode.BackColor = System.Drawing.Color.Transparent
        Me.lblBenefCode.BorderColor = System.Drawing.Color.Black
        Me.lblBenefCode.CanGrow = False
        Me.lblBenefCode.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblBenefCode.ForeColor = System.Drawing.Color.Black
        Me.lblBenefCode.Location = New System.Drawing.Point(125, 33)
        Me.lblBenefCode.Name = "lblBenefCode"
        Me.lblBenefCode.Size = New System.Drawing.Size(542, 17)
        Me.lblBenefCode.StylePriority.UseBackColor = False
        Me.lblBenefCode.Text = "lblBenefCode"
        Me.lblBenefCode.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text5
        '
        Me.Text5.BackColor = System.Drawing.Color.Transparent
        Me.Text5.BorderColor = System.Drawing.Color.Black
        Me.Text5.CanGrow = False
        Me.Text5.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text5.ForeColor = System.Drawing.Color.Black
        Me.Text5.Location = New System.Drawing.Point(17, 133)
        Me.Text5.Name = "Text5"
        Me.Text5.Size = New System.Drawing.Size(108, 17)
        Me.Text5.StylePriority.UseBackColor = False
        Me.Text5.Text = "Mail :"
        Me.Text5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text4
        '
        Me.Text4.BackColor = System.Drawing.Color.Transparent
        Me.Text4.BorderColor = System.Drawing.Color.Black
        Me.Text4.CanGrow = False
        Me.Text4.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text4.ForeColor = System.Drawing.Color.Black
        Me.Text4.Location = New System.Drawing.Point(17, 83)
        Me.Text4.Name = "Text4"
        Me.Text4.Size = New System.Drawing.Size(108, 33)
        Me.Text4.StylePriority.UseBackColor = False
        Me.Text4.Text = "Adresse :"
        Me.Text4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text18
        '
        Me.Text18.BackColor = System.Drawing.Color.Transparent
        Me.Text18.BorderColor = System.Drawing.Color.Black
        Me.Text18.CanGrow = False
        Me.Text18.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text18.ForeColor = System.Drawing.Color.Black
        Me.Text18.Location = New System.Drawing.Point(17, 117)
        Me.Text18.Name = "Text18"
        Me.Text18.Size = New System.Drawing.Size(108, 17)
        Me.Text18.StylePriority.UseBackColor = False
        Me.Text18.Text = "Pays :"
        Me.Text18.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        Me.Text17.Size = New System.Drawing.Size(108, 17)
        Me.Text17.StylePriority.UseBackColor = False
        Me.Text17.Text = "Référence :"
        Me.Text17.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        Me.Text3.Text = "Raison sociale :"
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
        Me.Text2.Text = "Code bénéficiaire :"
        Me.Text2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrControl1
        '
        Me.XrControl1.BackColor = System.Drawing.Color.Transparent
        Me.XrControl1.BorderColor = System.Drawing.Color.Black
        Me.XrControl1.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or (DevExpress.XtraPrinting.BorderSide.Top Or (DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom))), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl1.Location = New System.Drawing.Point(0, 17)
        Me.XrControl1.Name = "XrControl1"
        Me.XrControl1.Size = New System.Drawing.Size(666, 142)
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
        Me.XrControl7.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or (DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom)), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl7.Location = New System.Drawing.Point(0, 0)
        Me.XrControl7.Name = "XrControl7"
        Me.XrControl7.Size = New System.Drawing.Size(666, 8)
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
        Me.lblTitre.Text = "Titre"
        Me.lblTitre.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Box2
        '
        Me.Box2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Box2.BorderColor = System.Drawing.Color.Black
        Me.Box2.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or (DevExpress.XtraPrinting.BorderSide.Top Or (DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom))), DevExpress.XtraPrinting.BorderSide)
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
        Me.Text12.Size = New System.Drawing.Size(666, 15)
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
        Me.DetailCompte.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel2, Me.Text23, Me.Text24, Me.Text25, Me.Text13, Me.lblDobAgence, Me.lblBqeNom, Me.lblBqeBic, Me.lblDobIban2, Me.lblPaysBanque, Me.Text16, Me.XrControl2})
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
        'Text23
        '
        Me.Text23.BackColor = System.Drawing.Color.Transparent
        Me.Text23.BorderColor = System.Drawing.Color.Black
        Me.Text23.CanGrow = False
        Me.Text23.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text23.ForeColor = System.Drawing.Color.Black
        Me.Text23.Location = New System.Drawing.Point(17, 25)
        Me.Text23.Name = "Text23"
        Me.Text23.Size = New System.Drawing.Size(92, 50)
        Me.Text23.StylePriority.UseBackColor = False
        Me.Text23.StylePriority.UseFont = False
        Me.Text23.Text = "Banque :"
        Me.Text23.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text24
        '
        Me.Text24.BackColor = System.Drawing.Color.Transparent
        Me.Text24.BorderColor = System.Drawing.Color.Black
        Me.Text24.CanGrow = False
        Me.Text24.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text24.ForeColor = System.Drawing.Color.Black
        Me.Text24.Location = New System.Drawing.Point(108, 42)
        Me.Text24.Name = "Text24"
        Me.Text24.Size = New System.Drawing.Size(118, 17)
        Me.Text24.StylePriority.UseBackColor = False
        Me.Text24.StylePriority.UseFont = False
        Me.Text24.Text = "Pays :"
        Me.Text24.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text25
        '
        Me.Text25.BackColor = System.Drawing.Color.Transparent
        Me.Text25.BorderColor = System.Drawing.Color.Black
        Me.Text25.CanGrow = False
        Me.Text25.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text25.ForeColor = System.Drawing.Color.Black
        Me.Text25.Location = New System.Drawing.Point(108, 58)
        Me.Text25.Name = "Text25"
        Me.Text25.Size = New System.Drawing.Size(118, 17)
        Me.Text25.StylePriority.UseBackColor = False
        Me.Text25.StylePriority.UseFont = False
        Me.Text25.Text = "Code BIC :"
        Me.Text25.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        Me.Text13.Size = New System.Drawing.Size(92, 17)
        Me.Text13.StylePriority.UseBackColor = False
        Me.Text13.StylePriority.UseFont = False
        Me.Text13.Text = "IBAN :"
        Me.Text13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDobAgence
        '
        Me.lblDobAgence.BackColor = System.Drawing.Color.Transparent
        Me.lblDobAgence.BorderColor = System.Drawing.Color.Black
        Me.lblDobAgence.CanGrow = False
        Me.lblDobAgence.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblDobAgence.ForeColor = System.Drawing.Color.Black
        Me.lblDobAgence.Location = New System.Drawing.Point(108, 8)
        Me.lblDobAgence.Name = "lblDobAgence"
        Me.lblDobAgence.Size = New System.Drawing.Size(558, 17)
        Me.lblDobAgence.StylePriority.UseBackColor = False
        Me.lblDobAgence.Text = "lblDobAgence"
        Me.lblDobAgence.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBqeNom
        '
        Me.lblBqeNom.BackColor = System.Drawing.Color.Transparent
        Me.lblBqeNom.BorderColor = System.Drawing.Color.Black
        Me.lblBqeNom.CanGrow = False
        Me.lblBqeNom.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblBqeNom.ForeColor = System.Drawing.Color.Black
        Me.lblBqeNom.Location = New System.Drawing.Point(108, 25)
        Me.lblBqeNom.Name = "lblBqeNom"
        Me.lblBqeNom.Size = New System.Drawing.Size(558, 17)
        Me.lblBqeNom.StylePriority.UseBackColor = False
        Me.lblBqeNom.Text = "lblBqeNom"
        Me.lblBqeNom.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBqeBic
        '
        Me.lblBqeBic.BackColor = System.Drawing.Color.Transparent
        Me.lblBqeBic.BorderColor = System.Drawing.Color.Black
        Me.lblBqeBic.CanGrow = False
        Me.lblBqeBic.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblBqeBic.ForeColor = System.Drawing.Color.Black
        Me.lblBqeBic.Location = New System.Drawing.Point(225, 58)
        Me.lblBqeBic.Name = "lblBqeBic"
        Me.lblBqeBic.Size = New System.Drawing.Size(442, 17)
        Me.lblBqeBic.StylePriority.UseBackColor = False
        Me.lblBqeBic.StylePriority.UseFont = False
        Me.lblBqeBic.Text = "lblBqeBic"
        Me.lblBqeBic.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDobIban2
        '
        Me.lblDobIban2.BackColor = System.Drawing.Color.Transparent
        Me.lblDobIban2.BorderColor = System.Drawing.Color.Black
        Me.lblDobIban2.CanGrow = False
        Me.lblDobIban2.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblDobIban2.ForeColor = System.Drawing.Color.Black
        Me.lblDobIban2.Location = New System.Drawing.Point(108, 75)
        Me.lblDobIban2.Name = "lblDobIban2"
        Me.lblDobIban2.Size = New System.Drawing.Size(558, 17)
        Me.lblDobIban2.StylePriority.UseBackColor = False
        Me.lblDobIban2.Text = "lblDobIban2"
        Me.lblDobIban2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblPaysBanque
        '
        Me.lblPaysBanque.BackColor = System.Drawing.Color.Transparent
        Me.lblPaysBanque.BorderColor = System.Drawing.Color.Black
        Me.lblPaysBanque.CanGrow = False
        Me.lblPaysBanque.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblPaysBanque.ForeColor = System.Drawing.Color.Black
        Me.lblPaysBanque.Location = New System.Drawing.Point(225, 42)
        Me.lblPaysBanque.Name = "lblPaysBanque"
        Me.lblPaysBanque.Size = New System.Drawing.Size(442, 17)
        Me.lblPaysBanque.StylePriority.UseBackColor = False
        Me.lblPaysBanque.StylePriority.UseFont = False
        Me.lblPaysBanque.Text = "lblPaysBanque"
        Me.lblPaysBanque.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        Me.Text16.Size = New System.Drawing.Size(92, 17)
        Me.Text16.StylePriority.UseBackColor = False
        Me.Text16.StylePriority.UseFont = False
        Me.Text16.Text = "Libellé compte :"
        Me.Text16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrControl2
        '
        Me.XrControl2.BackColor = System.Drawing.Color.Transparent
        Me.XrControl2.BorderColor = System.Drawing.Color.Black
        Me.XrControl2.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl2.Location = New System.Drawing.Point(0, 0)
        Me.XrControl2.Name = "XrControl2"
        Me.XrControl2.Size = New System.Drawing.Size(666, 125)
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
        Me.DetailGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblBenefRefId, Me.lblBenefRI, Me.Text19, Me.Text15, Me.lblGroupeBenefRepereBenefMontantBenefDevise, Me.XrControl4})
        Me.DetailGroupe.Height = 58
        Me.DetailGroupe.Name = "DetailGroupe"
        '
        'lblBenefRefId
        '
        Me.lblBenefRefId.BackColor = System.Drawing.Color.Transparent
        Me.lblBenefRefId.BorderColor = System.Drawing.Color.Black
        Me.lblBenefRefId.CanGrow = False
        Me.lblBenefRefId.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblBenefRefId.ForeColor = System.Drawing.Color.Black
        Me.lblBenefRefId.Location = New System.Drawing.Point(100, 17)
        Me.lblBenefRefId.Name = "lblBenefRefId"
        Me.lblBenefRefId.Size = New System.Drawing.Size(567, 17)
        Me.lblBenefRefId.StylePriority.UseBackColor = False
        Me.lblBenefRefId.StylePriority.UseFont = False
        Me.lblBenefRefId.Text = "lblBenefRefId"
        Me.lblBenefRefId.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBenefRI
        '
        Me.lblBenefRI.BackColor = System.Drawing.Color.Transparent
        Me.lblBenefRI.BorderColor = System.Drawing.Color.Black
        Me.lblBenefRI.CanGrow = False
        Me.lblBenefRI.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblBenefRI.ForeColor = System.Drawing.Color.Black
        Me.lblBenefRI.Location = New System.Drawing.Point(100, 33)
        Me.lblBenefRI.Name = "lblBenefRI"
        Me.lblBenefRI.Size = New System.Drawing.Size(567, 17)
        Me.lblBenefRI.StylePriority.UseBackColor = False
        Me.lblBenefRI.StylePriority.UseFont = False
        Me.lblBenefRI.Text = "lblBenefRI"
        Me.lblBenefRI.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text19
        '
        Me.Text19.BackColor = System.Drawing.Color.Transparent
        Me.Text19.BorderColor = System.Drawing.Color.Black
        Me.Text19.CanGrow = False
        Me.Text19.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text19.ForeColor = System.Drawing.Color.Black
        Me.Text19.Location = New System.Drawing.Point(33, 33)
        Me.Text19.Name = "Text19"
        Me.Text19.Size = New System.Drawing.Size(67, 17)
        Me.Text19.StylePriority.UseBackColor = False
        Me.Text19.StylePriority.UseFont = False
        Me.Text19.Text = "Motif :"
        Me.Text19.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text15
        '
        Me.Text15.BackColor = System.Drawing.Color.Transparent
        Me.Text15.BorderColor = System.Drawing.Color.Black
        Me.Text15.CanGrow = False
        Me.Text15.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text15.ForeColor = System.Drawing.Color.Black
        Me.Text15.Location = New System.Drawing.Point(33, 17)
        Me.Text15.Name = "Text15"
        Me.Text15.Size = New System.Drawing.Size(67, 17)
        Me.Text15.StylePriority.UseBackColor = False
        Me.Text15.StylePriority.UseFont = False
        Me.Text15.Text = "Référence :"
        Me.Text15.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblGroupeBenefRepereBenefMontantBenefDevise
        '
        Me.lblGroupeBenefRepereBenefMontantBenefDevise.BackColor = System.Drawing.Color.Transparent
        Me.lblGroupeBenefRepereBenefMontantBenefDevise.BorderColor = System.Drawing.Color.Black
        Me.lblGroupeBenefRepereBenefMontantBenefDevise.CanGrow = False
        Me.lblGroupeBenefRepereBenefMontantBenefDevise.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblGroupeBenefRepereBenefMontantBenefDevise.ForeColor = System.Drawing.Color.Black
        Me.lblGroupeBenefRepereBenefMontantBenefDevise.Location = New System.Drawing.Point(33, 0)
        Me.lblGroupeBenefRepereBenefMontantBenefDevise.Name = "lblGroupeBenefRepereBenefMontantBenefDevise"
        Me.lblGroupeBenefRepereBenefMontantBenefDevise.Size = New System.Drawing.Size(633, 17)
        Me.lblGroupeBenefRepereBenefMontantBenefDevise.StylePriority.UseBackColor = False
        Me.lblGroupeBenefRepereBenefMontantBenefDevise.StylePriority.UseFont = False
        Me.lblGroupeBenefRepereBenefMontantBenefDevise.Text = "lblGroupeBenefRepereBenefMontantBenefDevise"
        Me.lblGroupeBenefRepereBenefMontantBenefDevise.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrControl4
        '
        Me.XrControl4.BackColor = System.Drawing.Color.Transparent
        Me.XrControl4.BorderColor = System.Drawing.Color.Black
        Me.XrControl4.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl4.Location = New System.Drawing.Point(0, 0)
        Me.XrControl4.Name = "XrControl4"
        Me.XrControl4.Size = New System.Drawing.Size(666, 58)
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
        Me.XrControl5.Size = New System.Drawing.Size(666, 15)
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
        Me.XrControl6.Size = New System.Drawing.Size(666, 15)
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
        'XR_SCT_BeneficiairesDetail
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
    Friend WithEvents lblPaysBenef As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBenefAd2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBenefAd1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBenefMail As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBenefRef As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBenefRs As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBenefCode As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text18 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text17 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrControl2 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents Text23 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text24 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text25 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDobAgence As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBqeNom As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBqeBic As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDobIban2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPaysBanque As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrControl4 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents lblBenefRefId As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBenefRI As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text19 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text15 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblGroupeBenefRepereBenefMontantBenefDevise As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrControl5 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents Text14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrControl6 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrControl7 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents GroupHeaderCompte As DevExpress.XtraReports.UI.GroupHeaderBand
End Class
