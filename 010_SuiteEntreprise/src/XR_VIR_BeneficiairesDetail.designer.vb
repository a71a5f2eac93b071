Imports TurboDLL

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Partial Class XR_VIR_BeneficiairesDetail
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
    'It can be modified using the Report Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.lblBENEF_AUTO = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBENEF_REPERE = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBENEF_MONTANT = New DevExpress.XtraReports.UI.XRLabel
        Me.Text11 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderCompte = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrControl3 = New DevExpress.XtraReports.UI.XRControl
        Me.Text4 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text5 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBENEF_AD1_BENEF_AD2_BENEF_CP_BENEF_VILLE = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBENEF_CODE = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBENEF_RS = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBENEF_TEL = New DevExpress.XtraReports.UI.XRLabel
        Me.Text13 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDOB_AGENCE = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDOB_RIB = New DevExpress.XtraReports.UI.XRLabel
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.lblTitre = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNomSoc = New DevExpress.XtraReports.UI.XRLabel
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.Box2 = New DevExpress.XtraReports.UI.XRControl
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailCompteHeader = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailCompte = New DevExpress.XtraReports.UI.DetailBand
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrControl2 = New DevExpress.XtraReports.UI.XRControl
        Me.DetailGroupeHeader = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailGroupe = New DevExpress.XtraReports.UI.DetailBand
        Me.XrControl4 = New DevExpress.XtraReports.UI.XRControl
        Me.DetailNoGroupeHeader = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailNoGroupe = New DevExpress.XtraReports.UI.DetailBand
        Me.Text14 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrControl5 = New DevExpress.XtraReports.UI.XRControl
        Me.DetailNoCompteHeader = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailNoCompte = New DevExpress.XtraReports.UI.DetailBand
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrControl6 = New DevExpress.XtraReports.UI.XRControl
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.XrControl7 = New DevExpress.XtraReports.UI.XRControl
        Me.GroupHeaderBeneficiaire = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel7 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel10 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrControl1 = New DevExpress.XtraReports.UI.XRControl
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.BackColor = System.Drawing.Color.Transparent
        Me.Detail.Height = 0
        Me.Detail.Name = "Detail"
        Me.Detail.StylePriority.UseBackColor = False
        '
        'lblBENEF_AUTO
        '
        Me.lblBENEF_AUTO.BackColor = System.Drawing.Color.Transparent
        Me.lblBENEF_AUTO.BorderColor = System.Drawing.Color.Black
        Me.lblBENEF_AUTO.CanGrow = False
        Me.lblBENEF_AUTO.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblBENEF_AUTO.ForeColor = System.Drawing.Color.Black
        Me.lblBENEF_AUTO.Location = New System.Drawing.Point(342, 0)
        Me.lblBENEF_AUTO.Name = "lblBENEF_AUTO"
        Me.lblBENEF_AUTO.Size = New System.Drawing.Size(150, 17)
        Me.lblBENEF_AUTO.StylePriority.UseBackColor = False
        Me.lblBENEF_AUTO.StylePriority.UseFont = False
        Me.lblBENEF_AUTO.Text = "BENEF_AUTO"
        Me.lblBENEF_AUTO.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblBENEF_REPERE
        '
        Me.lblBENEF_REPERE.BackColor = System.Drawing.Color.Transparent
        Me.lblBENEF_REPERE.BorderColor = System.Drawing.Color.Black
        Me.lblBENEF_REPERE.CanGrow = False
        Me.lblBENEF_REPERE.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblBENEF_REPERE.ForeColor = System.Drawing.Color.Black
        Me.lblBENEF_REPERE.Location = New System.Drawing.Point(33, 0)
        Me.lblBENEF_REPERE.Name = "lblBENEF_REPERE"
        Me.lblBENEF_REPERE.Size = New System.Drawing.Size(125, 17)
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
        Me.lblBENEF_MONTANT.Location = New System.Drawing.Point(158, 0)
        Me.lblBENEF_MONTANT.Name = "lblBENEF_MONTANT"
        Me.lblBENEF_MONTANT.Size = New System.Drawing.Size(150, 17)
        Me.lblBENEF_MONTANT.StylePriority.UseBackColor = False
        Me.lblBENEF_MONTANT.StylePriority.UseFont = False
        Me.lblBENEF_MONTANT.Text = "BENEF_MONTANT"
        Me.lblBENEF_MONTANT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text11
        '
        Me.Text11.BackColor = System.Drawing.Color.Transparent
        Me.Text11.BorderColor = System.Drawing.Color.Black
        Me.Text11.CanGrow = False
        Me.Text11.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text11.ForeColor = System.Drawing.Color.Black
        Me.Text11.Location = New System.Drawing.Point(308, 0)
        Me.Text11.Name = "Text11"
        Me.Text11.Size = New System.Drawing.Size(33, 17)
        Me.Text11.StylePriority.UseBackColor = False
        Me.Text11.StylePriority.UseFont = False
        Me.Text11.Text = "EUR"
        Me.Text11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'GroupHeaderCompte
        '
        Me.GroupHeaderCompte.BackColor = System.Drawing.Color.Transparent
        Me.GroupHeaderCompte.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel5, Me.XrControl3})
        Me.GroupHeaderCompte.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("BENEF_CODE", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeaderCompte.Height = 16
        Me.GroupHeaderCompte.Name = "GroupHeaderCompte"
        Me.GroupHeaderCompte.RepeatEveryPage = True
        Me.GroupHeaderCompte.StylePriority.UseBackColor = False
        '
        'XrLabel5
        '
        Me.XrLabel5.BackColor = System.Drawing.Color.White
        Me.XrLabel5.BorderColor = System.Drawing.Color.Black
        Me.XrLabel5.CanGrow = False
        Me.XrLabel5.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel5.ForeColor = System.Drawing.Color.Black
        Me.XrLabel5.Location = New System.Drawing.Point(17, 0)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.Size = New System.Drawing.Size(317, 16)
        Me.XrLabel5.StylePriority.UseBackColor = False
        Me.XrLabel5.Text = "COMPTE(S) BANCAIRE(S)"
        Me.XrLabel5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        'Text4
        '
        Me.Text4.BackColor = System.Drawing.Color.Transparent
        Me.Text4.BorderColor = System.Drawing.Color.Black
        Me.Text4.CanGrow = False
        Me.Text4.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text4.ForeColor = System.Drawing.Color.Black
        Me.Text4.Location = New System.Drawing.Point(17, 67)
        Me.Text4.Name = "Text4"
        Me.Text4.Size = New System.Drawing.Size(108, 75)
        Me.Text4.StylePriority.UseBackColor = False
        Me.Text4.Text = "Adresse : "
        Me.Text4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text5
        '
        Me.Text5.BackColor = System.Drawing.Color.Transparent
        Me.Text5.BorderColor = System.Drawing.Color.Black
        Me.Text5.CanGrow = False
        Me.Text5.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text5.ForeColor = System.Drawing.Color.Black
        Me.Text5.Location = New System.Drawing.Point(17, 142)
        Me.Text5.Name = "Text5"
        Me.Text5.Size = New System.Drawing.Size(108, 17)
        Me.Text5.StylePriority.UseBackColor = False
        Me.Text5.Text = "Téléphone : "
        Me.Text5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBENEF_AD1_BENEF_AD2_BENEF_CP_BENEF_VILLE
        '
        Me.lblBENEF_AD1_BENEF_AD2_BENEF_CP_BENEF_VILLE.BackColor = System.Drawing.Color.Transparent
        Me.lblBENEF_AD1_BENEF_AD2_BENEF_CP_BENEF_VILLE.BorderColor = System.Drawing.Color.Black
        Me.lblBENEF_AD1_BENEF_AD2_BENEF_CP_BENEF_VILLE.CanGrow = False
        Me.lblBENEF_AD1_BENEF_AD2_BENEF_CP_BENEF_VILLE.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblBENEF_AD1_BENEF_AD2_BENEF_CP_BENEF_VILLE.ForeColor = System.Drawing.Color.Black
        Me.lblBENEF_AD1_BENEF_AD2_BENEF_CP_BENEF_VILLE.Location = New System.Drawing.Point(125, 67)
        Me.lblBENEF_AD1_BENEF_AD2_BENEF_CP_BENEF_VILLE.Name = "lblBENEF_AD1_BENEF_AD2_BENEF_CP_BENEF_VILLE"
        Me.lblBENEF_AD1_BENEF_AD2_BENEF_CP_BENEF_VILLE.Size = New System.Drawing.Size(542, 75)
        Me.lblBENEF_AD1_BENEF_AD2_BENEF_CP_BENEF_VILLE.StylePriority.UseBackColor = False
        Me.lblBENEF_AD1_BENEF_AD2_BENEF_CP_BENEF_VILLE.Text = "BENEF_AD1_BENEF_AD2_BENEF_CP_BENEF_VILLE"
        Me.lblBENEF_AD1_BENEF_AD2_BENEF_CP_BENEF_VILLE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        'lblBENEF_TEL
        '
        Me.lblBENEF_TEL.BackColor = System.Drawing.Color.Transparent
        Me.lblBENEF_TEL.BorderColor = System.Drawing.Color.Black
        Me.lblBENEF_TEL.CanGrow = False
        Me.lblBENEF_TEL.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblBENEF_TEL.ForeColor = System.Drawing.Color.Black
        Me.lblBENEF_TEL.Location = New System.Drawing.Point(125, 142)
        Me.lblBENEF_TEL.Name = "lblBENEF_TEL"
        Me.lblBENEF_TEL.Size = New System.Drawing.Size(542, 17)
        Me.lblBENEF_TEL.StylePriority.UseBackColor = False
        Me.lblBENEF_TEL.Text = "BENEF_TEL"
        Me.lblBENEF_TEL.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text13
        '
        Me.Text13.BackColor = System.Drawing.Color.Transparent
        Me.Text13.BorderColor = System.Drawing.Color.Black
        Me.Text13.CanGrow = False
        Me.Text13.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text13.ForeColor = System.Drawing.Color.Black
        Me.Text13.Location = New System.Drawing.Point(17, 25)
        Me.Text13.Name = "Text13"
        Me.Text13.Size = New System.Drawing.Size(92, 17)
        Me.Text13.StylePriority.UseBackColor = False
        Me.Text13.Text = "RIB :"
        Me.Text13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDOB_AGENCE
        '
        Me.lblDOB_AGENCE.BackColor = System.Drawing.Color.Transparent
        Me.lblDOB_AGENCE.BorderColor = System.Drawing.Color.Black
        Me.lblDOB_AGENCE.CanGrow = False
        Me.lblDOB_AGENCE.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblDOB_AGENCE.ForeColor = System.Drawing.Color.Black
        Me.lblDOB_AGENCE.Location = New System.Drawing.Point(108, 8)
        Me.lblDOB_AGENCE.Name = "lblDOB_AGENCE"
        Me.lblDOB_AGENCE.Size = New System.Drawing.Size(558, 17)
        Me.lblDOB_AGENCE.StylePriority.UseBackColor = False
        Me.lblDOB_AGENCE.Text = "DOB_AGENCE"
        Me.lblDOB_AGENCE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDOB_RIB
        '
        Me.lblDOB_RIB.BackColor = System.Drawing.Color.Transparent
        Me.lblDOB_RIB.BorderColor = System.Drawing.Color.Black
        Me.lblDOB_RIB.CanGrow = False
        Me.lblDOB_RIB.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblDOB_RIB.ForeColor = System.Drawing.Color.Black
        Me.lblDOB_RIB.Location = New System.Drawing.Point(108, 25)
        Me.lblDOB_RIB.Name = "lblDOB_RIB"
        Me.lblDOB_RIB.Size = New System.Drawing.Size(558, 17)
        Me.lblDOB_RIB.StylePriority.UseBackColor = False
        Me.lblDOB_RIB.Text = "DOB_RIB"
        Me.lblDOB_RIB.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageHeader
        '
        Me.PageHeader.BackColor = System.Drawing.Color.Transparent
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTitre, Me.lblNomSoc, Me.XrPageInfo1, Me.lblDate, Me.Box2})
        Me.PageHeader.Height = 83
        Me.PageHeader.Name = "PageHeader"
        Me.PageHeader.StylePriority.UseBackColor = False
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
        Me.lblTitre.Text = "Détail du bénéficiaire : BENEF_CODE"
        Me.lblTitre.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblNomSoc
        '
        Me.lblNomSoc.BackColor = System.Drawing.Color.Transparent
        Me.lblNomSoc.BorderColor = System.Drawing.Color.Black
        Me.lblNomSoc.CanGrow = False
        Me.lblNomSoc.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblNomSoc.ForeColor = System.Drawing.Color.Black
        Me.lblNomSoc.Location = New System.Drawing.Point(17, 50)
        Me.lblNomSoc.Name = "lblNomSoc"
        Me.lblNomSoc.Size = New System.Drawing.Size(650, 25)
        Me.lblNomSoc.StylePriority.UseBackColor = False
        Me.lblNomSoc.Text = "Société : strNom_Soc"
        Me.lblNomSoc.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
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
        'Box2
        '
        Me.Box2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Box2.BorderColor = System.Drawing.Color.Black
        Me.Box2.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom
        Me.Box2.Location = New System.Drawing.Point(0, 25)
        Me.Box2.Name = "Box2"
        Me.Box2.Size = New System.Drawing.Size(667, 50)
        Me.Box2.StylePriority.UseBackColor = False
        Me.Box2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageFooter
        '
        Me.PageFooter.BackColor = System.Drawing.Color.Transparent
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel3})
        Me.PageFooter.Height = 32
        Me.PageFooter.Name = "PageFooter"
        Me.PageFooter.StylePriority.UseBackColor = False
        '
        'XrLabel3
        '
        Me.XrLabel3.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel3.BorderColor = System.Drawing.Color.Black
        Me.XrLabel3.CanGrow = False
        Me.XrLabel3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel3.ForeColor = System.Drawing.Color.Black
        Me.XrLabel3.Location = New System.Drawing.Point(0, 17)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Size = New System.Drawing.Size(667, 15)
        Me.XrLabel3.StylePriority.UseBackColor = False
        Me.XrLabel3.Text = "TURBO Suite Entreprise v2"
        Me.XrLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'DetailCompteHeader
        '
        Me.DetailCompteHeader.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailCompte, Me.DetailGroupeHeader, Me.DetailNoGroupeHeader})
        Me.DetailCompteHeader.Level = 0
        Me.DetailCompteHeader.Name = "DetailCompteHeader"
        '
        'DetailCompte
        '
        Me.DetailCompte.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDOB_RIB, Me.lblDOB_AGENCE, Me.Text13, Me.XrLabel2, Me.XrLabel4, Me.XrControl2})
        Me.DetailCompte.Height = 75
        Me.DetailCompte.Name = "DetailCompte"
        '
        'XrLabel2
        '
        Me.XrLabel2.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel2.BorderColor = System.Drawing.Color.Black
        Me.XrLabel2.CanGrow = False
        Me.XrLabel2.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.XrLabel2.ForeColor = System.Drawing.Color.Black
        Me.XrLabel2.Location = New System.Drawing.Point(17, 8)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Size = New System.Drawing.Size(92, 17)
        Me.XrLabel2.StylePriority.UseBackColor = False
        Me.XrLabel2.StylePriority.UseFont = False
        Me.XrLabel2.Text = "Libellé compte :"
        Me.XrLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel4
        '
        Me.XrLabel4.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel4.BorderColor = System.Drawing.Color.Black
        Me.XrLabel4.CanGrow = False
        Me.XrLabel4.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.XrLabel4.ForeColor = System.Drawing.Color.Black
        Me.XrLabel4.Location = New System.Drawing.Point(33, 50)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Size = New System.Drawing.Size(633, 17)
        Me.XrLabel4.StylePriority.UseBackColor = False
        Me.XrLabel4.StylePriority.UseFont = False
        Me.XrLabel4.Text = "Groupe(s) associé(s) :"
        Me.XrLabel4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrControl2
        '
        Me.XrControl2.BackColor = System.Drawing.Color.Transparent
        Me.XrControl2.BorderColor = System.Drawing.Color.Black
        Me.XrControl2.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrControl2.Location = New System.Drawing.Point(0, 0)
        Me.XrControl2.Name = "XrControl2"
        Me.XrControl2.Size = New System.Drawing.Size(667, 75)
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
        Me.DetailGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblBENEF_REPERE, Me.lblBENEF_MONTANT, Me.Text11, Me.lblBENEF_AUTO, Me.XrControl4})
        Me.DetailGroupe.Height = 17
        Me.DetailGroupe.Name = "DetailGroupe"
        '
        'XrControl4
        '
        Me.XrControl4.BackColor = System.Drawing.Color.Transparent
        Me.XrControl4.BorderColor = System.Drawing.Color.Black
        Me.XrControl4.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrControl4.Location = New System.Drawing.Point(0, 0)
        Me.XrControl4.Name = "XrControl4"
        Me.XrControl4.Size = New System.Drawing.Size(667, 17)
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
        Me.DetailNoGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text14, Me.XrControl5})
        Me.DetailNoGroupe.Height = 15
        Me.DetailNoGroupe.Name = "DetailNoGroupe"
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
        'XrControl5
        '
        Me.XrControl5.BackColor = System.Drawing.Color.Transparent
        Me.XrControl5.BorderColor = System.Drawing.Color.Black
        Me.XrControl5.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrControl5.Location = New System.Drawing.Point(0, 0)
        Me.XrControl5.Name = "XrControl5"
        Me.XrControl5.Size = New System.Drawing.Size(667, 15)
        Me.XrControl5.StylePriority.UseBackColor = False
        Me.XrControl5.StylePriority.UseBorders = False
        Me.XrControl5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailNoCompteHeader
        '
        Me.DetailNoCompteHeader.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailNoCompte})
        Me.DetailNoCompteHeader.Level = 1
        Me.DetailNoCompteHeader.Name = "DetailNoCompteHeader"
        '
        'DetailNoCompte
        '
        Me.DetailNoCompte.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel1, Me.XrControl6})
        Me.DetailNoCompte.Height = 15
        Me.DetailNoCompte.Name = "DetailNoCompte"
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
        'XrControl6
        '
        Me.XrControl6.BackColor = System.Drawing.Color.Transparent
        Me.XrControl6.BorderColor = System.Drawing.Color.Black
        Me.XrControl6.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrControl6.Location = New System.Drawing.Point(0, 0)
        Me.XrControl6.Name = "XrControl6"
        Me.XrControl6.Size = New System.Drawing.Size(667, 15)
        Me.XrControl6.StylePriority.UseBackColor = False
        Me.XrControl6.StylePriority.UseBorders = False
        Me.XrControl6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupFooter
        '
        Me.GroupFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrControl7})
        Me.GroupFooter.Height = 8
        Me.GroupFooter.Name = "GroupFooter"
        Me.GroupFooter.RepeatEveryPage = True
        '
        'XrControl7
        '
        Me.XrControl7.BackColor = System.Drawing.Color.Transparent
        Me.XrControl7.BorderColor = System.Drawing.Color.Black
        Me.XrControl7.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrControl7.Location = New System.Drawing.Point(0, 0)
        Me.XrControl7.Name = "XrControl7"
        Me.XrControl7.Size = New System.Drawing.Size(667, 8)
        Me.XrControl7.StylePriority.UseBackColor = False
        Me.XrControl7.StylePriority.UseBorders = False
        Me.XrControl7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderBeneficiaire
        '
        Me.GroupHeaderBeneficiaire.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblBENEF_RS, Me.lblBENEF_CODE, Me.lblBENEF_AD1_BENEF_AD2_BENEF_CP_BENEF_VILLE, Me.Text5, Me.Text4, Me.lblBENEF_TEL, Me.XrLabel6, Me.XrLabel7, Me.XrLabel10, Me.XrControl1})
        Me.GroupHeaderBeneficiaire.Height = 175
        Me.GroupHeaderBeneficiaire.Level = 1
        Me.GroupHeaderBeneficiaire.Name = "GroupHeaderBeneficiaire"
        '
        'XrLabel6
        '
        Me.XrLabel6.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel6.BorderColor = System.Drawing.Color.Black
        Me.XrLabel6.CanGrow = False
        Me.XrLabel6.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.XrLabel6.ForeColor = System.Drawing.Color.Black
        Me.XrLabel6.Location = New System.Drawing.Point(17, 33)
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.Size = New System.Drawing.Size(108, 17)
        Me.XrLabel6.StylePriority.UseBackColor = False
        Me.XrLabel6.Text = "Code bénéficiaire :"
        Me.XrLabel6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel7
        '
        Me.XrLabel7.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel7.BorderColor = System.Drawing.Color.Black
        Me.XrLabel7.CanGrow = False
        Me.XrLabel7.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.XrLabel7.ForeColor = System.Drawing.Color.Black
        Me.XrLabel7.Location = New System.Drawing.Point(17, 50)
        Me.XrLabel7.Name = "XrLabel7"
        Me.XrLabel7.Size = New System.Drawing.Size(108, 17)
        Me.XrLabel7.StylePriority.UseBackColor = False
        Me.XrLabel7.Text = "Raison sociale :"
        Me.XrLabel7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel10
        '
        Me.XrLabel10.BackColor = System.Drawing.Color.White
        Me.XrLabel10.BorderColor = System.Drawing.Color.Black
        Me.XrLabel10.CanGrow = False
        Me.XrLabel10.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel10.ForeColor = System.Drawing.Color.Black
        Me.XrLabel10.Location = New System.Drawing.Point(17, 8)
        Me.XrLabel10.Name = "XrLabel10"
        Me.XrLabel10.Size = New System.Drawing.Size(317, 17)
        Me.XrLabel10.StylePriority.UseBackColor = False
        Me.XrLabel10.Text = "BENEFICIAIRE"
        Me.XrLabel10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrControl1
        '
        Me.XrControl1.BackColor = System.Drawing.Color.Transparent
        Me.XrControl1.BorderColor = System.Drawing.Color.Black
        Me.XrControl1.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrControl1.Location = New System.Drawing.Point(0, 17)
        Me.XrControl1.Name = "XrControl1"
        Me.XrControl1.Size = New System.Drawing.Size(667, 150)
        Me.XrControl1.StylePriority.UseBackColor = False
        Me.XrControl1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XR_VIR_BeneficiairesDetail
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.GroupHeaderCompte, Me.PageHeader, Me.PageFooter, Me.DetailCompteHeader, Me.DetailNoCompteHeader, Me.GroupFooter, Me.GroupHeaderBeneficiaire})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblBENEF_AUTO As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBENEF_REPERE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBENEF_MONTANT As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderCompte As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents Text4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBENEF_AD1_BENEF_AD2_BENEF_CP_BENEF_VILLE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBENEF_CODE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBENEF_RS As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBENEF_TEL As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDOB_AGENCE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDOB_RIB As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents Box2 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents lblTitre As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNomSoc As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents DetailCompteHeader As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailCompte As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailNoCompteHeader As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailNoCompte As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrControl6 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrControl2 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents DetailGroupeHeader As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailGroupe As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailNoGroupeHeader As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailNoGroupe As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrControl4 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents Text14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrControl5 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents XrControl7 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrControl3 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents GroupHeaderBeneficiaire As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents XrLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrControl1 As DevExpress.XtraReports.UI.XRControl
End Class
