<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_VIREUR_VirementsGroupes
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur de rapports
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur de rapports
    'Elle peut être modifiée à l'aide du Concepteur de rapports.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.lblIban = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBENEF_CODE = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_RS = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_MONTANT = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_AGENCE = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_BQE_NOM = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVIR_REF_OPE = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeader1 = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.Text3 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text7 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text6 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text1 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text2 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text8 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text9 = New DevExpress.XtraReports.UI.XRLabel
        Me.Box3 = New DevExpress.XtraReports.UI.XRControl
        Me.lblTri = New DevExpress.XtraReports.UI.XRLabel
        Me.Text16 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSoc = New DevExpress.XtraReports.UI.XRLabel
        Me.lblGroupe = New DevExpress.XtraReports.UI.XRLabel
        Me.Box2 = New DevExpress.XtraReports.UI.XRControl
        Me.GroupFooterTotal = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.lblTotal = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTotal2 = New DevExpress.XtraReports.UI.XRLabel
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.Text26 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.GroupHeaderTri = New DevExpress.XtraReports.UI.GroupHeaderBand
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.BackColor = System.Drawing.Color.Transparent
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblIban, Me.lblBENEF_CODE, Me.lblVIR_RS, Me.lblVIR_MONTANT, Me.lblVIR_AGENCE, Me.lblVIR_BQE_NOM, Me.lblVIR_REF_OPE})
        Me.Detail.Height = 39
        Me.Detail.Name = "Detail"
        Me.Detail.StylePriority.UseBackColor = False
        '
        'lblIban
        '
        Me.lblIban.BackColor = System.Drawing.Color.Transparent
        Me.lblIban.BorderColor = System.Drawing.Color.Black
        Me.lblIban.CanGrow = False
        Me.lblIban.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblIban.ForeColor = System.Drawing.Color.Black
        Me.lblIban.Location = New System.Drawing.Point(467, 13)
        Me.lblIban.Name = "lblIban"
        Me.lblIban.Size = New System.Drawing.Size(200, 13)
        Me.lblIban.StylePriority.UseBackColor = False
        Me.lblIban.Text = "Iban"
        Me.lblIban.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBENEF_CODE
        '
        Me.lblBENEF_CODE.BackColor = System.Drawing.Color.Transparent
        Me.lblBENEF_CODE.BorderColor = System.Drawing.Color.Black
        Me.lblBENEF_CODE.CanGrow = False
        Me.lblBENEF_CODE.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBENEF_CODE.ForeColor = System.Drawing.Color.Black
        Me.lblBENEF_CODE.Location = New System.Drawing.Point(8, 0)
        Me.lblBENEF_CODE.Name = "lblBENEF_CODE"
        Me.lblBENEF_CODE.Size = New System.Drawing.Size(217, 13)
        Me.lblBENEF_CODE.StylePriority.UseBackColor = False
        Me.lblBENEF_CODE.Text = "BENEF_CODE"
        Me.lblBENEF_CODE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblVIR_RS
        '
        Me.lblVIR_RS.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_RS.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_RS.CanGrow = False
        Me.lblVIR_RS.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_RS.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_RS.Location = New System.Drawing.Point(225, 0)
        Me.lblVIR_RS.Name = "lblVIR_RS"
        Me.lblVIR_RS.Size = New System.Drawing.Size(242, 13)
        Me.lblVIR_RS.StylePriority.UseBackColor = False
        Me.lblVIR_RS.Text = "VIR_RS"
        Me.lblVIR_RS.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblVIR_MONTANT
        '
        Me.lblVIR_MONTANT.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_MONTANT.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_MONTANT.CanGrow = False
        Me.lblVIR_MONTANT.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_MONTANT.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_MONTANT.Location = New System.Drawing.Point(467, 0)
        Me.lblVIR_MONTANT.Name = "lblVIR_MONTANT"
        Me.lblVIR_MONTANT.Size = New System.Drawing.Size(192, 13)
        Me.lblVIR_MONTANT.StylePriority.UseBackColor = False
        Me.lblVIR_MONTANT.Text = "VIR_MONTANT EUR"
        Me.lblVIR_MONTANT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblVIR_AGENCE
        '
        Me.lblVIR_AGENCE.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_AGENCE.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_AGENCE.CanGrow = False
        Me.lblVIR_AGENCE.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_AGENCE.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_AGENCE.Location = New System.Drawing.Point(225, 13)
        Me.lblVIR_AGENCE.Name = "lblVIR_AGENCE"
        Me.lblVIR_AGENCE.Size = New System.Drawing.Size(242, 13)
        Me.lblVIR_AGENCE.StylePriority.UseBackColor = False
        Me.lblVIR_AGENCE.Text = "VIR_AGENCE"
        Me.lblVIR_AGENCE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblVIR_BQE_NOM
        '
        Me.lblVIR_BQE_NOM.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_BQE_NOM.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_BQE_NOM.CanGrow = False
        Me.lblVIR_BQE_NOM.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_BQE_NOM.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_BQE_NOM.Location = New System.Drawing.Point(225, 26)
        Me.lblVIR_BQE_NOM.Name = "lblVIR_BQE_NOM"
        Me.lblVIR_BQE_NOM.Size = New System.Drawing.Size(242, 13)
        Me.lblVIR_BQE_NOM.StylePriority.UseBackColor = False
        Me.lblVIR_BQE_NOM.Text = "VIR_BQE_NOM"
        Me.lblVIR_BQE_NOM.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblVIR_REF_OPE
        '
        Me.lblVIR_REF_OPE.BackColor = System.Drawing.Color.Transparent
        Me.lblVIR_REF_OPE.BorderColor = System.Drawing.Color.Black
        Me.lblVIR_REF_OPE.CanGrow = False
        Me.lblVIR_REF_OPE.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblVIR_REF_OPE.ForeColor = System.Drawing.Color.Black
        Me.lblVIR_REF_OPE.Location = New System.Drawing.Point(467, 26)
        Me.lblVIR_REF_OPE.Name = "lblVIR_REF_OPE"
        Me.lblVIR_REF_OPE.Size = New System.Drawing.Size(200, 13)
        Me.lblVIR_REF_OPE.StylePriority.UseBackColor = False
        Me.lblVIR_REF_OPE.Text = "VIR_REF_OPE"
        Me.lblVIR_REF_OPE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeader1
        '
        Me.GroupHeader1.BackColor = System.Drawing.Color.Transparent
        Me.GroupHeader1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text3, Me.Text7, Me.Text6, Me.Text1, Me.Text2, Me.Text8, Me.Text9, Me.Box3})
        Me.GroupHeader1.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("SOC_CODE", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeader1.Height = 54
        Me.GroupHeader1.Name = "GroupHeader1"
        Me.GroupHeader1.RepeatEveryPage = True
        Me.GroupHeader1.StylePriority.UseBackColor = False
        '
        'Text3
        '
        Me.Text3.BackColor = System.Drawing.Color.Transparent
        Me.Text3.BorderColor = System.Drawing.Color.Black
        Me.Text3.CanGrow = False
        Me.Text3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text3.ForeColor = System.Drawing.Color.Black
        Me.Text3.Location = New System.Drawing.Point(8, 0)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(217, 13)
        Me.Text3.StylePriority.UseBackColor = False
        Me.Text3.Text = "Code bénéficiaire"
        Me.Text3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text7
        '
        Me.Text7.BackColor = System.Drawing.Color.Transparent
        Me.Text7.BorderColor = System.Drawing.Color.Black
        Me.Text7.CanGrow = False
        Me.Text7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text7.ForeColor = System.Drawing.Color.Black
        Me.Text7.Location = New System.Drawing.Point(467, 0)
        Me.Text7.Name = "Text7"
        Me.Text7.Size = New System.Drawing.Size(192, 13)
        Me.Text7.StylePriority.UseBackColor = False
        Me.Text7.Text = "Montant"
        Me.Text7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text6
        '
        Me.Text6.BackColor = System.Drawing.Color.Transparent
        Me.Text6.BorderColor = System.Drawing.Color.Black
        Me.Text6.CanGrow = False
        Me.Text6.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text6.ForeColor = System.Drawing.Color.Black
        Me.Text6.Location = New System.Drawing.Point(225, 0)
        Me.Text6.Name = "Text6"
        Me.Text6.Size = New System.Drawing.Size(242, 13)
        Me.Text6.StylePriority.UseBackColor = False
        Me.Text6.Text = "Raison Sociale"
        Me.Text6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text1
        '
        Me.Text1.BackColor = System.Drawing.Color.Transparent
        Me.Text1.BorderColor = System.Drawing.Color.Black
        Me.Text1.CanGrow = False
        Me.Text1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text1.ForeColor = System.Drawing.Color.Black
        Me.Text1.Location = New System.Drawing.Point(225, 13)
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(242, 13)
        Me.Text1.StylePriority.UseBackColor = False
        Me.Text1.Text = "Compte bancaire"
        Me.Text1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text2
        '
        Me.Text2.BackColor = System.Drawing.Color.Transparent
        Me.Text2.BorderColor = System.Drawing.Color.Black
        Me.Text2.CanGrow = False
        Me.Text2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text2.ForeColor = System.Drawing.Color.Black
        Me.Text2.Location = New System.Drawing.Point(467, 13)
        Me.Text2.Name = "Text2"
        Me.Text2.Size = New System.Drawing.Size(200, 13)
        Me.Text2.StylePriority.UseBackColor = False
        Me.Text2.Text = "IBAN"
        Me.Text2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text8
        '
        Me.Text8.BackColor = System.Drawing.Color.Transparent
        Me.Text8.BorderColor = System.Drawing.Color.Black
        Me.Text8.CanGrow = False
        Me.Text8.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text8.ForeColor = System.Drawing.Color.Black
        Me.Text8.Location = New System.Drawing.Point(225, 26)
        Me.Text8.Name = "Text8"
        Me.Text8.Size = New System.Drawing.Size(242, 13)
        Me.Text8.StylePriority.UseBackColor = False
        Me.Text8.Text = "Banque"
        Me.Text8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text9
        '
        Me.Text9.BackColor = System.Drawing.Color.Transparent
        Me.Text9.BorderColor = System.Drawing.Color.Black
        Me.Text9.CanGrow = False
        Me.Text9.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text9.ForeColor = System.Drawing.Color.Black
        Me.Text9.Location = New System.Drawing.Point(467, 26)
        Me.Text9.Name = "Text9"
        Me.Text9.Size = New System.Drawing.Size(200, 13)
        Me.Text9.StylePriority.UseBackColor = False
        Me.Text9.Text = "Référence opération"
        Me.Text9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box3
        '
        Me.Box3.BackColor = System.Drawing.Color.Transparent
        Me.Box3.BorderColor = System.Drawing.Color.Black
        Me.Box3.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box3.Location = New System.Drawing.Point(0, 0)
        Me.Box3.Name = "Box3"
        Me.Box3.Size = New System.Drawing.Size(667, 39)
        Me.Box3.StylePriority.UseBackColor = False
        Me.Box3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblTri
        '
        Me.lblTri.BackColor = System.Drawing.Color.Transparent
        Me.lblTri.BorderColor = System.Drawing.Color.Black
        Me.lblTri.CanGrow = False
        Me.lblTri.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblTri.ForeColor = System.Drawing.Color.Black
        Me.lblTri.Location = New System.Drawing.Point(0, 0)
        Me.lblTri.Name = "lblTri"
        Me.lblTri.Size = New System.Drawing.Size(667, 15)
        Me.lblTri.StylePriority.UseBackColor = False
        Me.lblTri.Text = "Tri"
        Me.lblTri.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        Me.Text16.Text = "Liste des virements européens groupés"
        Me.Text16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblSoc
        '
        Me.lblSoc.BackColor = System.Drawing.Color.Transparent
        Me.lblSoc.BorderColor = System.Drawing.Color.Black
        Me.lblSoc.CanGrow = False
        Me.lblSoc.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblSoc.ForeColor = System.Drawing.Color.Black
        Me.lblSoc.Location = New System.Drawing.Point(0, 50)
        Me.lblSoc.Name = "lblSoc"
        Me.lblSoc.Size = New System.Drawing.Size(667, 25)
        Me.lblSoc.StylePriority.UseBackColor = False
        Me.lblSoc.Text = "Société : strSoc_Nom"
        Me.lblSoc.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblGroupe
        '
        Me.lblGroupe.BackColor = System.Drawing.Color.Transparent
        Me.lblGroupe.BorderColor = System.Drawing.Color.Black
        Me.lblGroupe.CanGrow = False
        Me.lblGroupe.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblGroupe.ForeColor = System.Drawing.Color.Black
        Me.lblGroupe.Location = New System.Drawing.Point(0, 75)
        Me.lblGroupe.Name = "lblGroupe"
        Me.lblGroupe.Size = New System.Drawing.Size(667, 25)
        Me.lblGroupe.StylePriority.UseBackColor = False
        Me.lblGroupe.Text = "Groupe : str_Groupe"
        Me.lblGroupe.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Box2
        '
        Me.Box2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Box2.BorderColor = System.Drawing.Color.Black
        Me.Box2.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box2.Location = New System.Drawing.Point(0, 25)
        Me.Box2.Name = "Box2"
        Me.Box2.Size = New System.Drawing.Size(667, 75)
        Me.Box2.StylePriority.UseBackColor = False
        Me.Box2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupFooterTotal
        '
        Me.GroupFooterTotal.BackColor = System.Drawing.Color.Transparent
        Me.GroupFooterTotal.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTotal, Me.lblTotal2})
        Me.GroupFooterTotal.Height = 33
        Me.GroupFooterTotal.Level = 1
        Me.GroupFooterTotal.Name = "GroupFooterTotal"
        Me.GroupFooterTotal.StylePriority.UseBackColor = False
        '
        'lblTotal
        '
        Me.lblTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblTotal.BorderColor = System.Drawing.Color.Black
        Me.lblTotal.CanGrow = False
        Me.lblTotal.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblTotal.ForeColor = System.Drawing.Color.Black
        Me.lblTotal.Location = New System.Drawing.Point(0, 8)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(667, 13)
        Me.lblTotal.StylePriority.UseBackColor = False
        Me.lblTotal.Text = "Total"
        Me.lblTotal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblTotal2
        '
        Me.lblTotal2.BackColor = System.Drawing.Color.Transparent
        Me.lblTotal2.BorderColor = System.Drawing.Color.Black
        Me.lblTotal2.CanGrow = False
        Me.lblTotal2.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblTotal2.ForeColor = System.Drawing.Color.Black
        Me.lblTotal2.Location = New System.Drawing.Point(0, 21)
        Me.lblTotal2.Name = "lblTotal2"
        Me.lblTotal2.Size = New System.Drawing.Size(667, 12)
        Me.lblTotal2.StylePriority.UseBackColor = False
        Me.lblTotal2.Text = "Total_2"
        Me.lblTotal2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageHeader
        '
        Me.PageHeader.BackColor = System.Drawing.Color.Transparent
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDate, Me.XrPageInfo1, Me.Text16, Me.lblSoc, Me.lblGroupe, Me.Box2})
        Me.PageHeader.Height = 108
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
        Me.XrPageInfo1.Size = New System.Drawing.Size(333, 17)
        Me.XrPageInfo1.StylePriority.UseFont = False
        Me.XrPageInfo1.StylePriority.UseTextAlignment = False
        Me.XrPageInfo1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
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
        Me.Text26.Size = New System.Drawing.Size(666, 15)
        Me.Text26.StylePriority.UseBackColor = False
        Me.Text26.Text = "TURBO Suite Entreprise v2"
        Me.Text26.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'GroupFooter
        '
        Me.GroupFooter.Height = 4
        Me.GroupFooter.Name = "GroupFooter"
        Me.GroupFooter.RepeatEveryPage = True
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.GroupFooter
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 4)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.GroupHeader1
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 50)
        Me.XrCrossBandBox1.Width = 667
        '
        'GroupHeaderTri
        '
        Me.GroupHeaderTri.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTri})
        Me.GroupHeaderTri.Height = 23
        Me.GroupHeaderTri.Level = 1
        Me.GroupHeaderTri.Name = "GroupHeaderTri"
        '
        'XR_VIREUR_VirementsGroupes
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.GroupHeader1, Me.GroupFooterTotal, Me.PageHeader, Me.PageFooter, Me.GroupFooter, Me.GroupHeaderTri})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblIban As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBENEF_CODE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_RS As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_MONTANT As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_AGENCE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_BQE_NOM As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVIR_REF_OPE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeader1 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents Text16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSoc As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblGroupe As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Box2 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents lblTri As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Box3 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents Text3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooterTotal As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents lblTotal As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTotal2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents Text26 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents GroupHeaderTri As DevExpress.XtraReports.UI.GroupHeaderBand
End Class
