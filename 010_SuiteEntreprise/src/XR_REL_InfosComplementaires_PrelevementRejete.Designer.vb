<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_REL_InfosComplementaires_PrelevementRejete
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur de Formes Windows
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur de Formes Windows
    'Elle peut être modifiée à l'aide du Concepteur de Formes Windows.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.lblTitre = New DevExpress.XtraReports.UI.XRLabel
        Me.lblFichierAnalyse = New DevExpress.XtraReports.UI.XRLabel
        Me.lblFichierAnalyse_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDateReception = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDateReception_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDateRejetPrelevement_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEmetteur = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEmetteur_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDomBancaire = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDomBancaire_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblMontant = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDateEcheance = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDestinataire = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRIB = New DevExpress.XtraReports.UI.XRLabel
        Me.lblLibelle = New DevExpress.XtraReports.UI.XRLabel
        Me.lblReference = New DevExpress.XtraReports.UI.XRLabel
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.Text26 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderEntetes = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblMotifRejet = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReport = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Details = New DevExpress.XtraReports.UI.DetailBand
        Me.lblMotifRejet_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblLibelle_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblMontant_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDateEcheance_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRIB_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblReference_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDestinataire_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.GroupFooterRecap = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.lblMontantTotal_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNBPrelRejetes_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblMontantTotal = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNBPrelRejetes = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRecap = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupFooterPageBreak = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.XrPageBreak1 = New DevExpress.XtraReports.UI.XRPageBreak
        Me.GroupHeaderInfos = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblDateRejetPrelevement = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XrCrossBandBox2 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox3 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.BackColor = System.Drawing.Color.Transparent
        Me.Detail.Height = 0
        Me.Detail.KeepTogether = True
        Me.Detail.KeepTogetherWithDetailReports = True
        Me.Detail.Name = "Detail"
        Me.Detail.StylePriority.UseBackColor = False
        '
        'lblTitre
        '
        Me.lblTitre.BackColor = System.Drawing.Color.LightGray
        Me.lblTitre.BorderColor = System.Drawing.Color.Black
        Me.lblTitre.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom) _
                    Or DevExpress.XtraPrinting.BorderSide.Left), DevExpress.XtraPrinting.BorderSide)
        Me.lblTitre.CanGrow = False
        Me.lblTitre.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitre.ForeColor = System.Drawing.Color.Black
        Me.lblTitre.Location = New System.Drawing.Point(0, 3)
        Me.lblTitre.Name = "lblTitre"
        Me.lblTitre.Size = New System.Drawing.Size(667, 25)
        Me.lblTitre.StylePriority.UseBackColor = False
        Me.lblTitre.StylePriority.UseBorders = False
        Me.lblTitre.StylePriority.UseTextAlignment = False
        Me.lblTitre.Text = "Prélèvements Rejetés"
        Me.lblTitre.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblFichierAnalyse
        '
        Me.lblFichierAnalyse.BackColor = System.Drawing.Color.Transparent
        Me.lblFichierAnalyse.BorderColor = System.Drawing.Color.Black
        Me.lblFichierAnalyse.CanGrow = False
        Me.lblFichierAnalyse.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblFichierAnalyse.ForeColor = System.Drawing.Color.Black
        Me.lblFichierAnalyse.Location = New System.Drawing.Point(0, 0)
        Me.lblFichierAnalyse.Name = "lblFichierAnalyse"
        Me.lblFichierAnalyse.Size = New System.Drawing.Size(133, 13)
        Me.lblFichierAnalyse.StylePriority.UseBackColor = False
        Me.lblFichierAnalyse.Text = "Fichier analysé :"
        Me.lblFichierAnalyse.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblFichierAnalyse_Value
        '
        Me.lblFichierAnalyse_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblFichierAnalyse_Value.BorderColor = System.Drawing.Color.Black
        Me.lblFichierAnalyse_Value.CanGrow = False
        Me.lblFichierAnalyse_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblFichierAnalyse_Value.ForeColor = System.Drawing.Color.Black
        Me.lblFichierAnalyse_Value.Location = New System.Drawing.Point(133, 0)
        Me.lblFichierAnalyse_Value.Name = "lblFichierAnalyse_Value"
        Me.lblFichierAnalyse_Value.Size = New System.Drawing.Size(533, 13)
        Me.lblFichierAnalyse_Value.StylePriority.UseBackColor = False
        Me.lblFichierAnalyse_Value.Text = "NOM FICHIER"
        Me.lblFichierAnalyse_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDateReception
        '
        Me.lblDateReception.BackColor = System.Drawing.Color.Transparent
        Me.lblDateReception.BorderColor = System.Drawing.Color.Black
        Me.lblDateReception.CanGrow = False
        Me.lblDateReception.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDateReception.ForeColor = System.Drawing.Color.Black
        Me.lblDateReception.Location = New System.Drawing.Point(1, 26)
        Me.lblDateReception.Name = "lblDateReception"
        Me.lblDateReception.Size = New System.Drawing.Size(133, 13)
        Me.lblDateReception.StylePriority.UseBackColor = False
        Me.lblDateReception.Text = "Reçu le :"
        Me.lblDateReception.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDateReception_Value
        '
        Me.lblDateReception_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblDateReception_Value.BorderColor = System.Drawing.Color.Black
        Me.lblDateReception_Value.CanGrow = False
        Me.lblDateReception_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDateReception_Value.ForeColor = System.Drawing.Color.Black
        Me.lblDateReception_Value.Location = New System.Drawing.Point(134, 26)
        Me.lblDateReception_Value.Name = "lblDateReception_Value"
        Me.lblDateReception_Value.Size = New System.Drawing.Size(533, 13)
        Me.lblDateReception_Value.StylePriority.UseBackColor = False
        Me.lblDateReception_Value.Text = "DATE"
        Me.lblDateReception_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDateRejetPrelevement_Value
        '
        Me.lblDateRejetPrelevement_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblDateRejetPrelevement_Value.BorderColor = System.Drawing.Color.Black
        Me.lblDateRejetPrelevement_Value.CanGrow = False
        Me.lblDateRejetPrelevement_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDateRejetPrelevement_Value.ForeColor = System.Drawing.Color.Black
        Me.lblDateRejetPrelevement_Value.Location = New System.Drawing.Point(133, 58)
        Me.lblDateRejetPrelevement_Value.Name = "lblDateRejetPrelevement_Value"
        Me.lblDateRejetPrelevement_Value.Size = New System.Drawing.Size(533, 13)
        Me.lblDateRejetPrelevement_Value.StylePriority.UseBackColor = False
        Me.lblDateRejetPrelevement_Value.Text = "PH_DATE_REJET_PRELEVEMENT"
        Me.lblDateRejetPrelevement_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblEmetteur
        '
        Me.lblEmetteur.BackColor = System.Drawing.Color.Transparent
        Me.lblEmetteur.BorderColor = System.Drawing.Color.Black
        Me.lblEmetteur.CanGrow = False
        Me.lblEmetteur.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblEmetteur.ForeColor = System.Drawing.Color.Black
        Me.lblEmetteur.Location = New System.Drawing.Point(0, 83)
        Me.lblEmetteur.Name = "lblEmetteur"
        Me.lblEmetteur.Size = New System.Drawing.Size(133, 15)
        Me.lblEmetteur.StylePriority.UseBackColor = False
        Me.lblEmetteur.Text = "Emetteur :"
        Me.lblEmetteur.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblEmetteur_Value
        '
        Me.lblEmetteur_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblEmetteur_Value.BorderColor = System.Drawing.Color.Black
        Me.lblEmetteur_Value.CanGrow = False
        Me.lblEmetteur_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblEmetteur_Value.ForeColor = System.Drawing.Color.Black
        Me.lblEmetteur_Value.Location = New System.Drawing.Point(133, 83)
        Me.lblEmetteur_Value.Name = "lblEmetteur_Value"
        Me.lblEmetteur_Value.Size = New System.Drawing.Size(533, 15)
        Me.lblEmetteur_Value.StylePriority.UseBackColor = False
        Me.lblEmetteur_Value.Text = "EMETTEUR"
        Me.lblEmetteur_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDomBancaire
        '
        Me.lblDomBancaire.BackColor = System.Drawing.Color.Transparent
        Me.lblDomBancaire.BorderColor = System.Drawing.Color.Black
        Me.lblDomBancaire.CanGrow = False
        Me.lblDomBancaire.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDomBancaire.ForeColor = System.Drawing.Color.Black
        Me.lblDomBancaire.Location = New System.Drawing.Point(0, 108)
        Me.lblDomBancaire.Name = "lblDomBancaire"
        Me.lblDomBancaire.Size = New System.Drawing.Size(133, 13)
        Me.lblDomBancaire.StylePriority.UseBackColor = False
        Me.lblDomBancaire.Text = "Domiciliation Bancaire :"
        Me.lblDomBancaire.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDomBancaire_Value
        '
        Me.lblDomBancaire_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblDomBancaire_Value.BorderColor = System.Drawing.Color.Black
        Me.lblDomBancaire_Value.CanGrow = False
        Me.lblDomBancaire_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDomBancaire_Value.ForeColor = System.Drawing.Color.Black
        Me.lblDomBancaire_Value.Location = New System.Drawing.Point(133, 108)
        Me.lblDomBancaire_Value.Name = "lblDomBancaire_Value"
        Me.lblDomBancaire_Value.Size = New System.Drawing.Size(533, 13)
        Me.lblDomBancaire_Value.StylePriority.UseBackColor = False
        Me.lblDomBancaire_Value.Text = "NombreTotal"
        Me.lblDomBancaire_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblMontant
        '
        Me.lblMontant.BackColor = System.Drawing.Color.Transparent
        Me.lblMontant.BorderColor = System.Drawing.Color.Black
        Me.lblMontant.CanGrow = False
        Me.lblMontant.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblMontant.ForeColor = System.Drawing.Color.Black
        Me.lblMontant.Location = New System.Drawing.Point(350, 8)
        Me.lblMontant.Name = "lblMontant"
        Me.lblMontant.Size = New System.Drawing.Size(92, 13)
        Me.lblMontant.StylePriority.UseBackColor = False
        Me.lblMontant.StylePriority.UseTextAlignment = False
        Me.lblMontant.Text = "Montant"
        Me.lblMontant.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblDateEcheance
        '
        Me.lblDateEcheance.BackColor = System.Drawing.Color.Transparent
        Me.lblDateEcheance.BorderColor = System.Drawing.Color.Black
        Me.lblDateEcheance.CanGrow = False
        Me.lblDateEcheance.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDateEcheance.ForeColor = System.Drawing.Color.Black
        Me.lblDateEcheance.Location = New System.Drawing.Point(183, 8)
        Me.lblDateEcheance.Name = "lblDateEcheance"
        Me.lblDateEcheance.Size = New System.Drawing.Size(158, 12)
        Me.lblDateEcheance.StylePriority.UseBackColor = False
        Me.lblDateEcheance.StylePriority.UseTextAlignment = False
        Me.lblDateEcheance.Text = "Echeance"
        Me.lblDateEcheance.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDestinataire
        '
        Me.lblDestinataire.BackColor = System.Drawing.Color.Transparent
        Me.lblDestinataire.BorderColor = System.Drawing.Color.Black
        Me.lblDestinataire.CanGrow = False
        Me.lblDestinataire.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDestinataire.ForeColor = System.Drawing.Color.Black
        Me.lblDestinataire.Location = New System.Drawing.Point(8, 8)
        Me.lblDestinataire.Name = "lblDestinataire"
        Me.lblDestinataire.Size = New System.Drawing.Size(167, 13)
        Me.lblDestinataire.StylePriority.UseBackColor = False
        Me.lblDestinataire.StylePriority.UseTextAlignment = False
        Me.lblDestinataire.Text = "Destinataire"
        Me.lblDestinataire.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRIB
        '
        Me.lblRIB.BackColor = System.Drawing.Color.Transparent
        Me.lblRIB.BorderColor = System.Drawing.Color.Black
        Me.lblRIB.CanGrow = False
        Me.lblRIB.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblRIB.ForeColor = System.Drawing.Color.Black
        Me.lblRIB.Location = New System.Drawing.Point(183, 25)
        Me.lblRIB.Name = "lblRIB"
        Me.lblRIB.Size = New System.Drawing.Size(158, 13)
        Me.lblRIB.StylePriority.UseBackColor = False
        Me.lblRIB.StylePriority.UseTextAlignment = False
        Me.lblRIB.Text = "RIB"
        Me.lblRIB.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblLibelle
        '
        Me.lblLibelle.BackColor = System.Drawing.Color.Transparent
        Me.lblLibelle.BorderColor = System.Drawing.Color.Black
        Me.lblLibelle.CanGrow = False
        Me.lblLibelle.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblLibelle.ForeColor = System.Drawing.Color.Black
        Me.lblLibelle.Location = New System.Drawing.Point(350, 25)
        Me.lblLibelle.Name = "lblLibelle"
        Me.lblLibelle.Size = New System.Drawing.Size(308, 12)
        Me.lblLibelle.StylePriority.UseBackColor = False
        Me.lblLibelle.StylePriority.UseTextAlignment = False
        Me.lblLibelle.Text = "Libellé"
        Me.lblLibelle.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblReference
        '
        Me.lblReference.BackColor = System.Drawing.Color.Transparent
        Me.lblReference.BorderColor = System.Drawing.Color.Black
        Me.lblReference.CanGrow = False
        Me.lblReference.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblReference.ForeColor = System.Drawing.Color.Black
        Me.lblReference.Location = New System.Drawing.Point(450, 8)
        Me.lblReference.Name = "lblReference"
        Me.lblReference.Size = New System.Drawing.Size(75, 13)
        Me.lblReference.StylePriority.UseBackColor = False
        Me.lblReference.StylePriority.UseTextAlignment = False
        Me.lblReference.Text = "Référence"
        Me.lblReference.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageHeader
        '
        Me.PageHeader.BackColor = System.Drawing.Color.Transparent
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDate, Me.XrPageInfo1})
        Me.PageHeader.Height = 25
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
        Me.Text26.Location = New System.Drawing.Point(0, 8)
        Me.Text26.Name = "Text26"
        Me.Text26.Size = New System.Drawing.Size(666, 15)
        Me.Text26.StylePriority.UseBackColor = False
        Me.Text26.Text = "TURBO Suite Entreprise v2"
        Me.Text26.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'GroupHeaderEntetes
        '
        Me.GroupHeaderEntetes.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDestinataire, Me.lblReference, Me.lblRIB, Me.lblDateEcheance, Me.lblMontant, Me.lblLibelle, Me.lblMotifRejet})
        Me.GroupHeaderEntetes.Height = 65
        Me.GroupHeaderEntetes.KeepTogether = True
        Me.GroupHeaderEntetes.Name = "GroupHeaderEntetes"
        Me.GroupHeaderEntetes.RepeatEveryPage = True
        '
        'lblMotifRejet
        '
        Me.lblMotifRejet.BackColor = System.Drawing.Color.Transparent
        Me.lblMotifRejet.BorderColor = System.Drawing.Color.Black
        Me.lblMotifRejet.CanGrow = False
        Me.lblMotifRejet.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblMotifRejet.ForeColor = System.Drawing.Color.Black
        Me.lblMotifRejet.Location = New System.Drawing.Point(533, 8)
        Me.lblMotifRejet.Name = "lblMotifRejet"
        Me.lblMotifRejet.Size = New System.Drawing.Size(125, 13)
        Me.lblMotifRejet.StylePriority.UseBackColor = False
        Me.lblMotifRejet.StylePriority.UseTextAlignment = False
        Me.lblMotifRejet.Text = "Motif de non-paiement"
        Me.lblMotifRejet.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailReport
        '
        Me.DetailReport.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Details, Me.GroupFooter, Me.GroupFooterRecap, Me.GroupFooterPageBreak})
        Me.DetailReport.Level = 0
        Me.DetailReport.Name = "DetailReport"
        '
        'Details
        '
        Me.Details.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblMotifRejet_Value, Me.lblLibelle_Value, Me.lblMontant_Value, Me.lblDateEcheance_Value, Me.lblRIB_Value, Me.lblReference_Value, Me.lblDestinataire_Value})
        Me.Details.Height = 33
        Me.Details.KeepTogether = True
        Me.Details.KeepTogetherWithDetailReports = True
        Me.Details.Name = "Details"
        '
        'lblMotifRejet_Value
        '
        Me.lblMotifRejet_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblMotifRejet_Value.BorderColor = System.Drawing.Color.Black
        Me.lblMotifRejet_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblMotifRejet_Value.ForeColor = System.Drawing.Color.Black
        Me.lblMotifRejet_Value.Location = New System.Drawing.Point(533, 0)
        Me.lblMotifRejet_Value.Multiline = True
        Me.lblMotifRejet_Value.Name = "lblMotifRejet_Value"
        Me.lblMotifRejet_Value.Size = New System.Drawing.Size(125, 12)
        Me.lblMotifRejet_Value.StylePriority.UseBackColor = False
        Me.lblMotifRejet_Value.StylePriority.UseTextAlignment = False
        Me.lblMotifRejet_Value.Text = "Motif de non-paiement"
        Me.lblMotifRejet_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblLibelle_Value
        '
        Me.lblLibelle_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblLibelle_Value.BorderColor = System.Drawing.Color.Black
        Me.lblLibelle_Value.CanGrow = False
        Me.lblLibelle_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblLibelle_Value.ForeColor = System.Drawing.Color.Black
        Me.lblLibelle_Value.Location = New System.Drawing.Point(350, 17)
        Me.lblLibelle_Value.Name = "lblLibelle_Value"
        Me.lblLibelle_Value.Size = New System.Drawing.Size(308, 12)
        Me.lblLibelle_Value.StylePriority.UseBackColor = False
        Me.lblLibelle_Value.StylePriority.UseTextAlignment = False
        Me.lblLibelle_Value.Text = "Libellé"
        Me.lblLibelle_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblMontant_Value
        '
        Me.lblMontant_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblMontant_Value.BorderColor = System.Drawing.Color.Black
        Me.lblMontant_Value.CanGrow = False
        Me.lblMontant_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblMontant_Value.ForeColor = System.Drawing.Color.Black
        Me.lblMontant_Value.Location = New System.Drawing.Point(350, 0)
        Me.lblMontant_Value.Name = "lblMontant_Value"
        Me.lblMontant_Value.Size = New System.Drawing.Size(92, 13)
        Me.lblMontant_Value.StylePriority.UseBackColor = False
        Me.lblMontant_Value.StylePriority.UseTextAlignment = False
        Me.lblMontant_Value.Text = "Montant"
        Me.lblMontant_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblDateEcheance_Value
        '
        Me.lblDateEcheance_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblDateEcheance_Value.BorderColor = System.Drawing.Color.Black
        Me.lblDateEcheance_Value.CanGrow = False
        Me.lblDateEcheance_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDateEcheance_Value.ForeColor = System.Drawing.Color.Black
        Me.lblDateEcheance_Value.Location = New System.Drawing.Point(183, 0)
        Me.lblDateEcheance_Value.Name = "lblDateEcheance_Value"
        Me.lblDateEcheance_Value.Size = New System.Drawing.Size(158, 12)
        Me.lblDateEcheance_Value.StylePriority.UseBackColor = False
        Me.lblDateEcheance_Value.StylePriority.UseTextAlignment = False
        Me.lblDateEcheance_Value.Text = "Echeance"
        Me.lblDateEcheance_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRIB_Value
        '
        Me.lblRIB_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblRIB_Value.BorderColor = System.Drawing.Color.Black
        Me.lblRIB_Value.CanGrow = False
        Me.lblRIB_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblRIB_Value.ForeColor = System.Drawing.Color.Black
        Me.lblRIB_Value.Location = New System.Drawing.Point(183, 17)
        Me.lblRIB_Value.Name = "lblRIB_Value"
        Me.lblRIB_Value.Size = New System.Drawing.Size(158, 13)
        Me.lblRIB_Value.StylePriority.UseBackColor = False
        Me.lblRIB_Value.StylePriority.UseTextAlignment = False
        Me.lblRIB_Value.Text = "RIB"
        Me.lblRIB_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblReference_Value
        '
        Me.lblReference_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblReference_Value.BorderColor = System.Drawing.Color.Black
        Me.lblReference_Value.CanGrow = False
        Me.lblReference_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblReference_Value.ForeColor = System.Drawing.Color.Black
        Me.lblReference_Value.Location = New System.Drawing.Point(450, 0)
        Me.lblReference_Value.Name = "lblReference_Value"
        Me.lblReference_Value.Size = New System.Drawing.Size(75, 12)
        Me.lblReference_Value.StylePriority.UseBackColor = False
        Me.lblReference_Value.StylePriority.UseTextAlignment = False
        Me.lblReference_Value.Text = "Référence"
        Me.lblReference_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDestinataire_Value
        '
        Me.lblDestinataire_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblDestinataire_Value.BorderColor = System.Drawing.Color.Black
        Me.lblDestinataire_Value.CanGrow = False
        Me.lblDestinataire_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDestinataire_Value.ForeColor = System.Drawing.Color.Black
        Me.lblDestinataire_Value.Location = New System.Drawing.Point(8, 0)
        Me.lblDestinataire_Value.Name = "lblDestinataire_Value"
        Me.lblDestinataire_Value.Size = New System.Drawing.Size(167, 13)
        Me.lblDestinataire_Value.StylePriority.UseBackColor = False
        Me.lblDestinataire_Value.StylePriority.UseTextAlignment = False
        Me.lblDestinataire_Value.Text = "Destinataire"
        Me.lblDestinataire_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupFooter
        '
        Me.GroupFooter.Height = 9
        Me.GroupFooter.Name = "GroupFooter"
        Me.GroupFooter.RepeatEveryPage = True
        '
        'GroupFooterRecap
        '
        Me.GroupFooterRecap.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblMontantTotal_Value, Me.lblNBPrelRejetes_Value, Me.lblMontantTotal, Me.lblNBPrelRejetes, Me.lblRecap})
        Me.GroupFooterRecap.Height = 48
        Me.GroupFooterRecap.KeepTogether = True
        Me.GroupFooterRecap.Level = 1
        Me.GroupFooterRecap.Name = "GroupFooterRecap"
        '
        'lblMontantTotal_Value
        '
        Me.lblMontantTotal_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblMontantTotal_Value.BorderColor = System.Drawing.Color.Black
        Me.lblMontantTotal_Value.CanGrow = False
        Me.lblMontantTotal_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblMontantTotal_Value.ForeColor = System.Drawing.Color.Black
        Me.lblMontantTotal_Value.Location = New System.Drawing.Point(350, 22)
        Me.lblMontantTotal_Value.Name = "lblMontantTotal_Value"
        Me.lblMontantTotal_Value.Size = New System.Drawing.Size(308, 17)
        Me.lblMontantTotal_Value.StylePriority.UseBackColor = False
        Me.lblMontantTotal_Value.StylePriority.UseTextAlignment = False
        Me.lblMontantTotal_Value.Text = "RECAP_MONTANT_TOTAL"
        Me.lblMontantTotal_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNBPrelRejetes_Value
        '
        Me.lblNBPrelRejetes_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblNBPrelRejetes_Value.BorderColor = System.Drawing.Color.Black
        Me.lblNBPrelRejetes_Value.CanGrow = False
        Me.lblNBPrelRejetes_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblNBPrelRejetes_Value.ForeColor = System.Drawing.Color.Black
        Me.lblNBPrelRejetes_Value.Location = New System.Drawing.Point(350, 5)
        Me.lblNBPrelRejetes_Value.Name = "lblNBPrelRejetes_Value"
        Me.lblNBPrelRejetes_Value.Size = New System.Drawing.Size(308, 17)
        Me.lblNBPrelRejetes_Value.StylePriority.UseBackColor = False
        Me.lblNBPrelRejetes_Value.StylePriority.UseTextAlignment = False
        Me.lblNBPrelRejetes_Value.Text = "RECAP_NB_PRELEVEMENT_REJETE"
        Me.lblNBPrelRejetes_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblMontantTotal
        '
        Me.lblMontantTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblMontantTotal.BorderColor = System.Drawing.Color.Black
        Me.lblMontantTotal.CanGrow = False
        Me.lblMontantTotal.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblMontantTotal.ForeColor = System.Drawing.Color.Black
        Me.lblMontantTotal.Location = New System.Drawing.Point(183, 22)
        Me.lblMontantTotal.Name = "lblMontantTotal"
        Me.lblMontantTotal.Size = New System.Drawing.Size(158, 17)
        Me.lblMontantTotal.StylePriority.UseBackColor = False
        Me.lblMontantTotal.StylePriority.UseTextAlignment = False
        Me.lblMontantTotal.Text = "Montant total :"
        Me.lblMontantTotal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNBPrelRejetes
        '
        Me.lblNBPrelRejetes.BackColor = System.Drawing.Color.Transparent
        Me.lblNBPrelRejetes.BorderColor = System.Drawing.Color.Black
        Me.lblNBPrelRejetes.CanGrow = False
        Me.lblNBPrelRejetes.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblNBPrelRejetes.ForeColor = System.Drawing.Color.Black
        Me.lblNBPrelRejetes.Location = New System.Drawing.Point(183, 5)
        Me.lblNBPrelRejetes.Name = "lblNBPrelRejetes"
        Me.lblNBPrelRejetes.Size = New System.Drawing.Size(158, 17)
        Me.lblNBPrelRejetes.StylePriority.UseBackColor = False
        Me.lblNBPrelRejetes.StylePriority.UseTextAlignment = False
        Me.lblNBPrelRejetes.Text = "Nb de prélèvements rejetés :"
        Me.lblNBPrelRejetes.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRecap
        '
        Me.lblRecap.BackColor = System.Drawing.Color.Transparent
        Me.lblRecap.BorderColor = System.Drawing.Color.Black
        Me.lblRecap.CanGrow = False
        Me.lblRecap.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.lblRecap.ForeColor = System.Drawing.Color.Black
        Me.lblRecap.Location = New System.Drawing.Point(8, 5)
        Me.lblRecap.Name = "lblRecap"
        Me.lblRecap.Size = New System.Drawing.Size(167, 17)
        Me.lblRecap.StylePriority.UseBackColor = False
        Me.lblRecap.StylePriority.UseFont = False
        Me.lblRecap.StylePriority.UseTextAlignment = False
        Me.lblRecap.Text = "Récapitulatif"
        Me.lblRecap.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupFooterPageBreak
        '
        Me.GroupFooterPageBreak.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageBreak1})
        Me.GroupFooterPageBreak.Height = 2
        Me.GroupFooterPageBreak.Level = 2
        Me.GroupFooterPageBreak.Name = "GroupFooterPageBreak"
        '
        'XrPageBreak1
        '
        Me.XrPageBreak1.Location = New System.Drawing.Point(0, 0)
        Me.XrPageBreak1.Name = "XrPageBreak1"
        '
        'GroupHeaderInfos
        '
        Me.GroupHeaderInfos.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblFichierAnalyse, Me.lblDomBancaire_Value, Me.lblDomBancaire, Me.lblEmetteur_Value, Me.lblEmetteur, Me.lblDateRejetPrelevement_Value, Me.lblDateReception_Value, Me.lblDateReception, Me.lblFichierAnalyse_Value, Me.lblDateRejetPrelevement})
        Me.GroupHeaderInfos.Height = 134
        Me.GroupHeaderInfos.KeepTogether = True
        Me.GroupHeaderInfos.Level = 1
        Me.GroupHeaderInfos.Name = "GroupHeaderInfos"
        Me.GroupHeaderInfos.RepeatEveryPage = True
        '
        'lblDateRejetPrelevement
        '
        Me.lblDateRejetPrelevement.BackColor = System.Drawing.Color.Transparent
        Me.lblDateRejetPrelevement.BorderColor = System.Drawing.Color.Black
        Me.lblDateRejetPrelevement.CanGrow = False
        Me.lblDateRejetPrelevement.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDateRejetPrelevement.ForeColor = System.Drawing.Color.Black
        Me.lblDateRejetPrelevement.Location = New System.Drawing.Point(0, 58)
        Me.lblDateRejetPrelevement.Name = "lblDateRejetPrelevement"
        Me.lblDateRejetPrelevement.Size = New System.Drawing.Size(133, 13)
        Me.lblDateRejetPrelevement.StylePriority.UseBackColor = False
        Me.lblDateRejetPrelevement.Text = "Prélèvements rejetés du :"
        Me.lblDateRejetPrelevement.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeader
        '
        Me.GroupHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTitre})
        Me.GroupHeader.Height = 33
        Me.GroupHeader.Level = 2
        Me.GroupHeader.Name = "GroupHeader"
        Me.GroupHeader.RepeatEveryPage = True
        '
        'XrCrossBandBox2
        '
        Me.XrCrossBandBox2.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox2.BorderWidth = 1
        Me.XrCrossBandBox2.EndBand = Me.GroupHeaderEntetes
        Me.XrCrossBandBox2.EndPoint = New System.Drawing.Point(0, 47)
        Me.XrCrossBandBox2.Name = "XrCrossBandBox2"
        Me.XrCrossBandBox2.StartBand = Me.GroupHeaderEntetes
        Me.XrCrossBandBox2.StartPoint = New System.Drawing.Point(0, 0)
        Me.XrCrossBandBox2.Width = 666
        '
        'XrCrossBandBox3
        '
        Me.XrCrossBandBox3.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox3.BorderWidth = 1
        Me.XrCrossBandBox3.EndBand = Me.GroupFooterRecap
        Me.XrCrossBandBox3.EndPoint = New System.Drawing.Point(0, 42)
        Me.XrCrossBandBox3.Name = "XrCrossBandBox3"
        Me.XrCrossBandBox3.StartBand = Me.GroupFooterRecap
        Me.XrCrossBandBox3.StartPoint = New System.Drawing.Point(0, 0)
        Me.XrCrossBandBox3.Width = 667
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.GroupFooter
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 3)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.GroupHeaderEntetes
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 60)
        Me.XrCrossBandBox1.Width = 666
        '
        'XR_REL_InfosComplementaires_PrelevementRejete
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.PageFooter, Me.GroupHeaderEntetes, Me.DetailReport, Me.GroupHeaderInfos, Me.GroupHeader})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox2, Me.XrCrossBandBox3, Me.XrCrossBandBox1})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.SnapToGrid = False
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblTitre As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblFichierAnalyse As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblFichierAnalyse_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDateReception As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDateReception_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDateRejetPrelevement_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEmetteur As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEmetteur_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDomBancaire As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDomBancaire_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontant As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDateEcheance As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDestinataire As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRIB As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblLibelle As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblReference As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents GroupHeaderEntetes As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents DetailReport As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Details As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents GroupHeaderInfos As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents Text26 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrCrossBandBox2 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents lblMotifRejet As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMotifRejet_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblLibelle_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontant_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDateEcheance_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRIB_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblReference_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDestinataire_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDateRejetPrelevement As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents GroupFooterRecap As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents lblMontantTotal_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNBPrelRejetes_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontantTotal As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNBPrelRejetes As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRecap As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooterPageBreak As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents XrPageBreak1 As DevExpress.XtraReports.UI.XRPageBreak
    Friend WithEvents XrCrossBandBox3 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
End Class
