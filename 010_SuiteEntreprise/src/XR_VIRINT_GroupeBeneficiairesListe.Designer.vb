<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_VIRINT_GroupeBeneficiairesListe
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur de Rapport
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur de Rapport
    'Elle peut être modifiée à l'aide du Concepteur de Rapport.
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.Text16 = New DevExpress.XtraReports.UI.XRLabel
        Me.Box4 = New DevExpress.XtraReports.UI.XRControl
        Me.lblNomSoc = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSelRepere = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.lblTri = New DevExpress.XtraReports.UI.XRLabel
        Me.Text8 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text10 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSelectionCodeBenef = New DevExpress.XtraReports.UI.XRLabel
        Me.Text13 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSelectionRaisonSociale = New DevExpress.XtraReports.UI.XRLabel
        Me.Text14 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSelectionBanque = New DevExpress.XtraReports.UI.XRLabel
        Me.Box3 = New DevExpress.XtraReports.UI.XRControl
        Me.Text15 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text17 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text18 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text19 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text20 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text21 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text22 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text23 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text24 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text27 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text28 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text29 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBENEF_CODE = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBENEF_RS = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBENEF_CODEPAYS = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDOB_AGENCE = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBQE_NOM = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBQE_BIC = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBQE_CODEPAYS = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBENEF_REPERE = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBENEF_REF_OPE = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBENEF_MONTANT2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBENEF_DEVISE = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDOB_IBAN2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBENEF_REPERE_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBQE_NOM_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBQE_BIC_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBQE_CODEPAYS_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBENEF_REF_OPE_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDOB_AGENCE_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBENEF_MONTANT2_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBENEF_DEVISE_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDOB_IBAN2_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand
        Me.lblNbVirSel = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.Text26 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReport1 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail1 = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReport2 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail2 = New DevExpress.XtraReports.UI.DetailBand
        Me.GroupHeader1 = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderSelection = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderTri = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.BackColor = System.Drawing.Color.Transparent
        Me.Detail.Height = 0
        Me.Detail.Name = "Detail"
        Me.Detail.StylePriority.UseBackColor = False
        '
        'PageHeader
        '
        Me.PageHeader.BackColor = System.Drawing.Color.Transparent
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text16, Me.lblNomSoc, Me.lblSelRepere, Me.lblDate, Me.XrPageInfo1, Me.Box4})
        Me.PageHeader.Height = 108
        Me.PageHeader.Name = "PageHeader"
        Me.PageHeader.StylePriority.UseBackColor = False
        '
        'Text16
        '
        Me.Text16.BackColor = System.Drawing.Color.Transparent
        Me.Text16.BorderColor = System.Drawing.Color.Black
        Me.Text16.CanGrow = False
        Me.Text16.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Text16.ForeColor = System.Drawing.Color.Black
        Me.Text16.Location = New System.Drawing.Point(8, 25)
        Me.Text16.Name = "Text16"
        Me.Text16.Size = New System.Drawing.Size(658, 25)
        Me.Text16.StylePriority.UseBackColor = False
        Me.Text16.Text = "Liste des bénéficiaires internationaux"
        Me.Text16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Box4
        '
        Me.Box4.BackColor = System.Drawing.Color.Transparent
        Me.Box4.BorderColor = System.Drawing.Color.Black
        Me.Box4.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box4.Location = New System.Drawing.Point(0, 25)
        Me.Box4.Name = "Box4"
        Me.Box4.Size = New System.Drawing.Size(667, 75)
        Me.Box4.StylePriority.UseBackColor = False
        Me.Box4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        Me.lblNomSoc.Text = "txtNom_Soc"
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
        Me.lblSelRepere.Text = "strSel_Repere"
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
        'lblTri
        '
        Me.lblTri.BackColor = System.Drawing.Color.Transparent
        Me.lblTri.BorderColor = System.Drawing.Color.Black
        Me.lblTri.CanGrow = False
        Me.lblTri.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblTri.ForeColor = System.Drawing.Color.Black
        Me.lblTri.Location = New System.Drawing.Point(0, 0)
        Me.lblTri.Name = "lblTri"
        Me.lblTri.Size = New System.Drawing.Size(667, 13)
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
        Me.Text8.Size = New System.Drawing.Size(58, 15)
        Me.Text8.StylePriority.UseBackColor = False
        Me.Text8.Text = "Sélection :"
        Me.Text8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text10
        '
        Me.Text10.BackColor = System.Drawing.Color.Transparent
        Me.Text10.BorderColor = System.Drawing.Color.Black
        Me.Text10.CanGrow = False
        Me.Text10.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text10.ForeColor = System.Drawing.Color.Black
        Me.Text10.Location = New System.Drawing.Point(60, 0)
        Me.Text10.Name = "Text10"
        Me.Text10.Size = New System.Drawing.Size(98, 15)
        Me.Text10.StylePriority.UseBackColor = False
        Me.Text10.Text = "Code bénéficiaire :"
        Me.Text10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSelectionCodeBenef
        '
        Me.lblSelectionCodeBenef.BackColor = System.Drawing.Color.Transparent
        Me.lblSelectionCodeBenef.BorderColor = System.Drawing.Color.Black
        Me.lblSelectionCodeBenef.CanGrow = False
        Me.lblSelectionCodeBenef.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSelectionCodeBenef.ForeColor = System.Drawing.Color.Black
        Me.lblSelectionCodeBenef.Location = New System.Drawing.Point(158, 0)
        Me.lblSelectionCodeBenef.Name = "lblSelectionCodeBenef"
        Me.lblSelectionCodeBenef.Size = New System.Drawing.Size(508, 15)
        Me.lblSelectionCodeBenef.StylePriority.UseBackColor = False
        Me.lblSelectionCodeBenef.Text = "Selection_CodeB_enef"
        Me.lblSelectionCodeBenef.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text13
        '
        Me.Text13.BackColor = System.Drawing.Color.Transparent
        Me.Text13.BorderColor = System.Drawing.Color.Black
        Me.Text13.CanGrow = False
        Me.Text13.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text13.ForeColor = System.Drawing.Color.Black
        Me.Text13.Location = New System.Drawing.Point(60, 15)
        Me.Text13.Name = "Text13"
        Me.Text13.Size = New System.Drawing.Size(98, 15)
        Me.Text13.StylePriority.UseBackColor = False
        Me.Text13.Text = "Raison sociale :"
        Me.Text13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSelectionRaisonSociale
        '
        Me.lblSelectionRaisonSociale.BackColor = System.Drawing.Color.Transparent
        Me.lblSelectionRaisonSociale.BorderColor = System.Drawing.Color.Black
        Me.lblSelectionRaisonSociale.CanGrow = False
        Me.lblSelectionRaisonSociale.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSelectionRaisonSociale.ForeColor = System.Drawing.Color.Black
        Me.lblSelectionRaisonSociale.Location = New System.Drawing.Point(158, 15)
        Me.lblSelectionRaisonSociale.Name = "lblSelectionRaisonSociale"
        Me.lblSelectionRaisonSociale.Size = New System.Drawing.Size(508, 15)
        Me.lblSelectionRaisonSociale.StylePriority.UseBackColor = False
        Me.lblSelectionRaisonSociale.Text = "Selection_Raison_Sociale"
        Me.lblSelectionRaisonSociale.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text14
        '
        Me.Text14.BackColor = System.Drawing.Color.Transparent
        Me.Text14.BorderColor = System.Drawing.Color.Black
        Me.Text14.CanGrow = False
        Me.Text14.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text14.ForeColor = System.Drawing.Color.Black
        Me.Text14.Location = New System.Drawing.Point(60, 30)
        Me.Text14.Name = "Text14"
        Me.Text14.Size = New System.Drawing.Size(98, 15)
        Me.Text14.StylePriority.UseBackColor = False
        Me.Text14.Text = "Banque :"
        Me.Text14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSelectionBanque
        '
        Me.lblSelectionBanque.BackColor = System.Drawing.Color.Transparent
        Me.lblSelectionBanque.BorderColor = System.Drawing.Color.Black
        Me.lblSelectionBanque.CanGrow = False
        Me.lblSelectionBanque.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSelectionBanque.ForeColor = System.Drawing.Color.Black
        Me.lblSelectionBanque.Location = New System.Drawing.Point(158, 30)
        Me.lblSelectionBanque.Name = "lblSelectionBanque"
        Me.lblSelectionBanque.Size = New System.Drawing.Size(508, 15)
        Me.lblSelectionBanque.StylePriority.UseBackColor = False
        Me.lblSelectionBanque.Text = "Selection_Banque"
        Me.lblSelectionBanque.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        'Text15
        '
        Me.Text15.BackColor = System.Drawing.Color.Transparent
        Me.Text15.BorderColor = System.Drawing.Color.Black
        Me.Text15.CanGrow = False
        Me.Text15.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text15.ForeColor = System.Drawing.Color.Black
        Me.Text15.Location = New System.Drawing.Point(2, 0)
        Me.Text15.Name = "Text15"
        Me.Text15.Size = New System.Drawing.Size(115, 14)
        Me.Text15.StylePriority.UseBackColor = False
        Me.Text15.Text = "Code bénéficiaire"
        Me.Text15.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text17
        '
        Me.Text17.BackColor = System.Drawing.Color.Transparent
        Me.Text17.BorderColor = System.Drawing.Color.Black
        Me.Text17.CanGrow = False
        Me.Text17.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text17.ForeColor = System.Drawing.Color.Black
        Me.Text17.Location = New System.Drawing.Point(117, 0)
        Me.Text17.Name = "Text17"
        Me.Text17.Size = New System.Drawing.Size(125, 13)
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
        Me.Text18.Location = New System.Drawing.Point(242, 0)
        Me.Text18.Name = "Text18"
        Me.Text18.Size = New System.Drawing.Size(25, 13)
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
        Me.Text19.Location = New System.Drawing.Point(267, 0)
        Me.Text19.Name = "Text19"
        Me.Text19.Size = New System.Drawing.Size(108, 13)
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
        Me.Text20.Location = New System.Drawing.Point(375, 0)
        Me.Text20.Name = "Text20"
        Me.Text20.Size = New System.Drawing.Size(200, 13)
        Me.Text20.StylePriority.UseBackColor = False
        Me.Text20.Text = "IBAN / BBAN"
        Me.Text20.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text21
        '
        Me.Text21.BackColor = System.Drawing.Color.Transparent
        Me.Text21.BorderColor = System.Drawing.Color.Black
        Me.Text21.CanGrow = False
        Me.Text21.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text21.ForeColor = System.Drawing.Color.Black
        Me.Text21.Location = New System.Drawing.Point(575, 0)
        Me.Text21.Name = "Text21"
        Me.Text21.Size = New System.Drawing.Size(92, 13)
        Me.Text21.StylePriority.UseBackColor = False
        Me.Text21.Text = "Groupe"
        Me.Text21.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text22
        '
        Me.Text22.BackColor = System.Drawing.Color.Transparent
        Me.Text22.BorderColor = System.Drawing.Color.Black
        Me.Text22.CanGrow = False
        Me.Text22.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text22.ForeColor = System.Drawing.Color.Black
        Me.Text22.Location = New System.Drawing.Point(267, 13)
        Me.Text22.Name = "Text22"
        Me.Text22.Size = New System.Drawing.Size(208, 13)
        Me.Text22.StylePriority.UseBackColor = False
        Me.Text22.Text = "Banque"
        Me.Text22.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text23
        '
        Me.Text23.BackColor = System.Drawing.Color.Transparent
        Me.Text23.BorderColor = System.Drawing.Color.Black
        Me.Text23.CanGrow = False
        Me.Text23.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text23.ForeColor = System.Drawing.Color.Black
        Me.Text23.Location = New System.Drawing.Point(475, 13)
        Me.Text23.Name = "Text23"
        Me.Text23.Size = New System.Drawing.Size(100, 13)
        Me.Text23.StylePriority.UseBackColor = False
        Me.Text23.Text = "Pays banque"
        Me.Text23.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text24
        '
        Me.Text24.BackColor = System.Drawing.Color.Transparent
        Me.Text24.BorderColor = System.Drawing.Color.Black
        Me.Text24.CanGrow = False
        Me.Text24.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text24.ForeColor = System.Drawing.Color.Black
        Me.Text24.Location = New System.Drawing.Point(575, 13)
        Me.Text24.Name = "Text24"
        Me.Text24.Size = New System.Drawing.Size(92, 13)
        Me.Text24.StylePriority.UseBackColor = False
        Me.Text24.Text = "Code BIC"
        Me.Text24.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text27
        '
        Me.Text27.BackColor = System.Drawing.Color.Transparent
        Me.Text27.BorderColor = System.Drawing.Color.Black
        Me.Text27.CanGrow = False
        Me.Text27.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.Text27.ForeColor = System.Drawing.Color.Black
        Me.Text27.Location = New System.Drawing.Point(267, 26)
        Me.Text27.Name = "Text27"
        Me.Text27.Size = New System.Drawing.Size(175, 13)
        Me.Text27.StylePriority.UseBackColor = False
        Me.Text27.Text = "Référence"
        Me.Text27.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text28
        '
        Me.Text28.BackColor = System.Drawing.Color.Transparent
        Me.Text28.BorderColor = System.Drawing.Color.Black
        Me.Text28.CanGrow = False
        Me.Text28.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.Text28.ForeColor = System.Drawing.Color.Black
        Me.Text28.Location = New System.Drawing.Point(442, 26)
        Me.Text28.Name = "Text28"
        Me.Text28.Size = New System.Drawing.Size(125, 13)
        Me.Text28.StylePriority.UseBackColor = False
        Me.Text28.Text = "Montant"
        Me.Text28.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text29
        '
        Me.Text29.BackColor = System.Drawing.Color.Transparent
        Me.Text29.BorderColor = System.Drawing.Color.Black
        Me.Text29.CanGrow = False
        Me.Text29.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.Text29.ForeColor = System.Drawing.Color.Black
        Me.Text29.Location = New System.Drawing.Point(575, 26)
        Me.Text29.Name = "Text29"
        Me.Text29.Size = New System.Drawing.Size(92, 13)
        Me.Text29.StylePriority.UseBackColor = False
        Me.Text29.Text = "Devise"
        Me.Text29.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBENEF_CODE
        '
        Me.lblBENEF_CODE.BackColor = System.Drawing.Color.Transparent
        Me.lblBENEF_CODE.BorderColor = System.Drawing.Color.Black
        Me.lblBENEF_CODE.CanGrow = False
        Me.lblBENEF_CODE.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBENEF_CODE.ForeColor = System.Drawing.Color.Black
        Me.lblBENEF_CODE.Location = New System.Drawing.Point(2, 0)
        Me.lblBENEF_CODE.Name = "lblBENEF_CODE"
        Me.lblBENEF_CODE.Size = New System.Drawing.Size(115, 14)
        Me.lblBENEF_CODE.StylePriority.UseBackColor = False
        Me.lblBENEF_CODE.Text = "BENEF_CODE"
        Me.lblBENEF_CODE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBENEF_RS
        '
        Me.lblBENEF_RS.BackColor = System.Drawing.Color.Transparent
        Me.lblBENEF_RS.BorderColor = System.Drawing.Color.Black
        Me.lblBENEF_RS.CanGrow = False
        Me.lblBENEF_RS.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBENEF_RS.ForeColor = System.Drawing.Color.Black
        Me.lblBENEF_RS.Location = New System.Drawing.Point(117, 0)
        Me.lblBENEF_RS.Name = "lblBENEF_RS"
        Me.lblBENEF_RS.Size = New System.Drawing.Size(125, 13)
        Me.lblBENEF_RS.StylePriority.UseBackColor = False
        Me.lblBENEF_RS.Text = "BENEF_RS"
        Me.lblBENEF_RS.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBENEF_CODEPAYS
        '
        Me.lblBENEF_CODEPAYS.BackColor = System.Drawing.Color.Transparent
        Me.lblBENEF_CODEPAYS.BorderColor = System.Drawing.Color.Black
        Me.lblBENEF_CODEPAYS.CanGrow = False
        Me.lblBENEF_CODEPAYS.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBENEF_CODEPAYS.ForeColor = System.Drawing.Color.Black
        Me.lblBENEF_CODEPAYS.Location = New System.Drawing.Point(242, 0)
        Me.lblBENEF_CODEPAYS.Name = "lblBENEF_CODEPAYS"
        Me.lblBENEF_CODEPAYS.Size = New System.Drawing.Size(25, 13)
        Me.lblBENEF_CODEPAYS.StylePriority.UseBackColor = False
        Me.lblBENEF_CODEPAYS.Text = "BENEF_CODEPAYS"
        Me.lblBENEF_CODEPAYS.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDOB_AGENCE
        '
        Me.lblDOB_AGENCE.BackColor = System.Drawing.Color.Transparent
        Me.lblDOB_AGENCE.BorderColor = System.Drawing.Color.Black
        Me.lblDOB_AGENCE.CanGrow = False
        Me.lblDOB_AGENCE.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDOB_AGENCE.ForeColor = System.Drawing.Color.Black
        Me.lblDOB_AGENCE.Location = New System.Drawing.Point(267, 0)
        Me.lblDOB_AGENCE.Name = "lblDOB_AGENCE"
        Me.lblDOB_AGENCE.Size = New System.Drawing.Size(108, 13)
        Me.lblDOB_AGENCE.StylePriority.UseBackColor = False
        Me.lblDOB_AGENCE.Text = "DOB_AGENCE"
        Me.lblDOB_AGENCE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBQE_NOM
        '
        Me.lblBQE_NOM.BackColor = System.Drawing.Color.Transparent
        Me.lblBQE_NOM.BorderColor = System.Drawing.Color.Black
        Me.lblBQE_NOM.CanGrow = False
        Me.lblBQE_NOM.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBQE_NOM.ForeColor = System.Drawing.Color.Black
        Me.lblBQE_NOM.Location = New System.Drawing.Point(267, 13)
        Me.lblBQE_NOM.Name = "lblBQE_NOM"
        Me.lblBQE_NOM.Size = New System.Drawing.Size(208, 13)
        Me.lblBQE_NOM.StylePriority.UseBackColor = False
        Me.lblBQE_NOM.Text = "BQE_NOM"
        Me.lblBQE_NOM.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBQE_BIC
        '
        Me.lblBQE_BIC.BackColor = System.Drawing.Color.Transparent
        Me.lblBQE_BIC.BorderColor = System.Drawing.Color.Black
        Me.lblBQE_BIC.CanGrow = False
        Me.lblBQE_BIC.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBQE_BIC.ForeColor = System.Drawing.Color.Black
        Me.lblBQE_BIC.Location = New System.Drawing.Point(575, 13)
        Me.lblBQE_BIC.Name = "lblBQE_BIC"
        Me.lblBQE_BIC.Size = New System.Drawing.Size(92, 13)
        Me.lblBQE_BIC.StylePriority.UseBackColor = False
        Me.lblBQE_BIC.Text = "BQE_BIC"
        Me.lblBQE_BIC.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBQE_CODEPAYS
        '
        Me.lblBQE_CODEPAYS.BackColor = System.Drawing.Color.Transparent
        Me.lblBQE_CODEPAYS.BorderColor = System.Drawing.Color.Black
        Me.lblBQE_CODEPAYS.CanGrow = False
        Me.lblBQE_CODEPAYS.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBQE_CODEPAYS.ForeColor = System.Drawing.Color.Black
        Me.lblBQE_CODEPAYS.Location = New System.Drawing.Point(475, 13)
        Me.lblBQE_CODEPAYS.Name = "lblBQE_CODEPAYS"
        Me.lblBQE_CODEPAYS.Size = New System.Drawing.Size(100, 13)
        Me.lblBQE_CODEPAYS.StylePriority.UseBackColor = False
        Me.lblBQE_CODEPAYS.Text = "BQE_CODEPAYS"
        Me.lblBQE_CODEPAYS.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBENEF_REPERE
        '
        Me.lblBENEF_REPERE.BackColor = System.Drawing.Color.Transparent
        Me.lblBENEF_REPERE.BorderColor = System.Drawing.Color.Black
        Me.lblBENEF_REPERE.CanGrow = False
        Me.lblBENEF_REPERE.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBENEF_REPERE.ForeColor = System.Drawing.Color.Black
        Me.lblBENEF_REPERE.Location = New System.Drawing.Point(575, 0)
        Me.lblBENEF_REPERE.Name = "lblBENEF_REPERE"
        Me.lblBENEF_REPERE.Size = New System.Drawing.Size(92, 13)
        Me.lblBENEF_REPERE.StylePriority.UseBackColor = False
        Me.lblBENEF_REPERE.Text = "BENEF_REPERE"
        Me.lblBENEF_REPERE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBENEF_REF_OPE
        '
        Me.lblBENEF_REF_OPE.BackColor = System.Drawing.Color.Transparent
        Me.lblBENEF_REF_OPE.BorderColor = System.Drawing.Color.Black
        Me.lblBENEF_REF_OPE.CanGrow = False
        Me.lblBENEF_REF_OPE.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblBENEF_REF_OPE.ForeColor = System.Drawing.Color.Black
        Me.lblBENEF_REF_OPE.Location = New System.Drawing.Point(267, 26)
        Me.lblBENEF_REF_OPE.Name = "lblBENEF_REF_OPE"
        Me.lblBENEF_REF_OPE.Size = New System.Drawing.Size(175, 13)
        Me.lblBENEF_REF_OPE.StylePriority.UseBackColor = False
        Me.lblBENEF_REF_OPE.Text = "BENEF_REF_OPE"
        Me.lblBENEF_REF_OPE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBENEF_MONTANT2
        '
        Me.lblBENEF_MONTANT2.BackColor = System.Drawing.Color.Transparent
        Me.lblBENEF_MONTANT2.BorderColor = System.Drawing.Color.Black
        Me.lblBENEF_MONTANT2.CanGrow = False
        Me.lblBENEF_MONTANT2.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblBENEF_MONTANT2.ForeColor = System.Drawing.Color.Black
        Me.lblBENEF_MONTANT2.Location = New System.Drawing.Point(442, 26)
        Me.lblBENEF_MONTANT2.Name = "lblBENEF_MONTANT2"
        Me.lblBENEF_MONTANT2.Size = New System.Drawing.Size(125, 13)
        Me.lblBENEF_MONTANT2.StylePriority.UseBackColor = False
        Me.lblBENEF_MONTANT2.Text = "BENEF_MONTANT2"
        Me.lblBENEF_MONTANT2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblBENEF_DEVISE
        '
        Me.lblBENEF_DEVISE.BackColor = System.Drawing.Color.Transparent
        Me.lblBENEF_DEVISE.BorderColor = System.Drawing.Color.Black
        Me.lblBENEF_DEVISE.CanGrow = False
        Me.lblBENEF_DEVISE.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblBENEF_DEVISE.ForeColor = System.Drawing.Color.Black
        Me.lblBENEF_DEVISE.Location = New System.Drawing.Point(575, 26)
        Me.lblBENEF_DEVISE.Name = "lblBENEF_DEVISE"
        Me.lblBENEF_DEVISE.Size = New System.Drawing.Size(92, 13)
        Me.lblBENEF_DEVISE.StylePriority.UseBackColor = False
        Me.lblBENEF_DEVISE.Text = "BENEF_DEVISE"
        Me.lblBENEF_DEVISE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDOB_IBAN2
        '
        Me.lblDOB_IBAN2.BackColor = System.Drawing.Color.Transparent
        Me.lblDOB_IBAN2.BorderColor = System.Drawing.Color.Black
        Me.lblDOB_IBAN2.CanGrow = False
        Me.lblDOB_IBAN2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDOB_IBAN2.ForeColor = System.Drawing.Color.Black
        Me.lblDOB_IBAN2.Location = New System.Drawing.Point(375, 0)
        Me.lblDOB_IBAN2.Name = "lblDOB_IBAN2"
        Me.lblDOB_IBAN2.Size = New System.Drawing.Size(200, 13)
        Me.lblDOB_IBAN2.StylePriority.UseBackColor = False
        Me.lblDOB_IBAN2.Text = "DOB_IBAN2"
        Me.lblDOB_IBAN2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBENEF_REPERE_2
        '
        Me.lblBENEF_REPERE_2.BackColor = System.Drawing.Color.Transparent
        Me.lblBENEF_REPERE_2.BorderColor = System.Drawing.Color.Black
        Me.lblBENEF_REPERE_2.CanGrow = False
        Me.lblBENEF_REPERE_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBENEF_REPERE_2.ForeColor = System.Drawing.Color.Black
        Me.lblBENEF_REPERE_2.Location = New System.Drawing.Point(575, 0)
        Me.lblBENEF_REPERE_2.Name = "lblBENEF_REPERE_2"
        Me.lblBENEF_REPERE_2.Size = New System.Drawing.Size(92, 13)
        Me.lblBENEF_REPERE_2.StylePriority.UseBackColor = False
        Me.lblBENEF_REPERE_2.Text = "BENEF_REPERE"
        Me.lblBENEF_REPERE_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBQE_NOM_2
        '
        Me.lblBQE_NOM_2.BackColor = System.Drawing.Color.Transparent
        Me.lblBQE_NOM_2.BorderColor = System.Drawing.Color.Black
        Me.lblBQE_NOM_2.CanGrow = False
        Me.lblBQE_NOM_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBQE_NOM_2.ForeColor = System.Drawing.Color.Black
        Me.lblBQE_NOM_2.Location = New System.Drawing.Point(267, 13)
        Me.lblBQE_NOM_2.Name = "lblBQE_NOM_2"
        Me.lblBQE_NOM_2.Size = New System.Drawing.Size(208, 13)
        Me.lblBQE_NOM_2.StylePriority.UseBackColor = False
        Me.lblBQE_NOM_2.Text = "BQE_NOM"
        Me.lblBQE_NOM_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBQE_BIC_2
        '
        Me.lblBQE_BIC_2.BackColor = System.Drawing.Color.Transparent
        Me.lblBQE_BIC_2.BorderColor = System.Drawing.Color.Black
        Me.lblBQE_BIC_2.CanGrow = False
        Me.lblBQE_BIC_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBQE_BIC_2.ForeColor = System.Drawing.Color.Black
        Me.lblBQE_BIC_2.Location = New System.Drawing.Point(575, 13)
        Me.lblBQE_BIC_2.Name = "lblBQE_BIC_2"
        Me.lblBQE_BIC_2.Size = New System.Drawing.Size(92, 13)
        Me.lblBQE_BIC_2.StylePriority.UseBackColor = False
        Me.lblBQE_BIC_2.Text = "BQE_BIC"
        Me.lblBQE_BIC_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBQE_CODEPAYS_2
        '
        Me.lblBQE_CODEPAYS_2.BackColor = System.Drawing.Color.Transparent
        Me.lblBQE_CODEPAYS_2.BorderColor = System.Drawing.Color.Black
        Me.lblBQE_CODEPAYS_2.CanGrow = False
        Me.lblBQE_CODEPAYS_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBQE_CODEPAYS_2.ForeColor = System.Drawing.Color.Black
        Me.lblBQE_CODEPAYS_2.Location = New System.Drawing.Point(475, 13)
        Me.lblBQE_CODEPAYS_2.Name = "lblBQE_CODEPAYS_2"
        Me.lblBQE_CODEPAYS_2.Size = New System.Drawing.Size(100, 13)
        Me.lblBQE_CODEPAYS_2.StylePriority.UseBackColor = False
        Me.lblBQE_CODEPAYS_2.Text = "BQE_CODEPAYS"
        Me.lblBQE_CODEPAYS_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBENEF_REF_OPE_2
        '
        Me.lblBENEF_REF_OPE_2.BackColor = System.Drawing.Color.Transparent
        Me.lblBENEF_REF_OPE_2.BorderColor = System.Drawing.Color.Black
        Me.lblBENEF_REF_OPE_2.CanGrow = False
        Me.lblBENEF_REF_OPE_2.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblBENEF_REF_OPE_2.ForeColor = System.Drawing.Color.Black
        Me.lblBENEF_REF_OPE_2.Location = New System.Drawing.Point(267, 26)
        Me.lblBENEF_REF_OPE_2.Name = "lblBENEF_REF_OPE_2"
        Me.lblBENEF_REF_OPE_2.Size = New System.Drawing.Size(175, 13)
        Me.lblBENEF_REF_OPE_2.StylePriority.UseBackColor = False
        Me.lblBENEF_REF_OPE_2.Text = "BENEF_REF_OPE"
        Me.lblBENEF_REF_OPE_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDOB_AGENCE_2
        '
        Me.lblDOB_AGENCE_2.BackColor = System.Drawing.Color.Transparent
        Me.lblDOB_AGENCE_2.BorderColor = System.Drawing.Color.Black
        Me.lblDOB_AGENCE_2.CanGrow = False
        Me.lblDOB_AGENCE_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDOB_AGENCE_2.ForeColor = System.Drawing.Color.Black
        Me.lblDOB_AGENCE_2.Location = New System.Drawing.Point(267, 0)
        Me.lblDOB_AGENCE_2.Name = "lblDOB_AGENCE_2"
        Me.lblDOB_AGENCE_2.Size = New System.Drawing.Size(108, 13)
        Me.lblDOB_AGENCE_2.StylePriority.UseBackColor = False
        Me.lblDOB_AGENCE_2.Text = "DOB_AGENCE"
        Me.lblDOB_AGENCE_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBENEF_MONTANT2_2
        '
        Me.lblBENEF_MONTANT2_2.BackColor = System.Drawing.Color.Transparent
        Me.lblBENEF_MONTANT2_2.BorderColor = System.Drawing.Color.Black
        Me.lblBENEF_MONTANT2_2.CanGrow = False
        Me.lblBENEF_MONTANT2_2.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblBENEF_MONTANT2_2.ForeColor = System.Drawing.Color.Black
        Me.lblBENEF_MONTANT2_2.Location = New System.Drawing.Point(442, 26)
        Me.lblBENEF_MONTANT2_2.Name = "lblBENEF_MONTANT2_2"
        Me.lblBENEF_MONTANT2_2.Size = New System.Drawing.Size(125, 13)
        Me.lblBENEF_MONTANT2_2.StylePriority.UseBackColor = False
        Me.lblBENEF_MONTANT2_2.Text = "BENEF_MONTANT2_2"
        Me.lblBENEF_MONTANT2_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblBENEF_DEVISE_2
        '
        Me.lblBENEF_DEVISE_2.BackColor = System.Drawing.Color.Transparent
        Me.lblBENEF_DEVISE_2.BorderColor = System.Drawing.Color.Black
        Me.lblBENEF_DEVISE_2.CanGrow = False
        Me.lblBENEF_DEVISE_2.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblBENEF_DEVISE_2.ForeColor = System.Drawing.Color.Black
        Me.lblBENEF_DEVISE_2.Location = New System.Drawing.Point(575, 26)
        Me.lblBENEF_DEVISE_2.Name = "lblBENEF_DEVISE_2"
        Me.lblBENEF_DEVISE_2.Size = New System.Drawing.Size(92, 13)
        Me.lblBENEF_DEVISE_2.StylePriority.UseBackColor = False
        Me.lblBENEF_DEVISE_2.Text = "BENEF_DEVISE"
        Me.lblBENEF_DEVISE_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDOB_IBAN2_2
        '
        Me.lblDOB_IBAN2_2.BackColor = System.Drawing.Color.Transparent
        Me.lblDOB_IBAN2_2.BorderColor = System.Drawing.Color.Black
        Me.lblDOB_IBAN2_2.CanGrow = False
        Me.lblDOB_IBAN2_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDOB_IBAN2_2.ForeColor = System.Drawing.Color.Black
        Me.lblDOB_IBAN2_2.Location = New System.Drawing.Point(375, 0)
        Me.lblDOB_IBAN2_2.Name = "lblDOB_IBAN2_2"
        Me.lblDOB_IBAN2_2.Size = New System.Drawing.Size(200, 13)
        Me.lblDOB_IBAN2_2.StylePriority.UseBackColor = False
        Me.lblDOB_IBAN2_2.Text = "DOB_IBAN2_2"
        Me.lblDOB_IBAN2_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'ReportFooter
        '
        Me.ReportFooter.BackColor = System.Drawing.Color.Transparent
        Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblNbVirSel})
        Me.ReportFooter.Height = 23
        Me.ReportFooter.Name = "ReportFooter"
        Me.ReportFooter.StylePriority.UseBackColor = False
        '
        'lblNbVirSel
        '
        Me.lblNbVirSel.BackColor = System.Drawing.Color.Transparent
        Me.lblNbVirSel.BorderColor = System.Drawing.Color.Black
        Me.lblNbVirSel.CanGrow = False
        Me.lblNbVirSel.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNbVirSel.ForeColor = System.Drawing.Color.Black
        Me.lblNbVirSel.Location = New System.Drawing.Point(0, 8)
        Me.lblNbVirSel.Name = "lblNbVirSel"
        Me.lblNbVirSel.Size = New System.Drawing.Size(667, 15)
        Me.lblNbVirSel.StylePriority.UseBackColor = False
        Me.lblNbVirSel.StylePriority.UseTextAlignment = False
        Me.lblNbVirSel.Text = "Nombre de virements sélectionnés :"
        Me.lblNbVirSel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'PageFooter
        '
        Me.PageFooter.BackColor = System.Drawing.Color.Transparent
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text26})
        Me.PageFooter.Height = 30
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
        Me.Text26.Size = New System.Drawing.Size(667, 13)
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
        Me.Detail1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblBENEF_CODE, Me.lblBENEF_DEVISE, Me.lblBENEF_MONTANT2, Me.lblBENEF_REF_OPE, Me.lblBENEF_REPERE, Me.lblBQE_CODEPAYS, Me.lblBQE_BIC, Me.lblBQE_NOM, Me.lblDOB_AGENCE, Me.lblBENEF_CODEPAYS, Me.lblBENEF_RS, Me.lblDOB_IBAN2})
        Me.Detail1.Height = 39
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
        Me.Detail2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDOB_AGENCE_2, Me.lblBENEF_DEVISE_2, Me.lblBENEF_MONTANT2_2, Me.lblDOB_IBAN2_2, Me.lblBENEF_REF_OPE_2, Me.lblBQE_CODEPAYS_2, Me.lblBQE_BIC_2, Me.lblBQE_NOM_2, Me.lblBENEF_REPERE_2})
        Me.Detail2.Height = 46
        Me.Detail2.Name = "Detail2"
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text28, Me.Text27, Me.Text24, Me.Text23, Me.Text22, Me.Text21, Me.Text20, Me.Text19, Me.Text18, Me.Text17, Me.Text15, Me.Text29, Me.Box3})
        Me.GroupHeader1.Height = 47
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'GroupHeaderSelection
        '
        Me.GroupHeaderSelection.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text8, Me.Text14, Me.lblSelectionRaisonSociale, Me.Text13, Me.lblSelectionCodeBenef, Me.Text10, Me.lblSelectionBanque})
        Me.GroupHeaderSelection.Height = 53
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
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 45)
        Me.XrCrossBandBox1.Width = 667
        '
        'XR_VIRINT_GroupeBeneficiairesListe
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.ReportFooter, Me.PageFooter, Me.DetailReport1, Me.DetailReport2, Me.GroupHeader1, Me.GroupHeaderSelection, Me.GroupHeaderTri, Me.GroupFooter})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblBENEF_CODE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBENEF_RS As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBENEF_CODEPAYS As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDOB_AGENCE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBQE_NOM As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBQE_BIC As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBQE_CODEPAYS As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBENEF_REPERE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBENEF_REF_OPE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBENEF_MONTANT2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBENEF_DEVISE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDOB_IBAN2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBENEF_REPERE_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBQE_NOM_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBQE_BIC_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBQE_CODEPAYS_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBENEF_REF_OPE_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDOB_AGENCE_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBENEF_MONTANT2_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBENEF_DEVISE_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDOB_IBAN2_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents Text16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Box4 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents lblNomSoc As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSelRepere As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTri As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSelectionCodeBenef As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSelectionRaisonSociale As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSelectionBanque As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Box3 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents Text15 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text17 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text18 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text19 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text20 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text21 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text22 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text23 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text24 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text27 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text28 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text29 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents lblNbVirSel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents Text26 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailReport1 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail1 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReport2 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail2 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents GroupHeader1 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderSelection As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderTri As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
End Class
