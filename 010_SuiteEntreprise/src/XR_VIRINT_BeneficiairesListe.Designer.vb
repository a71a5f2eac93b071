<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_VIRINT_BeneficiairesListe
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur de rapport
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur de rapport
    'Elle peut être modifiée à l'aide du Concepteur de rapport.  
    'Ne la modifiez pas à l'aide de l'éditeur de codes.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.Text16 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNomSoc = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTri = New DevExpress.XtraReports.UI.XRLabel
        Me.Text8 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text10 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSelectionCodeBenef = New DevExpress.XtraReports.UI.XRLabel
        Me.Text13 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSelectionRaisonSociale = New DevExpress.XtraReports.UI.XRLabel
        Me.Text14 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSelectionBanque = New DevExpress.XtraReports.UI.XRLabel
        Me.Text15 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text17 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text18 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text19 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text20 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text21 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text22 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text23 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text24 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBENEF_CODE1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBENEF_RS1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBENEF_CODEPAYS1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDOB_AGENCE1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBQE_NOM1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBQE_BIC1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBQE_CODEPAYS1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBENEF_REPERE1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDOB_IBAN2_1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBENEF_REPERE2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBQE_NOM2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBQE_BIC2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBQE_CODEPAYS2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDOB_AGENCE2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDOB_IBAN2_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand
        Me.lblNbVirSel = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.Text12 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderSelection = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblSelRepere = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeadertri = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.DetailReport1 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail1 = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReport2 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail2 = New DevExpress.XtraReports.UI.DetailBand
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox2 = New DevExpress.XtraReports.UI.XRCrossBandBox
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Height = 0
        Me.Detail.Name = "Detail"
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text16, Me.XrPageInfo1, Me.lblDate, Me.lblNomSoc})
        Me.PageHeader.Height = 83
        Me.PageHeader.Name = "PageHeader"
        '
        'Text16
        '
        Me.Text16.BackColor = System.Drawing.Color.LightGray
        Me.Text16.BorderColor = System.Drawing.Color.Black
        Me.Text16.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.Text16.CanGrow = False
        Me.Text16.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Text16.ForeColor = System.Drawing.Color.Black
        Me.Text16.Location = New System.Drawing.Point(0, 25)
        Me.Text16.Name = "Text16"
        Me.Text16.Size = New System.Drawing.Size(667, 25)
        Me.Text16.StylePriority.UseBackColor = False
        Me.Text16.StylePriority.UseBorders = False
        Me.Text16.Text = "Liste des bénéficiaires internationaux"
        Me.Text16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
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
        'lblNomSoc
        '
        Me.lblNomSoc.BackColor = System.Drawing.Color.LightGray
        Me.lblNomSoc.BorderColor = System.Drawing.Color.Black
        Me.lblNomSoc.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.lblNomSoc.CanGrow = False
        Me.lblNomSoc.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblNomSoc.ForeColor = System.Drawing.Color.Black
        Me.lblNomSoc.Location = New System.Drawing.Point(0, 50)
        Me.lblNomSoc.Name = "lblNomSoc"
        Me.lblNomSoc.Size = New System.Drawing.Size(667, 25)
        Me.lblNomSoc.StylePriority.UseBackColor = False
        Me.lblNomSoc.StylePriority.UseBorders = False
        Me.lblNomSoc.Text = "strNom_Soc"
        Me.lblNomSoc.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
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
        Me.lblTri.Size = New System.Drawing.Size(667, 17)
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
        Me.Text8.Size = New System.Drawing.Size(58, 17)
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
        Me.Text10.Location = New System.Drawing.Point(58, 0)
        Me.Text10.Name = "Text10"
        Me.Text10.Size = New System.Drawing.Size(100, 17)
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
        Me.lblSelectionCodeBenef.Size = New System.Drawing.Size(508, 17)
        Me.lblSelectionCodeBenef.StylePriority.UseBackColor = False
        Me.lblSelectionCodeBenef.Text = "Selection_Code_Benef"
        Me.lblSelectionCodeBenef.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text13
        '
        Me.Text13.BackColor = System.Drawing.Color.Transparent
        Me.Text13.BorderColor = System.Drawing.Color.Black
        Me.Text13.CanGrow = False
        Me.Text13.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text13.ForeColor = System.Drawing.Color.Black
        Me.Text13.Location = New System.Drawing.Point(58, 17)
        Me.Text13.Name = "Text13"
        Me.Text13.Size = New System.Drawing.Size(100, 17)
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
        Me.lblSelectionRaisonSociale.Location = New System.Drawing.Point(158, 17)
        Me.lblSelectionRaisonSociale.Name = "lblSelectionRaisonSociale"
        Me.lblSelectionRaisonSociale.Size = New System.Drawing.Size(508, 17)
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
        Me.Text14.Location = New System.Drawing.Point(58, 34)
        Me.Text14.Name = "Text14"
        Me.Text14.Size = New System.Drawing.Size(100, 17)
        Me.Text14.StylePriority.UseBackColor = False
        Me.Text14.Text = "Groupe :"
        Me.Text14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSelectionBanque
        '
        Me.lblSelectionBanque.BackColor = System.Drawing.Color.Transparent
        Me.lblSelectionBanque.BorderColor = System.Drawing.Color.Black
        Me.lblSelectionBanque.CanGrow = False
        Me.lblSelectionBanque.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSelectionBanque.ForeColor = System.Drawing.Color.Black
        Me.lblSelectionBanque.Location = New System.Drawing.Point(158, 51)
        Me.lblSelectionBanque.Name = "lblSelectionBanque"
        Me.lblSelectionBanque.Size = New System.Drawing.Size(508, 17)
        Me.lblSelectionBanque.StylePriority.UseBackColor = False
        Me.lblSelectionBanque.Text = "Selection_Banque"
        Me.lblSelectionBanque.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text15
        '
        Me.Text15.BackColor = System.Drawing.Color.Transparent
        Me.Text15.BorderColor = System.Drawing.Color.Black
        Me.Text15.CanGrow = False
        Me.Text15.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text15.ForeColor = System.Drawing.Color.Black
        Me.Text15.Location = New System.Drawing.Point(2, 2)
        Me.Text15.Name = "Text15"
        Me.Text15.Size = New System.Drawing.Size(106, 26)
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
        Me.Text17.Location = New System.Drawing.Point(108, 2)
        Me.Text17.Name = "Text17"
        Me.Text17.Size = New System.Drawing.Size(125, 26)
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
        Me.Text18.Location = New System.Drawing.Point(233, 2)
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
        Me.Text19.Location = New System.Drawing.Point(258, 2)
        Me.Text19.Name = "Text19"
        Me.Text19.Size = New System.Drawing.Size(117, 13)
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
        Me.Text20.Location = New System.Drawing.Point(375, 2)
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
        Me.Text21.Location = New System.Drawing.Point(575, 2)
        Me.Text21.Name = "Text21"
        Me.Text21.Size = New System.Drawing.Size(91, 13)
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
        Me.Text22.Location = New System.Drawing.Point(258, 16)
        Me.Text22.Name = "Text22"
        Me.Text22.Size = New System.Drawing.Size(217, 12)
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
        Me.Text23.Location = New System.Drawing.Point(475, 15)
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
        Me.Text24.Location = New System.Drawing.Point(575, 15)
        Me.Text24.Name = "Text24"
        Me.Text24.Size = New System.Drawing.Size(91, 13)
        Me.Text24.StylePriority.UseBackColor = False
        Me.Text24.Text = "Code BIC"
        Me.Text24.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBENEF_CODE1
        '
        Me.lblBENEF_CODE1.BackColor = System.Drawing.Color.Transparent
        Me.lblBENEF_CODE1.BorderColor = System.Drawing.Color.Black
        Me.lblBENEF_CODE1.CanGrow = False
        Me.lblBENEF_CODE1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBENEF_CODE1.ForeColor = System.Drawing.Color.Black
        Me.lblBENEF_CODE1.Location = New System.Drawing.Point(2, 0)
        Me.lblBENEF_CODE1.Name = "lblBENEF_CODE1"
        Me.lblBENEF_CODE1.Size = New System.Drawing.Size(106, 14)
        Me.lblBENEF_CODE1.StylePriority.UseBackColor = False
        Me.lblBENEF_CODE1.Text = "BENEF_CODE"
        Me.lblBENEF_CODE1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBENEF_RS1
        '
        Me.lblBENEF_RS1.BackColor = System.Drawing.Color.Transparent
        Me.lblBENEF_RS1.BorderColor = System.Drawing.Color.Black
        Me.lblBENEF_RS1.CanGrow = False
        Me.lblBENEF_RS1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBENEF_RS1.ForeColor = System.Drawing.Color.Black
        Me.lblBENEF_RS1.Location = New System.Drawing.Point(108, 0)
        Me.lblBENEF_RS1.Name = "lblBENEF_RS1"
        Me.lblBENEF_RS1.Size = New System.Drawing.Size(125, 14)
        Me.lblBENEF_RS1.StylePriority.UseBackColor = False
        Me.lblBENEF_RS1.Text = "BENEF_RS"
        Me.lblBENEF_RS1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBENEF_CODEPAYS1
        '
        Me.lblBENEF_CODEPAYS1.BackColor = System.Drawing.Color.Transparent
        Me.lblBENEF_CODEPAYS1.BorderColor = System.Drawing.Color.Black
        Me.lblBENEF_CODEPAYS1.CanGrow = False
        Me.lblBENEF_CODEPAYS1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBENEF_CODEPAYS1.ForeColor = System.Drawing.Color.Black
        Me.lblBENEF_CODEPAYS1.Location = New System.Drawing.Point(233, 0)
        Me.lblBENEF_CODEPAYS1.Name = "lblBENEF_CODEPAYS1"
        Me.lblBENEF_CODEPAYS1.Size = New System.Drawing.Size(25, 14)
        Me.lblBENEF_CODEPAYS1.StylePriority.UseBackColor = False
        Me.lblBENEF_CODEPAYS1.Text = "BENEF_CODEPAYS"
        Me.lblBENEF_CODEPAYS1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDOB_AGENCE1
        '
        Me.lblDOB_AGENCE1.BackColor = System.Drawing.Color.Transparent
        Me.lblDOB_AGENCE1.BorderColor = System.Drawing.Color.Black
        Me.lblDOB_AGENCE1.CanGrow = False
        Me.lblDOB_AGENCE1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDOB_AGENCE1.ForeColor = System.Drawing.Color.Black
        Me.lblDOB_AGENCE1.Location = New System.Drawing.Point(258, 0)
        Me.lblDOB_AGENCE1.Name = "lblDOB_AGENCE1"
        Me.lblDOB_AGENCE1.Size = New System.Drawing.Size(117, 14)
        Me.lblDOB_AGENCE1.StylePriority.UseBackColor = False
        Me.lblDOB_AGENCE1.Text = "DOB_AGENCE"
        Me.lblDOB_AGENCE1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBQE_NOM1
        '
        Me.lblBQE_NOM1.BackColor = System.Drawing.Color.Transparent
        Me.lblBQE_NOM1.BorderColor = System.Drawing.Color.Black
        Me.lblBQE_NOM1.CanGrow = False
        Me.lblBQE_NOM1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBQE_NOM1.ForeColor = System.Drawing.Color.Black
        Me.lblBQE_NOM1.Location = New System.Drawing.Point(258, 14)
        Me.lblBQE_NOM1.Name = "lblBQE_NOM1"
        Me.lblBQE_NOM1.Size = New System.Drawing.Size(217, 14)
        Me.lblBQE_NOM1.StylePriority.UseBackColor = False
        Me.lblBQE_NOM1.Text = "BQE_NOM"
        Me.lblBQE_NOM1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBQE_BIC1
        '
        Me.lblBQE_BIC1.BackColor = System.Drawing.Color.Transparent
        Me.lblBQE_BIC1.BorderColor = System.Drawing.Color.Black
        Me.lblBQE_BIC1.CanGrow = False
        Me.lblBQE_BIC1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBQE_BIC1.ForeColor = System.Drawing.Color.Black
        Me.lblBQE_BIC1.Location = New System.Drawing.Point(575, 14)
        Me.lblBQE_BIC1.Name = "lblBQE_BIC1"
        Me.lblBQE_BIC1.Size = New System.Drawing.Size(91, 14)
        Me.lblBQE_BIC1.StylePriority.UseBackColor = False
        Me.lblBQE_BIC1.Text = "BQE_BIC"
        Me.lblBQE_BIC1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBQE_CODEPAYS1
        '
        Me.lblBQE_CODEPAYS1.BackColor = System.Drawing.Color.Transparent
        Me.lblBQE_CODEPAYS1.BorderColor = System.Drawing.Color.Black
        Me.lblBQE_CODEPAYS1.CanGrow = False
        Me.lblBQE_CODEPAYS1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBQE_CODEPAYS1.ForeColor = System.Drawing.Color.Black
        Me.lblBQE_CODEPAYS1.Location = New System.Drawing.Point(475, 14)
        Me.lblBQE_CODEPAYS1.Name = "lblBQE_CODEPAYS1"
        Me.lblBQE_CODEPAYS1.Size = New System.Drawing.Size(100, 14)
        Me.lblBQE_CODEPAYS1.StylePriority.UseBackColor = False
        Me.lblBQE_CODEPAYS1.Text = "BQE_CODEPAYS"
        Me.lblBQE_CODEPAYS1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBENEF_REPERE1
        '
        Me.lblBENEF_REPERE1.BackColor = System.Drawing.Color.Transparent
        Me.lblBENEF_REPERE1.BorderColor = System.Drawing.Color.Black
        Me.lblBENEF_REPERE1.CanGrow = False
        Me.lblBENEF_REPERE1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBENEF_REPERE1.ForeColor = System.Drawing.Color.Black
        Me.lblBENEF_REPERE1.Location = New System.Drawing.Point(575, 0)
        Me.lblBENEF_REPERE1.Name = "lblBENEF_REPERE1"
        Me.lblBENEF_REPERE1.Size = New System.Drawing.Size(91, 14)
        Me.lblBENEF_REPERE1.StylePriority.UseBackColor = False
        Me.lblBENEF_REPERE1.Text = "BENEF_REPERE"
        Me.lblBENEF_REPERE1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDOB_IBAN2_1
        '
        Me.lblDOB_IBAN2_1.BackColor = System.Drawing.Color.Transparent
        Me.lblDOB_IBAN2_1.BorderColor = System.Drawing.Color.Black
        Me.lblDOB_IBAN2_1.CanGrow = False
        Me.lblDOB_IBAN2_1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDOB_IBAN2_1.ForeColor = System.Drawing.Color.Black
        Me.lblDOB_IBAN2_1.Location = New System.Drawing.Point(375, 0)
        Me.lblDOB_IBAN2_1.Name = "lblDOB_IBAN2_1"
        Me.lblDOB_IBAN2_1.Size = New System.Drawing.Size(200, 14)
        Me.lblDOB_IBAN2_1.StylePriority.UseBackColor = False
        Me.lblDOB_IBAN2_1.Text = "DOB_IBAN2"
        Me.lblDOB_IBAN2_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBENEF_REPERE2
        '
        Me.lblBENEF_REPERE2.BackColor = System.Drawing.Color.Transparent
        Me.lblBENEF_REPERE2.BorderColor = System.Drawing.Color.Black
        Me.lblBENEF_REPERE2.CanGrow = False
        Me.lblBENEF_REPERE2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBENEF_REPERE2.ForeColor = System.Drawing.Color.Black
        Me.lblBENEF_REPERE2.Location = New System.Drawing.Point(575, 0)
        Me.lblBENEF_REPERE2.Name = "lblBENEF_REPERE2"
        Me.lblBENEF_REPERE2.Size = New System.Drawing.Size(91, 14)
        Me.lblBENEF_REPERE2.StylePriority.UseBackColor = False
        Me.lblBENEF_REPERE2.Text = "BENEF_REPERE"
        Me.lblBENEF_REPERE2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBQE_NOM2
        '
        Me.lblBQE_NOM2.BackColor = System.Drawing.Color.Transparent
        Me.lblBQE_NOM2.BorderColor = System.Drawing.Color.Black
        Me.lblBQE_NOM2.CanGrow = False
        Me.lblBQE_NOM2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBQE_NOM2.ForeColor = System.Drawing.Color.Black
        Me.lblBQE_NOM2.Location = New System.Drawing.Point(258, 14)
        Me.lblBQE_NOM2.Name = "lblBQE_NOM2"
        Me.lblBQE_NOM2.Size = New System.Drawing.Size(217, 14)
        Me.lblBQE_NOM2.StylePriority.UseBackColor = False
        Me.lblBQE_NOM2.Text = "BQE_NOM"
        Me.lblBQE_NOM2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBQE_BIC2
        '
        Me.lblBQE_BIC2.BackColor = System.Drawing.Color.Transparent
        Me.lblBQE_BIC2.BorderColor = System.Drawing.Color.Black
        Me.lblBQE_BIC2.CanGrow = False
        Me.lblBQE_BIC2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBQE_BIC2.ForeColor = System.Drawing.Color.Black
        Me.lblBQE_BIC2.Location = New System.Drawing.Point(575, 14)
        Me.lblBQE_BIC2.Name = "lblBQE_BIC2"
        Me.lblBQE_BIC2.Size = New System.Drawing.Size(91, 14)
        Me.lblBQE_BIC2.StylePriority.UseBackColor = False
        Me.lblBQE_BIC2.Text = "BQE_BIC"
        Me.lblBQE_BIC2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBQE_CODEPAYS2
        '
        Me.lblBQE_CODEPAYS2.BackColor = System.Drawing.Color.Transparent
        Me.lblBQE_CODEPAYS2.BorderColor = System.Drawing.Color.Black
        Me.lblBQE_CODEPAYS2.CanGrow = False
        Me.lblBQE_CODEPAYS2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBQE_CODEPAYS2.ForeColor = System.Drawing.Color.Black
        Me.lblBQE_CODEPAYS2.Location = New System.Drawing.Point(475, 14)
        Me.lblBQE_CODEPAYS2.Name = "lblBQE_CODEPAYS2"
        Me.lblBQE_CODEPAYS2.Size = New System.Drawing.Size(100, 14)
        Me.lblBQE_CODEPAYS2.StylePriority.UseBackColor = False
        Me.lblBQE_CODEPAYS2.Text = "BQE_CODEPAYS"
        Me.lblBQE_CODEPAYS2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDOB_AGENCE2
        '
        Me.lblDOB_AGENCE2.BackColor = System.Drawing.Color.Transparent
        Me.lblDOB_AGENCE2.BorderColor = System.Drawing.Color.Black
        Me.lblDOB_AGENCE2.CanGrow = False
        Me.lblDOB_AGENCE2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDOB_AGENCE2.ForeColor = System.Drawing.Color.Black
        Me.lblDOB_AGENCE2.Location = New System.Drawing.Point(258, 0)
        Me.lblDOB_AGENCE2.Name = "lblDOB_AGENCE2"
        Me.lblDOB_AGENCE2.Size = New System.Drawing.Size(117, 14)
        Me.lblDOB_AGENCE2.StylePriority.UseBackColor = False
        Me.lblDOB_AGENCE2.Text = "DOB_AGENCE"
        Me.lblDOB_AGENCE2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        Me.lblDOB_IBAN2_2.Size = New System.Drawing.Size(200, 14)
        Me.lblDOB_IBAN2_2.StylePriority.UseBackColor = False
        Me.lblDOB_IBAN2_2.Text = "DOB_IBAN2"
        Me.lblDOB_IBAN2_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblNbVirSel})
        Me.ReportFooter.Height = 35
        Me.ReportFooter.Name = "ReportFooter"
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
        Me.lblNbVirSel.Size = New System.Drawing.Size(667, 17)
        Me.lblNbVirSel.StylePriority.UseBackColor = False
        Me.lblNbVirSel.StylePriority.UseTextAlignment = False
        Me.lblNbVirSel.Text = "Nombre de bénéficiaires sélectionnés :"
        Me.lblNbVirSel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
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
        'GroupHeader
        '
        Me.GroupHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text24, Me.Text23, Me.Text22, Me.Text21, Me.Text20, Me.Text19, Me.Text18, Me.Text17, Me.Text15})
        Me.GroupHeader.Height = 34
        Me.GroupHeader.Name = "GroupHeader"
        Me.GroupHeader.RepeatEveryPage = True
        '
        'GroupHeaderSelection
        '
        Me.GroupHeaderSelection.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text8, Me.Text14, Me.lblSelectionRaisonSociale, Me.Text13, Me.lblSelectionCodeBenef, Me.Text10, Me.lblSelectionBanque, Me.lblSelRepere, Me.XrLabel2})
        Me.GroupHeaderSelection.Height = 75
        Me.GroupHeaderSelection.Level = 1
        Me.GroupHeaderSelection.Name = "GroupHeaderSelection"
        '
        'lblSelRepere
        '
        Me.lblSelRepere.BackColor = System.Drawing.Color.Transparent
        Me.lblSelRepere.BorderColor = System.Drawing.Color.Black
        Me.lblSelRepere.CanGrow = False
        Me.lblSelRepere.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSelRepere.ForeColor = System.Drawing.Color.Black
        Me.lblSelRepere.Location = New System.Drawing.Point(158, 34)
        Me.lblSelRepere.Name = "lblSelRepere"
        Me.lblSelRepere.Size = New System.Drawing.Size(508, 17)
        Me.lblSelRepere.StylePriority.UseBackColor = False
        Me.lblSelRepere.Text = "Sel_Repere"
        Me.lblSelRepere.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel2
        '
        Me.XrLabel2.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel2.BorderColor = System.Drawing.Color.Black
        Me.XrLabel2.CanGrow = False
        Me.XrLabel2.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel2.ForeColor = System.Drawing.Color.Black
        Me.XrLabel2.Location = New System.Drawing.Point(58, 51)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Size = New System.Drawing.Size(100, 17)
        Me.XrLabel2.StylePriority.UseBackColor = False
        Me.XrLabel2.Text = "Banque :"
        Me.XrLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeadertri
        '
        Me.GroupHeadertri.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTri})
        Me.GroupHeadertri.Height = 25
        Me.GroupHeadertri.Level = 2
        Me.GroupHeadertri.Name = "GroupHeadertri"
        '
        'DetailReport1
        '
        Me.DetailReport1.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail1})
        Me.DetailReport1.Level = 0
        Me.DetailReport1.Name = "DetailReport1"
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblBENEF_CODE1, Me.lblBENEF_REPERE1, Me.lblBQE_CODEPAYS1, Me.lblBQE_BIC1, Me.lblBQE_NOM1, Me.lblDOB_AGENCE1, Me.lblBENEF_CODEPAYS1, Me.lblBENEF_RS1, Me.lblDOB_IBAN2_1})
        Me.Detail1.Height = 28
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
        Me.Detail2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDOB_AGENCE2, Me.lblDOB_IBAN2_2, Me.lblBQE_CODEPAYS2, Me.lblBQE_BIC2, Me.lblBQE_NOM2, Me.lblBENEF_REPERE2})
        Me.Detail2.Height = 28
        Me.Detail2.Name = "Detail2"
        '
        'GroupFooter
        '
        Me.GroupFooter.Height = 2
        Me.GroupFooter.Name = "GroupFooter"
        Me.GroupFooter.RepeatEveryPage = True
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = CType((DevExpress.XtraReports.UI.VerticalAnchorStyles.Top Or DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom), DevExpress.XtraReports.UI.VerticalAnchorStyles)
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.GroupFooter
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 2)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.GroupHeader
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 32)
        Me.XrCrossBandBox1.Width = 667
        '
        'XrCrossBandBox2
        '
        Me.XrCrossBandBox2.AnchorVertical = CType((DevExpress.XtraReports.UI.VerticalAnchorStyles.Top Or DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom), DevExpress.XtraReports.UI.VerticalAnchorStyles)
        Me.XrCrossBandBox2.BorderWidth = 1
        Me.XrCrossBandBox2.EndBand = Me.GroupHeader
        Me.XrCrossBandBox2.EndPoint = New System.Drawing.Point(0, 30)
        Me.XrCrossBandBox2.Name = "XrCrossBandBox2"
        Me.XrCrossBandBox2.StartBand = Me.GroupHeader
        Me.XrCrossBandBox2.StartPoint = New System.Drawing.Point(0, 0)
        Me.XrCrossBandBox2.Width = 667
        '
        'XR_VIRINT_BeneficiairesListe
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.ReportFooter, Me.PageFooter, Me.GroupHeader, Me.GroupHeaderSelection, Me.GroupHeadertri, Me.DetailReport1, Me.DetailReport2, Me.GroupFooter})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1, Me.XrCrossBandBox2})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblBENEF_CODE1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBENEF_RS1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBENEF_CODEPAYS1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDOB_AGENCE1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBQE_NOM1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBQE_BIC1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBQE_CODEPAYS1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBENEF_REPERE1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDOB_IBAN2_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBENEF_REPERE2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBQE_NOM2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBQE_BIC2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBQE_CODEPAYS2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDOB_AGENCE2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDOB_IBAN2_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents Text16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNomSoc As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTri As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSelectionCodeBenef As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSelectionRaisonSociale As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSelectionBanque As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text15 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text17 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text18 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text19 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text20 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text21 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text22 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text23 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text24 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents lblNbVirSel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderSelection As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeadertri As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents DetailReport1 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail1 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReport2 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail2 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents lblSelRepere As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrCrossBandBox2 As DevExpress.XtraReports.UI.XRCrossBandBox
End Class
