<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_SMR_GroupeDestinataireListe
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur de composants
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur de composants
    'Elle peut être modifiée à l'aide du Concepteur de composants.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.Text16 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNomSoc = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSelRepere = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.Box4 = New DevExpress.XtraReports.UI.XRControl
        Me.lblTri = New DevExpress.XtraReports.UI.XRLabel
        Me.Text8 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSelectionCodeBenef = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSelectionRaisonSociale = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSelectionBanque = New DevExpress.XtraReports.UI.XRLabel
        Me.Text22 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text28 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text1 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text17 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text18 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text19 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text20 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text2 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text27 = New DevExpress.XtraReports.UI.XRLabel
        Me.Box3 = New DevExpress.XtraReports.UI.XRControl
        Me.lblBenefCode1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBenefRs1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBenefCodePays1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDobAgence1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBqeNom1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDOBIban2_1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBenefMontant1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBenefRefId1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBenefRi1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDOBIban2_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDOBAgence2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBqeNom2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBenefRi2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBenefMontant2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBenefRefId2 = New DevExpress.XtraReports.UI.XRLabel
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand
        Me.lblTotalVir = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.Text26 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReport1 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail1 = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReport2 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail2 = New DevExpress.XtraReports.UI.DetailBand
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.GroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderSelection = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderTri = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Height = 0
        Me.Detail.Name = "Detail"
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text16, Me.lblNomSoc, Me.lblSelRepere, Me.lblDate, Me.XrPageInfo1, Me.Box4})
        Me.PageHeader.Height = 110
        Me.PageHeader.Name = "PageHeader"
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
        Me.Text16.Text = "Liste des destinataires de demande de règlement SEPAmail"
        Me.Text16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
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
        Me.lblNomSoc.Text = "NomSoc"
        Me.lblNomSoc.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblSelRepere
        '
        Me.lblSelRepere.BackColor = System.Drawing.Color.Transparent
        Me.lblSelRepere.BorderColor = System.Drawing.Color.Black
        Me.lblSelRepere.CanGrow = False
        Me.lblSelRepere.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblSelRepere.ForeColor = System.Drawing.Color.Black
        Me.lblSelRepere.Location = New System.Drawing.Point(0, 75)
        Me.lblSelRepere.Name = "lblSelRepere"
        Me.lblSelRepere.Size = New System.Drawing.Size(667, 25)
        Me.lblSelRepere.StylePriority.UseBackColor = False
        Me.lblSelRepere.StylePriority.UseTextAlignment = False
        Me.lblSelRepere.Text = "SelRepere"
        Me.lblSelRepere.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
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
        'Box4
        '
        Me.Box4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Box4.BorderColor = System.Drawing.Color.Black
        Me.Box4.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box4.Location = New System.Drawing.Point(0, 25)
        Me.Box4.Name = "Box4"
        Me.Box4.Size = New System.Drawing.Size(667, 75)
        Me.Box4.StylePriority.UseBackColor = False
        Me.Box4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        Me.lblTri.Size = New System.Drawing.Size(666, 13)
        Me.lblTri.StylePriority.UseBackColor = False
        Me.lblTri.Text = "Tri"
        Me.lblTri.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text8
        '
        Me.Text8.BackColor = System.Drawing.Color.Transparent
        Me.Text8.BorderColor = System.Drawing.Color.Black
        Me.Text8.CanGrow = False
        Me.Text8.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text8.ForeColor = System.Drawing.Color.Black
        Me.Text8.Location = New System.Drawing.Point(0, 0)
        Me.Text8.Name = "Text8"
        Me.Text8.Size = New System.Drawing.Size(58, 13)
        Me.Text8.StylePriority.UseBackColor = False
        Me.Text8.Text = "Sélection :"
        Me.Text8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSelectionCodeBenef
        '
        Me.lblSelectionCodeBenef.BackColor = System.Drawing.Color.Transparent
        Me.lblSelectionCodeBenef.BorderColor = System.Drawing.Color.Black
        Me.lblSelectionCodeBenef.CanGrow = False
        Me.lblSelectionCodeBenef.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSelectionCodeBenef.ForeColor = System.Drawing.Color.Black
        Me.lblSelectionCodeBenef.Location = New System.Drawing.Point(58, 0)
        Me.lblSelectionCodeBenef.Name = "lblSelectionCodeBenef"
        Me.lblSelectionCodeBenef.Size = New System.Drawing.Size(608, 13)
        Me.lblSelectionCodeBenef.StylePriority.UseBackColor = False
        Me.lblSelectionCodeBenef.Text = "Code destinataire :"
        Me.lblSelectionCodeBenef.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSelectionRaisonSociale
        '
        Me.lblSelectionRaisonSociale.BackColor = System.Drawing.Color.Transparent
        Me.lblSelectionRaisonSociale.BorderColor = System.Drawing.Color.Black
        Me.lblSelectionRaisonSociale.CanGrow = False
        Me.lblSelectionRaisonSociale.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSelectionRaisonSociale.ForeColor = System.Drawing.Color.Black
        Me.lblSelectionRaisonSociale.Location = New System.Drawing.Point(58, 13)
        Me.lblSelectionRaisonSociale.Name = "lblSelectionRaisonSociale"
        Me.lblSelectionRaisonSociale.Size = New System.Drawing.Size(608, 13)
        Me.lblSelectionRaisonSociale.StylePriority.UseBackColor = False
        Me.lblSelectionRaisonSociale.Text = "Raison sociale :"
        Me.lblSelectionRaisonSociale.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSelectionBanque
        '
        Me.lblSelectionBanque.BackColor = System.Drawing.Color.Transparent
        Me.lblSelectionBanque.BorderColor = System.Drawing.Color.Black
        Me.lblSelectionBanque.CanGrow = False
        Me.lblSelectionBanque.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSelectionBanque.ForeColor = System.Drawing.Color.Black
        Me.lblSelectionBanque.Location = New System.Drawing.Point(58, 26)
        Me.lblSelectionBanque.Name = "lblSelectionBanque"
        Me.lblSelectionBanque.Size = New System.Drawing.Size(608, 13)
        Me.lblSelectionBanque.StylePriority.UseBackColor = False
        Me.lblSelectionBanque.Text = "Banque :"
        Me.lblSelectionBanque.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text22
        '
        Me.Text22.BackColor = System.Drawing.Color.Transparent
        Me.Text22.BorderColor = System.Drawing.Color.Black
        Me.Text22.CanGrow = False
        Me.Text22.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text22.ForeColor = System.Drawing.Color.Black
        Me.Text22.Location = New System.Drawing.Point(258, 21)
        Me.Text22.Name = "Text22"
        Me.Text22.Size = New System.Drawing.Size(200, 13)
        Me.Text22.StylePriority.UseBackColor = False
        Me.Text22.Text = "Banque"
        Me.Text22.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text28
        '
        Me.Text28.BackColor = System.Drawing.Color.Transparent
        Me.Text28.BorderColor = System.Drawing.Color.Black
        Me.Text28.CanGrow = False
        Me.Text28.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.Text28.ForeColor = System.Drawing.Color.Black
        Me.Text28.Location = New System.Drawing.Point(592, 8)
        Me.Text28.Name = "Text28"
        Me.Text28.Size = New System.Drawing.Size(73, 13)
        Me.Text28.StylePriority.UseBackColor = False
        Me.Text28.StylePriority.UseTextAlignment = False
        Me.Text28.Text = "Montant (EUR)"
        Me.Text28.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text1
        '
        Me.Text1.BackColor = System.Drawing.Color.Transparent
        Me.Text1.BorderColor = System.Drawing.Color.Black
        Me.Text1.CanGrow = False
        Me.Text1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text1.ForeColor = System.Drawing.Color.Black
        Me.Text1.Location = New System.Drawing.Point(2, 8)
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(115, 39)
        Me.Text1.StylePriority.UseBackColor = False
        Me.Text1.Text = "Code destinataire"
        Me.Text1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text17
        '
        Me.Text17.BackColor = System.Drawing.Color.Transparent
        Me.Text17.BorderColor = System.Drawing.Color.Black
        Me.Text17.CanGrow = False
        Me.Text17.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text17.ForeColor = System.Drawing.Color.Black
        Me.Text17.Location = New System.Drawing.Point(117, 8)
        Me.Text17.Name = "Text17"
        Me.Text17.Size = New System.Drawing.Size(117, 39)
        Me.Text17.StylePriority.UseBackColor = False
        Me.Text17.Text = "Raison sociale"
        Me.Text17.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text18
        '
        Me.Text18.BackColor = System.Drawing.Color.Transparent
        Me.Text18.BorderColor = System.Drawing.Color.Black
        Me.Text18.CanGrow = False
        Me.Text18.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text18.ForeColor = System.Drawing.Color.Black
        Me.Text18.Location = New System.Drawing.Point(233, 8)
        Me.Text18.Name = "Text18"
        Me.Text18.Size = New System.Drawing.Size(25, 39)
        Me.Text18.StylePriority.UseBackColor = False
        Me.Text18.Text = "Pays"
        Me.Text18.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text19
        '
        Me.Text19.BackColor = System.Drawing.Color.Transparent
        Me.Text19.BorderColor = System.Drawing.Color.Black
        Me.Text19.CanGrow = False
        Me.Text19.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text19.ForeColor = System.Drawing.Color.Black
        Me.Text19.Location = New System.Drawing.Point(258, 8)
        Me.Text19.Name = "Text19"
        Me.Text19.Size = New System.Drawing.Size(200, 13)
        Me.Text19.StylePriority.UseBackColor = False
        Me.Text19.Text = "Domiciliation"
        Me.Text19.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text20
        '
        Me.Text20.BackColor = System.Drawing.Color.Transparent
        Me.Text20.BorderColor = System.Drawing.Color.Black
        Me.Text20.CanGrow = False
        Me.Text20.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text20.ForeColor = System.Drawing.Color.Black
        Me.Text20.Location = New System.Drawing.Point(258, 34)
        Me.Text20.Name = "Text20"
        Me.Text20.Size = New System.Drawing.Size(200, 13)
        Me.Text20.StylePriority.UseBackColor = False
        Me.Text20.Text = "IBAN / QXBAN"
        Me.Text20.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text2
        '
        Me.Text2.BackColor = System.Drawing.Color.Transparent
        Me.Text2.BorderColor = System.Drawing.Color.Black
        Me.Text2.CanGrow = False
        Me.Text2.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.Text2.ForeColor = System.Drawing.Color.Black
        Me.Text2.Location = New System.Drawing.Point(458, 21)
        Me.Text2.Name = "Text2"
        Me.Text2.Size = New System.Drawing.Size(208, 26)
        Me.Text2.StylePriority.UseBackColor = False
        Me.Text2.Text = "Motif"
        Me.Text2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text27
        '
        Me.Text27.BackColor = System.Drawing.Color.Transparent
        Me.Text27.BorderColor = System.Drawing.Color.Black
        Me.Text27.CanGrow = False
        Me.Text27.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.Text27.ForeColor = System.Drawing.Color.Black
        Me.Text27.Location = New System.Drawing.Point(458, 8)
        Me.Text27.Name = "Text27"
        Me.Text27.Size = New System.Drawing.Size(133, 13)
        Me.Text27.StylePriority.UseBackColor = False
        Me.Text27.Text = "Référence"
        Me.Text27.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box3
        '
        Me.Box3.BackColor = System.Drawing.Color.Transparent
        Me.Box3.BorderColor = System.Drawing.Color.Black
        Me.Box3.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box3.Location = New System.Drawing.Point(0, 5)
        Me.Box3.Name = "Box3"
        Me.Box3.Size = New System.Drawing.Size(667, 43)
        Me.Box3.StylePriority.UseBackColor = False
        Me.Box3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBenefCode1
        '
        Me.lblBenefCode1.BackColor = System.Drawing.Color.Transparent
        Me.lblBenefCode1.BorderColor = System.Drawing.Color.Black
        Me.lblBenefCode1.CanGrow = False
        Me.lblBenefCode1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBenefCode1.ForeColor = System.Drawing.Color.Black
        Me.lblBenefCode1.Location = New System.Drawing.Point(2, 8)
        Me.lblBenefCode1.Name = "lblBenefCode1"
        Me.lblBenefCode1.Size = New System.Drawing.Size(115, 39)
        Me.lblBenefCode1.StylePriority.UseBackColor = False
        Me.lblBenefCode1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBenefRs1
        '
        Me.lblBenefRs1.BackColor = System.Drawing.Color.Transparent
        Me.lblBenefRs1.BorderColor = System.Drawing.Color.Black
        Me.lblBenefRs1.CanGrow = False
        Me.lblBenefRs1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBenefRs1.ForeColor = System.Drawing.Color.Black
        Me.lblBenefRs1.Location = New System.Drawing.Point(116, 8)
        Me.lblBenefRs1.Name = "lblBenefRs1"
        Me.lblBenefRs1.Size = New System.Drawing.Size(117, 39)
        Me.lblBenefRs1.StylePriority.UseBackColor = False
        Me.lblBenefRs1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBenefCodePays1
        '
        Me.lblBenefCodePays1.BackColor = System.Drawing.Color.Transparent
        Me.lblBenefCodePays1.BorderColor = System.Drawing.Color.Black
        Me.lblBenefCodePays1.CanGrow = False
        Me.lblBenefCodePays1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBenefCodePays1.ForeColor = System.Drawing.Color.Black
        Me.lblBenefCodePays1.Location = New System.Drawing.Point(233, 8)
        Me.lblBenefCodePays1.Name = "lblBenefCodePays1"
        Me.lblBenefCodePays1.Size = New System.Drawing.Size(25, 39)
        Me.lblBenefCodePays1.StylePriority.UseBackColor = False
        Me.lblBenefCodePays1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDobAgence1
        '
        Me.lblDobAgence1.BackColor = System.Drawing.Color.Transparent
        Me.lblDobAgence1.BorderColor = System.Drawing.Color.Black
        Me.lblDobAgence1.CanGrow = False
        Me.lblDobAgence1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDobAgence1.ForeColor = System.Drawing.Color.Black
        Me.lblDobAgence1.Location = New System.Drawing.Point(258, 8)
        Me.lblDobAgence1.Name = "lblDobAgence1"
        Me.lblDobAgence1.Size = New System.Drawing.Size(200, 13)
        Me.lblDobAgence1.StylePriority.UseBackColor = False
        Me.lblDobAgence1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBqeNom1
        '
        Me.lblBqeNom1.BackColor = System.Drawing.Color.Transparent
        Me.lblBqeNom1.BorderColor = System.Drawing.Color.Black
        Me.lblBqeNom1.CanGrow = False
        Me.lblBqeNom1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBqeNom1.ForeColor = System.Drawing.Color.Black
        Me.lblBqeNom1.Location = New System.Drawing.Point(258, 21)
        Me.lblBqeNom1.Name = "lblBqeNom1"
        Me.lblBqeNom1.Size = New System.Drawing.Size(200, 13)
        Me.lblBqeNom1.StylePriority.UseBackColor = False
        Me.lblBqeNom1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDOBIban2_1
        '
        Me.lblDOBIban2_1.BackColor = System.Drawing.Color.Transparent
        Me.lblDOBIban2_1.BorderColor = System.Drawing.Color.Black
        Me.lblDOBIban2_1.CanGrow = False
        Me.lblDOBIban2_1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDOBIban2_1.ForeColor = System.Drawing.Color.Black
        Me.lblDOBIban2_1.Location = New System.Drawing.Point(258, 34)
        Me.lblDOBIban2_1.Name = "lblDOBIban2_1"
        Me.lblDOBIban2_1.Size = New System.Drawing.Size(200, 13)
        Me.lblDOBIban2_1.StylePriority.UseBackColor = False
        Me.lblDOBIban2_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBenefMontant1
        '
        Me.lblBenefMontant1.BackColor = System.Drawing.Color.Transparent
        Me.lblBenefMontant1.BorderColor = System.Drawing.Color.Black
        Me.lblBenefMontant1.CanGrow = False
        Me.lblBenefMontant1.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblBenefMontant1.ForeColor = System.Drawing.Color.Black
        Me.lblBenefMontant1.Location = New System.Drawing.Point(592, 8)
        Me.lblBenefMontant1.Name = "lblBenefMontant1"
        Me.lblBenefMontant1.Size = New System.Drawing.Size(73, 13)
        Me.lblBenefMontant1.StylePriority.UseBackColor = False
        Me.lblBenefMontant1.StylePriority.UseTextAlignment = False
        Me.lblBenefMontant1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblBenefRefId1
        '
        Me.lblBenefRefId1.BackColor = System.Drawing.Color.Transparent
        Me.lblBenefRefId1.BorderColor = System.Drawing.Color.Black
        Me.lblBenefRefId1.CanGrow = False
        Me.lblBenefRefId1.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblBenefRefId1.ForeColor = System.Drawing.Color.Black
        Me.lblBenefRefId1.Location = New System.Drawing.Point(458, 8)
        Me.lblBenefRefId1.Name = "lblBenefRefId1"
        Me.lblBenefRefId1.Size = New System.Drawing.Size(133, 13)
        Me.lblBenefRefId1.StylePriority.UseBackColor = False
        Me.lblBenefRefId1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBenefRi1
        '
        Me.lblBenefRi1.BackColor = System.Drawing.Color.Transparent
        Me.lblBenefRi1.BorderColor = System.Drawing.Color.Black
        Me.lblBenefRi1.CanGrow = False
        Me.lblBenefRi1.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblBenefRi1.ForeColor = System.Drawing.Color.Black
        Me.lblBenefRi1.Location = New System.Drawing.Point(458, 21)
        Me.lblBenefRi1.Name = "lblBenefRi1"
        Me.lblBenefRi1.Size = New System.Drawing.Size(208, 26)
        Me.lblBenefRi1.StylePriority.UseBackColor = False
        Me.lblBenefRi1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDOBIban2_2
        '
        Me.lblDOBIban2_2.BackColor = System.Drawing.Color.Transparent
        Me.lblDOBIban2_2.BorderColor = System.Drawing.Color.Black
        Me.lblDOBIban2_2.CanGrow = False
        Me.lblDOBIban2_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDOBIban2_2.ForeColor = System.Drawing.Color.Black
        Me.lblDOBIban2_2.Location = New System.Drawing.Point(258, 26)
        Me.lblDOBIban2_2.Name = "lblDOBIban2_2"
        Me.lblDOBIban2_2.Size = New System.Drawing.Size(200, 13)
        Me.lblDOBIban2_2.StylePriority.UseBackColor = False
        Me.lblDOBIban2_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDOBAgence2
        '
        Me.lblDOBAgence2.BackColor = System.Drawing.Color.Transparent
        Me.lblDOBAgence2.BorderColor = System.Drawing.Color.Black
        Me.lblDOBAgence2.CanGrow = False
        Me.lblDOBAgence2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDOBAgence2.ForeColor = System.Drawing.Color.Black
        Me.lblDOBAgence2.Location = New System.Drawing.Point(258, 0)
        Me.lblDOBAgence2.Name = "lblDOBAgence2"
        Me.lblDOBAgence2.Size = New System.Drawing.Size(200, 13)
        Me.lblDOBAgence2.StylePriority.UseBackColor = False
        Me.lblDOBAgence2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBqeNom2
        '
        Me.lblBqeNom2.BackColor = System.Drawing.Color.Transparent
        Me.lblBqeNom2.BorderColor = System.Drawing.Color.Black
        Me.lblBqeNom2.CanGrow = False
        Me.lblBqeNom2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBqeNom2.ForeColor = System.Drawing.Color.Black
        Me.lblBqeNom2.Location = New System.Drawing.Point(258, 13)
        Me.lblBqeNom2.Name = "lblBqeNom2"
        Me.lblBqeNom2.Size = New System.Drawing.Size(200, 13)
        Me.lblBqeNom2.StylePriority.UseBackColor = False
        Me.lblBqeNom2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBenefRi2
        '
        Me.lblBenefRi2.BackColor = System.Drawing.Color.Transparent
        Me.lblBenefRi2.BorderColor = System.Drawing.Color.Black
        Me.lblBenefRi2.CanGrow = False
        Me.lblBenefRi2.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblBenefRi2.ForeColor = System.Drawing.Color.Black
        Me.lblBenefRi2.Location = New System.Drawing.Point(458, 13)
        Me.lblBenefRi2.Name = "lblBenefRi2"
        Me.lblBenefRi2.Size = New System.Drawing.Size(208, 26)
        Me.lblBenefRi2.StylePriority.UseBackColor = False
        Me.lblBenefRi2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBenefMontant2
        '
        Me.lblBenefMontant2.BackColor = System.Drawing.Color.Transparent
        Me.lblBenefMontant2.BorderColor = System.Drawing.Color.Black
        Me.lblBenefMontant2.CanGrow = False
        Me.lblBenefMontant2.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblBenefMontant2.ForeColor = System.Drawing.Color.Black
        Me.lblBenefMontant2.Location = New System.Drawing.Point(592, 0)
        Me.lblBenefMontant2.Name = "lblBenefMontant2"
        Me.lblBenefMontant2.Size = New System.Drawing.Size(73, 13)
        Me.lblBenefMontant2.StylePriority.UseBackColor = False
        Me.lblBenefMontant2.StylePriority.UseTextAlignment = False
        Me.lblBenefMontant2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblBenefRefId2
        '
        Me.lblBenefRefId2.BackColor = System.Drawing.Color.Transparent
        Me.lblBenefRefId2.BorderColor = System.Drawing.Color.Black
        Me.lblBenefRefId2.CanGrow = False
        Me.lblBenefRefId2.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblBenefRefId2.ForeColor = System.Drawing.Color.Black
        Me.lblBenefRefId2.Location = New System.Drawing.Point(458, 0)
        Me.lblBenefRefId2.Name = "lblBenefRefId2"
        Me.lblBenefRefId2.Size = New System.Drawing.Size(133, 13)
        Me.lblBenefRefId2.StylePriority.UseBackColor = False
        Me.lblBenefRefId2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTotalVir})
        Me.ReportFooter.Height = 21
        Me.ReportFooter.Name = "ReportFooter"
        '
        'lblTotalVir
        '
        Me.lblTotalVir.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalVir.BorderColor = System.Drawing.Color.Black
        Me.lblTotalVir.CanGrow = False
        Me.lblTotalVir.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblTotalVir.ForeColor = System.Drawing.Color.Black
        Me.lblTotalVir.Location = New System.Drawing.Point(0, 8)
        Me.lblTotalVir.Name = "lblTotalVir"
        Me.lblTotalVir.Size = New System.Drawing.Size(667, 13)
        Me.lblTotalVir.StylePriority.UseBackColor = False
        Me.lblTotalVir.StylePriority.UseTextAlignment = False
        Me.lblTotalVir.Text = "Nombre de demandes de règlement sélectionnés :"
        Me.lblTotalVir.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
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
        'DetailReport1
        '
        Me.DetailReport1.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail1})
        Me.DetailReport1.Level = 0
        Me.DetailReport1.Name = "DetailReport1"
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblBenefRefId1, Me.lblBenefMontant1, Me.lblDOBIban2_1, Me.lblBqeNom1, Me.lblBenefRi1, Me.lblDobAgence1, Me.lblBenefCodePays1, Me.lblBenefRs1, Me.lblBenefCode1})
        Me.Detail1.Height = 47
        Me.Detail1.Name = "Detail1"
        '
        'DetailReport2
        '
        Me.DetailReport2.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail2})
        Me.DetailReport2.Level = 1
        Me.DetailReport2.Name = "DetailReport2"
        '
        'Detail2
        '
        Me.Detail2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblBenefMontant2, Me.lblBenefRi2, Me.lblBqeNom2, Me.lblDOBAgence2, Me.lblDOBIban2_2, Me.lblBenefRefId2})
        Me.Detail2.Height = 39
        Me.Detail2.Name = "Detail2"
        '
        'GroupFooter
        '
        Me.GroupFooter.Height = 2
        Me.GroupFooter.Name = "GroupFooter"
        Me.GroupFooter.RepeatEveryPage = True
        '
        'GroupHeader
        '
        Me.GroupHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text1, Me.Text27, Me.Text2, Me.Text20, Me.Text19, Me.Text18, Me.Text17, Me.Text28, Me.Text22, Me.Box3})
        Me.GroupHeader.Height = 54
        Me.GroupHeader.Name = "GroupHeader"
        Me.GroupHeader.RepeatEveryPage = True
        '
        'GroupHeaderSelection
        '
        Me.GroupHeaderSelection.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text8, Me.lblSelectionRaisonSociale, Me.lblSelectionCodeBenef, Me.lblSelectionBanque})
        Me.GroupHeaderSelection.Height = 47
        Me.GroupHeaderSelection.Level = 1
        Me.GroupHeaderSelection.Name = "GroupHeaderSelection"
        '
        'GroupHeaderTri
        '
        Me.GroupHeaderTri.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTri})
        Me.GroupHeaderTri.Height = 21
        Me.GroupHeaderTri.Level = 2
        Me.GroupHeaderTri.Name = "GroupHeaderTri"
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.GroupFooter
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 2)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.GroupHeader
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 52)
        Me.XrCrossBandBox1.Width = 667
        '
        'XR_SMR_GroupeDestinataireListe
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.ReportFooter, Me.PageFooter, Me.DetailReport1, Me.DetailReport2, Me.GroupFooter, Me.GroupHeader, Me.GroupHeaderSelection, Me.GroupHeaderTri})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblBenefCode1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBenefRs1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBenefCodePays1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDobAgence1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBqeNom1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDOBIban2_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBenefMontant1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBenefRefId1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBenefRi1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDOBIban2_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDOBAgence2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBqeNom2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBenefRi2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBenefMontant2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBenefRefId2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents Text16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Box4 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents lblNomSoc As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSelRepere As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTri As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSelectionCodeBenef As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSelectionRaisonSociale As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSelectionBanque As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Box3 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents Text22 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text28 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text17 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text18 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text19 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text20 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text27 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents lblTotalVir As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents Text26 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents DetailReport1 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail1 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReport2 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail2 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents GroupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderSelection As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderTri As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox

End Class
