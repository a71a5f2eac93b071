Partial Public Class XR_REL_RelevesListe
    Inherits DevExpress.XtraReports.UI.XtraReport

    'NOTE: The following procedure is required by the Designer
    'It can be modified using the Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.lblECR_DATEOPE_1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_LIBELLE_ECR_REF_1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_DATEVAL_1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_MONTANT_TRANSMIS_D1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_MONTANT_TRANSMIS_C1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_NUMPIECE_1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_DATEOPE_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_LIBELLE_ECR_REF_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_NUMPIECE_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_DATEVAL_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_MONTANT_TRANSMIS_D2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_MONTANT_TRANSMIS_C2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_MONTANT_TRANSMIS_Equivalent = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_COMPL_1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_COMPL_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.lblTitre = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNomSociete = New DevExpress.XtraReports.UI.XRLabel
        Me.Text7 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblstrLibelleCompte_strNomAgence = New DevExpress.XtraReports.UI.XRLabel
        Me.Text8 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBanque = New DevExpress.XtraReports.UI.XRLabel
        Me.Text10 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRib = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSoldestrDateDebut = New DevExpress.XtraReports.UI.XRLabel
        Me.Text3 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblstrSoldeDebutstrDevise = New DevExpress.XtraReports.UI.XRLabel
        Me.Text4 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEquivalent = New DevExpress.XtraReports.UI.XRLabel
        Me.Text23 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text28 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text26 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text25 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDebit_1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCredit_1 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text29 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text1 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text30 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text31 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDebit_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCredit_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text32 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTotalDebit_1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTotalCredit_1 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text37 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTotalDebit_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text39 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTotalCredit_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSoldeFin_1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSoldeFin_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSoldeEquivalent = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderEcritures_AVEC_EQUIVALENT = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderEcritures_SANS_EQUIVALENT = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XrControl1 = New DevExpress.XtraReports.UI.XRControl
        Me.GroupHeaderSoldeEquivalent = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderSociete = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDevise = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReport = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailEcritures_SANS_EQUIVALENT = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReport1 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailEcritures_AVEC_EQUIVALENT = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReport2 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailEcritures_Complementaires = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReport3 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailEcritures_Commentaires = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReport4 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailAucune_Ecriture = New DevExpress.XtraReports.UI.DetailBand
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.GroupFooterTotal_ = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.XrControl7 = New DevExpress.XtraReports.UI.XRControl
        Me.GroupFooterTotalEquivalent_ = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.XrControl8 = New DevExpress.XtraReports.UI.XRControl
        Me.GroupFooterSolde = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.GroupFooterSoldeEquivalent = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox2 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox3 = New DevExpress.XtraReports.UI.XRCrossBandBox
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.BackColor = System.Drawing.Color.Transparent
        Me.Detail.Height = 0
        Me.Detail.Name = "Detail"
        Me.Detail.StylePriority.UseBackColor = False
        '
        'lblECR_DATEOPE_1
        '
        Me.lblECR_DATEOPE_1.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_DATEOPE_1.BorderColor = System.Drawing.Color.Black
        Me.lblECR_DATEOPE_1.CanGrow = False
        Me.lblECR_DATEOPE_1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_DATEOPE_1.ForeColor = System.Drawing.Color.Black
        Me.lblECR_DATEOPE_1.Location = New System.Drawing.Point(5, 0)
        Me.lblECR_DATEOPE_1.Name = "lblECR_DATEOPE_1"
        Me.lblECR_DATEOPE_1.Size = New System.Drawing.Size(70, 15)
        Me.lblECR_DATEOPE_1.StylePriority.UseBackColor = False
        Me.lblECR_DATEOPE_1.Text = "ECR_DATEOPE"
        Me.lblECR_DATEOPE_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_LIBELLE_ECR_REF_1
        '
        Me.lblECR_LIBELLE_ECR_REF_1.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_LIBELLE_ECR_REF_1.BorderColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE_ECR_REF_1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_LIBELLE_ECR_REF_1.ForeColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE_ECR_REF_1.Location = New System.Drawing.Point(75, 0)
        Me.lblECR_LIBELLE_ECR_REF_1.Multiline = True
        Me.lblECR_LIBELLE_ECR_REF_1.Name = "lblECR_LIBELLE_ECR_REF_1"
        Me.lblECR_LIBELLE_ECR_REF_1.Size = New System.Drawing.Size(330, 15)
        Me.lblECR_LIBELLE_ECR_REF_1.StylePriority.UseBackColor = False
        Me.lblECR_LIBELLE_ECR_REF_1.Text = "ECR_LIBELLE_ECR_REF"
        Me.lblECR_LIBELLE_ECR_REF_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_DATEVAL_1
        '
        Me.lblECR_DATEVAL_1.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_DATEVAL_1.BorderColor = System.Drawing.Color.Black
        Me.lblECR_DATEVAL_1.CanGrow = False
        Me.lblECR_DATEVAL_1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_DATEVAL_1.ForeColor = System.Drawing.Color.Black
        Me.lblECR_DATEVAL_1.Location = New System.Drawing.Point(467, 0)
        Me.lblECR_DATEVAL_1.Name = "lblECR_DATEVAL_1"
        Me.lblECR_DATEVAL_1.Size = New System.Drawing.Size(65, 15)
        Me.lblECR_DATEVAL_1.StylePriority.UseBackColor = False
        Me.lblECR_DATEVAL_1.Text = "ECR_DATEVAL"
        Me.lblECR_DATEVAL_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblECR_MONTANT_TRANSMIS_D1
        '
        Me.lblECR_MONTANT_TRANSMIS_D1.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_MONTANT_TRANSMIS_D1.BorderColor = System.Drawing.Color.Black
        Me.lblECR_MONTANT_TRANSMIS_D1.CanGrow = False
        Me.lblECR_MONTANT_TRANSMIS_D1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_MONTANT_TRANSMIS_D1.ForeColor = System.Drawing.Color.Black
        Me.lblECR_MONTANT_TRANSMIS_D1.Location = New System.Drawing.Point(533, 0)
        Me.lblECR_MONTANT_TRANSMIS_D1.Name = "lblECR_MONTANT_TRANSMIS_D1"
        Me.lblECR_MONTANT_TRANSMIS_D1.Size = New System.Drawing.Size(100, 15)
        Me.lblECR_MONTANT_TRANSMIS_D1.StylePriority.UseBackColor = False
        Me.lblECR_MONTANT_TRANSMIS_D1.Text = "ECR_MONTANT_TRANSMIS"
        Me.lblECR_MONTANT_TRANSMIS_D1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblECR_MONTANT_TRANSMIS_C1
        '
        Me.lblECR_MONTANT_TRANSMIS_C1.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_MONTANT_TRANSMIS_C1.BorderColor = System.Drawing.Color.Black
        Me.lblECR_MONTANT_TRANSMIS_C1.CanGrow = False
        Me.lblECR_MONTANT_TRANSMIS_C1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_MONTANT_TRANSMIS_C1.ForeColor = System.Drawing.Color.Black
        Me.lblECR_MONTANT_TRANSMIS_C1.Location = New System.Drawing.Point(633, 0)
        Me.lblECR_MONTANT_TRANSMIS_C1.Name = "lblECR_MONTANT_TRANSMIS_C1"
        Me.lblECR_MONTANT_TRANSMIS_C1.Size = New System.Drawing.Size(112, 15)
        Me.lblECR_MONTANT_TRANSMIS_C1.StylePriority.UseBackColor = False
        Me.lblECR_MONTANT_TRANSMIS_C1.Text = "ECR_MONTANT_TRANSMIS"
        Me.lblECR_MONTANT_TRANSMIS_C1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblECR_NUMPIECE_1
        '
        Me.lblECR_NUMPIECE_1.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_NUMPIECE_1.BorderColor = System.Drawing.Color.Black
        Me.lblECR_NUMPIECE_1.CanGrow = False
        Me.lblECR_NUMPIECE_1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_NUMPIECE_1.ForeColor = System.Drawing.Color.Black
        Me.lblECR_NUMPIECE_1.Location = New System.Drawing.Point(408, 0)
        Me.lblECR_NUMPIECE_1.Name = "lblECR_NUMPIECE_1"
        Me.lblECR_NUMPIECE_1.Size = New System.Drawing.Size(58, 15)
        Me.lblECR_NUMPIECE_1.StylePriority.UseBackColor = False
        Me.lblECR_NUMPIECE_1.Text = "ECR_NUMPIECE"
        Me.lblECR_NUMPIECE_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblECR_DATEOPE_2
        '
        Me.lblECR_DATEOPE_2.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_DATEOPE_2.BorderColor = System.Drawing.Color.Black
        Me.lblECR_DATEOPE_2.CanGrow = False
        Me.lblECR_DATEOPE_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_DATEOPE_2.ForeColor = System.Drawing.Color.Black
        Me.lblECR_DATEOPE_2.Location = New System.Drawing.Point(5, 0)
        Me.lblECR_DATEOPE_2.Name = "lblECR_DATEOPE_2"
        Me.lblECR_DATEOPE_2.Size = New System.Drawing.Size(70, 15)
        Me.lblECR_DATEOPE_2.StylePriority.UseBackColor = False
        Me.lblECR_DATEOPE_2.Text = "ECR_DATEOPE"
        Me.lblECR_DATEOPE_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_LIBELLE_ECR_REF_2
        '
        Me.lblECR_LIBELLE_ECR_REF_2.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_LIBELLE_ECR_REF_2.BorderColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE_ECR_REF_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_LIBELLE_ECR_REF_2.ForeColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE_ECR_REF_2.Location = New System.Drawing.Point(75, 0)
        Me.lblECR_LIBELLE_ECR_REF_2.Multiline = True
        Me.lblECR_LIBELLE_ECR_REF_2.Name = "lblECR_LIBELLE_ECR_REF_2"
        Me.lblECR_LIBELLE_ECR_REF_2.Size = New System.Drawing.Size(258, 15)
        Me.lblECR_LIBELLE_ECR_REF_2.StylePriority.UseBackColor = False
        Me.lblECR_LIBELLE_ECR_REF_2.Text = "ECR_LIBELLE_ECR_REF"
        Me.lblECR_LIBELLE_ECR_REF_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_NUMPIECE_2
        '
        Me.lblECR_NUMPIECE_2.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_NUMPIECE_2.BorderColor = System.Drawing.Color.Black
        Me.lblECR_NUMPIECE_2.CanGrow = False
        Me.lblECR_NUMPIECE_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_NUMPIECE_2.ForeColor = System.Drawing.Color.Black
        Me.lblECR_NUMPIECE_2.Location = New System.Drawing.Point(333, 0)
        Me.lblECR_NUMPIECE_2.Name = "lblECR_NUMPIECE_2"
        Me.lblECR_NUMPIECE_2.Size = New System.Drawing.Size(67, 15)
        Me.lblECR_NUMPIECE_2.StylePriority.UseBackColor = False
        Me.lblECR_NUMPIECE_2.Text = "ECR_NUMPIECE"
        Me.lblECR_NUMPIECE_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblECR_DATEVAL_2
        '
        Me.lblECR_DATEVAL_2.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_DATEVAL_2.BorderColor = System.Drawing.Color.Black
        Me.lblECR_DATEVAL_2.CanGrow = False
        Me.lblECR_DATEVAL_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_DATEVAL_2.ForeColor = System.Drawing.Color.Black
        Me.lblECR_DATEVAL_2.Location = New System.Drawing.Point(400, 0)
        Me.lblECR_DATEVAL_2.Name = "lblECR_DATEVAL_2"
        Me.lblECR_DATEVAL_2.Size = New System.Drawing.Size(67, 15)
        Me.lblECR_DATEVAL_2.StylePriority.UseBackColor = False
        Me.lblECR_DATEVAL_2.Text = "ECR_DATEVAL"
        Me.lblECR_DATEVAL_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblECR_MONTANT_TRANSMIS_D2
        '
        Me.lblECR_MONTANT_TRANSMIS_D2.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_MONTANT_TRANSMIS_D2.BorderColor = System.Drawing.Color.Black
        Me.lblECR_MONTANT_TRANSMIS_D2.CanGrow = False
        Me.lblECR_MONTANT_TRANSMIS_D2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_MONTANT_TRANSMIS_D2.ForeColor = System.Drawing.Color.Black
        Me.lblECR_MONTANT_TRANSMIS_D2.Location = New System.Drawing.Point(467, 0)
        Me.lblECR_MONTANT_TRANSMIS_D2.Name = "lblECR_MONTANT_TRANSMIS_D2"
        Me.lblECR_MONTANT_TRANSMIS_D2.Size = New System.Drawing.Size(100, 15)
        Me.lblECR_MONTANT_TRANSMIS_D2.StylePriority.UseBackColor = False
        Me.lblECR_MONTANT_TRANSMIS_D2.Text = "ECR_MONTANT_TRANSMIS"
        Me.lblECR_MONTANT_TRANSMIS_D2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblECR_MONTANT_TRANSMIS_C2
        '
        Me.lblECR_MONTANT_TRANSMIS_C2.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_MONTANT_TRANSMIS_C2.BorderColor = System.Drawing.Color.Black
        Me.lblECR_MONTANT_TRANSMIS_C2.CanGrow = False
        Me.lblECR_MONTANT_TRANSMIS_C2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_MONTANT_TRANSMIS_C2.ForeColor = System.Drawing.Color.Black
        Me.lblECR_MONTANT_TRANSMIS_C2.Location = New System.Drawing.Point(568, 0)
        Me.lblECR_MONTANT_TRANSMIS_C2.Name = "lblECR_MONTANT_TRANSMIS_C2"
        Me.lblECR_MONTANT_TRANSMIS_C2.Size = New System.Drawing.Size(90, 15)
        Me.lblECR_MONTANT_TRANSMIS_C2.StylePriority.UseBackColor = False
        Me.lblECR_MONTANT_TRANSMIS_C2.Text = "ECR_MONTANT_TRANSMIS"
        Me.lblECR_MONTANT_TRANSMIS_C2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblECR_MONTANT_TRANSMIS_Equivalent
        '
        Me.lblECR_MONTANT_TRANSMIS_Equivalent.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_MONTANT_TRANSMIS_Equivalent.BorderColor = System.Drawing.Color.Black
        Me.lblECR_MONTANT_TRANSMIS_Equivalent.CanGrow = False
        Me.lblECR_MONTANT_TRANSMIS_Equivalent.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_MONTANT_TRANSMIS_Equivalent.ForeColor = System.Drawing.Color.Black
        Me.lblECR_MONTANT_TRANSMIS_Equivalent.Location = New System.Drawing.Point(658, 0)
        Me.lblECR_MONTANT_TRANSMIS_Equivalent.Name = "lblECR_MONTANT_TRANSMIS_Equivalent"
        Me.lblECR_MONTANT_TRANSMIS_Equivalent.Size = New System.Drawing.Size(87, 15)
        Me.lblECR_MONTANT_TRANSMIS_Equivalent.StylePriority.UseBackColor = False
        Me.lblECR_MONTANT_TRANSMIS_Equivalent.Text = "ECR_MONTANT_TRANSMIS_Equivalent"
        Me.lblECR_MONTANT_TRANSMIS_Equivalent.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblECR_COMPL_1
        '
        Me.lblECR_COMPL_1.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_COMPL_1.BorderColor = System.Drawing.Color.Black
        Me.lblECR_COMPL_1.CanGrow = False
        Me.lblECR_COMPL_1.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblECR_COMPL_1.ForeColor = System.Drawing.Color.Black
        Me.lblECR_COMPL_1.Location = New System.Drawing.Point(75, 0)
        Me.lblECR_COMPL_1.Name = "lblECR_COMPL_1"
        Me.lblECR_COMPL_1.Size = New System.Drawing.Size(672, 15)
        Me.lblECR_COMPL_1.StylePriority.UseBackColor = False
        Me.lblECR_COMPL_1.Text = "ECR_COMPL"
        Me.lblECR_COMPL_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_COMPL_2
        '
        Me.lblECR_COMPL_2.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_COMPL_2.BorderColor = System.Drawing.Color.Black
        Me.lblECR_COMPL_2.CanGrow = False
        Me.lblECR_COMPL_2.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblECR_COMPL_2.ForeColor = System.Drawing.Color.Black
        Me.lblECR_COMPL_2.Location = New System.Drawing.Point(75, 0)
        Me.lblECR_COMPL_2.Name = "lblECR_COMPL_2"
        Me.lblECR_COMPL_2.Size = New System.Drawing.Size(674, 15)
        Me.lblECR_COMPL_2.StylePriority.UseBackColor = False
        Me.lblECR_COMPL_2.Text = "Commentaire : ECR_COMPL"
        Me.lblECR_COMPL_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageHeader
        '
        Me.PageHeader.BackColor = System.Drawing.Color.Transparent
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDate, Me.XrPageInfo1, Me.lblTitre})
        Me.PageHeader.Height = 69
        Me.PageHeader.Name = "PageHeader"
        Me.PageHeader.StylePriority.UseBackColor = False
        '
        'lblDate
        '
        Me.lblDate.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblDate.Location = New System.Drawing.Point(0, 0)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblDate.Size = New System.Drawing.Size(375, 17)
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
        Me.XrPageInfo1.Location = New System.Drawing.Point(376, 0)
        Me.XrPageInfo1.Name = "XrPageInfo1"
        Me.XrPageInfo1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrPageInfo1.Size = New System.Drawing.Size(371, 17)
        Me.XrPageInfo1.StylePriority.UseFont = False
        Me.XrPageInfo1.StylePriority.UseTextAlignment = False
        Me.XrPageInfo1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblTitre
        '
        Me.lblTitre.BackColor = System.Drawing.Color.LightGray
        Me.lblTitre.BorderColor = System.Drawing.Color.Black
        Me.lblTitre.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.lblTitre.CanGrow = False
        Me.lblTitre.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitre.ForeColor = System.Drawing.Color.Black
        Me.lblTitre.Location = New System.Drawing.Point(0, 25)
        Me.lblTitre.Name = "lblTitre"
        Me.lblTitre.Size = New System.Drawing.Size(750, 25)
        Me.lblTitre.StylePriority.UseBackColor = False
        Me.lblTitre.StylePriority.UseBorders = False
        Me.lblTitre.StylePriority.UseTextAlignment = False
        Me.lblTitre.Text = "Titre"
        Me.lblTitre.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblNomSociete
        '
        Me.lblNomSociete.BackColor = System.Drawing.Color.Transparent
        Me.lblNomSociete.BorderColor = System.Drawing.Color.Black
        Me.lblNomSociete.CanGrow = False
        Me.lblNomSociete.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNomSociete.ForeColor = System.Drawing.Color.Black
        Me.lblNomSociete.Location = New System.Drawing.Point(146, 0)
        Me.lblNomSociete.Name = "lblNomSociete"
        Me.lblNomSociete.Size = New System.Drawing.Size(604, 12)
        Me.lblNomSociete.StylePriority.UseBackColor = False
        Me.lblNomSociete.Text = "strNom_Societe"
        Me.lblNomSociete.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text7
        '
        Me.Text7.BackColor = System.Drawing.Color.Transparent
        Me.Text7.BorderColor = System.Drawing.Color.Black
        Me.Text7.CanGrow = False
        Me.Text7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text7.ForeColor = System.Drawing.Color.Black
        Me.Text7.Location = New System.Drawing.Point(0, 19)
        Me.Text7.Name = "Text7"
        Me.Text7.Size = New System.Drawing.Size(144, 12)
        Me.Text7.StylePriority.UseBackColor = False
        Me.Text7.StylePriority.UseFont = False
        Me.Text7.Text = "Domiciliation bancaire :"
        Me.Text7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblstrLibelleCompte_strNomAgence
        '
        Me.lblstrLibelleCompte_strNomAgence.BackColor = System.Drawing.Color.Transparent
        Me.lblstrLibelleCompte_strNomAgence.BorderColor = System.Drawing.Color.Black
        Me.lblstrLibelleCompte_strNomAgence.CanGrow = False
        Me.lblstrLibelleCompte_strNomAgence.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblstrLibelleCompte_strNomAgence.ForeColor = System.Drawing.Color.Black
        Me.lblstrLibelleCompte_strNomAgence.Location = New System.Drawing.Point(146, 19)
        Me.lblstrLibelleCompte_strNomAgence.Name = "lblstrLibelleCompte_strNomAgence"
        Me.lblstrLibelleCompte_strNomAgence.Size = New System.Drawing.Size(604, 12)
        Me.lblstrLibelleCompte_strNomAgence.StylePriority.UseBackColor = False
        Me.lblstrLibelleCompte_strNomAgence.Text = "strLibelleCompte_strNomAgence"
        Me.lblstrLibelleCompte_strNomAgence.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text8
        '
        Me.Text8.BackColor = System.Drawing.Color.Transparent
        Me.Text8.BorderColor = System.Drawing.Color.Black
        Me.Text8.CanGrow = False
        Me.Text8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text8.ForeColor = System.Drawing.Color.Black
        Me.Text8.Location = New System.Drawing.Point(0, 36)
        Me.Text8.Name = "Text8"
        Me.Text8.Size = New System.Drawing.Size(117, 13)
        Me.Text8.StylePriority.UseBackColor = False
        Me.Text8.StylePriority.UseFont = False
        Me.Text8.Text = "Banque :"
        Me.Text8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBanque
        '
        Me.lblBanque.BackColor = System.Drawing.Color.Transparent
        Me.lblBanque.BorderColor = System.Drawing.Color.Black
        Me.lblBanque.CanGrow = False
        Me.lblBanque.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblBanque.ForeColor = System.Drawing.Color.Black
        Me.lblBanque.Location = New System.Drawing.Point(146, 36)
        Me.lblBanque.Name = "lblBanque"
        Me.lblBanque.Size = New System.Drawing.Size(603, 13)
        Me.lblBanque.StylePriority.UseBackColor = False
        Me.lblBanque.Text = "str_Banque"
        Me.lblBanque.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text10
        '
        Me.Text10.BackColor = System.Drawing.Color.Transparent
        Me.Text10.BorderColor = System.Drawing.Color.Black
        Me.Text10.CanGrow = False
        Me.Text10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text10.ForeColor = System.Drawing.Color.Black
        Me.Text10.Location = New System.Drawing.Point(0, 55)
        Me.Text10.Name = "Text10"
        Me.Text10.Size = New System.Drawing.Size(117, 13)
        Me.Text10.StylePriority.UseBackColor = False
        Me.Text10.StylePriority.UseFont = False
        Me.Text10.Text = "RIB :"
        Me.Text10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRib
        '
        Me.lblRib.BackColor = System.Drawing.Color.Transparent
        Me.lblRib.BorderColor = System.Drawing.Color.Black
        Me.lblRib.CanGrow = False
        Me.lblRib.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblRib.ForeColor = System.Drawing.Color.Black
        Me.lblRib.Location = New System.Drawing.Point(146, 55)
        Me.lblRib.Name = "lblRib"
        Me.lblRib.Size = New System.Drawing.Size(604, 12)
        Me.lblRib.StylePriority.UseBackColor = False
        Me.lblRib.Text = "str_Rib"
        Me.lblRib.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSoldestrDateDebut
        '
        Me.lblSoldestrDateDebut.BackColor = System.Drawing.Color.Transparent
        Me.lblSoldestrDateDebut.BorderColor = System.Drawing.Color.Black
        Me.lblSoldestrDateDebut.CanGrow = False
        Me.lblSoldestrDateDebut.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSoldestrDateDebut.ForeColor = System.Drawing.Color.Black
        Me.lblSoldestrDateDebut.Location = New System.Drawing.Point(0, 99)
        Me.lblSoldestrDateDebut.Name = "lblSoldestrDateDebut"
        Me.lblSoldestrDateDebut.Size = New System.Drawing.Size(550, 13)
        Me.lblSoldestrDateDebut.StylePriority.UseBackColor = False
        Me.lblSoldestrDateDebut.StylePriority.UseFont = False
        Me.lblSoldestrDateDebut.Text = "Solde créditeur ou débiteur au strDateDebut"
        Me.lblSoldestrDateDebut.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text3
        '
        Me.Text3.BackColor = System.Drawing.Color.Transparent
        Me.Text3.BorderColor = System.Drawing.Color.Black
        Me.Text3.CanGrow = False
        Me.Text3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text3.ForeColor = System.Drawing.Color.Black
        Me.Text3.Location = New System.Drawing.Point(0, 0)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(117, 13)
        Me.Text3.StylePriority.UseBackColor = False
        Me.Text3.StylePriority.UseFont = False
        Me.Text3.Text = "Société :"
        Me.Text3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblstrSoldeDebutstrDevise
        '
        Me.lblstrSoldeDebutstrDevise.BackColor = System.Drawing.Color.Transparent
        Me.lblstrSoldeDebutstrDevise.BorderColor = System.Drawing.Color.Black
        Me.lblstrSoldeDebutstrDevise.CanGrow = False
        Me.lblstrSoldeDebutstrDevise.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblstrSoldeDebutstrDevise.ForeColor = System.Drawing.Color.Black
        Me.lblstrSoldeDebutstrDevise.Location = New System.Drawing.Point(558, 99)
        Me.lblstrSoldeDebutstrDevise.Name = "lblstrSoldeDebutstrDevise"
        Me.lblstrSoldeDebutstrDevise.Size = New System.Drawing.Size(192, 13)
        Me.lblstrSoldeDebutstrDevise.StylePriority.UseBackColor = False
        Me.lblstrSoldeDebutstrDevise.StylePriority.UseFont = False
        Me.lblstrSoldeDebutstrDevise.Text = "strSoldeDebutstrDevise"
        Me.lblstrSoldeDebutstrDevise.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text4
        '
        Me.Text4.BackColor = System.Drawing.Color.Transparent
        Me.Text4.BorderColor = System.Drawing.Color.Black
        Me.Text4.CanGrow = False
        Me.Text4.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text4.ForeColor = System.Drawing.Color.Black
        Me.Text4.Location = New System.Drawing.Point(0, 0)
        Me.Text4.Name = "Text4"
        Me.Text4.Size = New System.Drawing.Size(475, 13)
        Me.Text4.StylePriority.UseBackColor = False
        Me.Text4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblEquivalent
        '
        Me.lblEquivalent.BackColor = System.Drawing.Color.Transparent
        Me.lblEquivalent.BorderColor = System.Drawing.Color.Black
        Me.lblEquivalent.CanGrow = False
        Me.lblEquivalent.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblEquivalent.ForeColor = System.Drawing.Color.Black
        Me.lblEquivalent.Location = New System.Drawing.Point(475, 0)
        Me.lblEquivalent.Name = "lblEquivalent"
        Me.lblEquivalent.Size = New System.Drawing.Size(192, 13)
        Me.lblEquivalent.StylePriority.UseBackColor = False
        Me.lblEquivalent.Text = "Equivalent"
        Me.lblEquivalent.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text23
        '
        Me.Text23.BackColor = System.Drawing.Color.Transparent
        Me.Text23.BorderColor = System.Drawing.Color.Black
        Me.Text23.CanGrow = False
        Me.Text23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text23.ForeColor = System.Drawing.Color.Black
        Me.Text23.Location = New System.Drawing.Point(5, 8)
        Me.Text23.Name = "Text23"
        Me.Text23.Size = New System.Drawing.Size(70, 17)
        Me.Text23.StylePriority.UseBackColor = False
        Me.Text23.StylePriority.UseFont = False
        Me.Text23.Text = "Date"
        Me.Text23.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text28
        '
        Me.Text28.BackColor = System.Drawing.Color.Transparent
        Me.Text28.BorderColor = System.Drawing.Color.Black
        Me.Text28.CanGrow = False
        Me.Text28.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text28.ForeColor = System.Drawing.Color.Black
        Me.Text28.Location = New System.Drawing.Point(75, 8)
        Me.Text28.Name = "Text28"
        Me.Text28.Size = New System.Drawing.Size(330, 17)
        Me.Text28.StylePriority.UseBackColor = False
        Me.Text28.StylePriority.UseFont = False
        Me.Text28.Text = "Libellé / Référence"
        Me.Text28.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text26
        '
        Me.Text26.BackColor = System.Drawing.Color.Transparent
        Me.Text26.BorderColor = System.Drawing.Color.Black
        Me.Text26.CanGrow = False
        Me.Text26.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text26.ForeColor = System.Drawing.Color.Black
        Me.Text26.Location = New System.Drawing.Point(406, 8)
        Me.Text26.Name = "Text26"
        Me.Text26.Size = New System.Drawing.Size(58, 17)
        Me.Text26.StylePriority.UseBackColor = False
        Me.Text26.StylePriority.UseFont = False
        Me.Text26.Text = "N° Pièce"
        Me.Text26.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Text25
        '
        Me.Text25.BackColor = System.Drawing.Color.Transparent
        Me.Text25.BorderColor = System.Drawing.Color.Black
        Me.Text25.CanGrow = False
        Me.Text25.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text25.ForeColor = System.Drawing.Color.Black
        Me.Text25.Location = New System.Drawing.Point(466, 8)
        Me.Text25.Name = "Text25"
        Me.Text25.Size = New System.Drawing.Size(67, 17)
        Me.Text25.StylePriority.UseBackColor = False
        Me.Text25.StylePriority.UseFont = False
        Me.Text25.Text = "Date Valeur"
        Me.Text25.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblDebit_1
        '
        Me.lblDebit_1.BackColor = System.Drawing.Color.Transparent
        Me.lblDebit_1.BorderColor = System.Drawing.Color.Black
        Me.lblDebit_1.CanGrow = False
        Me.lblDebit_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDebit_1.ForeColor = System.Drawing.Color.Black
        Me.lblDebit_1.Location = New System.Drawing.Point(533, 8)
        Me.lblDebit_1.Name = "lblDebit_1"
        Me.lblDebit_1.Size = New System.Drawing.Size(100, 17)
        Me.lblDebit_1.StylePriority.UseBackColor = False
        Me.lblDebit_1.StylePriority.UseFont = False
        Me.lblDebit_1.Text = "str_Devise"
        Me.lblDebit_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblCredit_1
        '
        Me.lblCredit_1.BackColor = System.Drawing.Color.Transparent
        Me.lblCredit_1.BorderColor = System.Drawing.Color.Black
        Me.lblCredit_1.CanGrow = False
        Me.lblCredit_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCredit_1.ForeColor = System.Drawing.Color.Black
        Me.lblCredit_1.Location = New System.Drawing.Point(633, 8)
        Me.lblCredit_1.Name = "lblCredit_1"
        Me.lblCredit_1.Size = New System.Drawing.Size(112, 17)
        Me.lblCredit_1.StylePriority.UseBackColor = False
        Me.lblCredit_1.StylePriority.UseFont = False
        Me.lblCredit_1.Text = "str_Devise"
        Me.lblCredit_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text29
        '
        Me.Text29.BackColor = System.Drawing.Color.Transparent
        Me.Text29.BorderColor = System.Drawing.Color.Black
        Me.Text29.CanGrow = False
        Me.Text29.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text29.ForeColor = System.Drawing.Color.Black
        Me.Text29.Location = New System.Drawing.Point(75, 8)
        Me.Text29.Name = "Text29"
        Me.Text29.Size = New System.Drawing.Size(258, 17)
        Me.Text29.StylePriority.UseBackColor = False
        Me.Text29.StylePriority.UseFont = False
        Me.Text29.Text = "Libellé / Référence"
        Me.Text29.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text1
        '
        Me.Text1.BackColor = System.Drawing.Color.Transparent
        Me.Text1.BorderColor = System.Drawing.Color.Black
        Me.Text1.CanGrow = False
        Me.Text1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text1.ForeColor = System.Drawing.Color.Black
        Me.Text1.Location = New System.Drawing.Point(5, 8)
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(70, 17)
        Me.Text1.StylePriority.UseBackColor = False
        Me.Text1.StylePriority.UseFont = False
        Me.Text1.Text = "Date"
        Me.Text1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text30
        '
        Me.Text30.BackColor = System.Drawing.Color.Transparent
        Me.Text30.BorderColor = System.Drawing.Color.Black
        Me.Text30.CanGrow = False
        Me.Text30.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text30.ForeColor = System.Drawing.Color.Black
        Me.Text30.Location = New System.Drawing.Point(333, 8)
        Me.Text30.Name = "Text30"
        Me.Text30.Size = New System.Drawing.Size(67, 17)
        Me.Text30.StylePriority.UseBackColor = False
        Me.Text30.StylePriority.UseFont = False
        Me.Text30.Text = "N° Pièce"
        Me.Text30.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Text31
        '
        Me.Text31.BackColor = System.Drawing.Color.Transparent
        Me.Text31.BorderColor = System.Drawing.Color.Black
        Me.Text31.CanGrow = False
        Me.Text31.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text31.ForeColor = System.Drawing.Color.Black
        Me.Text31.Location = New System.Drawing.Point(400, 8)
        Me.Text31.Name = "Text31"
        Me.Text31.Size = New System.Drawing.Size(67, 17)
        Me.Text31.StylePriority.UseBackColor = False
        Me.Text31.StylePriority.UseFont = False
        Me.Text31.Text = "Date Valeur"
        Me.Text31.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblDebit_2
        '
        Me.lblDebit_2.BackColor = System.Drawing.Color.Transparent
        Me.lblDebit_2.BorderColor = System.Drawing.Color.Black
        Me.lblDebit_2.CanGrow = False
        Me.lblDebit_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDebit_2.ForeColor = System.Drawing.Color.Black
        Me.lblDebit_2.Location = New System.Drawing.Point(468, 8)
        Me.lblDebit_2.Name = "lblDebit_2"
        Me.lblDebit_2.Size = New System.Drawing.Size(99, 17)
        Me.lblDebit_2.StylePriority.UseBackColor = False
        Me.lblDebit_2.StylePriority.UseFont = False
        Me.lblDebit_2.Text = "str_Devise"
        Me.lblDebit_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblCredit_2
        '
        Me.lblCredit_2.BackColor = System.Drawing.Color.Transparent
        Me.lblCredit_2.BorderColor = System.Drawing.Color.Black
        Me.lblCredit_2.CanGrow = False
        Me.lblCredit_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCredit_2.ForeColor = System.Drawing.Color.Black
        Me.lblCredit_2.Location = New System.Drawing.Point(568, 8)
        Me.lblCredit_2.Name = "lblCredit_2"
        Me.lblCredit_2.Size = New System.Drawing.Size(90, 17)
        Me.lblCredit_2.StylePriority.UseBackColor = False
        Me.lblCredit_2.StylePriority.UseFont = False
        Me.lblCredit_2.Text = "str_Devise"
        Me.lblCredit_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text32
        '
        Me.Text32.BackColor = System.Drawing.Color.Transparent
        Me.Text32.BorderColor = System.Drawing.Color.Black
        Me.Text32.CanGrow = False
        Me.Text32.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text32.ForeColor = System.Drawing.Color.Black
        Me.Text32.Location = New System.Drawing.Point(658, 8)
        Me.Text32.Name = "Text32"
        Me.Text32.Size = New System.Drawing.Size(87, 17)
        Me.Text32.StylePriority.UseBackColor = False
        Me.Text32.StylePriority.UseFont = False
        Me.Text32.Text = "Contre-valeur FRF"
        Me.Text32.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text2
        '
        Me.Text2.BackColor = System.Drawing.Color.Transparent
        Me.Text2.BorderColor = System.Drawing.Color.Black
        Me.Text2.CanGrow = False
        Me.Text2.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.Text2.ForeColor = System.Drawing.Color.Black
        Me.Text2.Location = New System.Drawing.Point(3, 0)
        Me.Text2.Name = "Text2"
        Me.Text2.Size = New System.Drawing.Size(744, 12)
        Me.Text2.StylePriority.UseBackColor = False
        Me.Text2.Text = "Aucune écriture"
        Me.Text2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblTotalDebit_1
        '
        Me.lblTotalDebit_1.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalDebit_1.BorderColor = System.Drawing.Color.Black
        Me.lblTotalDebit_1.CanGrow = False
        Me.lblTotalDebit_1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblTotalDebit_1.ForeColor = System.Drawing.Color.Black
        Me.lblTotalDebit_1.Location = New System.Drawing.Point(533, 0)
        Me.lblTotalDebit_1.Name = "lblTotalDebit_1"
        Me.lblTotalDebit_1.Size = New System.Drawing.Size(100, 15)
        Me.lblTotalDebit_1.StylePriority.UseBackColor = False
        Me.lblTotalDebit_1.StylePriority.UseTextAlignment = False
        Me.lblTotalDebit_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblTotalCredit_1
        '
        Me.lblTotalCredit_1.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalCredit_1.BorderColor = System.Drawing.Color.Black
        Me.lblTotalCredit_1.CanGrow = False
        Me.lblTotalCredit_1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblTotalCredit_1.ForeColor = System.Drawing.Color.Black
        Me.lblTotalCredit_1.Location = New System.Drawing.Point(633, 0)
        Me.lblTotalCredit_1.Name = "lblTotalCredit_1"
        Me.lblTotalCredit_1.Size = New System.Drawing.Size(117, 15)
        Me.lblTotalCredit_1.StylePriority.UseBackColor = False
        Me.lblTotalCredit_1.StylePriority.UseTextAlignment = False
        Me.lblTotalCredit_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text37
        '
        Me.Text37.BackColor = System.Drawing.Color.Transparent
        Me.Text37.BorderColor = System.Drawing.Color.Black
        Me.Text37.CanGrow = False
        Me.Text37.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text37.ForeColor = System.Drawing.Color.Black
        Me.Text37.Location = New System.Drawing.Point(483, 0)
        Me.Text37.Name = "Text37"
        Me.Text37.Size = New System.Drawing.Size(50, 15)
        Me.Text37.StylePriority.UseBackColor = False
        Me.Text37.Text = "TOTAL"
        Me.Text37.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblTotalDebit_2
        '
        Me.lblTotalDebit_2.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalDebit_2.BorderColor = System.Drawing.Color.Black
        Me.lblTotalDebit_2.CanGrow = False
        Me.lblTotalDebit_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblTotalDebit_2.ForeColor = System.Drawing.Color.Black
        Me.lblTotalDebit_2.Location = New System.Drawing.Point(467, 0)
        Me.lblTotalDebit_2.Name = "lblTotalDebit_2"
        Me.lblTotalDebit_2.Size = New System.Drawing.Size(100, 15)
        Me.lblTotalDebit_2.StylePriority.UseBackColor = False
        Me.lblTotalDebit_2.StylePriority.UseTextAlignment = False
        Me.lblTotalDebit_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text39
        '
        Me.Text39.BackColor = System.Drawing.Color.Transparent
        Me.Text39.BorderColor = System.Drawing.Color.Black
        Me.Text39.CanGrow = False
        Me.Text39.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text39.ForeColor = System.Drawing.Color.Black
        Me.Text39.Location = New System.Drawing.Point(417, 0)
        Me.Text39.Name = "Text39"
        Me.Text39.Size = New System.Drawing.Size(50, 15)
        Me.Text39.StylePriority.UseBackColor = False
        Me.Text39.Text = "TOTAL"
        Me.Text39.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblTotalCredit_2
        '
        Me.lblTotalCredit_2.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalCredit_2.BorderColor = System.Drawing.Color.Black
        Me.lblTotalCredit_2.CanGrow = False
        Me.lblTotalCredit_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblTotalCredit_2.ForeColor = System.Drawing.Color.Black
        Me.lblTotalCredit_2.Location = New System.Drawing.Point(567, 0)
        Me.lblTotalCredit_2.Name = "lblTotalCredit_2"
        Me.lblTotalCredit_2.Size = New System.Drawing.Size(92, 15)
        Me.lblTotalCredit_2.StylePriority.UseBackColor = False
        Me.lblTotalCredit_2.StylePriority.UseTextAlignment = False
        Me.lblTotalCredit_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblSoldeFin_1
        '
        Me.lblSoldeFin_1.BackColor = System.Drawing.Color.Transparent
        Me.lblSoldeFin_1.BorderColor = System.Drawing.Color.Black
        Me.lblSoldeFin_1.CanGrow = False
        Me.lblSoldeFin_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSoldeFin_1.ForeColor = System.Drawing.Color.Black
        Me.lblSoldeFin_1.Location = New System.Drawing.Point(0, 0)
        Me.lblSoldeFin_1.Name = "lblSoldeFin_1"
        Me.lblSoldeFin_1.Size = New System.Drawing.Size(558, 15)
        Me.lblSoldeFin_1.StylePriority.UseBackColor = False
        Me.lblSoldeFin_1.StylePriority.UseFont = False
        Me.lblSoldeFin_1.Text = "SoldeFin_1"
        Me.lblSoldeFin_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblSoldeFin_2
        '
        Me.lblSoldeFin_2.BackColor = System.Drawing.Color.Transparent
        Me.lblSoldeFin_2.BorderColor = System.Drawing.Color.Black
        Me.lblSoldeFin_2.CanGrow = False
        Me.lblSoldeFin_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSoldeFin_2.ForeColor = System.Drawing.Color.Black
        Me.lblSoldeFin_2.Location = New System.Drawing.Point(558, 0)
        Me.lblSoldeFin_2.Name = "lblSoldeFin_2"
        Me.lblSoldeFin_2.Size = New System.Drawing.Size(192, 15)
        Me.lblSoldeFin_2.StylePriority.UseBackColor = False
        Me.lblSoldeFin_2.StylePriority.UseFont = False
        Me.lblSoldeFin_2.Text = "SoldeFin_2"
        Me.lblSoldeFin_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblSoldeEquivalent
        '
        Me.lblSoldeEquivalent.BackColor = System.Drawing.Color.Transparent
        Me.lblSoldeEquivalent.BorderColor = System.Drawing.Color.Black
        Me.lblSoldeEquivalent.CanGrow = False
        Me.lblSoldeEquivalent.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSoldeEquivalent.ForeColor = System.Drawing.Color.Black
        Me.lblSoldeEquivalent.Location = New System.Drawing.Point(0, 0)
        Me.lblSoldeEquivalent.Name = "lblSoldeEquivalent"
        Me.lblSoldeEquivalent.Size = New System.Drawing.Size(750, 15)
        Me.lblSoldeEquivalent.StylePriority.UseBackColor = False
        Me.lblSoldeEquivalent.Text = "SoldeEquivalent"
        Me.lblSoldeEquivalent.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'PageFooter
        '
        Me.PageFooter.BackColor = System.Drawing.Color.Transparent
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel1})
        Me.PageFooter.Height = 30
        Me.PageFooter.Name = "PageFooter"
        Me.PageFooter.StylePriority.UseBackColor = False
        '
        'XrLabel1
        '
        Me.XrLabel1.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel1.BorderColor = System.Drawing.Color.Black
        Me.XrLabel1.CanGrow = False
        Me.XrLabel1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel1.ForeColor = System.Drawing.Color.Black
        Me.XrLabel1.Location = New System.Drawing.Point(0, 17)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Size = New System.Drawing.Size(750, 12)
        Me.XrLabel1.StylePriority.UseBackColor = False
        Me.XrLabel1.Text = "TURBO Suite Entreprise v2"
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'GroupHeaderEcritures_AVEC_EQUIVALENT
        '
        Me.GroupHeaderEcritures_AVEC_EQUIVALENT.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text1, Me.Text32, Me.lblCredit_2, Me.lblDebit_2, Me.Text31, Me.Text30, Me.Text29})
        Me.GroupHeaderEcritures_AVEC_EQUIVALENT.Height = 35
        Me.GroupHeaderEcritures_AVEC_EQUIVALENT.Name = "GroupHeaderEcritures_AVEC_EQUIVALENT"
        Me.GroupHeaderEcritures_AVEC_EQUIVALENT.RepeatEveryPage = True
        '
        'GroupHeaderEcritures_SANS_EQUIVALENT
        '
        Me.GroupHeaderEcritures_SANS_EQUIVALENT.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text23, Me.lblCredit_1, Me.lblDebit_1, Me.Text25, Me.Text26, Me.Text28, Me.XrControl1})
        Me.GroupHeaderEcritures_SANS_EQUIVALENT.Height = 35
        Me.GroupHeaderEcritures_SANS_EQUIVALENT.Level = 1
        Me.GroupHeaderEcritures_SANS_EQUIVALENT.Name = "GroupHeaderEcritures_SANS_EQUIVALENT"
        Me.GroupHeaderEcritures_SANS_EQUIVALENT.RepeatEveryPage = True
        '
        'XrControl1
        '
        Me.XrControl1.BackColor = System.Drawing.Color.Transparent
        Me.XrControl1.BorderColor = System.Drawing.Color.Black
        Me.XrControl1.Borders = DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrControl1.Location = New System.Drawing.Point(0, 33)
        Me.XrControl1.Name = "XrControl1"
        Me.XrControl1.Size = New System.Drawing.Size(750, 2)
        Me.XrControl1.StylePriority.UseBackColor = False
        Me.XrControl1.StylePriority.UseBorders = False
        Me.XrControl1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderSoldeEquivalent
        '
        Me.GroupHeaderSoldeEquivalent.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text4, Me.lblEquivalent})
        Me.GroupHeaderSoldeEquivalent.Height = 13
        Me.GroupHeaderSoldeEquivalent.Level = 2
        Me.GroupHeaderSoldeEquivalent.Name = "GroupHeaderSoldeEquivalent"
        '
        'GroupHeaderSociete
        '
        Me.GroupHeaderSociete.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text3, Me.lblstrSoldeDebutstrDevise, Me.lblSoldestrDateDebut, Me.lblRib, Me.Text10, Me.lblBanque, Me.Text8, Me.lblstrLibelleCompte_strNomAgence, Me.Text7, Me.lblNomSociete, Me.XrLabel2, Me.lblDevise})
        Me.GroupHeaderSociete.Height = 116
        Me.GroupHeaderSociete.Level = 3
        Me.GroupHeaderSociete.Name = "GroupHeaderSociete"
        '
        'XrLabel2
        '
        Me.XrLabel2.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel2.BorderColor = System.Drawing.Color.Black
        Me.XrLabel2.CanGrow = False
        Me.XrLabel2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel2.ForeColor = System.Drawing.Color.Black
        Me.XrLabel2.Location = New System.Drawing.Point(0, 73)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Size = New System.Drawing.Size(117, 13)
        Me.XrLabel2.StylePriority.UseBackColor = False
        Me.XrLabel2.StylePriority.UseFont = False
        Me.XrLabel2.Text = "Devise :"
        Me.XrLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDevise
        '
        Me.lblDevise.BackColor = System.Drawing.Color.Transparent
        Me.lblDevise.BorderColor = System.Drawing.Color.Black
        Me.lblDevise.CanGrow = False
        Me.lblDevise.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDevise.ForeColor = System.Drawing.Color.Black
        Me.lblDevise.Location = New System.Drawing.Point(146, 73)
        Me.lblDevise.Name = "lblDevise"
        Me.lblDevise.Size = New System.Drawing.Size(604, 12)
        Me.lblDevise.StylePriority.UseBackColor = False
        Me.lblDevise.Text = "str_Devise"
        Me.lblDevise.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailReport
        '
        Me.DetailReport.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailEcritures_SANS_EQUIVALENT})
        Me.DetailReport.Level = 0
        Me.DetailReport.Name = "DetailReport"
        '
        'DetailEcritures_SANS_EQUIVALENT
        '
        Me.DetailEcritures_SANS_EQUIVALENT.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblECR_DATEOPE_1, Me.lblECR_NUMPIECE_1, Me.lblECR_MONTANT_TRANSMIS_C1, Me.lblECR_MONTANT_TRANSMIS_D1, Me.lblECR_DATEVAL_1, Me.lblECR_LIBELLE_ECR_REF_1})
        Me.DetailEcritures_SANS_EQUIVALENT.Height = 15
        Me.DetailEcritures_SANS_EQUIVALENT.Name = "DetailEcritures_SANS_EQUIVALENT"
        '
        'DetailReport1
        '
        Me.DetailReport1.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailEcritures_AVEC_EQUIVALENT})
        Me.DetailReport1.Level = 1
        Me.DetailReport1.Name = "DetailReport1"
        '
        'DetailEcritures_AVEC_EQUIVALENT
        '
        Me.DetailEcritures_AVEC_EQUIVALENT.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblECR_DATEOPE_2, Me.lblECR_MONTANT_TRANSMIS_Equivalent, Me.lblECR_MONTANT_TRANSMIS_C2, Me.lblECR_MONTANT_TRANSMIS_D2, Me.lblECR_DATEVAL_2, Me.lblECR_NUMPIECE_2, Me.lblECR_LIBELLE_ECR_REF_2})
        Me.DetailEcritures_AVEC_EQUIVALENT.Height = 15
        Me.DetailEcritures_AVEC_EQUIVALENT.Name = "DetailEcritures_AVEC_EQUIVALENT"
        '
        'DetailReport2
        '
        Me.DetailReport2.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailEcritures_Complementaires})
        Me.DetailReport2.Level = 2
        Me.DetailReport2.Name = "DetailReport2"
        '
        'DetailEcritures_Complementaires
        '
        Me.DetailEcritures_Complementaires.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblECR_COMPL_1})
        Me.DetailEcritures_Complementaires.Height = 15
        Me.DetailEcritures_Complementaires.Name = "DetailEcritures_Complementaires"
        '
        'DetailReport3
        '
        Me.DetailReport3.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailEcritures_Commentaires})
        Me.DetailReport3.Level = 3
        Me.DetailReport3.Name = "DetailReport3"
        '
        'DetailEcritures_Commentaires
        '
        Me.DetailEcritures_Commentaires.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblECR_COMPL_2})
        Me.DetailEcritures_Commentaires.Height = 15
        Me.DetailEcritures_Commentaires.Name = "DetailEcritures_Commentaires"
        '
        'DetailReport4
        '
        Me.DetailReport4.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailAucune_Ecriture})
        Me.DetailReport4.Level = 4
        Me.DetailReport4.Name = "DetailReport4"
        '
        'DetailAucune_Ecriture
        '
        Me.DetailAucune_Ecriture.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text2})
        Me.DetailAucune_Ecriture.Height = 13
        Me.DetailAucune_Ecriture.Name = "DetailAucune_Ecriture"
        '
        'GroupFooter
        '
        Me.GroupFooter.Height = 4
        Me.GroupFooter.Name = "GroupFooter"
        Me.GroupFooter.RepeatEveryPage = True
        '
        'GroupFooterTotal_
        '
        Me.GroupFooterTotal_.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text37, Me.lblTotalCredit_1, Me.lblTotalDebit_1, Me.XrControl7})
        Me.GroupFooterTotal_.Height = 25
        Me.GroupFooterTotal_.Level = 1
        Me.GroupFooterTotal_.Name = "GroupFooterTotal_"
        '
        'XrControl7
        '
        Me.XrControl7.BackColor = System.Drawing.Color.Transparent
        Me.XrControl7.BorderColor = System.Drawing.Color.Black
        Me.XrControl7.Borders = DevExpress.XtraPrinting.BorderSide.Top
        Me.XrControl7.Location = New System.Drawing.Point(0, 17)
        Me.XrControl7.Name = "XrControl7"
        Me.XrControl7.Size = New System.Drawing.Size(750, 2)
        Me.XrControl7.StylePriority.UseBackColor = False
        Me.XrControl7.StylePriority.UseBorders = False
        Me.XrControl7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupFooterTotalEquivalent_
        '
        Me.GroupFooterTotalEquivalent_.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTotalCredit_2, Me.Text39, Me.lblTotalDebit_2, Me.XrControl8})
        Me.GroupFooterTotalEquivalent_.Height = 25
        Me.GroupFooterTotalEquivalent_.Level = 2
        Me.GroupFooterTotalEquivalent_.Name = "GroupFooterTotalEquivalent_"
        '
        'XrControl8
        '
        Me.XrControl8.BackColor = System.Drawing.Color.Transparent
        Me.XrControl8.BorderColor = System.Drawing.Color.Black
        Me.XrControl8.Borders = DevExpress.XtraPrinting.BorderSide.Top
        Me.XrControl8.Location = New System.Drawing.Point(0, 15)
        Me.XrControl8.Name = "XrControl8"
        Me.XrControl8.Size = New System.Drawing.Size(750, 2)
        Me.XrControl8.StylePriority.UseBackColor = False
        Me.XrControl8.StylePriority.UseBorders = False
        Me.XrControl8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupFooterSolde
        '
        Me.GroupFooterSolde.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblSoldeFin_1, Me.lblSoldeFin_2})
        Me.GroupFooterSolde.Height = 25
        Me.GroupFooterSolde.Level = 3
        Me.GroupFooterSolde.Name = "GroupFooterSolde"
        '
        'GroupFooterSoldeEquivalent
        '
        Me.GroupFooterSoldeEquivalent.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblSoldeEquivalent})
        Me.GroupFooterSoldeEquivalent.Height = 25
        Me.GroupFooterSoldeEquivalent.Level = 4
        Me.GroupFooterSoldeEquivalent.Name = "GroupFooterSoldeEquivalent"
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.GroupFooter
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 4)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.GroupHeaderEcritures_AVEC_EQUIVALENT
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 33)
        Me.XrCrossBandBox1.Width = 750
        '
        'XrCrossBandBox2
        '
        Me.XrCrossBandBox2.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox2.BorderWidth = 1
        Me.XrCrossBandBox2.EndBand = Me.GroupHeaderEcritures_SANS_EQUIVALENT
        Me.XrCrossBandBox2.EndPoint = New System.Drawing.Point(1, 28)
        Me.XrCrossBandBox2.Name = "XrCrossBandBox2"
        Me.XrCrossBandBox2.StartBand = Me.GroupHeaderEcritures_SANS_EQUIVALENT
        Me.XrCrossBandBox2.StartPoint = New System.Drawing.Point(1, 5)
        Me.XrCrossBandBox2.Width = 750
        '
        'XrCrossBandBox3
        '
        Me.XrCrossBandBox3.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox3.BorderWidth = 1
        Me.XrCrossBandBox3.EndBand = Me.GroupHeaderEcritures_AVEC_EQUIVALENT
        Me.XrCrossBandBox3.EndPoint = New System.Drawing.Point(0, 28)
        Me.XrCrossBandBox3.Name = "XrCrossBandBox3"
        Me.XrCrossBandBox3.StartBand = Me.GroupHeaderEcritures_AVEC_EQUIVALENT
        Me.XrCrossBandBox3.StartPoint = New System.Drawing.Point(0, 5)
        Me.XrCrossBandBox3.Width = 750
        '
        'XR_REL_RelevesListe
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.PageFooter, Me.GroupHeaderEcritures_AVEC_EQUIVALENT, Me.GroupHeaderEcritures_SANS_EQUIVALENT, Me.GroupHeaderSoldeEquivalent, Me.GroupHeaderSociete, Me.DetailReport, Me.DetailReport1, Me.DetailReport2, Me.DetailReport3, Me.DetailReport4, Me.GroupFooter, Me.GroupFooterTotal_, Me.GroupFooterTotalEquivalent_, Me.GroupFooterSolde, Me.GroupFooterSoldeEquivalent})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1, Me.XrCrossBandBox2, Me.XrCrossBandBox3})
        Me.Margins = New System.Drawing.Printing.Margins(40, 36, 40, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.SnapToGrid = False
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
