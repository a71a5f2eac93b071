Partial Class XR_REL_FichierDeReleve
    Inherits DevExpress.XtraReports.UI.XtraReport

    'REMARQUE : la procédure suivante est requise par le Concepteur d'états
    'Peut être modifiée à l'aide du Concepteur d'états.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.lblECR_NUMPIECE_1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDebit_ECR_MONTANT_1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCredit_ECR_MONTANT_1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_DATEOPE_1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_DATEVAL_1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_LIBELLE_ECR_REF_1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_DATEOPE_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_NUMPIECE_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_DATEVAL_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDebit_ECR_MONTANT_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCredit_ECR_MONTANT_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEquivalent_ECR_MONTANT_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_LIBELLE_ECR_REF_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblLibelleComplementaire = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderBarre = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XrControl1 = New DevExpress.XtraReports.UI.XRControl
        Me.lblNOM_FICHIER = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTitre = New DevExpress.XtraReports.UI.XRLabel
        Me.Text19 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSOC_NOM = New DevExpress.XtraReports.UI.XRLabel
        Me.Text3 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text4 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDOS_BANQUE = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDOS_INTITULEAgenceDOS_AGENCE = New DevExpress.XtraReports.UI.XRLabel
        Me.Text5 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDOS_CB = New DevExpress.XtraReports.UI.XRLabel
        Me.Text6 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRib = New DevExpress.XtraReports.UI.XRLabel
        Me.Text9 = New DevExpress.XtraReports.UI.XRLabel
        Me.REL_DEVISE = New DevExpress.XtraReports.UI.XRLabel
        Me.lblREL_DATE_DEBUT = New DevExpress.XtraReports.UI.XRLabel
        Me.lblREL_SOLDE_DEBUT_REL_DEVISE = New DevExpress.XtraReports.UI.XRLabel
        Me.lblREL_SOLDE_DEBUT = New DevExpress.XtraReports.UI.XRLabel
        Me.Text10 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text11 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text12 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text13 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDebit_REL_DEVISE = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCredit_REL_DEVISE = New DevExpress.XtraReports.UI.XRLabel
        Me.Box6 = New DevExpress.XtraReports.UI.XRControl
        Me.Text7 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text8 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text14 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text15 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDebit_REL_DEVISE_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCredit_REL_DEVISE_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text16 = New DevExpress.XtraReports.UI.XRLabel
        Me.Box4 = New DevExpress.XtraReports.UI.XRControl
        Me.lblTotalCredit_ECR_MONTANT = New DevExpress.XtraReports.UI.XRLabel
        Me.Text37 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTotalDebit_ECR_MONTANT = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTotalDebit_ECR_MONTANT_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTotalCredit_ECR_MONTANT_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text35 = New DevExpress.XtraReports.UI.XRLabel
        Me.lbl_REL_SOLDE_FIN_REL_DEVISE = New DevExpress.XtraReports.UI.XRLabel
        Me.lblREL_DATE_FIN = New DevExpress.XtraReports.UI.XRLabel
        Me.lblREL_SOLDE_FIN = New DevExpress.XtraReports.UI.XRLabel
        Me.Text41 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupFooterBarre = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.XrControl2 = New DevExpress.XtraReports.UI.XRControl
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReportTitre = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailTitre = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReportSociete = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailSociete = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReportBanque = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailBanque = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReportRib = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailRib = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReportEquivalent = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailEquivalent = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReportEnTete1 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailEnTete1 = New DevExpress.XtraReports.UI.DetailBand
        Me.xrcEnTete1 = New DevExpress.XtraReports.UI.XRControl
        Me.DetailReportEnTete2 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailEnTete2 = New DevExpress.XtraReports.UI.DetailBand
        Me.xrcEnTete2 = New DevExpress.XtraReports.UI.XRControl
        Me.DetailReportLignes = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailLignes = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReportLigne1 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailLigne1 = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReportLigne2 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailLigne2 = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReportLibelleComplementaire = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailLibelleComplementaire = New DevExpress.XtraReports.UI.DetailBand
        Me.XrControl7 = New DevExpress.XtraReports.UI.XRControl
        Me.DetailReportTotal1 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailTotal1 = New DevExpress.XtraReports.UI.DetailBand
        Me.XrControl8 = New DevExpress.XtraReports.UI.XRControl
        Me.DetailReportTotal2 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailTotal2 = New DevExpress.XtraReports.UI.DetailBand
        Me.XrControl9 = New DevExpress.XtraReports.UI.XRControl
        Me.DetailReportSolde = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailSolde = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReportSoldeEquivalent = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailSoldeEquivalent = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReportSautDePage = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailSautDePage = New DevExpress.XtraReports.UI.DetailBand
        Me.XrPageBreak1 = New DevExpress.XtraReports.UI.XRPageBreak
        Me.XrTable1 = New DevExpress.XtraReports.UI.XRTable
        Me.XrTableRow1 = New DevExpress.XtraReports.UI.XRTableRow
        Me.XrTableCell1 = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTable2 = New DevExpress.XtraReports.UI.XRTable
        Me.XrTableRow2 = New DevExpress.XtraReports.UI.XRTableRow
        Me.XrTableCell2 = New DevExpress.XtraReports.UI.XRTableCell
        CType(Me.XrTable1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTable2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.BackColor = System.Drawing.Color.Transparent
        Me.Detail.Height = 0
        Me.Detail.Name = "Detail"
        Me.Detail.StylePriority.UseBackColor = False
        '
        'lblECR_NUMPIECE_1
        '
        Me.lblECR_NUMPIECE_1.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_NUMPIECE_1.BorderColor = System.Drawing.Color.Black
        Me.lblECR_NUMPIECE_1.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblECR_NUMPIECE_1.CanGrow = False
        Me.lblECR_NUMPIECE_1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_NUMPIECE_1.ForeColor = System.Drawing.Color.Black
        Me.lblECR_NUMPIECE_1.Location = New System.Drawing.Point(383, 0)
        Me.lblECR_NUMPIECE_1.Name = "lblECR_NUMPIECE_1"
        Me.lblECR_NUMPIECE_1.Size = New System.Drawing.Size(58, 14)
        Me.lblECR_NUMPIECE_1.StylePriority.UseBackColor = False
        Me.lblECR_NUMPIECE_1.StylePriority.UseBorders = False
        Me.lblECR_NUMPIECE_1.StylePriority.UseTextAlignment = False
        Me.lblECR_NUMPIECE_1.Text = "ECR_NUMPIECE"
        Me.lblECR_NUMPIECE_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDebit_ECR_MONTANT_1
        '
        Me.lblDebit_ECR_MONTANT_1.BackColor = System.Drawing.Color.Transparent
        Me.lblDebit_ECR_MONTANT_1.BorderColor = System.Drawing.Color.Black
        Me.lblDebit_ECR_MONTANT_1.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblDebit_ECR_MONTANT_1.CanGrow = False
        Me.lblDebit_ECR_MONTANT_1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDebit_ECR_MONTANT_1.ForeColor = System.Drawing.Color.Black
        Me.lblDebit_ECR_MONTANT_1.Location = New System.Drawing.Point(517, 0)
        Me.lblDebit_ECR_MONTANT_1.Name = "lblDebit_ECR_MONTANT_1"
        Me.lblDebit_ECR_MONTANT_1.Size = New System.Drawing.Size(108, 14)
        Me.lblDebit_ECR_MONTANT_1.StylePriority.UseBackColor = False
        Me.lblDebit_ECR_MONTANT_1.StylePriority.UseBorders = False
        Me.lblDebit_ECR_MONTANT_1.StylePriority.UseTextAlignment = False
        Me.lblDebit_ECR_MONTANT_1.Text = "ECR_MONTANT"
        Me.lblDebit_ECR_MONTANT_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblCredit_ECR_MONTANT_1
        '
        Me.lblCredit_ECR_MONTANT_1.BackColor = System.Drawing.Color.Transparent
        Me.lblCredit_ECR_MONTANT_1.BorderColor = System.Drawing.Color.Black
        Me.lblCredit_ECR_MONTANT_1.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblCredit_ECR_MONTANT_1.CanGrow = False
        Me.lblCredit_ECR_MONTANT_1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblCredit_ECR_MONTANT_1.ForeColor = System.Drawing.Color.Black
        Me.lblCredit_ECR_MONTANT_1.Location = New System.Drawing.Point(633, 0)
        Me.lblCredit_ECR_MONTANT_1.Name = "lblCredit_ECR_MONTANT_1"
        Me.lblCredit_ECR_MONTANT_1.Size = New System.Drawing.Size(106, 14)
        Me.lblCredit_ECR_MONTANT_1.StylePriority.UseBackColor = False
        Me.lblCredit_ECR_MONTANT_1.StylePriority.UseBorders = False
        Me.lblCredit_ECR_MONTANT_1.StylePriority.UseTextAlignment = False
        Me.lblCredit_ECR_MONTANT_1.Text = "ECR_MONTANT"
        Me.lblCredit_ECR_MONTANT_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblECR_DATEOPE_1
        '
        Me.lblECR_DATEOPE_1.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_DATEOPE_1.BorderColor = System.Drawing.Color.Black
        Me.lblECR_DATEOPE_1.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblECR_DATEOPE_1.CanGrow = False
        Me.lblECR_DATEOPE_1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_DATEOPE_1.ForeColor = System.Drawing.Color.Black
        Me.lblECR_DATEOPE_1.Location = New System.Drawing.Point(8, 0)
        Me.lblECR_DATEOPE_1.Name = "lblECR_DATEOPE_1"
        Me.lblECR_DATEOPE_1.Size = New System.Drawing.Size(75, 14)
        Me.lblECR_DATEOPE_1.StylePriority.UseBackColor = False
        Me.lblECR_DATEOPE_1.StylePriority.UseBorders = False
        Me.lblECR_DATEOPE_1.StylePriority.UseTextAlignment = False
        Me.lblECR_DATEOPE_1.Text = "ECR_DATEOPE"
        Me.lblECR_DATEOPE_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_DATEVAL_1
        '
        Me.lblECR_DATEVAL_1.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_DATEVAL_1.BorderColor = System.Drawing.Color.Black
        Me.lblECR_DATEVAL_1.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblECR_DATEVAL_1.CanGrow = False
        Me.lblECR_DATEVAL_1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_DATEVAL_1.ForeColor = System.Drawing.Color.Black
        Me.lblECR_DATEVAL_1.Location = New System.Drawing.Point(442, 0)
        Me.lblECR_DATEVAL_1.Name = "lblECR_DATEVAL_1"
        Me.lblECR_DATEVAL_1.Size = New System.Drawing.Size(67, 14)
        Me.lblECR_DATEVAL_1.StylePriority.UseBackColor = False
        Me.lblECR_DATEVAL_1.StylePriority.UseBorders = False
        Me.lblECR_DATEVAL_1.StylePriority.UseTextAlignment = False
        Me.lblECR_DATEVAL_1.Text = "ECR_DATEVAL"
        Me.lblECR_DATEVAL_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_LIBELLE_ECR_REF_1
        '
        Me.lblECR_LIBELLE_ECR_REF_1.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_LIBELLE_ECR_REF_1.BorderColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE_ECR_REF_1.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblECR_LIBELLE_ECR_REF_1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_LIBELLE_ECR_REF_1.ForeColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE_ECR_REF_1.Location = New System.Drawing.Point(83, 0)
        Me.lblECR_LIBELLE_ECR_REF_1.Multiline = True
        Me.lblECR_LIBELLE_ECR_REF_1.Name = "lblECR_LIBELLE_ECR_REF_1"
        Me.lblECR_LIBELLE_ECR_REF_1.Size = New System.Drawing.Size(300, 14)
        Me.lblECR_LIBELLE_ECR_REF_1.StylePriority.UseBackColor = False
        Me.lblECR_LIBELLE_ECR_REF_1.StylePriority.UseBorders = False
        Me.lblECR_LIBELLE_ECR_REF_1.StylePriority.UseTextAlignment = False
        Me.lblECR_LIBELLE_ECR_REF_1.Text = "ECR_LIBELLE ECR_REF"
        Me.lblECR_LIBELLE_ECR_REF_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_DATEOPE_2
        '
        Me.lblECR_DATEOPE_2.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_DATEOPE_2.BorderColor = System.Drawing.Color.Black
        Me.lblECR_DATEOPE_2.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblECR_DATEOPE_2.CanGrow = False
        Me.lblECR_DATEOPE_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_DATEOPE_2.ForeColor = System.Drawing.Color.Black
        Me.lblECR_DATEOPE_2.Location = New System.Drawing.Point(8, 0)
        Me.lblECR_DATEOPE_2.Name = "lblECR_DATEOPE_2"
        Me.lblECR_DATEOPE_2.Size = New System.Drawing.Size(75, 14)
        Me.lblECR_DATEOPE_2.StylePriority.UseBackColor = False
        Me.lblECR_DATEOPE_2.StylePriority.UseBorders = False
        Me.lblECR_DATEOPE_2.StylePriority.UseTextAlignment = False
        Me.lblECR_DATEOPE_2.Text = "ECR_DATEOPE"
        Me.lblECR_DATEOPE_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_NUMPIECE_2
        '
        Me.lblECR_NUMPIECE_2.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_NUMPIECE_2.BorderColor = System.Drawing.Color.Black
        Me.lblECR_NUMPIECE_2.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblECR_NUMPIECE_2.CanGrow = False
        Me.lblECR_NUMPIECE_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_NUMPIECE_2.ForeColor = System.Drawing.Color.Black
        Me.lblECR_NUMPIECE_2.Location = New System.Drawing.Point(350, 0)
        Me.lblECR_NUMPIECE_2.Name = "lblECR_NUMPIECE_2"
        Me.lblECR_NUMPIECE_2.Size = New System.Drawing.Size(58, 14)
        Me.lblECR_NUMPIECE_2.StylePriority.UseBackColor = False
        Me.lblECR_NUMPIECE_2.StylePriority.UseBorders = False
        Me.lblECR_NUMPIECE_2.StylePriority.UseTextAlignment = False
        Me.lblECR_NUMPIECE_2.Text = "ECR_NUMPIECE"
        Me.lblECR_NUMPIECE_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_DATEVAL_2
        '
        Me.lblECR_DATEVAL_2.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_DATEVAL_2.BorderColor = System.Drawing.Color.Black
        Me.lblECR_DATEVAL_2.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblECR_DATEVAL_2.CanGrow = False
        Me.lblECR_DATEVAL_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_DATEVAL_2.ForeColor = System.Drawing.Color.Black
        Me.lblECR_DATEVAL_2.Location = New System.Drawing.Point(408, 0)
        Me.lblECR_DATEVAL_2.Name = "lblECR_DATEVAL_2"
        Me.lblECR_DATEVAL_2.Size = New System.Drawing.Size(67, 14)
        Me.lblECR_DATEVAL_2.StylePriority.UseBackColor = False
        Me.lblECR_DATEVAL_2.StylePriority.UseBorders = False
        Me.lblECR_DATEVAL_2.StylePriority.UseTextAlignment = False
        Me.lblECR_DATEVAL_2.Text = "ECR_DATEVAL"
        Me.lblECR_DATEVAL_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDebit_ECR_MONTANT_2
        '
        Me.lblDebit_ECR_MONTANT_2.BackColor = System.Drawing.Color.Transparent
        Me.lblDebit_ECR_MONTANT_2.BorderColor = System.Drawing.Color.Black
        Me.lblDebit_ECR_MONTANT_2.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblDebit_ECR_MONTANT_2.CanGrow = False
        Me.lblDebit_ECR_MONTANT_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDebit_ECR_MONTANT_2.ForeColor = System.Drawing.Color.Black
        Me.lblDebit_ECR_MONTANT_2.Location = New System.Drawing.Point(483, 0)
        Me.lblDebit_ECR_MONTANT_2.Name = "lblDebit_ECR_MONTANT_2"
        Me.lblDebit_ECR_MONTANT_2.Size = New System.Drawing.Size(75, 14)
        Me.lblDebit_ECR_MONTANT_2.StylePriority.UseBackColor = False
        Me.lblDebit_ECR_MONTANT_2.StylePriority.UseBorders = False
        Me.lblDebit_ECR_MONTANT_2.StylePriority.UseTextAlignment = False
        Me.lblDebit_ECR_MONTANT_2.Text = "ECR_MONTANT"
        Me.lblDebit_ECR_MONTANT_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblCredit_ECR_MONTANT_2
        '
        Me.lblCredit_ECR_MONTANT_2.BackColor = System.Drawing.Color.Transparent
        Me.lblCredit_ECR_MONTANT_2.BorderColor = System.Drawing.Color.Black
        Me.lblCredit_ECR_MONTANT_2.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblCredit_ECR_MONTANT_2.CanGrow = False
        Me.lblCredit_ECR_MONTANT_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblCredit_ECR_MONTANT_2.ForeColor = System.Drawing.Color.Black
        Me.lblCredit_ECR_MONTANT_2.Location = New System.Drawing.Point(567, 0)
        Me.lblCredit_ECR_MONTANT_2.Name = "lblCredit_ECR_MONTANT_2"
        Me.lblCredit_ECR_MONTANT_2.Size = New System.Drawing.Size(75, 14)
        Me.lblCredit_ECR_MONTANT_2.StylePriority.UseBackColor = False
        Me.lblCredit_ECR_MONTANT_2.StylePriority.UseBorders = False
        Me.lblCredit_ECR_MONTANT_2.StylePriority.UseTextAlignment = False
        Me.lblCredit_ECR_MONTANT_2.Text = "ECR_MONTANT"
        Me.lblCredit_ECR_MONTANT_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblEquivalent_ECR_MONTANT_2
        '
        Me.lblEquivalent_ECR_MONTANT_2.BackColor = System.Drawing.Color.Transparent
        Me.lblEquivalent_ECR_MONTANT_2.BorderColor = System.Drawing.Color.Black
        Me.lblEquivalent_ECR_MONTANT_2.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblEquivalent_ECR_MONTANT_2.CanGrow = False
        Me.lblEquivalent_ECR_MONTANT_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEquivalent_ECR_MONTANT_2.ForeColor = System.Drawing.Color.Black
        Me.lblEquivalent_ECR_MONTANT_2.Location = New System.Drawing.Point(650, 0)
        Me.lblEquivalent_ECR_MONTANT_2.Name = "lblEquivalent_ECR_MONTANT_2"
        Me.lblEquivalent_ECR_MONTANT_2.Size = New System.Drawing.Size(90, 14)
        Me.lblEquivalent_ECR_MONTANT_2.StylePriority.UseBackColor = False
        Me.lblEquivalent_ECR_MONTANT_2.StylePriority.UseBorders = False
        Me.lblEquivalent_ECR_MONTANT_2.StylePriority.UseTextAlignment = False
        Me.lblEquivalent_ECR_MONTANT_2.Text = "Equivalent"
        Me.lblEquivalent_ECR_MONTANT_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblECR_LIBELLE_ECR_REF_2
        '
        Me.lblECR_LIBELLE_ECR_REF_2.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_LIBELLE_ECR_REF_2.BorderColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE_ECR_REF_2.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblECR_LIBELLE_ECR_REF_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_LIBELLE_ECR_REF_2.ForeColor = System.Drawing.Color.Black
        Me.lblECR_LIBELLE_ECR_REF_2.Location = New System.Drawing.Point(83, 0)
        Me.lblECR_LIBELLE_ECR_REF_2.Multiline = True
        Me.lblECR_LIBELLE_ECR_REF_2.Name = "lblECR_LIBELLE_ECR_REF_2"
        Me.lblECR_LIBELLE_ECR_REF_2.Size = New System.Drawing.Size(265, 14)
        Me.lblECR_LIBELLE_ECR_REF_2.StylePriority.UseBackColor = False
        Me.lblECR_LIBELLE_ECR_REF_2.StylePriority.UseBorders = False
        Me.lblECR_LIBELLE_ECR_REF_2.StylePriority.UseTextAlignment = False
        Me.lblECR_LIBELLE_ECR_REF_2.Text = "ECR_LIBELLE ECR_REF"
        Me.lblECR_LIBELLE_ECR_REF_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblLibelleComplementaire
        '
        Me.lblLibelleComplementaire.BackColor = System.Drawing.Color.Transparent
        Me.lblLibelleComplementaire.BorderColor = System.Drawing.Color.Black
        Me.lblLibelleComplementaire.CanGrow = False
        Me.lblLibelleComplementaire.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblLibelleComplementaire.ForeColor = System.Drawing.Color.Black
        Me.lblLibelleComplementaire.Location = New System.Drawing.Point(83, 0)
        Me.lblLibelleComplementaire.Name = "lblLibelleComplementaire"
        Me.lblLibelleComplementaire.Size = New System.Drawing.Size(506, 14)
        Me.lblLibelleComplementaire.StylePriority.UseBackColor = False
        Me.lblLibelleComplementaire.StylePriority.UseTextAlignment = False
        Me.lblLibelleComplementaire.Text = "ECR_LIBELLE"
        Me.lblLibelleComplementaire.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderBarre
        '
        Me.GroupHeaderBarre.BackColor = System.Drawing.Color.Transparent
        Me.GroupHeaderBarre.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrControl1})
        Me.GroupHeaderBarre.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("ECR_NUM", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeaderBarre.Height = 3
        Me.GroupHeaderBarre.Name = "GroupHeaderBarre"
        Me.GroupHeaderBarre.RepeatEveryPage = True
        Me.GroupHeaderBarre.StylePriority.UseBackColor = False
        '
        'XrControl1
        '
        Me.XrControl1.BackColor = System.Drawing.Color.Transparent
        Me.XrControl1.BorderColor = System.Drawing.Color.Black
        Me.XrControl1.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrControl1.Location = New System.Drawing.Point(0, 0)
        Me.XrControl1.Name = "XrControl1"
        Me.XrControl1.Size = New System.Drawing.Size(750, 2)
        Me.XrControl1.StylePriority.UseBackColor = False
        Me.XrControl1.StylePriority.UseBorderColor = False
        Me.XrControl1.StylePriority.UseBorders = False
        Me.XrControl1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNOM_FICHIER
        '
        Me.lblNOM_FICHIER.BackColor = System.Drawing.Color.Transparent
        Me.lblNOM_FICHIER.BorderColor = System.Drawing.Color.Black
        Me.lblNOM_FICHIER.CanGrow = False
        Me.lblNOM_FICHIER.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNOM_FICHIER.ForeColor = System.Drawing.Color.Black
        Me.lblNOM_FICHIER.Location = New System.Drawing.Point(150, 40)
        Me.lblNOM_FICHIER.Name = "lblNOM_FICHIER"
        Me.lblNOM_FICHIER.Size = New System.Drawing.Size(600, 12)
        Me.lblNOM_FICHIER.StylePriority.UseBackColor = False
        Me.lblNOM_FICHIER.Text = "NOM_FICHIER"
        Me.lblNOM_FICHIER.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblTitre
        '
        Me.lblTitre.BackColor = System.Drawing.Color.LightGray
        Me.lblTitre.BorderColor = System.Drawing.Color.Black
        Me.lblTitre.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Bottom) _
                    Or DevExpress.XtraPrinting.BorderSide.Left) _
                    Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.lblTitre.CanGrow = False
        Me.lblTitre.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitre.ForeColor = System.Drawing.Color.Black
        Me.lblTitre.Location = New System.Drawing.Point(0, 0)
        Me.lblTitre.Name = "lblTitre"
        Me.lblTitre.Size = New System.Drawing.Size(750, 25)
        Me.lblTitre.StylePriority.UseBackColor = False
        Me.lblTitre.StylePriority.UseBorders = False
        Me.lblTitre.StylePriority.UseTextAlignment = False
        Me.lblTitre.Text = "Titre"
        Me.lblTitre.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Text19
        '
        Me.Text19.BackColor = System.Drawing.Color.Transparent
        Me.Text19.BorderColor = System.Drawing.Color.Black
        Me.Text19.CanGrow = False
        Me.Text19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text19.ForeColor = System.Drawing.Color.Black
        Me.Text19.Location = New System.Drawing.Point(0, 40)
        Me.Text19.Name = "Text19"
        Me.Text19.Size = New System.Drawing.Size(150, 13)
        Me.Text19.StylePriority.UseBackColor = False
        Me.Text19.StylePriority.UseFont = False
        Me.Text19.Text = "Fichier :"
        Me.Text19.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text2
        '
        Me.Text2.BackColor = System.Drawing.Color.Transparent
        Me.Text2.BorderColor = System.Drawing.Color.Black
        Me.Text2.CanGrow = False
        Me.Text2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text2.ForeColor = System.Drawing.Color.Black
        Me.Text2.Location = New System.Drawing.Point(0, 4)
        Me.Text2.Name = "Text2"
        Me.Text2.Size = New System.Drawing.Size(150, 13)
        Me.Text2.StylePriority.UseBackColor = False
        Me.Text2.StylePriority.UseFont = False
        Me.Text2.Text = "Société :"
        Me.Text2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSOC_NOM
        '
        Me.lblSOC_NOM.BackColor = System.Drawing.Color.Transparent
        Me.lblSOC_NOM.BorderColor = System.Drawing.Color.Black
        Me.lblSOC_NOM.CanGrow = False
        Me.lblSOC_NOM.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSOC_NOM.ForeColor = System.Drawing.Color.Black
        Me.lblSOC_NOM.Location = New System.Drawing.Point(150, 4)
        Me.lblSOC_NOM.Name = "lblSOC_NOM"
        Me.lblSOC_NOM.Size = New System.Drawing.Size(600, 12)
        Me.lblSOC_NOM.StylePriority.UseBackColor = False
        Me.lblSOC_NOM.Text = "SOC_NOM"
        Me.lblSOC_NOM.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text3
        '
        Me.Text3.BackColor = System.Drawing.Color.Transparent
        Me.Text3.BorderColor = System.Drawing.Color.Black
        Me.Text3.CanGrow = False
        Me.Text3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text3.ForeColor = System.Drawing.Color.Black
        Me.Text3.Location = New System.Drawing.Point(0, 20)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(150, 13)
        Me.Text3.StylePriority.UseBackColor = False
        Me.Text3.StylePriority.UseFont = False
        Me.Text3.Text = "Domiciliation bancaire :"
        Me.Text3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text4
        '
        Me.Text4.BackColor = System.Drawing.Color.Transparent
        Me.Text4.BorderColor = System.Drawing.Color.Black
        Me.Text4.CanGrow = False
        Me.Text4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text4.ForeColor = System.Drawing.Color.Black
        Me.Text4.Location = New System.Drawing.Point(0, 36)
        Me.Text4.Name = "Text4"
        Me.Text4.Size = New System.Drawing.Size(150, 13)
        Me.Text4.StylePriority.UseBackColor = False
        Me.Text4.StylePriority.UseFont = False
        Me.Text4.Text = "Banque :"
        Me.Text4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDOS_BANQUE
        '
        Me.lblDOS_BANQUE.BackColor = System.Drawing.Color.Transparent
        Me.lblDOS_BANQUE.BorderColor = System.Drawing.Color.Black
        Me.lblDOS_BANQUE.CanGrow = False
        Me.lblDOS_BANQUE.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDOS_BANQUE.ForeColor = System.Drawing.Color.Black
        Me.lblDOS_BANQUE.Location = New System.Drawing.Point(150, 36)
        Me.lblDOS_BANQUE.Name = "lblDOS_BANQUE"
        Me.lblDOS_BANQUE.Size = New System.Drawing.Size(600, 13)
        Me.lblDOS_BANQUE.StylePriority.UseBackColor = False
        Me.lblDOS_BANQUE.Text = "DOS_BANQUE"
        Me.lblDOS_BANQUE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDOS_INTITULEAgenceDOS_AGENCE
        '
        Me.lblDOS_INTITULEAgenceDOS_AGENCE.BackColor = System.Drawing.Color.Transparent
        Me.lblDOS_INTITULEAgenceDOS_AGENCE.BorderColor = System.Drawing.Color.Black
        Me.lblDOS_INTITULEAgenceDOS_AGENCE.CanGrow = False
        Me.lblDOS_INTITULEAgenceDOS_AGENCE.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDOS_INTITULEAgenceDOS_AGENCE.ForeColor = System.Drawing.Color.Black
        Me.lblDOS_INTITULEAgenceDOS_AGENCE.Location = New System.Drawing.Point(150, 20)
        Me.lblDOS_INTITULEAgenceDOS_AGENCE.Name = "lblDOS_INTITULEAgenceDOS_AGENCE"
        Me.lblDOS_INTITULEAgenceDOS_AGENCE.Size = New System.Drawing.Size(600, 12)
        Me.lblDOS_INTITULEAgenceDOS_AGENCE.StylePriority.UseBackColor = False
        Me.lblDOS_INTITULEAgenceDOS_AGENCE.Text = "DOS_INTITULE (Agence : DOS_AGENCE)  "
        Me.lblDOS_INTITULEAgenceDOS_AGENCE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text5
        '
        Me.Text5.BackColor = System.Drawing.Color.Transparent
        Me.Text5.BorderColor = System.Drawing.Color.Black
        Me.Text5.CanGrow = False
        Me.Text5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text5.ForeColor = System.Drawing.Color.Black
        Me.Text5.Location = New System.Drawing.Point(0, 0)
        Me.Text5.Name = "Text5"
        Me.Text5.Size = New System.Drawing.Size(150, 13)
        Me.Text5.StylePriority.UseBackColor = False
        Me.Text5.StylePriority.UseFont = False
        Me.Text5.Text = "Banque :"
        Me.Text5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDOS_CB
        '
        Me.lblDOS_CB.BackColor = System.Drawing.Color.Transparent
        Me.lblDOS_CB.BorderColor = System.Drawing.Color.Black
        Me.lblDOS_CB.CanGrow = False
        Me.lblDOS_CB.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDOS_CB.ForeColor = System.Drawing.Color.Black
        Me.lblDOS_CB.Location = New System.Drawing.Point(150, 0)
        Me.lblDOS_CB.Name = "lblDOS_CB"
        Me.lblDOS_CB.Size = New System.Drawing.Size(601, 12)
        Me.lblDOS_CB.StylePriority.UseBackColor = False
        Me.lblDOS_CB.Text = "DOS_CB"
        Me.lblDOS_CB.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text6
        '
        Me.Text6.BackColor = System.Drawing.Color.Transparent
        Me.Text6.BorderColor = System.Drawing.Color.Black
        Me.Text6.CanGrow = False
        Me.Text6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text6.ForeColor = System.Drawing.Color.Black
        Me.Text6.Location = New System.Drawing.Point(0, 3)
        Me.Text6.Name = "Text6"
        Me.Text6.Size = New System.Drawing.Size(150, 13)
        Me.Text6.StylePriority.UseBackColor = False
        Me.Text6.StylePriority.UseFont = False
        Me.Text6.Text = "RIB :"
        Me.Text6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRib
        '
        Me.lblRib.BackColor = System.Drawing.Color.Transparent
        Me.lblRib.BorderColor = System.Drawing.Color.Black
        Me.lblRib.CanGrow = False
        Me.lblRib.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblRib.ForeColor = System.Drawing.Color.Black
        Me.lblRib.Location = New System.Drawing.Point(150, 3)
        Me.lblRib.Name = "lblRib"
        Me.lblRib.Size = New System.Drawing.Size(600, 12)
        Me.lblRib.StylePriority.UseBackColor = False
        Me.lblRib.Text = "DOS_CB DOS_CG DOS_COMPTE DOS_CLERIB"
        Me.lblRib.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text9
        '
        Me.Text9.BackColor = System.Drawing.Color.Transparent
        Me.Text9.BorderColor = System.Drawing.Color.Black
        Me.Text9.CanGrow = False
        Me.Text9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text9.ForeColor = System.Drawing.Color.Black
        Me.Text9.Location = New System.Drawing.Point(0, 19)
        Me.Text9.Name = "Text9"
        Me.Text9.Size = New System.Drawing.Size(150, 13)
        Me.Text9.StylePriority.UseBackColor = False
        Me.Text9.StylePriority.UseFont = False
        Me.Text9.Text = "Devise :"
        Me.Text9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'REL_DEVISE
        '
        Me.REL_DEVISE.BackColor = System.Drawing.Color.Transparent
        Me.REL_DEVISE.BorderColor = System.Drawing.Color.Black
        Me.REL_DEVISE.CanGrow = False
        Me.REL_DEVISE.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.REL_DEVISE.ForeColor = System.Drawing.Color.Black
        Me.REL_DEVISE.Location = New System.Drawing.Point(150, 19)
        Me.REL_DEVISE.Name = "REL_DEVISE"
        Me.REL_DEVISE.Size = New System.Drawing.Size(600, 12)
        Me.REL_DEVISE.StylePriority.UseBackColor = False
        Me.REL_DEVISE.Text = "REL_DEVISE"
        Me.REL_DEVISE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblREL_DATE_DEBUT
        '
        Me.lblREL_DATE_DEBUT.BackColor = System.Drawing.Color.Transparent
        Me.lblREL_DATE_DEBUT.BorderColor = System.Drawing.Color.Black
        Me.lblREL_DATE_DEBUT.CanGrow = False
        Me.lblREL_DATE_DEBUT.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblREL_DATE_DEBUT.ForeColor = System.Drawing.Color.Black
        Me.lblREL_DATE_DEBUT.Location = New System.Drawing.Point(0, 45)
        Me.lblREL_DATE_DEBUT.Name = "lblREL_DATE_DEBUT"
        Me.lblREL_DATE_DEBUT.Size = New System.Drawing.Size(532, 13)
        Me.lblREL_DATE_DEBUT.StylePriority.UseBackColor = False
        Me.lblREL_DATE_DEBUT.StylePriority.UseFont = False
        Me.lblREL_DATE_DEBUT.Text = "REL_DATE_DEBUT"
        Me.lblREL_DATE_DEBUT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblREL_SOLDE_DEBUT_REL_DEVISE
        '
        Me.lblREL_SOLDE_DEBUT_REL_DEVISE.BackColor = System.Drawing.Color.Transparent
        Me.lblREL_SOLDE_DEBUT_REL_DEVISE.BorderColor = System.Drawing.Color.Black
        Me.lblREL_SOLDE_DEBUT_REL_DEVISE.CanGrow = False
        Me.lblREL_SOLDE_DEBUT_REL_DEVISE.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblREL_SOLDE_DEBUT_REL_DEVISE.ForeColor = System.Drawing.Color.Black
        Me.lblREL_SOLDE_DEBUT_REL_DEVISE.Location = New System.Drawing.Point(533, 45)
        Me.lblREL_SOLDE_DEBUT_REL_DEVISE.Name = "lblREL_SOLDE_DEBUT_REL_DEVISE"
        Me.lblREL_SOLDE_DEBUT_REL_DEVISE.Size = New System.Drawing.Size(217, 13)
        Me.lblREL_SOLDE_DEBUT_REL_DEVISE.StylePriority.UseBackColor = False
        Me.lblREL_SOLDE_DEBUT_REL_DEVISE.StylePriority.UseFont = False
        Me.lblREL_SOLDE_DEBUT_REL_DEVISE.Text = "REL_SOLDE_DEBUT REL_DEVISE"
        Me.lblREL_SOLDE_DEBUT_REL_DEVISE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblREL_SOLDE_DEBUT
        '
        Me.lblREL_SOLDE_DEBUT.BackColor = System.Drawing.Color.Transparent
        Me.lblREL_SOLDE_DEBUT.BorderColor = System.Drawing.Color.Black
        Me.lblREL_SOLDE_DEBUT.CanGrow = False
        Me.lblREL_SOLDE_DEBUT.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblREL_SOLDE_DEBUT.ForeColor = System.Drawing.Color.Black
        Me.lblREL_SOLDE_DEBUT.Location = New System.Drawing.Point(450, 0)
        Me.lblREL_SOLDE_DEBUT.Name = "lblREL_SOLDE_DEBUT"
        Me.lblREL_SOLDE_DEBUT.Size = New System.Drawing.Size(300, 12)
        Me.lblREL_SOLDE_DEBUT.StylePriority.UseBackColor = False
        Me.lblREL_SOLDE_DEBUT.Text = "Equivalent"
        Me.lblREL_SOLDE_DEBUT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text10
        '
        Me.Text10.BackColor = System.Drawing.Color.Transparent
        Me.Text10.BorderColor = System.Drawing.Color.Black
        Me.Text10.CanGrow = False
        Me.Text10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text10.ForeColor = System.Drawing.Color.Black
        Me.Text10.Location = New System.Drawing.Point(8, 0)
        Me.Text10.Name = "Text10"
        Me.Text10.Size = New System.Drawing.Size(75, 14)
        Me.Text10.StylePriority.UseBackColor = False
        Me.Text10.StylePriority.UseFont = False
        Me.Text10.StylePriority.UseTextAlignment = False
        Me.Text10.Text = "Date"
        Me.Text10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text11
        '
        Me.Text11.BackColor = System.Drawing.Color.Transparent
        Me.Text11.BorderColor = System.Drawing.Color.Black
        Me.Text11.CanGrow = False
        Me.Text11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text11.ForeColor = System.Drawing.Color.Black
        Me.Text11.Location = New System.Drawing.Point(83, 0)
        Me.Text11.Name = "Text11"
        Me.Text11.Size = New System.Drawing.Size(300, 14)
        Me.Text11.StylePriority.UseBackColor = False
        Me.Text11.StylePriority.UseFont = False
        Me.Text11.StylePriority.UseTextAlignment = False
        Me.Text11.Text = "Libellé / Référence"
        Me.Text11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text12
        '
        Me.Text12.BackColor = System.Drawing.Color.Transparent
        Me.Text12.BorderColor = System.Drawing.Color.Black
        Me.Text12.CanGrow = False
        Me.Text12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text12.ForeColor = System.Drawing.Color.Black
        Me.Text12.Location = New System.Drawing.Point(383, 0)
        Me.Text12.Name = "Text12"
        Me.Text12.Size = New System.Drawing.Size(58, 14)
        Me.Text12.StylePriority.UseBackColor = False
        Me.Text12.StylePriority.UseFont = False
        Me.Text12.StylePriority.UseTextAlignment = False
        Me.Text12.Text = "N° Pièce"
        Me.Text12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text13
        '
        Me.Text13.BackColor = System.Drawing.Color.Transparent
        Me.Text13.BorderColor = System.Drawing.Color.Black
        Me.Text13.CanGrow = False
        Me.Text13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text13.ForeColor = System.Drawing.Color.Black
        Me.Text13.Location = New System.Drawing.Point(442, 0)
        Me.Text13.Name = "Text13"
        Me.Text13.Size = New System.Drawing.Size(67, 14)
        Me.Text13.StylePriority.UseBackColor = False
        Me.Text13.StylePriority.UseFont = False
        Me.Text13.StylePriority.UseTextAlignment = False
        Me.Text13.Text = "Date Valeur"
        Me.Text13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDebit_REL_DEVISE
        '
        Me.lblDebit_REL_DEVISE.BackColor = System.Drawing.Color.Transparent
        Me.lblDebit_REL_DEVISE.BorderColor = System.Drawing.Color.Black
        Me.lblDebit_REL_DEVISE.CanGrow = False
        Me.lblDebit_REL_DEVISE.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDebit_REL_DEVISE.ForeColor = System.Drawing.Color.Black
        Me.lblDebit_REL_DEVISE.Location = New System.Drawing.Point(517, 0)
        Me.lblDebit_REL_DEVISE.Name = "lblDebit_REL_DEVISE"
        Me.lblDebit_REL_DEVISE.Size = New System.Drawing.Size(108, 14)
        Me.lblDebit_REL_DEVISE.StylePriority.UseBackColor = False
        Me.lblDebit_REL_DEVISE.StylePriority.UseFont = False
        Me.lblDebit_REL_DEVISE.StylePriority.UseTextAlignment = False
        Me.lblDebit_REL_DEVISE.Text = "Debit_REL_DEVISE"
        Me.lblDebit_REL_DEVISE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblCredit_REL_DEVISE
        '
        Me.lblCredit_REL_DEVISE.BackColor = System.Drawing.Color.Transparent
        Me.lblCredit_REL_DEVISE.BorderColor = System.Drawing.Color.Black
        Me.lblCredit_REL_DEVISE.CanGrow = False
        Me.lblCredit_REL_DEVISE.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCredit_REL_DEVISE.ForeColor = System.Drawing.Color.Black
        Me.lblCredit_REL_DEVISE.Location = New System.Drawing.Point(633, 0)
        Me.lblCredit_REL_DEVISE.Name = "lblCredit_REL_DEVISE"
        Me.lblCredit_REL_DEVISE.Size = New System.Drawing.Size(106, 14)
        Me.lblCredit_REL_DEVISE.StylePriority.UseBackColor = False
        Me.lblCredit_REL_DEVISE.StylePriority.UseFont = False
        Me.lblCredit_REL_DEVISE.StylePriority.UseTextAlignment = False
        Me.lblCredit_REL_DEVISE.Text = "Credit_REL_DEVISE"
        Me.lblCredit_REL_DEVISE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Box6
        '
        Me.Box6.BackColor = System.Drawing.Color.Transparent
        Me.Box6.BorderColor = System.Drawing.Color.Black
        Me.Box6.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Bottom) _
                    Or DevExpress.XtraPrinting.BorderSide.Left) _
                    Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.Box6.Location = New System.Drawing.Point(0, 0)
        Me.Box6.Name = "Box6"
        Me.Box6.Size = New System.Drawing.Size(750, 14)
        Me.Box6.StylePriority.UseBackColor = False
        Me.Box6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text7
        '
        Me.Text7.BackColor = System.Drawing.Color.Transparent
        Me.Text7.BorderColor = System.Drawing.Color.Black
        Me.Text7.CanGrow = False
        Me.Text7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text7.ForeColor = System.Drawing.Color.Black
        Me.Text7.Location = New System.Drawing.Point(8, 0)
        Me.Text7.Name = "Text7"
        Me.Text7.Size = New System.Drawing.Size(75, 19)
        Me.Text7.StylePriority.UseBackColor = False
        Me.Text7.StylePriority.UseFont = False
        Me.Text7.StylePriority.UseTextAlignment = False
        Me.Text7.Text = "Date"
        Me.Text7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text8
        '
        Me.Text8.BackColor = System.Drawing.Color.Transparent
        Me.Text8.BorderColor = System.Drawing.Color.Black
        Me.Text8.CanGrow = False
        Me.Text8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text8.ForeColor = System.Drawing.Color.Black
        Me.Text8.Location = New System.Drawing.Point(83, 0)
        Me.Text8.Name = "Text8"
        Me.Text8.Size = New System.Drawing.Size(267, 19)
        Me.Text8.StylePriority.UseBackColor = False
        Me.Text8.StylePriority.UseFont = False
        Me.Text8.StylePriority.UseTextAlignment = False
        Me.Text8.Text = "Libellé / Référence"
        Me.Text8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text14
        '
        Me.Text14.BackColor = System.Drawing.Color.Transparent
        Me.Text14.BorderColor = System.Drawing.Color.Black
        Me.Text14.CanGrow = False
        Me.Text14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text14.ForeColor = System.Drawing.Color.Black
        Me.Text14.Location = New System.Drawing.Point(350, 0)
        Me.Text14.Name = "Text14"
        Me.Text14.Size = New System.Drawing.Size(58, 19)
        Me.Text14.StylePriority.UseBackColor = False
        Me.Text14.StylePriority.UseFont = False
        Me.Text14.StylePriority.UseTextAlignment = False
        Me.Text14.Text = "N° Pièce"
        Me.Text14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text15
        '
        Me.Text15.BackColor = System.Drawing.Color.Transparent
        Me.Text15.BorderColor = System.Drawing.Color.Black
        Me.Text15.CanGrow = False
        Me.Text15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text15.ForeColor = System.Drawing.Color.Black
        Me.Text15.Location = New System.Drawing.Point(408, 0)
        Me.Text15.Name = "Text15"
        Me.Text15.Size = New System.Drawing.Size(67, 19)
        Me.Text15.StylePriority.UseBackColor = False
        Me.Text15.StylePriority.UseFont = False
        Me.Text15.StylePriority.UseTextAlignment = False
        Me.Text15.Text = "Date Valeur"
        Me.Text15.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDebit_REL_DEVISE_2
        '
        Me.lblDebit_REL_DEVISE_2.BackColor = System.Drawing.Color.Transparent
        Me.lblDebit_REL_DEVISE_2.BorderColor = System.Drawing.Color.Black
        Me.lblDebit_REL_DEVISE_2.CanGrow = False
        Me.lblDebit_REL_DEVISE_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDebit_REL_DEVISE_2.ForeColor = System.Drawing.Color.Black
        Me.lblDebit_REL_DEVISE_2.Location = New System.Drawing.Point(483, 0)
        Me.lblDebit_REL_DEVISE_2.Name = "lblDebit_REL_DEVISE_2"
        Me.lblDebit_REL_DEVISE_2.Size = New System.Drawing.Size(75, 19)
        Me.lblDebit_REL_DEVISE_2.StylePriority.UseBackColor = False
        Me.lblDebit_REL_DEVISE_2.StylePriority.UseFont = False
        Me.lblDebit_REL_DEVISE_2.StylePriority.UseTextAlignment = False
        Me.lblDebit_REL_DEVISE_2.Text = "REL_DEVISE"
        Me.lblDebit_REL_DEVISE_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblCredit_REL_DEVISE_2
        '
        Me.lblCredit_REL_DEVISE_2.BackColor = System.Drawing.Color.Transparent
        Me.lblCredit_REL_DEVISE_2.BorderColor = System.Drawing.Color.Black
        Me.lblCredit_REL_DEVISE_2.CanGrow = False
        Me.lblCredit_REL_DEVISE_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCredit_REL_DEVISE_2.ForeColor = System.Drawing.Color.Black
        Me.lblCredit_REL_DEVISE_2.Location = New System.Drawing.Point(567, 0)
        Me.lblCredit_REL_DEVISE_2.Name = "lblCredit_REL_DEVISE_2"
        Me.lblCredit_REL_DEVISE_2.Size = New System.Drawing.Size(75, 19)
        Me.lblCredit_REL_DEVISE_2.StylePriority.UseBackColor = False
        Me.lblCredit_REL_DEVISE_2.StylePriority.UseFont = False
        Me.lblCredit_REL_DEVISE_2.StylePriority.UseTextAlignment = False
        Me.lblCredit_REL_DEVISE_2.Text = "REL_DEVISE"
        Me.lblCredit_REL_DEVISE_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text16
        '
        Me.Text16.BackColor = System.Drawing.Color.Transparent
        Me.Text16.BorderColor = System.Drawing.Color.Black
        Me.Text16.CanGrow = False
        Me.Text16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text16.ForeColor = System.Drawing.Color.Black
        Me.Text16.Location = New System.Drawing.Point(650, 0)
        Me.Text16.Name = "Text16"
        Me.Text16.Size = New System.Drawing.Size(92, 19)
        Me.Text16.StylePriority.UseBackColor = False
        Me.Text16.StylePriority.UseFont = False
        Me.Text16.StylePriority.UseTextAlignment = False
        Me.Text16.Text = "Contre-valeur FRF"
        Me.Text16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Box4
        '
        Me.Box4.BackColor = System.Drawing.Color.Transparent
        Me.Box4.BorderColor = System.Drawing.Color.Black
        Me.Box4.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Bottom) _
                    Or DevExpress.XtraPrinting.BorderSide.Left) _
                    Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.Box4.Location = New System.Drawing.Point(0, 0)
        Me.Box4.Name = "Box4"
        Me.Box4.Size = New System.Drawing.Size(750, 19)
        Me.Box4.StylePriority.UseBackColor = False
        Me.Box4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblTotalCredit_ECR_MONTANT
        '
        Me.lblTotalCredit_ECR_MONTANT.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalCredit_ECR_MONTANT.BorderColor = System.Drawing.Color.Black
        Me.lblTotalCredit_ECR_MONTANT.CanGrow = False
        Me.lblTotalCredit_ECR_MONTANT.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblTotalCredit_ECR_MONTANT.ForeColor = System.Drawing.Color.Black
        Me.lblTotalCredit_ECR_MONTANT.Location = New System.Drawing.Point(633, 3)
        Me.lblTotalCredit_ECR_MONTANT.Name = "lblTotalCredit_ECR_MONTANT"
        Me.lblTotalCredit_ECR_MONTANT.Size = New System.Drawing.Size(108, 13)
        Me.lblTotalCredit_ECR_MONTANT.StylePriority.UseBackColor = False
        Me.lblTotalCredit_ECR_MONTANT.StylePriority.UseTextAlignment = False
        Me.lblTotalCredit_ECR_MONTANT.Text = "TotalCredit_ECR_MONTANT"
        Me.lblTotalCredit_ECR_MONTANT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text37
        '
        Me.Text37.BackColor = System.Drawing.Color.Transparent
        Me.Text37.BorderColor = System.Drawing.Color.Black
        Me.Text37.CanGrow = False
        Me.Text37.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text37.ForeColor = System.Drawing.Color.Black
        Me.Text37.Location = New System.Drawing.Point(450, 3)
        Me.Text37.Name = "Text37"
        Me.Text37.Size = New System.Drawing.Size(58, 13)
        Me.Text37.StylePriority.UseBackColor = False
        Me.Text37.Text = "TOTAL"
        Me.Text37.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblTotalDebit_ECR_MONTANT
        '
        Me.lblTotalDebit_ECR_MONTANT.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalDebit_ECR_MONTANT.BorderColor = System.Drawing.Color.Black
        Me.lblTotalDebit_ECR_MONTANT.CanGrow = False
        Me.lblTotalDebit_ECR_MONTANT.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblTotalDebit_ECR_MONTANT.ForeColor = System.Drawing.Color.Black
        Me.lblTotalDebit_ECR_MONTANT.Location = New System.Drawing.Point(517, 3)
        Me.lblTotalDebit_ECR_MONTANT.Name = "lblTotalDebit_ECR_MONTANT"
        Me.lblTotalDebit_ECR_MONTANT.Size = New System.Drawing.Size(108, 13)
        Me.lblTotalDebit_ECR_MONTANT.StylePriority.UseBackColor = False
        Me.lblTotalDebit_ECR_MONTANT.StylePriority.UseTextAlignment = False
        Me.lblTotalDebit_ECR_MONTANT.Text = "TotalDebit_ECR_MONTANT"
        Me.lblTotalDebit_ECR_MONTANT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblTotalDebit_ECR_MONTANT_2
        '
        Me.lblTotalDebit_ECR_MONTANT_2.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalDebit_ECR_MONTANT_2.BorderColor = System.Drawing.Color.Black
        Me.lblTotalDebit_ECR_MONTANT_2.CanGrow = False
        Me.lblTotalDebit_ECR_MONTANT_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblTotalDebit_ECR_MONTANT_2.ForeColor = System.Drawing.Color.Black
        Me.lblTotalDebit_ECR_MONTANT_2.Location = New System.Drawing.Point(483, 4)
        Me.lblTotalDebit_ECR_MONTANT_2.Name = "lblTotalDebit_ECR_MONTANT_2"
        Me.lblTotalDebit_ECR_MONTANT_2.Size = New System.Drawing.Size(75, 13)
        Me.lblTotalDebit_ECR_MONTANT_2.StylePriority.UseBackColor = False
        Me.lblTotalDebit_ECR_MONTANT_2.StylePriority.UseTextAlignment = False
        Me.lblTotalDebit_ECR_MONTANT_2.Text = "TotalDebit_ECR_MONTANT"
        Me.lblTotalDebit_ECR_MONTANT_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblTotalCredit_ECR_MONTANT_2
        '
        Me.lblTotalCredit_ECR_MONTANT_2.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalCredit_ECR_MONTANT_2.BorderColor = System.Drawing.Color.Black
        Me.lblTotalCredit_ECR_MONTANT_2.CanGrow = False
        Me.lblTotalCredit_ECR_MONTANT_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblTotalCredit_ECR_MONTANT_2.ForeColor = System.Drawing.Color.Black
        Me.lblTotalCredit_ECR_MONTANT_2.Location = New System.Drawing.Point(567, 4)
        Me.lblTotalCredit_ECR_MONTANT_2.Name = "lblTotalCredit_ECR_MONTANT_2"
        Me.lblTotalCredit_ECR_MONTANT_2.Size = New System.Drawing.Size(75, 13)
        Me.lblTotalCredit_ECR_MONTANT_2.StylePriority.UseBackColor = False
        Me.lblTotalCredit_ECR_MONTANT_2.StylePriority.UseTextAlignment = False
        Me.lblTotalCredit_ECR_MONTANT_2.Text = "TotalCredit_ECR_MONTANT"
        Me.lblTotalCredit_ECR_MONTANT_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text35
        '
        Me.Text35.BackColor = System.Drawing.Color.Transparent
        Me.Text35.BorderColor = System.Drawing.Color.Black
        Me.Text35.CanGrow = False
        Me.Text35.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text35.ForeColor = System.Drawing.Color.Black
        Me.Text35.Location = New System.Drawing.Point(417, 4)
        Me.Text35.Name = "Text35"
        Me.Text35.Size = New System.Drawing.Size(58, 13)
        Me.Text35.StylePriority.UseBackColor = False
        Me.Text35.Text = "TOTAL"
        Me.Text35.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lbl_REL_SOLDE_FIN_REL_DEVISE
        '
        Me.lbl_REL_SOLDE_FIN_REL_DEVISE.BackColor = System.Drawing.Color.Transparent
        Me.lbl_REL_SOLDE_FIN_REL_DEVISE.BorderColor = System.Drawing.Color.Black
        Me.lbl_REL_SOLDE_FIN_REL_DEVISE.CanGrow = False
        Me.lbl_REL_SOLDE_FIN_REL_DEVISE.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_REL_SOLDE_FIN_REL_DEVISE.ForeColor = System.Drawing.Color.Black
        Me.lbl_REL_SOLDE_FIN_REL_DEVISE.Location = New System.Drawing.Point(533, 7)
        Me.lbl_REL_SOLDE_FIN_REL_DEVISE.Name = "lbl_REL_SOLDE_FIN_REL_DEVISE"
        Me.lbl_REL_SOLDE_FIN_REL_DEVISE.Size = New System.Drawing.Size(217, 13)
        Me.lbl_REL_SOLDE_FIN_REL_DEVISE.StylePriority.UseBackColor = False
        Me.lbl_REL_SOLDE_FIN_REL_DEVISE.StylePriority.UseFont = False
        Me.lbl_REL_SOLDE_FIN_REL_DEVISE.Text = "Solde_2"
        Me.lbl_REL_SOLDE_FIN_REL_DEVISE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblREL_DATE_FIN
        '
        Me.lblREL_DATE_FIN.BackColor = System.Drawing.Color.Transparent
        Me.lblREL_DATE_FIN.BorderColor = System.Drawing.Color.Black
        Me.lblREL_DATE_FIN.CanGrow = False
        Me.lblREL_DATE_FIN.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblREL_DATE_FIN.ForeColor = System.Drawing.Color.Black
        Me.lblREL_DATE_FIN.Location = New System.Drawing.Point(0, 7)
        Me.lblREL_DATE_FIN.Name = "lblREL_DATE_FIN"
        Me.lblREL_DATE_FIN.Size = New System.Drawing.Size(532, 12)
        Me.lblREL_DATE_FIN.StylePriority.UseBackColor = False
        Me.lblREL_DATE_FIN.StylePriority.UseFont = False
        Me.lblREL_DATE_FIN.Text = "Solde"
        Me.lblREL_DATE_FIN.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblREL_SOLDE_FIN
        '
        Me.lblREL_SOLDE_FIN.BackColor = System.Drawing.Color.Transparent
        Me.lblREL_SOLDE_FIN.BorderColor = System.Drawing.Color.Black
        Me.lblREL_SOLDE_FIN.CanGrow = False
        Me.lblREL_SOLDE_FIN.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblREL_SOLDE_FIN.ForeColor = System.Drawing.Color.Black
        Me.lblREL_SOLDE_FIN.Location = New System.Drawing.Point(525, 0)
        Me.lblREL_SOLDE_FIN.Name = "lblREL_SOLDE_FIN"
        Me.lblREL_SOLDE_FIN.Size = New System.Drawing.Size(217, 13)
        Me.lblREL_SOLDE_FIN.StylePriority.UseBackColor = False
        Me.lblREL_SOLDE_FIN.Text = "Equivalent_Solde"
        Me.lblREL_SOLDE_FIN.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text41
        '
        Me.Text41.BackColor = System.Drawing.Color.Transparent
        Me.Text41.BorderColor = System.Drawing.Color.Black
        Me.Text41.CanGrow = False
        Me.Text41.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text41.ForeColor = System.Drawing.Color.Black
        Me.Text41.Location = New System.Drawing.Point(0, 0)
        Me.Text41.Name = "Text41"
        Me.Text41.Size = New System.Drawing.Size(525, 12)
        Me.Text41.StylePriority.UseBackColor = False
        Me.Text41.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupFooterBarre
        '
        Me.GroupFooterBarre.BackColor = System.Drawing.Color.Transparent
        Me.GroupFooterBarre.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrControl2})
        Me.GroupFooterBarre.Height = 4
        Me.GroupFooterBarre.Level = 1
        Me.GroupFooterBarre.Name = "GroupFooterBarre"
        Me.GroupFooterBarre.RepeatEveryPage = True
        Me.GroupFooterBarre.StylePriority.UseBackColor = False
        '
        'XrControl2
        '
        Me.XrControl2.BackColor = System.Drawing.Color.Transparent
        Me.XrControl2.BorderColor = System.Drawing.Color.Black
        Me.XrControl2.Borders = DevExpress.XtraPrinting.BorderSide.Top
        Me.XrControl2.Location = New System.Drawing.Point(0, 0)
        Me.XrControl2.Name = "XrControl2"
        Me.XrControl2.Size = New System.Drawing.Size(750, 2)
        Me.XrControl2.StylePriority.UseBackColor = False
        Me.XrControl2.StylePriority.UseBorders = False
        Me.XrControl2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageHeader
        '
        Me.PageHeader.BackColor = System.Drawing.Color.Transparent
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDate, Me.XrPageInfo1})
        Me.PageHeader.Height = 13
        Me.PageHeader.Name = "PageHeader"
        Me.PageHeader.StylePriority.UseBackColor = False
        '
        'lblDate
        '
        Me.lblDate.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDate.Location = New System.Drawing.Point(0, 0)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblDate.Size = New System.Drawing.Size(400, 12)
        Me.lblDate.StylePriority.UseFont = False
        Me.lblDate.StylePriority.UsePadding = False
        Me.lblDate.StylePriority.UseTextAlignment = False
        Me.lblDate.Text = "Date"
        Me.lblDate.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrPageInfo1
        '
        Me.XrPageInfo1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrPageInfo1.Format = "Page {0} / {1}"
        Me.XrPageInfo1.Location = New System.Drawing.Point(400, 0)
        Me.XrPageInfo1.Name = "XrPageInfo1"
        Me.XrPageInfo1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrPageInfo1.Size = New System.Drawing.Size(350, 12)
        Me.XrPageInfo1.StylePriority.UseFont = False
        Me.XrPageInfo1.StylePriority.UseTextAlignment = False
        Me.XrPageInfo1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'PageFooter
        '
        Me.PageFooter.BackColor = System.Drawing.Color.Transparent
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel1})
        Me.PageFooter.Height = 14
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
        Me.XrLabel1.Location = New System.Drawing.Point(0, 0)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Size = New System.Drawing.Size(750, 14)
        Me.XrLabel1.StylePriority.UseBackColor = False
        Me.XrLabel1.Text = "TURBO Suite Entreprise v2"
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'DetailReportTitre
        '
        Me.DetailReportTitre.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailTitre})
        Me.DetailReportTitre.Level = 1
        Me.DetailReportTitre.Name = "DetailReportTitre"
        '
        'DetailTitre
        '
        Me.DetailTitre.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTitre, Me.Text19, Me.lblNOM_FICHIER})
        Me.DetailTitre.Height = 54
        Me.DetailTitre.Name = "DetailTitre"
        '
        'DetailReportSociete
        '
        Me.DetailReportSociete.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailSociete})
        Me.DetailReportSociete.Level = 2
        Me.DetailReportSociete.Name = "DetailReportSociete"
        '
        'DetailSociete
        '
        Me.DetailSociete.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text2, Me.lblDOS_BANQUE, Me.Text4, Me.Text3, Me.lblSOC_NOM, Me.lblDOS_INTITULEAgenceDOS_AGENCE})
        Me.DetailSociete.Height = 54
        Me.DetailSociete.Name = "DetailSociete"
        '
        'DetailReportBanque
        '
        Me.DetailReportBanque.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailBanque})
        Me.DetailReportBanque.Level = 3
        Me.DetailReportBanque.Name = "DetailReportBanque"
        '
        'DetailBanque
        '
        Me.DetailBanque.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text5, Me.lblDOS_CB})
        Me.DetailBanque.Height = 13
        Me.DetailBanque.Name = "DetailBanque"
        '
        'DetailReportRib
        '
        Me.DetailReportRib.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailRib})
        Me.DetailReportRib.Level = 4
        Me.DetailReportRib.Name = "DetailReportRib"
        '
        'DetailRib
        '
        Me.DetailRib.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text6, Me.lblREL_DATE_DEBUT, Me.REL_DEVISE, Me.Text9, Me.lblRib, Me.lblREL_SOLDE_DEBUT_REL_DEVISE})
        Me.DetailRib.Height = 60
        Me.DetailRib.Name = "DetailRib"
        '
        'DetailReportEquivalent
        '
        Me.DetailReportEquivalent.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailEquivalent})
        Me.DetailReportEquivalent.Level = 5
        Me.DetailReportEquivalent.Name = "DetailReportEquivalent"
        '
        'DetailEquivalent
        '
        Me.DetailEquivalent.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblREL_SOLDE_DEBUT})
        Me.DetailEquivalent.Height = 20
        Me.DetailEquivalent.Name = "DetailEquivalent"
        '
        'DetailReportEnTete1
        '
        Me.DetailReportEnTete1.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailEnTete1})
        Me.DetailReportEnTete1.Level = 6
        Me.DetailReportEnTete1.Name = "DetailReportEnTete1"
        '
        'DetailEnTete1
        '
        Me.DetailEnTete1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text10, Me.lblCredit_REL_DEVISE, Me.lblDebit_REL_DEVISE, Me.Text13, Me.Text12, Me.Text11, Me.Box6, Me.xrcEnTete1})
        Me.DetailEnTete1.Height = 19
        Me.DetailEnTete1.Name = "DetailEnTete1"
        '
        'xrcEnTete1
        '
        Me.xrcEnTete1.BackColor = System.Drawing.Color.Transparent
        Me.xrcEnTete1.BorderColor = System.Drawing.Color.Black
        Me.xrcEnTete1.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.xrcEnTete1.Location = New System.Drawing.Point(0, 17)
        Me.xrcEnTete1.Name = "xrcEnTete1"
        Me.xrcEnTete1.Size = New System.Drawing.Size(750, 2)
        Me.xrcEnTete1.StylePriority.UseBackColor = False
        Me.xrcEnTete1.StylePriority.UseBorders = False
        Me.xrcEnTete1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailReportEnTete2
        '
        Me.DetailReportEnTete2.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailEnTete2})
        Me.DetailReportEnTete2.Level = 7
        Me.DetailReportEnTete2.Name = "DetailReportEnTete2"
        '
        'DetailEnTete2
        '
        Me.DetailEnTete2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text7, Me.Text16, Me.lblCredit_REL_DEVISE_2, Me.lblDebit_REL_DEVISE_2, Me.Text15, Me.Text14, Me.Text8, Me.Box4, Me.xrcEnTete2})
        Me.DetailEnTete2.Height = 25
        Me.DetailEnTete2.Name = "DetailEnTete2"
        '
        'xrcEnTete2
        '
        Me.xrcEnTete2.BackColor = System.Drawing.Color.Transparent
        Me.xrcEnTete2.BorderColor = System.Drawing.Color.Black
        Me.xrcEnTete2.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.xrcEnTete2.Location = New System.Drawing.Point(0, 23)
        Me.xrcEnTete2.Name = "xrcEnTete2"
        Me.xrcEnTete2.Size = New System.Drawing.Size(750, 2)
        Me.xrcEnTete2.StylePriority.UseBackColor = False
        Me.xrcEnTete2.StylePriority.UseBorders = False
        Me.xrcEnTete2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailReportLignes
        '
        Me.DetailReportLignes.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailLignes, Me.DetailReportLigne1, Me.DetailReportLigne2, Me.DetailReportLibelleComplementaire})
        Me.DetailReportLignes.Level = 8
        Me.DetailReportLignes.Name = "DetailReportLignes"
        '
        'DetailLignes
        '
        Me.DetailLignes.Height = 0
        Me.DetailLignes.Name = "DetailLignes"
        '
        'DetailReportLigne1
        '
        Me.DetailReportLigne1.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailLigne1})
        Me.DetailReportLigne1.Level = 0
        Me.DetailReportLigne1.Name = "DetailReportLigne1"
        '
        'DetailLigne1
        '
        Me.DetailLigne1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrTable1})
        Me.DetailLigne1.Height = 17
        Me.DetailLigne1.Name = "DetailLigne1"
        '
        'DetailReportLigne2
        '
        Me.DetailReportLigne2.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailLigne2})
        Me.DetailReportLigne2.Level = 1
        Me.DetailReportLigne2.Name = "DetailReportLigne2"
        '
        'DetailLigne2
        '
        Me.DetailLigne2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrTable2})
        Me.DetailLigne2.Height = 17
        Me.DetailLigne2.Name = "DetailLigne2"
        '
        'DetailReportLibelleComplementaire
        '
        Me.DetailReportLibelleComplementaire.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailLibelleComplementaire})
        Me.DetailReportLibelleComplementaire.Level = 2
        Me.DetailReportLibelleComplementaire.Name = "DetailReportLibelleComplementaire"
        '
        'DetailLibelleComplementaire
        '
        Me.DetailLibelleComplementaire.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblLibelleComplementaire, Me.XrControl7})
        Me.DetailLibelleComplementaire.Height = 14
        Me.DetailLibelleComplementaire.Name = "DetailLibelleComplementaire"
        '
        'XrControl7
        '
        Me.XrControl7.BackColor = System.Drawing.Color.Transparent
        Me.XrControl7.BorderColor = System.Drawing.Color.Black
        Me.XrControl7.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl7.Location = New System.Drawing.Point(0, 0)
        Me.XrControl7.Name = "XrControl7"
        Me.XrControl7.Size = New System.Drawing.Size(750, 14)
        Me.XrControl7.StylePriority.UseBackColor = False
        Me.XrControl7.StylePriority.UseBorders = False
        Me.XrControl7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailReportTotal1
        '
        Me.DetailReportTotal1.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailTotal1})
        Me.DetailReportTotal1.Level = 9
        Me.DetailReportTotal1.Name = "DetailReportTotal1"
        '
        'DetailTotal1
        '
        Me.DetailTotal1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTotalDebit_ECR_MONTANT, Me.Text37, Me.lblTotalCredit_ECR_MONTANT, Me.XrControl8})
        Me.DetailTotal1.Height = 16
        Me.DetailTotal1.Name = "DetailTotal1"
        '
        'XrControl8
        '
        Me.XrControl8.BackColor = System.Drawing.Color.Transparent
        Me.XrControl8.BorderColor = System.Drawing.Color.Black
        Me.XrControl8.Borders = DevExpress.XtraPrinting.BorderSide.Top
        Me.XrControl8.Location = New System.Drawing.Point(0, 0)
        Me.XrControl8.Name = "XrControl8"
        Me.XrControl8.Size = New System.Drawing.Size(750, 2)
        Me.XrControl8.StylePriority.UseBackColor = False
        Me.XrControl8.StylePriority.UseBorderColor = False
        Me.XrControl8.StylePriority.UseBorders = False
        Me.XrControl8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailReportTotal2
        '
        Me.DetailReportTotal2.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailTotal2})
        Me.DetailReportTotal2.Level = 10
        Me.DetailReportTotal2.Name = "DetailReportTotal2"
        '
        'DetailTotal2
        '
        Me.DetailTotal2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text35, Me.lblTotalCredit_ECR_MONTANT_2, Me.lblTotalDebit_ECR_MONTANT_2, Me.XrControl9})
        Me.DetailTotal2.Height = 17
        Me.DetailTotal2.Name = "DetailTotal2"
        '
        'XrControl9
        '
        Me.XrControl9.BackColor = System.Drawing.Color.Transparent
        Me.XrControl9.BorderColor = System.Drawing.Color.Black
        Me.XrControl9.Borders = DevExpress.XtraPrinting.BorderSide.Top
        Me.XrControl9.Location = New System.Drawing.Point(0, 0)
        Me.XrControl9.Name = "XrControl9"
        Me.XrControl9.Size = New System.Drawing.Size(750, 2)
        Me.XrControl9.StylePriority.UseBackColor = False
        Me.XrControl9.StylePriority.UseBorderColor = False
        Me.XrControl9.StylePriority.UseBorders = False
        Me.XrControl9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailReportSolde
        '
        Me.DetailReportSolde.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailSolde})
        Me.DetailReportSolde.Level = 11
        Me.DetailReportSolde.Name = "DetailReportSolde"
        '
        'DetailSolde
        '
        Me.DetailSolde.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblREL_DATE_FIN, Me.lbl_REL_SOLDE_FIN_REL_DEVISE})
        Me.DetailSolde.Height = 22
        Me.DetailSolde.Name = "DetailSolde"
        '
        'DetailReportSoldeEquivalent
        '
        Me.DetailReportSoldeEquivalent.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailSoldeEquivalent})
        Me.DetailReportSoldeEquivalent.Level = 12
        Me.DetailReportSoldeEquivalent.Name = "DetailReportSoldeEquivalent"
        '
        'DetailSoldeEquivalent
        '
        Me.DetailSoldeEquivalent.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text41, Me.lblREL_SOLDE_FIN})
        Me.DetailSoldeEquivalent.Height = 13
        Me.DetailSoldeEquivalent.Name = "DetailSoldeEquivalent"
        '
        'DetailReportSautDePage
        '
        Me.DetailReportSautDePage.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailSautDePage})
        Me.DetailReportSautDePage.Level = 0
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
        'XrTable1
        '
        Me.XrTable1.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrTable1.Location = New System.Drawing.Point(0, 0)
        Me.XrTable1.Name = "XrTable1"
        Me.XrTable1.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow1})
        Me.XrTable1.Size = New System.Drawing.Size(750, 17)
        Me.XrTable1.StylePriority.UseBorders = False
        '
        'XrTableRow1
        '
        Me.XrTableRow1.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell1})
        Me.XrTableRow1.Name = "XrTableRow1"
        Me.XrTableRow1.Weight = 1.0!
        '
        'XrTableCell1
        '
        Me.XrTableCell1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblECR_DATEOPE_1, Me.lblECR_NUMPIECE_1, Me.lblDebit_ECR_MONTANT_1, Me.lblCredit_ECR_MONTANT_1, Me.lblECR_DATEVAL_1, Me.lblECR_LIBELLE_ECR_REF_1})
        Me.XrTableCell1.Name = "XrTableCell1"
        Me.XrTableCell1.Weight = 3.0!
        '
        'XrTable2
        '
        Me.XrTable2.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrTable2.Location = New System.Drawing.Point(0, 0)
        Me.XrTable2.Name = "XrTable2"
        Me.XrTable2.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow2})
        Me.XrTable2.Size = New System.Drawing.Size(750, 17)
        Me.XrTable2.StylePriority.UseBorders = False
        '
        'XrTableRow2
        '
        Me.XrTableRow2.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell2})
        Me.XrTableRow2.Name = "XrTableRow2"
        Me.XrTableRow2.Weight = 1.0!
        '
        'XrTableCell2
        '
        Me.XrTableCell2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblECR_DATEOPE_2, Me.lblCredit_ECR_MONTANT_2, Me.lblDebit_ECR_MONTANT_2, Me.lblECR_DATEVAL_2, Me.lblECR_NUMPIECE_2, Me.lblECR_LIBELLE_ECR_REF_2, Me.lblEquivalent_ECR_MONTANT_2})
        Me.XrTableCell2.Name = "XrTableCell2"
        Me.XrTableCell2.Weight = 3.0!
        '
        'XR_REL_FichierDeReleve
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.GroupHeaderBarre, Me.GroupFooterBarre, Me.PageHeader, Me.PageFooter, Me.DetailReportTitre, Me.DetailReportSociete, Me.DetailReportBanque, Me.DetailReportRib, Me.DetailReportEquivalent, Me.DetailReportEnTete1, Me.DetailReportEnTete2, Me.DetailReportLignes, Me.DetailReportTotal1, Me.DetailReportTotal2, Me.DetailReportSolde, Me.DetailReportSoldeEquivalent, Me.DetailReportSautDePage})
        Me.Margins = New System.Drawing.Printing.Margins(40, 36, 40, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me.XrTable1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
End Class
