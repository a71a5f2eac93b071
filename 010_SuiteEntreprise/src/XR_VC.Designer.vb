<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_VC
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

    'NOTE: The following procedure is required by the XtraReport designer
    'It can be modified using the XtraReport designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.lblReference_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEcheance_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRIBFournisseur_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSIREN_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblLibelleFournisseur_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblMontant_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTitre = New DevExpress.XtraReports.UI.XRLabel
        Me.lblReference = New DevExpress.XtraReports.UI.XRLabel
        Me.lblLibelleFournisseur = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSIREN = New DevExpress.XtraReports.UI.XRLabel
        Me.lblMontant = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRIBFournisseur = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEcheance = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.Text2 = New DevExpress.XtraReports.UI.XRLabel
        Me.FormattingRule1 = New DevExpress.XtraReports.UI.FormattingRule
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.DetailReportListe = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailListe = New DevExpress.XtraReports.UI.DetailBand
        Me.GroupHeaderEntetes = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.GroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderInfo = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblMontantTotal_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDomiciliation_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRIB = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRib_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTypeRemise = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTypeRemise_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblReferenceRemise = New DevExpress.XtraReports.UI.XRLabel
        Me.lblReferenceRemise_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNombreTotal = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNombreTotal_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblMontantTotal = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDomiciliation = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTire = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNomSoc_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDevise_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDevise = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReportSautDePage = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailSautDePage = New DevExpress.XtraReports.UI.DetailBand
        Me.XrPageBreak1 = New DevExpress.XtraReports.UI.XRPageBreak
        Me.XrCrossBandBox2 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand
        Me.RECAP_LBL1 = New DevExpress.XtraReports.UI.XRLabel
        Me.RECAP_LBL2 = New DevExpress.XtraReports.UI.XRLabel
        Me.RECAP_MONTANT_TOTAL_FICHIER = New DevExpress.XtraReports.UI.XRLabel
        Me.LBRECAP_TOTAL_VIREMENTS = New DevExpress.XtraReports.UI.XRLabel
        Me.RECAP_TOTAL_VIREMENTS = New DevExpress.XtraReports.UI.XRLabel
        Me.RECAP_CADRE = New DevExpress.XtraReports.UI.XRControl
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Height = 0
        Me.Detail.Name = "Detail"
        '
        'lblReference_Value
        '
        Me.lblReference_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblReference_Value.BorderColor = System.Drawing.Color.Black
        Me.lblReference_Value.CanGrow = False
        Me.lblReference_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblReference_Value.ForeColor = System.Drawing.Color.Black
        Me.lblReference_Value.Location = New System.Drawing.Point(525, 0)
        Me.lblReference_Value.Name = "lblReference_Value"
        Me.lblReference_Value.Size = New System.Drawing.Size(133, 12)
        Me.lblReference_Value.StylePriority.UseBackColor = False
        Me.lblReference_Value.StylePriority.UseTextAlignment = False
        Me.lblReference_Value.Text = "REF"
        Me.lblReference_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblEcheance_Value
        '
        Me.lblEcheance_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblEcheance_Value.BorderColor = System.Drawing.Color.Black
        Me.lblEcheance_Value.CanGrow = False
        Me.lblEcheance_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEcheance_Value.ForeColor = System.Drawing.Color.Black
        Me.lblEcheance_Value.Location = New System.Drawing.Point(467, 0)
        Me.lblEcheance_Value.Name = "lblEcheance_Value"
        Me.lblEcheance_Value.Size = New System.Drawing.Size(50, 12)
        Me.lblEcheance_Value.StylePriority.UseBackColor = False
        Me.lblEcheance_Value.Text = "ECHEANCE"
        Me.lblEcheance_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRIBFournisseur_Value
        '
        Me.lblRIBFournisseur_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblRIBFournisseur_Value.BorderColor = System.Drawing.Color.Black
        Me.lblRIBFournisseur_Value.CanGrow = False
        Me.lblRIBFournisseur_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblRIBFournisseur_Value.ForeColor = System.Drawing.Color.Black
        Me.lblRIBFournisseur_Value.Location = New System.Drawing.Point(292, 0)
        Me.lblRIBFournisseur_Value.Name = "lblRIBFournisseur_Value"
        Me.lblRIBFournisseur_Value.Size = New System.Drawing.Size(167, 17)
        Me.lblRIBFournisseur_Value.StylePriority.UseBackColor = False
        Me.lblRIBFournisseur_Value.StylePriority.UseFont = False
        Me.lblRIBFournisseur_Value.Text = "RIB_FOURNISSEUR"
        Me.lblRIBFournisseur_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSIREN_Value
        '
        Me.lblSIREN_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblSIREN_Value.BorderColor = System.Drawing.Color.Black
        Me.lblSIREN_Value.CanGrow = False
        Me.lblSIREN_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblSIREN_Value.ForeColor = System.Drawing.Color.Black
        Me.lblSIREN_Value.Location = New System.Drawing.Point(192, 0)
        Me.lblSIREN_Value.Name = "lblSIREN_Value"
        Me.lblSIREN_Value.Size = New System.Drawing.Size(92, 12)
        Me.lblSIREN_Value.StylePriority.UseBackColor = False
        Me.lblSIREN_Value.Text = "SIREN"
        Me.lblSIREN_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblLibelleFournisseur_Value
        '
        Me.lblLibelleFournisseur_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblLibelleFournisseur_Value.BorderColor = System.Drawing.Color.Black
        Me.lblLibelleFournisseur_Value.CanGrow = False
        Me.lblLibelleFournisseur_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblLibelleFournisseur_Value.ForeColor = System.Drawing.Color.Black
        Me.lblLibelleFournisseur_Value.Location = New System.Drawing.Point(8, 0)
        Me.lblLibelleFournisseur_Value.Name = "lblLibelleFournisseur_Value"
        Me.lblLibelleFournisseur_Value.Size = New System.Drawing.Size(175, 12)
        Me.lblLibelleFournisseur_Value.StylePriority.UseBackColor = False
        Me.lblLibelleFournisseur_Value.Text = "LIBELLE FROUNISSEUR"
        Me.lblLibelleFournisseur_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblMontant_Value
        '
        Me.lblMontant_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblMontant_Value.BorderColor = System.Drawing.Color.Black
        Me.lblMontant_Value.CanGrow = False
        Me.lblMontant_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblMontant_Value.ForeColor = System.Drawing.Color.Black
        Me.lblMontant_Value.Location = New System.Drawing.Point(667, 0)
        Me.lblMontant_Value.Name = "lblMontant_Value"
        Me.lblMontant_Value.Size = New System.Drawing.Size(108, 12)
        Me.lblMontant_Value.StylePriority.UseBackColor = False
        Me.lblMontant_Value.StylePriority.UseTextAlignment = False
        Me.lblMontant_Value.Text = "MONTANT"
        Me.lblMontant_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageInfo1, Me.lblDate, Me.lblTitre})
        Me.PageHeader.Height = 64
        Me.PageHeader.Name = "PageHeader"
        '
        'XrPageInfo1
        '
        Me.XrPageInfo1.BackColor = System.Drawing.Color.Transparent
        Me.XrPageInfo1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.XrPageInfo1.Format = "Page {0} / {1}"
        Me.XrPageInfo1.Location = New System.Drawing.Point(450, 0)
        Me.XrPageInfo1.Name = "XrPageInfo1"
        Me.XrPageInfo1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrPageInfo1.Size = New System.Drawing.Size(333, 17)
        Me.XrPageInfo1.StylePriority.UseBackColor = False
        Me.XrPageInfo1.StylePriority.UseFont = False
        Me.XrPageInfo1.StylePriority.UseTextAlignment = False
        Me.XrPageInfo1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblDate
        '
        Me.lblDate.BackColor = System.Drawing.Color.Transparent
        Me.lblDate.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblDate.Location = New System.Drawing.Point(0, 0)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblDate.Size = New System.Drawing.Size(333, 17)
        Me.lblDate.StylePriority.UseBackColor = False
        Me.lblDate.StylePriority.UseFont = False
        Me.lblDate.StylePriority.UsePadding = False
        Me.lblDate.StylePriority.UseTextAlignment = False
        Me.lblDate.Text = "Date"
        Me.lblDate.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblTitre
        '
        Me.lblTitre.BackColor = System.Drawing.Color.LightGray
        Me.lblTitre.BorderColor = System.Drawing.Color.Black
        Me.lblTitre.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.lblTitre.CanGrow = False
        Me.lblTitre.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitre.ForeColor = System.Drawing.Color.Black
        Me.lblTitre.Location = New System.Drawing.Point(0, 25)
        Me.lblTitre.Name = "lblTitre"
        Me.lblTitre.Size = New System.Drawing.Size(783, 33)
        Me.lblTitre.StylePriority.UseBackColor = False
        Me.lblTitre.StylePriority.UseBorders = False
        Me.lblTitre.StylePriority.UseTextAlignment = False
        Me.lblTitre.Text = "Virements commerciaux télétransmis"
        Me.lblTitre.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblReference
        '
        Me.lblReference.BackColor = System.Drawing.Color.Transparent
        Me.lblReference.BorderColor = System.Drawing.Color.Black
        Me.lblReference.CanGrow = False
        Me.lblReference.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblReference.ForeColor = System.Drawing.Color.Black
        Me.lblReference.Location = New System.Drawing.Point(525, 17)
        Me.lblReference.Name = "lblReference"
        Me.lblReference.Size = New System.Drawing.Size(133, 17)
        Me.lblReference.StylePriority.UseBackColor = False
        Me.lblReference.StylePriority.UseTextAlignment = False
        Me.lblReference.Text = "Référence opérations"
        Me.lblReference.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblLibelleFournisseur
        '
        Me.lblLibelleFournisseur.BackColor = System.Drawing.Color.Transparent
        Me.lblLibelleFournisseur.BorderColor = System.Drawing.Color.Black
        Me.lblLibelleFournisseur.CanGrow = False
        Me.lblLibelleFournisseur.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblLibelleFournisseur.ForeColor = System.Drawing.Color.Black
        Me.lblLibelleFournisseur.Location = New System.Drawing.Point(8, 17)
        Me.lblLibelleFournisseur.Name = "lblLibelleFournisseur"
        Me.lblLibelleFournisseur.Size = New System.Drawing.Size(175, 17)
        Me.lblLibelleFournisseur.StylePriority.UseBackColor = False
        Me.lblLibelleFournisseur.Text = "Libellé fournisseur"
        Me.lblLibelleFournisseur.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSIREN
        '
        Me.lblSIREN.BackColor = System.Drawing.Color.Transparent
        Me.lblSIREN.BorderColor = System.Drawing.Color.Black
        Me.lblSIREN.CanGrow = False
        Me.lblSIREN.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblSIREN.ForeColor = System.Drawing.Color.Black
        Me.lblSIREN.Location = New System.Drawing.Point(192, 17)
        Me.lblSIREN.Name = "lblSIREN"
        Me.lblSIREN.Size = New System.Drawing.Size(92, 17)
        Me.lblSIREN.StylePriority.UseBackColor = False
        Me.lblSIREN.Text = "SIREN fournisseur"
        Me.lblSIREN.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblMontant
        '
        Me.lblMontant.BackColor = System.Drawing.Color.Transparent
        Me.lblMontant.BorderColor = System.Drawing.Color.Black
        Me.lblMontant.CanGrow = False
        Me.lblMontant.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblMontant.ForeColor = System.Drawing.Color.Black
        Me.lblMontant.Location = New System.Drawing.Point(667, 17)
        Me.lblMontant.Name = "lblMontant"
        Me.lblMontant.Size = New System.Drawing.Size(108, 17)
        Me.lblMontant.StylePriority.UseBackColor = False
        Me.lblMontant.Text = "Montant total / échéance"
        Me.lblMontant.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRIBFournisseur
        '
        Me.lblRIBFournisseur.BackColor = System.Drawing.Color.Transparent
        Me.lblRIBFournisseur.BorderColor = System.Drawing.Color.Black
        Me.lblRIBFournisseur.CanGrow = False
        Me.lblRIBFournisseur.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblRIBFournisseur.ForeColor = System.Drawing.Color.Black
        Me.lblRIBFournisseur.Location = New System.Drawing.Point(292, 17)
        Me.lblRIBFournisseur.Name = "lblRIBFournisseur"
        Me.lblRIBFournisseur.Size = New System.Drawing.Size(167, 17)
        Me.lblRIBFournisseur.StylePriority.UseBackColor = False
        Me.lblRIBFournisseur.Text = "RIB fournisseur"
        Me.lblRIBFournisseur.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblEcheance
        '
        Me.lblEcheance.BackColor = System.Drawing.Color.Transparent
        Me.lblEcheance.BorderColor = System.Drawing.Color.Black
        Me.lblEcheance.CanGrow = False
        Me.lblEcheance.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEcheance.ForeColor = System.Drawing.Color.Black
        Me.lblEcheance.Location = New System.Drawing.Point(467, 17)
        Me.lblEcheance.Name = "lblEcheance"
        Me.lblEcheance.Size = New System.Drawing.Size(50, 17)
        Me.lblEcheance.StylePriority.UseBackColor = False
        Me.lblEcheance.Text = "Echéance"
        Me.lblEcheance.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text2})
        Me.PageFooter.Height = 32
        Me.PageFooter.Name = "PageFooter"
        '
        'Text2
        '
        Me.Text2.BackColor = System.Drawing.Color.Transparent
        Me.Text2.BorderColor = System.Drawing.Color.Black
        Me.Text2.CanGrow = False
        Me.Text2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text2.ForeColor = System.Drawing.Color.Black
        Me.Text2.Location = New System.Drawing.Point(0, 17)
        Me.Text2.Name = "Text2"
        Me.Text2.Size = New System.Drawing.Size(783, 15)
        Me.Text2.StylePriority.UseBackColor = False
        Me.Text2.Text = "TURBO Suite Entreprise v2"
        Me.Text2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'FormattingRule1
        '
        Me.FormattingRule1.Name = "FormattingRule1"
        '
        'GroupFooter
        '
        Me.GroupFooter.Height = 4
        Me.GroupFooter.Level = 1
        Me.GroupFooter.Name = "GroupFooter"
        Me.GroupFooter.RepeatEveryPage = True
        '
        'DetailReportListe
        '
        Me.DetailReportListe.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailListe})
        Me.DetailReportListe.Level = 0
        Me.DetailReportListe.Name = "DetailReportListe"
        '
        'DetailListe
        '
        Me.DetailListe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblLibelleFournisseur_Value, Me.lblMontant_Value, Me.lblSIREN_Value, Me.lblRIBFournisseur_Value, Me.lblEcheance_Value, Me.lblReference_Value})
        Me.DetailListe.Height = 18
        Me.DetailListe.Name = "DetailListe"
        '
        'GroupHeaderEntetes
        '
        Me.GroupHeaderEntetes.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblLibelleFournisseur, Me.lblEcheance, Me.lblMontant, Me.lblSIREN, Me.lblReference, Me.lblRIBFournisseur})
        Me.GroupHeaderEntetes.Height = 43
        Me.GroupHeaderEntetes.Level = 1
        Me.GroupHeaderEntetes.Name = "GroupHeaderEntetes"
        Me.GroupHeaderEntetes.RepeatEveryPage = True
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.GroupFooter
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 2)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.GroupHeader
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 8)
        Me.XrCrossBandBox1.Width = 783
        '
        'GroupHeader
        '
        Me.GroupHeader.Height = 17
        Me.GroupHeader.Name = "GroupHeader"
        Me.GroupHeader.RepeatEveryPage = True
        '
        'GroupHeaderInfo
        '
        Me.GroupHeaderInfo.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblMontantTotal_Value, Me.lblDomiciliation_Value, Me.lblRIB, Me.lblRib_Value, Me.lblTypeRemise, Me.lblTypeRemise_Value, Me.lblReferenceRemise, Me.lblReferenceRemise_Value, Me.lblNombreTotal, Me.lblNombreTotal_Value, Me.lblMontantTotal, Me.lblDomiciliation, Me.lblTire, Me.lblNomSoc_Value, Me.lblDevise_Value, Me.lblDevise})
        Me.GroupHeaderInfo.Height = 163
        Me.GroupHeaderInfo.Level = 2
        Me.GroupHeaderInfo.Name = "GroupHeaderInfo"
        Me.GroupHeaderInfo.RepeatEveryPage = True
        '
        'lblMontantTotal_Value
        '
        Me.lblMontantTotal_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblMontantTotal_Value.BorderColor = System.Drawing.Color.Black
        Me.lblMontantTotal_Value.CanGrow = False
        Me.lblMontantTotal_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblMontantTotal_Value.ForeColor = System.Drawing.Color.Black
        Me.lblMontantTotal_Value.Location = New System.Drawing.Point(142, 150)
        Me.lblMontantTotal_Value.Name = "lblMontantTotal_Value"
        Me.lblMontantTotal_Value.Size = New System.Drawing.Size(533, 13)
        Me.lblMontantTotal_Value.StylePriority.UseBackColor = False
        Me.lblMontantTotal_Value.Text = "MontantTotal"
        Me.lblMontantTotal_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDomiciliation_Value
        '
        Me.lblDomiciliation_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblDomiciliation_Value.BorderColor = System.Drawing.Color.Black
        Me.lblDomiciliation_Value.CanGrow = False
        Me.lblDomiciliation_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDomiciliation_Value.ForeColor = System.Drawing.Color.Black
        Me.lblDomiciliation_Value.Location = New System.Drawing.Point(142, 33)
        Me.lblDomiciliation_Value.Name = "lblDomiciliation_Value"
        Me.lblDomiciliation_Value.Size = New System.Drawing.Size(533, 13)
        Me.lblDomiciliation_Value.StylePriority.UseBackColor = False
        Me.lblDomiciliation_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRIB
        '
        Me.lblRIB.BackColor = System.Drawing.Color.Transparent
        Me.lblRIB.BorderColor = System.Drawing.Color.Black
        Me.lblRIB.CanGrow = False
        Me.lblRIB.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblRIB.ForeColor = System.Drawing.Color.Black
        Me.lblRIB.Location = New System.Drawing.Point(8, 50)
        Me.lblRIB.Name = "lblRIB"
        Me.lblRIB.Size = New System.Drawing.Size(133, 13)
        Me.lblRIB.StylePriority.UseBackColor = False
        Me.lblRIB.Text = "RIB :"
        Me.lblRIB.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRib_Value
        '
        Me.lblRib_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblRib_Value.BorderColor = System.Drawing.Color.Black
        Me.lblRib_Value.CanGrow = False
        Me.lblRib_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblRib_Value.ForeColor = System.Drawing.Color.Black
        Me.lblRib_Value.Location = New System.Drawing.Point(142, 50)
        Me.lblRib_Value.Name = "lblRib_Value"
        Me.lblRib_Value.Size = New System.Drawing.Size(533, 13)
        Me.lblRib_Value.StylePriority.UseBackColor = False
        Me.lblRib_Value.Text = "Rib"
        Me.lblRib_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblTypeRemise
        '
        Me.lblTypeRemise.BackColor = System.Drawing.Color.Transparent
        Me.lblTypeRemise.BorderColor = System.Drawing.Color.Black
        Me.lblTypeRemise.CanGrow = False
        Me.lblTypeRemise.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblTypeRemise.ForeColor = System.Drawing.Color.Black
        Me.lblTypeRemise.Location = New System.Drawing.Point(8, 92)
        Me.lblTypeRemise.Name = "lblTypeRemise"
        Me.lblTypeRemise.Size = New System.Drawing.Size(133, 13)
        Me.lblTypeRemise.StylePriority.UseBackColor = False
        Me.lblTypeRemise.Text = "Type de remise :"
        Me.lblTypeRemise.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblTypeRemise_Value
        '
        Me.lblTypeRemise_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblTypeRemise_Value.BorderColor = System.Drawing.Color.Black
        Me.lblTypeRemise_Value.CanGrow = False
        Me.lblTypeRemise_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblTypeRemise_Value.ForeColor = System.Drawing.Color.Black
        Me.lblTypeRemise_Value.Location = New System.Drawing.Point(142, 92)
        Me.lblTypeRemise_Value.Name = "lblTypeRemise_Value"
        Me.lblTypeRemise_Value.Size = New System.Drawing.Size(533, 13)
        Me.lblTypeRemise_Value.StylePriority.UseBackColor = False
        Me.lblTypeRemise_Value.Text = "TypeRemise"
        Me.lblTypeRemise_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblReferenceRemise
        '
        Me.lblReferenceRemise.BackColor = System.Drawing.Color.Transparent
        Me.lblReferenceRemise.BorderColor = System.Drawing.Color.Black
        Me.lblReferenceRemise.CanGrow = False
        Me.lblReferenceRemise.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblReferenceRemise.ForeColor = System.Drawing.Color.Black
        Me.lblReferenceRemise.Location = New System.Drawing.Point(8, 108)
        Me.lblReferenceRemise.Name = "lblReferenceRemise"
        Me.lblReferenceRemise.Size = New System.Drawing.Size(133, 15)
        Me.lblReferenceRemise.StylePriority.UseBackColor = False
        Me.lblReferenceRemise.Text = "Référence remise :"
        Me.lblReferenceRemise.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblReferenceRemise_Value
        '
        Me.lblReferenceRemise_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblReferenceRemise_Value.BorderColor = System.Drawing.Color.Black
        Me.lblReferenceRemise_Value.CanGrow = False
        Me.lblReferenceRemise_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblReferenceRemise_Value.ForeColor = System.Drawing.Color.Black
        Me.lblReferenceRemise_Value.Location = New System.Drawing.Point(142, 108)
        Me.lblReferenceRemise_Value.Name = "lblReferenceRemise_Value"
        Me.lblReferenceRemise_Value.Size = New System.Drawing.Size(533, 15)
        Me.lblReferenceRemise_Value.StylePriority.UseBackColor = False
        Me.lblReferenceRemise_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNombreTotal
        '
        Me.lblNombreTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblNombreTotal.BorderColor = System.Drawing.Color.Black
        Me.lblNombreTotal.CanGrow = False
        Me.lblNombreTotal.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNombreTotal.ForeColor = System.Drawing.Color.Black
        Me.lblNombreTotal.Location = New System.Drawing.Point(8, 133)
        Me.lblNombreTotal.Name = "lblNombreTotal"
        Me.lblNombreTotal.Size = New System.Drawing.Size(133, 13)
        Me.lblNombreTotal.StylePriority.UseBackColor = False
        Me.lblNombreTotal.Text = "Nombre de virements :"
        Me.lblNombreTotal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNombreTotal_Value
        '
        Me.lblNombreTotal_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblNombreTotal_Value.BorderColor = System.Drawing.Color.Black
        Me.lblNombreTotal_Value.CanGrow = False
        Me.lblNombreTotal_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNombreTotal_Value.ForeColor = System.Drawing.Color.Black
        Me.lblNombreTotal_Value.Location = New System.Drawing.Point(142, 133)
        Me.lblNombreTotal_Value.Name = "lblNombreTotal_Value"
        Me.lblNombreTotal_Value.Size = New System.Drawing.Size(533, 13)
        Me.lblNombreTotal_Value.StylePriority.UseBackColor = False
        Me.lblNombreTotal_Value.Text = "NombreTotal"
        Me.lblNombreTotal_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblMontantTotal
        '
        Me.lblMontantTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblMontantTotal.BorderColor = System.Drawing.Color.Black
        Me.lblMontantTotal.CanGrow = False
        Me.lblMontantTotal.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblMontantTotal.ForeColor = System.Drawing.Color.Black
        Me.lblMontantTotal.Location = New System.Drawing.Point(8, 150)
        Me.lblMontantTotal.Name = "lblMontantTotal"
        Me.lblMontantTotal.Size = New System.Drawing.Size(133, 13)
        Me.lblMontantTotal.StylePriority.UseBackColor = False
        Me.lblMontantTotal.Text = "Montant remise :"
        Me.lblMontantTotal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDomiciliation
        '
        Me.lblDomiciliation.BackColor = System.Drawing.Color.Transparent
        Me.lblDomiciliation.BorderColor = System.Drawing.Color.Black
        Me.lblDomiciliation.CanGrow = False
        Me.lblDomiciliation.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDomiciliation.ForeColor = System.Drawing.Color.Black
        Me.lblDomiciliation.Location = New System.Drawing.Point(8, 33)
        Me.lblDomiciliation.Name = "lblDomiciliation"
        Me.lblDomiciliation.Size = New System.Drawing.Size(133, 13)
        Me.lblDomiciliation.StylePriority.UseBackColor = False
        Me.lblDomiciliation.Text = "Domiciliation :"
        Me.lblDomiciliation.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblTire
        '
        Me.lblTire.BackColor = System.Drawing.Color.Transparent
        Me.lblTire.BorderColor = System.Drawing.Color.Black
        Me.lblTire.CanGrow = False
        Me.lblTire.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblTire.ForeColor = System.Drawing.Color.Black
        Me.lblTire.Location = New System.Drawing.Point(8, 8)
        Me.lblTire.Name = "lblTire"
        Me.lblTire.Size = New System.Drawing.Size(133, 13)
        Me.lblTire.StylePriority.UseBackColor = False
        Me.lblTire.Text = "Remettant/Tiré :"
        Me.lblTire.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNomSoc_Value
        '
        Me.lblNomSoc_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblNomSoc_Value.BorderColor = System.Drawing.Color.Black
        Me.lblNomSoc_Value.CanGrow = False
        Me.lblNomSoc_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNomSoc_Value.ForeColor = System.Drawing.Color.Black
        Me.lblNomSoc_Value.Location = New System.Drawing.Point(142, 8)
        Me.lblNomSoc_Value.Name = "lblNomSoc_Value"
        Me.lblNomSoc_Value.Size = New System.Drawing.Size(533, 13)
        Me.lblNomSoc_Value.StylePriority.UseBackColor = False
        Me.lblNomSoc_Value.Text = "strNom_Soc"
        Me.lblNomSoc_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDevise_Value
        '
        Me.lblDevise_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblDevise_Value.BorderColor = System.Drawing.Color.Black
        Me.lblDevise_Value.CanGrow = False
        Me.lblDevise_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDevise_Value.ForeColor = System.Drawing.Color.Black
        Me.lblDevise_Value.Location = New System.Drawing.Point(142, 67)
        Me.lblDevise_Value.Name = "lblDevise_Value"
        Me.lblDevise_Value.Size = New System.Drawing.Size(533, 13)
        Me.lblDevise_Value.StylePriority.UseBackColor = False
        Me.lblDevise_Value.Text = "DEVISE"
        Me.lblDevise_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDevise
        '
        Me.lblDevise.BackColor = System.Drawing.Color.Transparent
        Me.lblDevise.BorderColor = System.Drawing.Color.Black
        Me.lblDevise.CanGrow = False
        Me.lblDevise.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDevise.ForeColor = System.Drawing.Color.Black
        Me.lblDevise.Location = New System.Drawing.Point(8, 67)
        Me.lblDevise.Name = "lblDevise"
        Me.lblDevise.Size = New System.Drawing.Size(133, 13)
        Me.lblDevise.StylePriority.UseBackColor = False
        Me.lblDevise.Text = "Devise du compte :"
        Me.lblDevise.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailReportSautDePage
        '
        Me.DetailReportSautDePage.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailSautDePage})
        Me.DetailReportSautDePage.Level = 1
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
        'XrCrossBandBox2
        '
        Me.XrCrossBandBox2.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox2.BorderWidth = 1
        Me.XrCrossBandBox2.EndBand = Me.GroupHeaderEntetes
        Me.XrCrossBandBox2.EndPoint = New System.Drawing.Point(0, 42)
        Me.XrCrossBandBox2.Name = "XrCrossBandBox2"
        Me.XrCrossBandBox2.StartBand = Me.GroupHeaderEntetes
        Me.XrCrossBandBox2.StartPoint = New System.Drawing.Point(0, 8)
        Me.XrCrossBandBox2.Width = 783
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.RECAP_LBL1, Me.RECAP_LBL2, Me.RECAP_MONTANT_TOTAL_FICHIER, Me.LBRECAP_TOTAL_VIREMENTS, Me.RECAP_TOTAL_VIREMENTS, Me.RECAP_CADRE})
        Me.ReportFooter.Name = "ReportFooter"
        '
        'RECAP_LBL1
        '
        Me.RECAP_LBL1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.RECAP_LBL1.Location = New System.Drawing.Point(158, 42)
        Me.RECAP_LBL1.Name = "RECAP_LBL1"
        Me.RECAP_LBL1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.RECAP_LBL1.Size = New System.Drawing.Size(99, 19)
        Me.RECAP_LBL1.StylePriority.UseFont = False
        Me.RECAP_LBL1.Text = "RECAPITULATIF:"
        '
        'RECAP_LBL2
        '
        Me.RECAP_LBL2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.RECAP_LBL2.Location = New System.Drawing.Point(300, 33)
        Me.RECAP_LBL2.Name = "RECAP_LBL2"
        Me.RECAP_LBL2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.RECAP_LBL2.Size = New System.Drawing.Size(175, 17)
        Me.RECAP_LBL2.StylePriority.UseFont = False
        Me.RECAP_LBL2.Text = "MONTANT TOTAL GLOBAL:"
        '
        'RECAP_MONTANT_TOTAL_FICHIER
        '
        Me.RECAP_MONTANT_TOTAL_FICHIER.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.RECAP_MONTANT_TOTAL_FICHIER.Location = New System.Drawing.Point(500, 33)
        Me.RECAP_MONTANT_TOTAL_FICHIER.Name = "RECAP_MONTANT_TOTAL_FICHIER"
        Me.RECAP_MONTANT_TOTAL_FICHIER.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.RECAP_MONTANT_TOTAL_FICHIER.Size = New System.Drawing.Size(90, 17)
        Me.RECAP_MONTANT_TOTAL_FICHIER.StylePriority.UseFont = False
        Me.RECAP_MONTANT_TOTAL_FICHIER.Text = "RECAP_MONTANT_TOTAL_FICHIER"
        '
        'LBRECAP_TOTAL_VIREMENTS
        '
        Me.LBRECAP_TOTAL_VIREMENTS.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.LBRECAP_TOTAL_VIREMENTS.Location = New System.Drawing.Point(300, 50)
        Me.LBRECAP_TOTAL_VIREMENTS.Name = "LBRECAP_TOTAL_VIREMENTS"
        Me.LBRECAP_TOTAL_VIREMENTS.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.LBRECAP_TOTAL_VIREMENTS.Size = New System.Drawing.Size(175, 17)
        Me.LBRECAP_TOTAL_VIREMENTS.StylePriority.UseFont = False
        Me.LBRECAP_TOTAL_VIREMENTS.Text = "NOMBRE VIREMENTS GLOBAL:"
        '
        'RECAP_TOTAL_VIREMENTS
        '
        Me.RECAP_TOTAL_VIREMENTS.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.RECAP_TOTAL_VIREMENTS.Location = New System.Drawing.Point(500, 50)
        Me.RECAP_TOTAL_VIREMENTS.Name = "RECAP_TOTAL_VIREMENTS"
        Me.RECAP_TOTAL_VIREMENTS.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.RECAP_TOTAL_VIREMENTS.Size = New System.Drawing.Size(90, 19)
        Me.RECAP_TOTAL_VIREMENTS.StylePriority.UseFont = False
        Me.RECAP_TOTAL_VIREMENTS.Text = "RECAP_TOTAL_VIREMENTS"
        '
        'RECAP_CADRE
        '
        Me.RECAP_CADRE.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RECAP_CADRE.BorderColor = System.Drawing.Color.Black
        Me.RECAP_CADRE.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.RECAP_CADRE.Location = New System.Drawing.Point(133, 17)
        Me.RECAP_CADRE.Name = "RECAP_CADRE"
        Me.RECAP_CADRE.Size = New System.Drawing.Size(542, 65)
        Me.RECAP_CADRE.StylePriority.UseBackColor = False
        Me.RECAP_CADRE.StylePriority.UseTextAlignment = False
        Me.RECAP_CADRE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XR_VC
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.PageFooter, Me.GroupFooter, Me.DetailReportListe, Me.GroupHeaderEntetes, Me.GroupHeader, Me.GroupHeaderInfo, Me.DetailReportSautDePage, Me.ReportFooter})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1, Me.XrCrossBandBox2})
        Me.FormattingRuleSheet.AddRange(New DevExpress.XtraReports.UI.FormattingRule() {Me.FormattingRule1})
        Me.Margins = New System.Drawing.Printing.Margins(22, 21, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblReference As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblLibelleFournisseur As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSIREN As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontant As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRIBFournisseur As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEcheance As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTitre As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblReference_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEcheance_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRIBFournisseur_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSIREN_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblLibelleFournisseur_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontant_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FormattingRule1 As DevExpress.XtraReports.UI.FormattingRule
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents DetailReportListe As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailListe As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents GroupHeaderEntetes As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents GroupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderInfo As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents lblMontantTotal_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDomiciliation_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRIB As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRib_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTypeRemise As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTypeRemise_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblReferenceRemise As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblReferenceRemise_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNombreTotal As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNombreTotal_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontantTotal As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDomiciliation As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailReportSautDePage As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailSautDePage As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrPageBreak1 As DevExpress.XtraReports.UI.XRPageBreak
    Friend WithEvents lblTire As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNomSoc_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDevise_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDevise As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrCrossBandBox2 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents RECAP_LBL1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RECAP_LBL2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RECAP_MONTANT_TOTAL_FICHIER As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents LBRECAP_TOTAL_VIREMENTS As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RECAP_TOTAL_VIREMENTS As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RECAP_CADRE As DevExpress.XtraReports.UI.XRControl
End Class
