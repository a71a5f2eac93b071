<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_REL_RapportIntegration
	Inherits DevExpress.XtraReports.UI.XtraReport

	'XtraReport remplace la méthode Dispose pour nettoyer la liste des composants.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing AndAlso (Not components Is Nothing) Then
			components.Dispose()
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Requise par le Concepteur XtraReport
	Private components As System.ComponentModel.IContainer

	'REMARQUE : la procédure suivante est requise par le Concepteur XtraReport
	'Elle peut être modifiée à l'aide du Concepteur XtraReport.  
	'Ne la modifiez pas à l'aide de l'éditeur de code.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.lblFichierConserve = New DevExpress.XtraReports.UI.XRLabel
		Me.lblFichier = New DevExpress.XtraReports.UI.XRLabel
		Me.Text37 = New DevExpress.XtraReports.UI.XRLabel
		Me.lblNB_EXTRAITS_INTEGRES = New DevExpress.XtraReports.UI.XRLabel
		Me.Text41 = New DevExpress.XtraReports.UI.XRLabel
		Me.Text42 = New DevExpress.XtraReports.UI.XRLabel
		Me.Text47 = New DevExpress.XtraReports.UI.XRLabel
		Me.Text46 = New DevExpress.XtraReports.UI.XRLabel
		Me.Text44 = New DevExpress.XtraReports.UI.XRLabel
		Me.Text45 = New DevExpress.XtraReports.UI.XRLabel
		Me.Text43 = New DevExpress.XtraReports.UI.XRLabel
		Me.Text39 = New DevExpress.XtraReports.UI.XRLabel
		Me.lblNB_EXTRAITS_REJETES = New DevExpress.XtraReports.UI.XRLabel
		Me.Text49 = New DevExpress.XtraReports.UI.XRLabel
		Me.Text50 = New DevExpress.XtraReports.UI.XRLabel
		Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
		Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
		Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
		Me.Text11 = New DevExpress.XtraReports.UI.XRLabel
		Me.lblDOS_CB_DOS_CG_DOS_COMPTE_1 = New DevExpress.XtraReports.UI.XRLabel
		Me.lblREL_DEVISE = New DevExpress.XtraReports.UI.XRLabel
		Me.lblREL_DATE_DEBUT = New DevExpress.XtraReports.UI.XRLabel
		Me.lblREL_SOLDE_DEBUT = New DevExpress.XtraReports.UI.XRLabel
		Me.lblREL_DATE_FIN = New DevExpress.XtraReports.UI.XRLabel
		Me.lblREL_SOLDE_FIN = New DevExpress.XtraReports.UI.XRLabel
		Me.lblNB_ECRITURES_EXTRAIT_1 = New DevExpress.XtraReports.UI.XRLabel
		Me.lblDOS_CB_DOS_CG_DOS_COMPTE_2 = New DevExpress.XtraReports.UI.XRLabel
		Me.lblNB_ECRITURES_EXTRAIT_2 = New DevExpress.XtraReports.UI.XRLabel
		Me.lblRAPPORT_INTEGRATION = New DevExpress.XtraReports.UI.XRLabel
		Me.lblRAPPORT_CONFORMITE_EXTRAIT = New DevExpress.XtraReports.UI.XRLabel
		Me.lblTotal = New DevExpress.XtraReports.UI.XRLabel
		Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
		Me.Text1 = New DevExpress.XtraReports.UI.XRLabel
		Me.Detail = New DevExpress.XtraReports.UI.DetailBand
		Me.Text48 = New DevExpress.XtraReports.UI.XRLabel
		Me.DetailReport = New DevExpress.XtraReports.UI.DetailReportBand
		Me.Detail1 = New DevExpress.XtraReports.UI.DetailBand
		Me.DetailReportEtat = New DevExpress.XtraReports.UI.DetailReportBand
		Me.DetailEtat = New DevExpress.XtraReports.UI.DetailBand
		Me.DetailReport_ComptesIntegre = New DevExpress.XtraReports.UI.DetailReportBand
		Me.Detail_ComptesIntegre = New DevExpress.XtraReports.UI.DetailBand
		Me.DetailReport_ComptesRejetes = New DevExpress.XtraReports.UI.DetailReportBand
		Me.Detail_ComptesRejetes = New DevExpress.XtraReports.UI.DetailBand
		Me.DetailReportRapportConformite = New DevExpress.XtraReports.UI.DetailReportBand
		Me.DetailRapportConformite = New DevExpress.XtraReports.UI.DetailBand
		Me.GroupHeader_ComptesRejetes = New DevExpress.XtraReports.UI.GroupHeaderBand
		Me.GroupHeader_ComptesIntegre = New DevExpress.XtraReports.UI.GroupHeaderBand
		Me.GroupFooterEtat = New DevExpress.XtraReports.UI.GroupFooterBand
		Me.GroupHeaderFichier = New DevExpress.XtraReports.UI.GroupHeaderBand
		Me.DetailReportSautDePage = New DevExpress.XtraReports.UI.DetailReportBand
		Me.DetailSautDePage = New DevExpress.XtraReports.UI.DetailBand
		Me.XrPageBreak1 = New DevExpress.XtraReports.UI.XRPageBreak
		Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox
		Me.XrCrossBandBox3 = New DevExpress.XtraReports.UI.XRCrossBandBox
		Me.XrCrossBandBox2 = New DevExpress.XtraReports.UI.XRCrossBandBox
		Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand
		Me.XrLine1 = New DevExpress.XtraReports.UI.XRLine
		CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
		'
		'lblFichierConserve
		'
		Me.lblFichierConserve.BackColor = System.Drawing.Color.Transparent
		Me.lblFichierConserve.BorderColor = System.Drawing.Color.Black
		Me.lblFichierConserve.CanGrow = False
		Me.lblFichierConserve.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
		Me.lblFichierConserve.ForeColor = System.Drawing.Color.Black
		Me.lblFichierConserve.Location = New System.Drawing.Point(334, 0)
		Me.lblFichierConserve.Name = "lblFichierConserve"
		Me.lblFichierConserve.Size = New System.Drawing.Size(333, 17)
		Me.lblFichierConserve.StylePriority.UseBackColor = False
		Me.lblFichierConserve.Text = "FichierConserve"
		Me.lblFichierConserve.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
		'
		'lblFichier
		'
		Me.lblFichier.BackColor = System.Drawing.Color.Transparent
		Me.lblFichier.BorderColor = System.Drawing.Color.Black
		Me.lblFichier.CanGrow = False
		Me.lblFichier.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
		Me.lblFichier.ForeColor = System.Drawing.Color.Black
		Me.lblFichier.Location = New System.Drawing.Point(1, 0)
		Me.lblFichier.Name = "lblFichier"
		Me.lblFichier.Size = New System.Drawing.Size(333, 17)
		Me.lblFichier.StylePriority.UseBackColor = False
		Me.lblFichier.Text = "Fichier"
		Me.lblFichier.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
		'
		'Text37
		'
		Me.Text37.BackColor = System.Drawing.Color.Transparent
		Me.Text37.BorderColor = System.Drawing.Color.Black
		Me.Text37.CanGrow = False
		Me.Text37.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.Text37.ForeColor = System.Drawing.Color.Black
		Me.Text37.Location = New System.Drawing.Point(1, 0)
		Me.Text37.Name = "Text37"
		Me.Text37.Size = New System.Drawing.Size(150, 17)
		Me.Text37.StylePriority.UseBackColor = False
		Me.Text37.Text = "Extraits de comptes intégrés :"
		Me.Text37.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
		'
		'lblNB_EXTRAITS_INTEGRES
		'
		Me.lblNB_EXTRAITS_INTEGRES.BackColor = System.Drawing.Color.Transparent
		Me.lblNB_EXTRAITS_INTEGRES.BorderColor = System.Drawing.Color.Black
		Me.lblNB_EXTRAITS_INTEGRES.CanGrow = False
		Me.lblNB_EXTRAITS_INTEGRES.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.lblNB_EXTRAITS_INTEGRES.ForeColor = System.Drawing.Color.Black
		Me.lblNB_EXTRAITS_INTEGRES.Location = New System.Drawing.Point(151, 0)
		Me.lblNB_EXTRAITS_INTEGRES.Name = "lblNB_EXTRAITS_INTEGRES"
		Me.lblNB_EXTRAITS_INTEGRES.Size = New System.Drawing.Size(517, 17)
		Me.lblNB_EXTRAITS_INTEGRES.StylePriority.UseBackColor = False
		Me.lblNB_EXTRAITS_INTEGRES.Text = "NB_EXTRAITS_INTEGRES"
		Me.lblNB_EXTRAITS_INTEGRES.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
		'
		'Text41
		'
		Me.Text41.BackColor = System.Drawing.Color.Transparent
		Me.Text41.BorderColor = System.Drawing.Color.Black
		Me.Text41.CanGrow = False
		Me.Text41.Font = New System.Drawing.Font("Arial", 7.0!)
		Me.Text41.ForeColor = System.Drawing.Color.Black
		Me.Text41.Location = New System.Drawing.Point(6, 30)
		Me.Text41.Name = "Text41"
		Me.Text41.Size = New System.Drawing.Size(200, 17)
		Me.Text41.StylePriority.UseBackColor = False
		Me.Text41.StylePriority.UseTextAlignment = False
		Me.Text41.Text = "Réf. du compte"
		Me.Text41.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
		'
		'Text42
		'
		Me.Text42.BackColor = System.Drawing.Color.Transparent
		Me.Text42.BorderColor = System.Drawing.Color.Black
		Me.Text42.CanGrow = False
		Me.Text42.Font = New System.Drawing.Font("Arial", 7.0!)
		Me.Text42.ForeColor = System.Drawing.Color.Black
		Me.Text42.Location = New System.Drawing.Point(215, 30)
		Me.Text42.Name = "Text42"
		Me.Text42.Size = New System.Drawing.Size(42, 17)
		Me.Text42.StylePriority.UseBackColor = False
		Me.Text42.StylePriority.UseTextAlignment = False
		Me.Text42.Text = "Devise"
		Me.Text42.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
		'
		'Text47
		'
		Me.Text47.BackColor = System.Drawing.Color.Transparent
		Me.Text47.BorderColor = System.Drawing.Color.Black
		Me.Text47.CanGrow = False
		Me.Text47.Font = New System.Drawing.Font("Arial", 7.0!)
		Me.Text47.ForeColor = System.Drawing.Color.Black
		Me.Text47.Location = New System.Drawing.Point(615, 30)
		Me.Text47.Name = "Text47"
		Me.Text47.Size = New System.Drawing.Size(48, 17)
		Me.Text47.StylePriority.UseBackColor = False
		Me.Text47.StylePriority.UseTextAlignment = False
		Me.Text47.Text = "Nb écritures"
		Me.Text47.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
		'
		'Text46
		'
		Me.Text46.BackColor = System.Drawing.Color.Transparent
		Me.Text46.BorderColor = System.Drawing.Color.Black
		Me.Text46.CanGrow = False
		Me.Text46.Font = New System.Drawing.Font("Arial", 7.0!)
		Me.Text46.ForeColor = System.Drawing.Color.Black
		Me.Text46.Location = New System.Drawing.Point(498, 30)
		Me.Text46.Name = "Text46"
		Me.Text46.Size = New System.Drawing.Size(108, 17)
		Me.Text46.StylePriority.UseBackColor = False
		Me.Text46.StylePriority.UseTextAlignment = False
		Me.Text46.Text = "Nouveau solde"
		Me.Text46.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
		'
		'Text44
		'
		Me.Text44.BackColor = System.Drawing.Color.Transparent
		Me.Text44.BorderColor = System.Drawing.Color.Black
		Me.Text44.CanGrow = False
		Me.Text44.Font = New System.Drawing.Font("Arial", 7.0!)
		Me.Text44.ForeColor = System.Drawing.Color.Black
		Me.Text44.Location = New System.Drawing.Point(440, 30)
		Me.Text44.Name = "Text44"
		Me.Text44.Size = New System.Drawing.Size(50, 17)
		Me.Text44.StylePriority.UseBackColor = False
		Me.Text44.StylePriority.UseTextAlignment = False
		Me.Text44.Text = "Date fin"
		Me.Text44.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
		'
		'Text45
		'
		Me.Text45.BackColor = System.Drawing.Color.Transparent
		Me.Text45.BorderColor = System.Drawing.Color.Black
		Me.Text45.CanGrow = False
		Me.Text45.Font = New System.Drawing.Font("Arial", 7.0!)
		Me.Text45.ForeColor = System.Drawing.Color.Black
		Me.Text45.Location = New System.Drawing.Point(315, 30)
		Me.Text45.Name = "Text45"
		Me.Text45.Size = New System.Drawing.Size(117, 17)
		Me.Text45.StylePriority.UseBackColor = False
		Me.Text45.StylePriority.UseTextAlignment = False
		Me.Text45.Text = "Ancien solde   "
		Me.Text45.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
		'
		'Text43
		'
		Me.Text43.BackColor = System.Drawing.Color.Transparent
		Me.Text43.BorderColor = System.Drawing.Color.Black
		Me.Text43.CanGrow = False
		Me.Text43.Font = New System.Drawing.Font("Arial", 7.0!)
		Me.Text43.ForeColor = System.Drawing.Color.Black
		Me.Text43.Location = New System.Drawing.Point(265, 30)
		Me.Text43.Name = "Text43"
		Me.Text43.Size = New System.Drawing.Size(50, 17)
		Me.Text43.StylePriority.UseBackColor = False
		Me.Text43.StylePriority.UseTextAlignment = False
		Me.Text43.Text = "Date début"
		Me.Text43.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
		'
		'Text39
		'
		Me.Text39.BackColor = System.Drawing.Color.Transparent
		Me.Text39.BorderColor = System.Drawing.Color.Black
		Me.Text39.CanGrow = False
		Me.Text39.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.Text39.ForeColor = System.Drawing.Color.Black
		Me.Text39.Location = New System.Drawing.Point(1, 0)
		Me.Text39.Name = "Text39"
		Me.Text39.Size = New System.Drawing.Size(150, 17)
		Me.Text39.StylePriority.UseBackColor = False
		Me.Text39.Text = "Extraits de comptes rejetés :"
		Me.Text39.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
		'
		'lblNB_EXTRAITS_REJETES
		'
		Me.lblNB_EXTRAITS_REJETES.BackColor = System.Drawing.Color.Transparent
		Me.lblNB_EXTRAITS_REJETES.BorderColor = System.Drawing.Color.Black
		Me.lblNB_EXTRAITS_REJETES.CanGrow = False
		Me.lblNB_EXTRAITS_REJETES.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.lblNB_EXTRAITS_REJETES.ForeColor = System.Drawing.Color.Black
		Me.lblNB_EXTRAITS_REJETES.Location = New System.Drawing.Point(151, 0)
		Me.lblNB_EXTRAITS_REJETES.Name = "lblNB_EXTRAITS_REJETES"
		Me.lblNB_EXTRAITS_REJETES.Size = New System.Drawing.Size(517, 17)
		Me.lblNB_EXTRAITS_REJETES.StylePriority.UseBackColor = False
		Me.lblNB_EXTRAITS_REJETES.Text = "NB_EXTRAITS_REJETES"
		Me.lblNB_EXTRAITS_REJETES.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
		'
		'Text49
		'
		Me.Text49.BackColor = System.Drawing.Color.Transparent
		Me.Text49.BorderColor = System.Drawing.Color.Black
		Me.Text49.CanGrow = False
		Me.Text49.Font = New System.Drawing.Font("Arial", 7.0!)
		Me.Text49.ForeColor = System.Drawing.Color.Black
		Me.Text49.Location = New System.Drawing.Point(234, 32)
		Me.Text49.Name = "Text49"
		Me.Text49.Size = New System.Drawing.Size(58, 17)
		Me.Text49.StylePriority.UseBackColor = False
		Me.Text49.StylePriority.UseTextAlignment = False
		Me.Text49.Text = "Nb écritures"
		Me.Text49.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
		'
		'Text50
		'
		Me.Text50.BackColor = System.Drawing.Color.Transparent
		Me.Text50.BorderColor = System.Drawing.Color.Black
		Me.Text50.CanGrow = False
		Me.Text50.Font = New System.Drawing.Font("Arial", 7.0!)
		Me.Text50.ForeColor = System.Drawing.Color.Black
		Me.Text50.Location = New System.Drawing.Point(301, 32)
		Me.Text50.Name = "Text50"
		Me.Text50.Size = New System.Drawing.Size(358, 17)
		Me.Text50.StylePriority.UseBackColor = False
		Me.Text50.StylePriority.UseTextAlignment = False
		Me.Text50.Text = "Motif"
		Me.Text50.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
		'
		'PageHeader
		'
		Me.PageHeader.BackColor = System.Drawing.Color.Transparent
		Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageInfo1, Me.lblDate, Me.Text11})
		Me.PageHeader.Height = 66
		Me.PageHeader.Name = "PageHeader"
		Me.PageHeader.StylePriority.UseBackColor = False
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
		'Text11
		'
		Me.Text11.BackColor = System.Drawing.Color.LightGray
		Me.Text11.BorderColor = System.Drawing.Color.Black
		Me.Text11.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
					Or DevExpress.XtraPrinting.BorderSide.Right) _
					Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
		Me.Text11.CanGrow = False
		Me.Text11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
		Me.Text11.ForeColor = System.Drawing.Color.Black
		Me.Text11.Location = New System.Drawing.Point(0, 25)
		Me.Text11.Name = "Text11"
		Me.Text11.Size = New System.Drawing.Size(667, 33)
		Me.Text11.StylePriority.UseBackColor = False
		Me.Text11.StylePriority.UseBorders = False
		Me.Text11.StylePriority.UseTextAlignment = False
		Me.Text11.Text = "Rapport d'intégration des extraits de compte"
		Me.Text11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
		'
		'lblDOS_CB_DOS_CG_DOS_COMPTE_1
		'
		Me.lblDOS_CB_DOS_CG_DOS_COMPTE_1.BackColor = System.Drawing.Color.Transparent
		Me.lblDOS_CB_DOS_CG_DOS_COMPTE_1.BorderColor = System.Drawing.Color.Black
		Me.lblDOS_CB_DOS_CG_DOS_COMPTE_1.CanGrow = False
		Me.lblDOS_CB_DOS_CG_DOS_COMPTE_1.Font = New System.Drawing.Font("Arial", 7.0!)
		Me.lblDOS_CB_DOS_CG_DOS_COMPTE_1.ForeColor = System.Drawing.Color.Black
		Me.lblDOS_CB_DOS_CG_DOS_COMPTE_1.Location = New System.Drawing.Point(7, 0)
		Me.lblDOS_CB_DOS_CG_DOS_COMPTE_1.Name = "lblDOS_CB_DOS_CG_DOS_COMPTE_1"
		Me.lblDOS_CB_DOS_CG_DOS_COMPTE_1.Size = New System.Drawing.Size(200, 17)
		Me.lblDOS_CB_DOS_CG_DOS_COMPTE_1.StylePriority.UseBackColor = False
		Me.lblDOS_CB_DOS_CG_DOS_COMPTE_1.StylePriority.UseTextAlignment = False
		Me.lblDOS_CB_DOS_CG_DOS_COMPTE_1.Text = "DOS_CB_DOS_CG_DOS_COMPTE"
		Me.lblDOS_CB_DOS_CG_DOS_COMPTE_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
		'
		'lblREL_DEVISE
		'
		Me.lblREL_DEVISE.BackColor = System.Drawing.Color.Transparent
		Me.lblREL_DEVISE.BorderColor = System.Drawing.Color.Black
		Me.lblREL_DEVISE.CanGrow = False
		Me.lblREL_DEVISE.Font = New System.Drawing.Font("Arial", 7.0!)
		Me.lblREL_DEVISE.ForeColor = System.Drawing.Color.Black
		Me.lblREL_DEVISE.Location = New System.Drawing.Point(216, 0)
		Me.lblREL_DEVISE.Name = "lblREL_DEVISE"
		Me.lblREL_DEVISE.Size = New System.Drawing.Size(42, 17)
		Me.lblREL_DEVISE.StylePriority.UseBackColor = False
		Me.lblREL_DEVISE.StylePriority.UseTextAlignment = False
		Me.lblREL_DEVISE.Text = "REL_DEVISE"
		Me.lblREL_DEVISE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
		'
		'lblREL_DATE_DEBUT
		'
		Me.lblREL_DATE_DEBUT.BackColor = System.Drawing.Color.Transparent
		Me.lblREL_DATE_DEBUT.BorderColor = System.Drawing.Color.Black
		Me.lblREL_DATE_DEBUT.CanGrow = False
		Me.lblREL_DATE_DEBUT.Font = New System.Drawing.Font("Arial", 7.0!)
		Me.lblREL_DATE_DEBUT.ForeColor = System.Drawing.Color.Black
		Me.lblREL_DATE_DEBUT.Location = New System.Drawing.Point(266, 0)
		Me.lblREL_DATE_DEBUT.Name = "lblREL_DATE_DEBUT"
		Me.lblREL_DATE_DEBUT.Size = New System.Drawing.Size(49, 17)
		Me.lblREL_DATE_DEBUT.StylePriority.UseBackColor = False
		Me.lblREL_DATE_DEBUT.StylePriority.UseTextAlignment = False
		Me.lblREL_DATE_DEBUT.Text = "REL_DATE_DEBUT"
		Me.lblREL_DATE_DEBUT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
		'
		'lblREL_SOLDE_DEBUT
		'
		Me.lblREL_SOLDE_DEBUT.BackColor = System.Drawing.Color.Transparent
		Me.lblREL_SOLDE_DEBUT.BorderColor = System.Drawing.Color.Black
		Me.lblREL_SOLDE_DEBUT.CanGrow = False
		Me.lblREL_SOLDE_DEBUT.Font = New System.Drawing.Font("Arial", 7.0!)
		Me.lblREL_SOLDE_DEBUT.ForeColor = System.Drawing.Color.Black
		Me.lblREL_SOLDE_DEBUT.Location = New System.Drawing.Point(316, 0)
		Me.lblREL_SOLDE_DEBUT.Name = "lblREL_SOLDE_DEBUT"
		Me.lblREL_SOLDE_DEBUT.Size = New System.Drawing.Size(117, 17)
		Me.lblREL_SOLDE_DEBUT.StylePriority.UseBackColor = False
		Me.lblREL_SOLDE_DEBUT.StylePriority.UseTextAlignment = False
		Me.lblREL_SOLDE_DEBUT.Text = "REL_SOLDE_DEBUT"
		Me.lblREL_SOLDE_DEBUT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
		'
		'lblREL_DATE_FIN
		'
		Me.lblREL_DATE_FIN.BackColor = System.Drawing.Color.Transparent
		Me.lblREL_DATE_FIN.BorderColor = System.Drawing.Color.Black
		Me.lblREL_DATE_FIN.CanGrow = False
		Me.lblREL_DATE_FIN.Font = New System.Drawing.Font("Arial", 7.0!)
		Me.lblREL_DATE_FIN.ForeColor = System.Drawing.Color.Black
		Me.lblREL_DATE_FIN.Location = New System.Drawing.Point(441, 0)
		Me.lblREL_DATE_FIN.Name = "lblREL_DATE_FIN"
		Me.lblREL_DATE_FIN.Size = New System.Drawing.Size(50, 17)
		Me.lblREL_DATE_FIN.StylePriority.UseBackColor = False
		Me.lblREL_DATE_FIN.StylePriority.UseTextAlignment = False
		Me.lblREL_DATE_FIN.Text = "REL_DATE_FIN"
		Me.lblREL_DATE_FIN.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
		'
		'lblREL_SOLDE_FIN
		'
		Me.lblREL_SOLDE_FIN.BackColor = System.Drawing.Color.Transparent
		Me.lblREL_SOLDE_FIN.BorderColor = System.Drawing.Color.Black
		Me.lblREL_SOLDE_FIN.CanGrow = False
		Me.lblREL_SOLDE_FIN.Font = New System.Drawing.Font("Arial", 7.0!)
		Me.lblREL_SOLDE_FIN.ForeColor = System.Drawing.Color.Black
		Me.lblREL_SOLDE_FIN.Location = New System.Drawing.Point(499, 0)
		Me.lblREL_SOLDE_FIN.Name = "lblREL_SOLDE_FIN"
		Me.lblREL_SOLDE_FIN.Size = New System.Drawing.Size(108, 17)
		Me.lblREL_SOLDE_FIN.StylePriority.UseBackColor = False
		Me.lblREL_SOLDE_FIN.StylePriority.UseTextAlignment = False
		Me.lblREL_SOLDE_FIN.Text = "REL_SOLDE_FIN"
		Me.lblREL_SOLDE_FIN.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
		'
		'lblNB_ECRITURES_EXTRAIT_1
		'
		Me.lblNB_ECRITURES_EXTRAIT_1.BackColor = System.Drawing.Color.Transparent
		Me.lblNB_ECRITURES_EXTRAIT_1.BorderColor = System.Drawing.Color.Black
		Me.lblNB_ECRITURES_EXTRAIT_1.CanGrow = False
		Me.lblNB_ECRITURES_EXTRAIT_1.Font = New System.Drawing.Font("Arial", 7.0!)
		Me.lblNB_ECRITURES_EXTRAIT_1.ForeColor = System.Drawing.Color.Black
		Me.lblNB_ECRITURES_EXTRAIT_1.Location = New System.Drawing.Point(616, 0)
		Me.lblNB_ECRITURES_EXTRAIT_1.Name = "lblNB_ECRITURES_EXTRAIT_1"
		Me.lblNB_ECRITURES_EXTRAIT_1.Size = New System.Drawing.Size(48, 17)
		Me.lblNB_ECRITURES_EXTRAIT_1.StylePriority.UseBackColor = False
		Me.lblNB_ECRITURES_EXTRAIT_1.StylePriority.UseTextAlignment = False
		Me.lblNB_ECRITURES_EXTRAIT_1.Text = "NB_ECRITURES_EXTRAIT"
		Me.lblNB_ECRITURES_EXTRAIT_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
		'
		'lblDOS_CB_DOS_CG_DOS_COMPTE_2
		'
		Me.lblDOS_CB_DOS_CG_DOS_COMPTE_2.BackColor = System.Drawing.Color.Transparent
		Me.lblDOS_CB_DOS_CG_DOS_COMPTE_2.BorderColor = System.Drawing.Color.Black
		Me.lblDOS_CB_DOS_CG_DOS_COMPTE_2.CanGrow = False
		Me.lblDOS_CB_DOS_CG_DOS_COMPTE_2.Font = New System.Drawing.Font("Arial", 7.0!)
		Me.lblDOS_CB_DOS_CG_DOS_COMPTE_2.ForeColor = System.Drawing.Color.Black
		Me.lblDOS_CB_DOS_CG_DOS_COMPTE_2.Location = New System.Drawing.Point(9, 0)
		Me.lblDOS_CB_DOS_CG_DOS_COMPTE_2.Name = "lblDOS_CB_DOS_CG_DOS_COMPTE_2"
		Me.lblDOS_CB_DOS_CG_DOS_COMPTE_2.Size = New System.Drawing.Size(217, 17)
		Me.lblDOS_CB_DOS_CG_DOS_COMPTE_2.StylePriority.UseBackColor = False
		Me.lblDOS_CB_DOS_CG_DOS_COMPTE_2.StylePriority.UseTextAlignment = False
		Me.lblDOS_CB_DOS_CG_DOS_COMPTE_2.Text = "DOS_CB_DOS_CG_DOS_COMPTE"
		Me.lblDOS_CB_DOS_CG_DOS_COMPTE_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
		'
		'lblNB_ECRITURES_EXTRAIT_2
		'
		Me.lblNB_ECRITURES_EXTRAIT_2.BackColor = System.Drawing.Color.Transparent
		Me.lblNB_ECRITURES_EXTRAIT_2.BorderColor = System.Drawing.Color.Black
		Me.lblNB_ECRITURES_EXTRAIT_2.CanGrow = False
		Me.lblNB_ECRITURES_EXTRAIT_2.Font = New System.Drawing.Font("Arial", 7.0!)
		Me.lblNB_ECRITURES_EXTRAIT_2.ForeColor = System.Drawing.Color.Black
		Me.lblNB_ECRITURES_EXTRAIT_2.Location = New System.Drawing.Point(234, 0)
		Me.lblNB_ECRITURES_EXTRAIT_2.Name = "lblNB_ECRITURES_EXTRAIT_2"
		Me.lblNB_ECRITURES_EXTRAIT_2.Size = New System.Drawing.Size(58, 17)
		Me.lblNB_ECRITURES_EXTRAIT_2.StylePriority.UseBackColor = False
		Me.lblNB_ECRITURES_EXTRAIT_2.StylePriority.UseTextAlignment = False
		Me.lblNB_ECRITURES_EXTRAIT_2.Text = "NB_ECRITURES_EXTRAIT"
		Me.lblNB_ECRITURES_EXTRAIT_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
		'
		'lblRAPPORT_INTEGRATION
		'
		Me.lblRAPPORT_INTEGRATION.BackColor = System.Drawing.Color.Transparent
		Me.lblRAPPORT_INTEGRATION.BorderColor = System.Drawing.Color.Black
		Me.lblRAPPORT_INTEGRATION.CanGrow = False
		Me.lblRAPPORT_INTEGRATION.Font = New System.Drawing.Font("Arial", 7.0!)
		Me.lblRAPPORT_INTEGRATION.ForeColor = System.Drawing.Color.Black
		Me.lblRAPPORT_INTEGRATION.Location = New System.Drawing.Point(301, 0)
		Me.lblRAPPORT_INTEGRATION.Name = "lblRAPPORT_INTEGRATION"
		Me.lblRAPPORT_INTEGRATION.Size = New System.Drawing.Size(358, 17)
		Me.lblRAPPORT_INTEGRATION.StylePriority.UseBackColor = False
		Me.lblRAPPORT_INTEGRATION.StylePriority.UseTextAlignment = False
		Me.lblRAPPORT_INTEGRATION.Text = "RAPPORT_INTEGRATION"
		Me.lblRAPPORT_INTEGRATION.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
		'
		'lblRAPPORT_CONFORMITE_EXTRAIT
		'
		Me.lblRAPPORT_CONFORMITE_EXTRAIT.BackColor = System.Drawing.Color.Transparent
		Me.lblRAPPORT_CONFORMITE_EXTRAIT.BorderColor = System.Drawing.Color.Black
		Me.lblRAPPORT_CONFORMITE_EXTRAIT.CanGrow = False
		Me.lblRAPPORT_CONFORMITE_EXTRAIT.Font = New System.Drawing.Font("Arial", 7.0!)
		Me.lblRAPPORT_CONFORMITE_EXTRAIT.ForeColor = System.Drawing.Color.Black
		Me.lblRAPPORT_CONFORMITE_EXTRAIT.Location = New System.Drawing.Point(8, 0)
		Me.lblRAPPORT_CONFORMITE_EXTRAIT.Name = "lblRAPPORT_CONFORMITE_EXTRAIT"
		Me.lblRAPPORT_CONFORMITE_EXTRAIT.Size = New System.Drawing.Size(650, 17)
		Me.lblRAPPORT_CONFORMITE_EXTRAIT.StylePriority.UseBackColor = False
		Me.lblRAPPORT_CONFORMITE_EXTRAIT.StylePriority.UseTextAlignment = False
		Me.lblRAPPORT_CONFORMITE_EXTRAIT.Text = "RAPPORT_CONFORMITE_EXTRAIT"
		Me.lblRAPPORT_CONFORMITE_EXTRAIT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
		'
		'lblTotal
		'
		Me.lblTotal.BackColor = System.Drawing.Color.Transparent
		Me.lblTotal.BorderColor = System.Drawing.Color.Black
		Me.lblTotal.CanGrow = False
		Me.lblTotal.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
		Me.lblTotal.ForeColor = System.Drawing.Color.Black
		Me.lblTotal.Location = New System.Drawing.Point(2, 6)
		Me.lblTotal.Name = "lblTotal"
		Me.lblTotal.Size = New System.Drawing.Size(650, 13)
		Me.lblTotal.StylePriority.UseBackColor = False
		Me.lblTotal.Text = "Nombre de fichiers total : 1"
		Me.lblTotal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
		'
		'PageFooter
		'
		Me.PageFooter.BackColor = System.Drawing.Color.Transparent
		Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text1})
		Me.PageFooter.Height = 30
		Me.PageFooter.Name = "PageFooter"
		Me.PageFooter.StylePriority.UseBackColor = False
		'
		'Text1
		'
		Me.Text1.BackColor = System.Drawing.Color.Transparent
		Me.Text1.BorderColor = System.Drawing.Color.Black
		Me.Text1.CanGrow = False
		Me.Text1.Font = New System.Drawing.Font("Arial", 7.0!)
		Me.Text1.ForeColor = System.Drawing.Color.Black
		Me.Text1.Location = New System.Drawing.Point(0, 17)
		Me.Text1.Name = "Text1"
		Me.Text1.Size = New System.Drawing.Size(667, 13)
		Me.Text1.StylePriority.UseBackColor = False
		Me.Text1.Text = "TURBO Suite Entreprise v2"
		Me.Text1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
		'
		'Detail
		'
		Me.Detail.Height = 0
		Me.Detail.KeepTogether = True
		Me.Detail.Name = "Detail"
		'
		'Text48
		'
		Me.Text48.BackColor = System.Drawing.Color.Transparent
		Me.Text48.BorderColor = System.Drawing.Color.Black
		Me.Text48.CanGrow = False
		Me.Text48.Font = New System.Drawing.Font("Arial", 7.0!)
		Me.Text48.ForeColor = System.Drawing.Color.Black
		Me.Text48.Location = New System.Drawing.Point(9, 32)
		Me.Text48.Name = "Text48"
		Me.Text48.Size = New System.Drawing.Size(217, 17)
		Me.Text48.StylePriority.UseBackColor = False
		Me.Text48.StylePriority.UseTextAlignment = False
		Me.Text48.Text = "Réf. du compte"
		Me.Text48.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
		'
		'DetailReport
		'
		Me.DetailReport.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail1, Me.DetailReportEtat, Me.DetailReportSautDePage})
		Me.DetailReport.Level = 0
		Me.DetailReport.Name = "DetailReport"
		'
		'Detail1
		'
		Me.Detail1.Height = 0
		Me.Detail1.KeepTogether = True
		Me.Detail1.Name = "Detail1"
		'
		'DetailReportEtat
		'
		Me.DetailReportEtat.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailEtat, Me.DetailReport_ComptesIntegre, Me.DetailReport_ComptesRejetes, Me.DetailReportRapportConformite, Me.GroupHeader_ComptesRejetes, Me.GroupHeader_ComptesIntegre, Me.GroupFooterEtat, Me.GroupHeaderFichier})
		Me.DetailReportEtat.Level = 0
		Me.DetailReportEtat.Name = "DetailReportEtat"
		'
		'DetailEtat
		'
		Me.DetailEtat.Height = 4
		Me.DetailEtat.KeepTogether = True
		Me.DetailEtat.Name = "DetailEtat"
		'
		'DetailReport_ComptesIntegre
		'
		Me.DetailReport_ComptesIntegre.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail_ComptesIntegre})
		Me.DetailReport_ComptesIntegre.Level = 0
		Me.DetailReport_ComptesIntegre.Name = "DetailReport_ComptesIntegre"
		'
		'Detail_ComptesIntegre
		'
		Me.Detail_ComptesIntegre.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblREL_SOLDE_DEBUT, Me.lblREL_DEVISE, Me.lblDOS_CB_DOS_CG_DOS_COMPTE_1, Me.lblREL_DATE_FIN, Me.lblREL_SOLDE_FIN, Me.lblNB_ECRITURES_EXTRAIT_1, Me.lblREL_DATE_DEBUT})
		Me.Detail_ComptesIntegre.Height = 17
		Me.Detail_ComptesIntegre.Name = "Detail_ComptesIntegre"
		'
		'DetailReport_ComptesRejetes
		'
		Me.DetailReport_ComptesRejetes.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail_ComptesRejetes})
		Me.DetailReport_ComptesRejetes.Level = 1
		Me.DetailReport_ComptesRejetes.Name = "DetailReport_ComptesRejetes"
		'
		'Detail_ComptesRejetes
		'
		Me.Detail_ComptesRejetes.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblRAPPORT_INTEGRATION, Me.lblDOS_CB_DOS_CG_DOS_COMPTE_2, Me.lblNB_ECRITURES_EXTRAIT_2})
		Me.Detail_ComptesRejetes.Height = 17
		Me.Detail_ComptesRejetes.Name = "Detail_ComptesRejetes"
		'
		'DetailReportRapportConformite
		'
		Me.DetailReportRapportConformite.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailRapportConformite})
		Me.DetailReportRapportConformite.Level = 2
		Me.DetailReportRapportConformite.Name = "DetailReportRapportConformite"
		'
		'DetailRapportConformite
		'
		Me.DetailRapportConformite.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblRAPPORT_CONFORMITE_EXTRAIT})
		Me.DetailRapportConformite.Height = 17
		Me.DetailRapportConformite.Name = "DetailRapportConformite"
		'
		'GroupHeader_ComptesRejetes
		'
		Me.GroupHeader_ComptesRejetes.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblNB_EXTRAITS_REJETES, Me.Text39, Me.Text49, Me.Text50, Me.Text48})
		Me.GroupHeader_ComptesRejetes.Height = 71
		Me.GroupHeader_ComptesRejetes.KeepTogether = True
		Me.GroupHeader_ComptesRejetes.Name = "GroupHeader_ComptesRejetes"
		'
		'GroupHeader_ComptesIntegre
		'
		Me.GroupHeader_ComptesIntegre.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text41, Me.Text43, Me.Text37, Me.Text42, Me.Text47, Me.Text46, Me.Text44, Me.Text45, Me.lblNB_EXTRAITS_INTEGRES})
		Me.GroupHeader_ComptesIntegre.Height = 67
		Me.GroupHeader_ComptesIntegre.KeepTogether = True
		Me.GroupHeader_ComptesIntegre.Level = 1
		Me.GroupHeader_ComptesIntegre.Name = "GroupHeader_ComptesIntegre"
		'
		'GroupFooterEtat
		'
		Me.GroupFooterEtat.Height = 16
		Me.GroupFooterEtat.Name = "GroupFooterEtat"
		'
		'GroupHeaderFichier
		'
		Me.GroupHeaderFichier.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblFichierConserve, Me.lblFichier})
		Me.GroupHeaderFichier.Height = 23
		Me.GroupHeaderFichier.KeepTogether = True
		Me.GroupHeaderFichier.Level = 2
		Me.GroupHeaderFichier.Name = "GroupHeaderFichier"
		'
		'DetailReportSautDePage
		'
		Me.DetailReportSautDePage.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailSautDePage})
		Me.DetailReportSautDePage.Level = 1
		Me.DetailReportSautDePage.Name = "DetailReportSautDePage"
		Me.DetailReportSautDePage.Visible = False
		'
		'DetailSautDePage
		'
		Me.DetailSautDePage.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageBreak1})
		Me.DetailSautDePage.Height = 2
		Me.DetailSautDePage.Name = "DetailSautDePage"
		'
		'XrPageBreak1
		'
		Me.XrPageBreak1.Location = New System.Drawing.Point(0, 0)
		Me.XrPageBreak1.Name = "XrPageBreak1"
		'
		'XrCrossBandBox1
		'
		Me.XrCrossBandBox1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
		Me.XrCrossBandBox1.BorderWidth = 1
		Me.XrCrossBandBox1.EndBand = Me.GroupFooterEtat
		Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(1, 4)
		Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
		Me.XrCrossBandBox1.StartBand = Me.DetailEtat
		Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(1, 2)
		Me.XrCrossBandBox1.Width = 666
		'
		'XrCrossBandBox3
		'
		Me.XrCrossBandBox3.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
		Me.XrCrossBandBox3.BorderWidth = 1
		Me.XrCrossBandBox3.EndBand = Me.GroupHeader_ComptesRejetes
		Me.XrCrossBandBox3.EndPoint = New System.Drawing.Point(0, 61)
		Me.XrCrossBandBox3.Name = "XrCrossBandBox3"
		Me.XrCrossBandBox3.StartBand = Me.GroupHeader_ComptesRejetes
		Me.XrCrossBandBox3.StartPoint = New System.Drawing.Point(0, 24)
		Me.XrCrossBandBox3.Width = 667
		'
		'XrCrossBandBox2
		'
		Me.XrCrossBandBox2.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
		Me.XrCrossBandBox2.BorderWidth = 1
		Me.XrCrossBandBox2.EndBand = Me.GroupHeader_ComptesIntegre
		Me.XrCrossBandBox2.EndPoint = New System.Drawing.Point(2, 58)
		Me.XrCrossBandBox2.Name = "XrCrossBandBox2"
		Me.XrCrossBandBox2.StartBand = Me.GroupHeader_ComptesIntegre
		Me.XrCrossBandBox2.StartPoint = New System.Drawing.Point(2, 23)
		Me.XrCrossBandBox2.Width = 664
		'
		'ReportFooter
		'
		Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTotal, Me.XrLine1})
		Me.ReportFooter.Height = 23
		Me.ReportFooter.Name = "ReportFooter"
		'
		'XrLine1
		'
		Me.XrLine1.Location = New System.Drawing.Point(1, 0)
		Me.XrLine1.Name = "XrLine1"
		Me.XrLine1.Size = New System.Drawing.Size(666, 2)
		'
		'XR_REL_RapportIntegration
		'
		Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.PageFooter, Me.DetailReport, Me.ReportFooter})
		Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1, Me.XrCrossBandBox3, Me.XrCrossBandBox2})
		Me.Margins = New System.Drawing.Printing.Margins(80, 79, 80, 40)
		Me.PageHeight = 1169
		Me.PageWidth = 827
		Me.PaperKind = System.Drawing.Printing.PaperKind.A4
		Me.SnapToGrid = False
		Me.Version = "9.2"
		CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

	End Sub
    Friend WithEvents lblDOS_CB_DOS_CG_DOS_COMPTE_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblREL_DEVISE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblREL_DATE_DEBUT As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblREL_SOLDE_DEBUT As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblREL_DATE_FIN As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblREL_SOLDE_FIN As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNB_ECRITURES_EXTRAIT_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDOS_CB_DOS_CG_DOS_COMPTE_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNB_ECRITURES_EXTRAIT_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRAPPORT_INTEGRATION As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRAPPORT_CONFORMITE_EXTRAIT As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblFichierConserve As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblFichier As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text37 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNB_EXTRAITS_INTEGRES As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text41 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text42 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text47 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text46 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text44 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text45 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text43 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text39 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNB_EXTRAITS_REJETES As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text49 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text50 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents Text11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTotal As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents Text1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text48 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Detail1 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReport As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents DetailReportEtat As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailEtat As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReport_ComptesIntegre As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail_ComptesIntegre As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReport_ComptesRejetes As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail_ComptesRejetes As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReportRapportConformite As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailRapportConformite As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrPageBreak1 As DevExpress.XtraReports.UI.XRPageBreak
    Friend WithEvents GroupHeader_ComptesRejetes As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeader_ComptesIntegre As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents XrCrossBandBox3 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox2 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents DetailReportSautDePage As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailSautDePage As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents GroupFooterEtat As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents XrLine1 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents GroupHeaderFichier As DevExpress.XtraReports.UI.GroupHeaderBand
End Class
