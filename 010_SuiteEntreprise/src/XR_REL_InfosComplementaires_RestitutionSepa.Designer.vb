<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_REL_InfosComplementaires_RestitutionSepa
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur de Rapports
    Private components As System.ComponentModel.IContainer


    'REMARQUE : la procédure suivante est requise par le Concepteur de Rapports
    'Elle peut être modifiée à l'aide du Concepteur de Rapports. 
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.lblTitre = New DevExpress.XtraReports.UI.XRLabel
        Me.lblFichierAnalyse = New DevExpress.XtraReports.UI.XRLabel
        Me.lblFichierAnalyse_Value = New DevExpress.XtraReports.UI.XRLabel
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
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.Text26 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderEntetes = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblMotifRejet = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReport = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Details = New DevExpress.XtraReports.UI.DetailBand
        Me.lblMontant_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDateEcheance_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDetailsAdd = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRIB_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDestinataire_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblReference_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblLibelle_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderInfos = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblDateRejetPrelevement = New DevExpress.XtraReports.UI.XRLabel
        Me.strTypeOperations = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDateComptabilisation = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.DetailReportSautDePage = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailSautDePage = New DevExpress.XtraReports.UI.DetailBand
        Me.XrPageBreak1 = New DevExpress.XtraReports.UI.XRPageBreak
        Me.XrCrossBandBox2 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.GroupFooterRecap = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.lblRecap = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNbDebit = New DevExpress.XtraReports.UI.XRLabel
        Me.lblMontantTotal = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNbDebit_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblMontantDebit_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.XrCrossBandBox3 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.lblMotifRejet_Value = New DevExpress.XtraReports.UI.XRLabel
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.BackColor = System.Drawing.Color.Transparent
        Me.Detail.Height = 0
        Me.Detail.Name = "Detail"
        Me.Detail.StylePriority.UseBackColor = False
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
        Me.lblTitre.Location = New System.Drawing.Point(0, 3)
        Me.lblTitre.Name = "lblTitre"
        Me.lblTitre.Size = New System.Drawing.Size(667, 25)
        Me.lblTitre.StylePriority.UseBackColor = False
        Me.lblTitre.StylePriority.UseBorders = False
        Me.lblTitre.StylePriority.UseTextAlignment = False
        Me.lblTitre.Text = "Relevé d'opérations"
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
        Me.lblFichierAnalyse_Value.Location = New System.Drawing.Point(142, 0)
        Me.lblFichierAnalyse_Value.Name = "lblFichierAnalyse_Value"
        Me.lblFichierAnalyse_Value.Size = New System.Drawing.Size(525, 12)
        Me.lblFichierAnalyse_Value.StylePriority.UseBackColor = False
        Me.lblFichierAnalyse_Value.Text = "NOM FICHIER"
        Me.lblFichierAnalyse_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDateReception_Value
        '
        Me.lblDateReception_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblDateReception_Value.BorderColor = System.Drawing.Color.Black
        Me.lblDateReception_Value.CanGrow = False
        Me.lblDateReception_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDateReception_Value.ForeColor = System.Drawing.Color.Black
        Me.lblDateReception_Value.Location = New System.Drawing.Point(142, 17)
        Me.lblDateReception_Value.Name = "lblDateReception_Value"
        Me.lblDateReception_Value.Size = New System.Drawing.Size(125, 13)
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
        Me.lblDateRejetPrelevement_Value.Location = New System.Drawing.Point(142, 33)
        Me.lblDateRejetPrelevement_Value.Name = "lblDateRejetPrelevement_Value"
        Me.lblDateRejetPrelevement_Value.Size = New System.Drawing.Size(200, 12)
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
        Me.lblEmetteur.Location = New System.Drawing.Point(0, 67)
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
        Me.lblEmetteur_Value.Location = New System.Drawing.Point(142, 67)
        Me.lblEmetteur_Value.Name = "lblEmetteur_Value"
        Me.lblEmetteur_Value.Size = New System.Drawing.Size(525, 15)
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
        Me.lblDomBancaire.Location = New System.Drawing.Point(0, 83)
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
        Me.lblDomBancaire_Value.Location = New System.Drawing.Point(142, 83)
        Me.lblDomBancaire_Value.Name = "lblDomBancaire_Value"
        Me.lblDomBancaire_Value.Size = New System.Drawing.Size(525, 13)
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
        Me.lblMontant.Location = New System.Drawing.Point(342, 8)
        Me.lblMontant.Name = "lblMontant"
        Me.lblMontant.Size = New System.Drawing.Size(92, 13)
        Me.lblMontant.StylePriority.UseBackColor = False
        Me.lblMontant.StylePriority.UseTextAlignment = False
        Me.lblMontant.Text = "Montant"
        Me.lblMontant.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDateEcheance
        '
        Me.lblDateEcheance.BackColor = System.Drawing.Color.Transparent
        Me.lblDateEcheance.BorderColor = System.Drawing.Color.Black
        Me.lblDateEcheance.CanGrow = False
        Me.lblDateEcheance.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDateEcheance.ForeColor = System.Drawing.Color.Black
        Me.lblDateEcheance.Location = New System.Drawing.Point(342, 25)
        Me.lblDateEcheance.Name = "lblDateEcheance"
        Me.lblDateEcheance.Size = New System.Drawing.Size(92, 17)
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
        Me.lblDestinataire.Text = "Destinataire/Bénéficiaire"
        Me.lblDestinataire.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRIB
        '
        Me.lblRIB.BackColor = System.Drawing.Color.Transparent
        Me.lblRIB.BorderColor = System.Drawing.Color.Black
        Me.lblRIB.CanGrow = False
        Me.lblRIB.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblRIB.ForeColor = System.Drawing.Color.Black
        Me.lblRIB.Location = New System.Drawing.Point(8, 25)
        Me.lblRIB.Name = "lblRIB"
        Me.lblRIB.Size = New System.Drawing.Size(158, 17)
        Me.lblRIB.StylePriority.UseBackColor = False
        Me.lblRIB.StylePriority.UseTextAlignment = False
        Me.lblRIB.Text = "BBAN/IBAN"
        Me.lblRIB.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblLibelle
        '
        Me.lblLibelle.BackColor = System.Drawing.Color.Transparent
        Me.lblLibelle.BorderColor = System.Drawing.Color.Black
        Me.lblLibelle.CanGrow = False
        Me.lblLibelle.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblLibelle.ForeColor = System.Drawing.Color.Black
        Me.lblLibelle.Location = New System.Drawing.Point(175, 25)
        Me.lblLibelle.Name = "lblLibelle"
        Me.lblLibelle.Size = New System.Drawing.Size(158, 17)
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
        Me.lblReference.Location = New System.Drawing.Point(175, 8)
        Me.lblReference.Name = "lblReference"
        Me.lblReference.Size = New System.Drawing.Size(158, 17)
        Me.lblReference.StylePriority.UseBackColor = False
        Me.lblReference.StylePriority.UseTextAlignment = False
        Me.lblReference.Text = "Référence"
        Me.lblReference.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupFooter
        '
        Me.GroupFooter.BackColor = System.Drawing.Color.Transparent
        Me.GroupFooter.Height = 2
        Me.GroupFooter.Name = "GroupFooter"
        Me.GroupFooter.RepeatEveryPage = True
        Me.GroupFooter.StylePriority.UseBackColor = False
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
        Me.GroupHeaderEntetes.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDestinataire, Me.lblRIB, Me.lblDateEcheance, Me.lblMontant, Me.lblLibelle, Me.lblMotifRejet, Me.lblReference, Me.XrLabel2})
        Me.GroupHeaderEntetes.Height = 67
        Me.GroupHeaderEntetes.Level = 1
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
        Me.lblMotifRejet.Location = New System.Drawing.Point(442, 8)
        Me.lblMotifRejet.Name = "lblMotifRejet"
        Me.lblMotifRejet.Size = New System.Drawing.Size(220, 17)
        Me.lblMotifRejet.StylePriority.UseBackColor = False
        Me.lblMotifRejet.StylePriority.UseTextAlignment = False
        Me.lblMotifRejet.Text = "Motif de non-paiement"
        Me.lblMotifRejet.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel2
        '
        Me.XrLabel2.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel2.BorderColor = System.Drawing.Color.Black
        Me.XrLabel2.CanGrow = False
        Me.XrLabel2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel2.ForeColor = System.Drawing.Color.Black
        Me.XrLabel2.Location = New System.Drawing.Point(442, 25)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Size = New System.Drawing.Size(220, 17)
        Me.XrLabel2.StylePriority.UseBackColor = False
        Me.XrLabel2.StylePriority.UseTextAlignment = False
        Me.XrLabel2.Text = "Infos additionnelles"
        Me.XrLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel1
        '
        Me.XrLabel1.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel1.BorderColor = System.Drawing.Color.Black
        Me.XrLabel1.CanGrow = False
        Me.XrLabel1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel1.ForeColor = System.Drawing.Color.Black
        Me.XrLabel1.Location = New System.Drawing.Point(0, 100)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Size = New System.Drawing.Size(133, 17)
        Me.XrLabel1.StylePriority.UseBackColor = False
        Me.XrLabel1.StylePriority.UseFont = False
        Me.XrLabel1.StylePriority.UseTextAlignment = False
        Me.XrLabel1.Text = "Type : "
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailReport
        '
        Me.DetailReport.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Details})
        Me.DetailReport.Level = 0
        Me.DetailReport.Name = "DetailReport"
        '
        'Details
        '
        Me.Details.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblMotifRejet_Value, Me.lblMontant_Value, Me.lblDateEcheance_Value, Me.lblDetailsAdd, Me.lblRIB_Value, Me.lblDestinataire_Value, Me.lblReference_Value, Me.lblLibelle_Value})
        Me.Details.Height = 55
        Me.Details.KeepTogether = True
        Me.Details.KeepTogetherWithDetailReports = True
        Me.Details.Name = "Details"
        '
        'lblMontant_Value
        '
        Me.lblMontant_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblMontant_Value.BorderColor = System.Drawing.Color.Black
        Me.lblMontant_Value.CanGrow = False
        Me.lblMontant_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblMontant_Value.ForeColor = System.Drawing.Color.Black
        Me.lblMontant_Value.Location = New System.Drawing.Point(342, 0)
        Me.lblMontant_Value.Name = "lblMontant_Value"
        Me.lblMontant_Value.Size = New System.Drawing.Size(92, 13)
        Me.lblMontant_Value.StylePriority.UseBackColor = False
        Me.lblMontant_Value.StylePriority.UseFont = False
        Me.lblMontant_Value.StylePriority.UseTextAlignment = False
        Me.lblMontant_Value.Text = "Montant"
        Me.lblMontant_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDateEcheance_Value
        '
        Me.lblDateEcheance_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblDateEcheance_Value.BorderColor = System.Drawing.Color.Black
        Me.lblDateEcheance_Value.CanGrow = False
        Me.lblDateEcheance_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDateEcheance_Value.ForeColor = System.Drawing.Color.Black
        Me.lblDateEcheance_Value.Location = New System.Drawing.Point(342, 17)
        Me.lblDateEcheance_Value.Name = "lblDateEcheance_Value"
        Me.lblDateEcheance_Value.Size = New System.Drawing.Size(92, 12)
        Me.lblDateEcheance_Value.StylePriority.UseBackColor = False
        Me.lblDateEcheance_Value.StylePriority.UseFont = False
        Me.lblDateEcheance_Value.StylePriority.UseTextAlignment = False
        Me.lblDateEcheance_Value.Text = "Echeance"
        Me.lblDateEcheance_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDetailsAdd
        '
        Me.lblDetailsAdd.BackColor = System.Drawing.Color.Transparent
        Me.lblDetailsAdd.BorderColor = System.Drawing.Color.Black
        Me.lblDetailsAdd.CanGrow = False
        Me.lblDetailsAdd.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDetailsAdd.ForeColor = System.Drawing.Color.Black
        Me.lblDetailsAdd.KeepTogether = True
        Me.lblDetailsAdd.Location = New System.Drawing.Point(442, 17)
        Me.lblDetailsAdd.Multiline = True
        Me.lblDetailsAdd.Name = "lblDetailsAdd"
        Me.lblDetailsAdd.Size = New System.Drawing.Size(220, 33)
        Me.lblDetailsAdd.StylePriority.UseBackColor = False
        Me.lblDetailsAdd.StylePriority.UseFont = False
        Me.lblDetailsAdd.StylePriority.UseTextAlignment = False
        Me.lblDetailsAdd.Text = "-"
        Me.lblDetailsAdd.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblRIB_Value
        '
        Me.lblRIB_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblRIB_Value.BorderColor = System.Drawing.Color.Black
        Me.lblRIB_Value.CanGrow = False
        Me.lblRIB_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblRIB_Value.ForeColor = System.Drawing.Color.Black
        Me.lblRIB_Value.Location = New System.Drawing.Point(8, 17)
        Me.lblRIB_Value.Name = "lblRIB_Value"
        Me.lblRIB_Value.Size = New System.Drawing.Size(158, 13)
        Me.lblRIB_Value.StylePriority.UseBackColor = False
        Me.lblRIB_Value.StylePriority.UseTextAlignment = False
        Me.lblRIB_Value.Text = "BBAN/IBAN"
        Me.lblRIB_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        'lblReference_Value
        '
        Me.lblReference_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblReference_Value.BorderColor = System.Drawing.Color.Black
        Me.lblReference_Value.CanGrow = False
        Me.lblReference_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblReference_Value.ForeColor = System.Drawing.Color.Black
        Me.lblReference_Value.Location = New System.Drawing.Point(175, 0)
        Me.lblReference_Value.Name = "lblReference_Value"
        Me.lblReference_Value.Size = New System.Drawing.Size(158, 12)
        Me.lblReference_Value.StylePriority.UseBackColor = False
        Me.lblReference_Value.StylePriority.UseTextAlignment = False
        Me.lblReference_Value.Text = "Référence"
        Me.lblReference_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblLibelle_Value
        '
        Me.lblLibelle_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblLibelle_Value.BorderColor = System.Drawing.Color.Black
        Me.lblLibelle_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblLibelle_Value.ForeColor = System.Drawing.Color.Black
        Me.lblLibelle_Value.Location = New System.Drawing.Point(175, 17)
        Me.lblLibelle_Value.Multiline = True
        Me.lblLibelle_Value.Name = "lblLibelle_Value"
        Me.lblLibelle_Value.Size = New System.Drawing.Size(158, 13)
        Me.lblLibelle_Value.StylePriority.UseBackColor = False
        Me.lblLibelle_Value.StylePriority.UseTextAlignment = False
        Me.lblLibelle_Value.Text = "Libellé"
        Me.lblLibelle_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderInfos
        '
        Me.GroupHeaderInfos.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblFichierAnalyse, Me.lblDomBancaire_Value, Me.lblDomBancaire, Me.lblEmetteur_Value, Me.lblEmetteur, Me.lblDateRejetPrelevement_Value, Me.lblDateReception_Value, Me.lblFichierAnalyse_Value, Me.lblDateRejetPrelevement, Me.XrLabel1, Me.strTypeOperations, Me.XrLabel3, Me.lblDateComptabilisation, Me.XrLabel4})
        Me.GroupHeaderInfos.Height = 122
        Me.GroupHeaderInfos.Level = 2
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
        Me.lblDateRejetPrelevement.Location = New System.Drawing.Point(0, 33)
        Me.lblDateRejetPrelevement.Name = "lblDateRejetPrelevement"
        Me.lblDateRejetPrelevement.Size = New System.Drawing.Size(133, 13)
        Me.lblDateRejetPrelevement.StylePriority.UseBackColor = False
        Me.lblDateRejetPrelevement.Text = "Relevé d'opération du :"
        Me.lblDateRejetPrelevement.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'strTypeOperations
        '
        Me.strTypeOperations.BackColor = System.Drawing.Color.Transparent
        Me.strTypeOperations.BorderColor = System.Drawing.Color.Black
        Me.strTypeOperations.CanGrow = False
        Me.strTypeOperations.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.strTypeOperations.ForeColor = System.Drawing.Color.Black
        Me.strTypeOperations.Location = New System.Drawing.Point(142, 100)
        Me.strTypeOperations.Name = "strTypeOperations"
        Me.strTypeOperations.Size = New System.Drawing.Size(525, 15)
        Me.strTypeOperations.StylePriority.UseBackColor = False
        Me.strTypeOperations.Text = "TYPE D'OPERATIONS"
        Me.strTypeOperations.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel3
        '
        Me.XrLabel3.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel3.BorderColor = System.Drawing.Color.Black
        Me.XrLabel3.CanGrow = False
        Me.XrLabel3.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel3.ForeColor = System.Drawing.Color.Black
        Me.XrLabel3.Location = New System.Drawing.Point(0, 50)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Size = New System.Drawing.Size(133, 13)
        Me.XrLabel3.StylePriority.UseBackColor = False
        Me.XrLabel3.Text = "Comptabilisation"
        Me.XrLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDateComptabilisation
        '
        Me.lblDateComptabilisation.BackColor = System.Drawing.Color.Transparent
        Me.lblDateComptabilisation.BorderColor = System.Drawing.Color.Black
        Me.lblDateComptabilisation.CanGrow = False
        Me.lblDateComptabilisation.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDateComptabilisation.ForeColor = System.Drawing.Color.Black
        Me.lblDateComptabilisation.Location = New System.Drawing.Point(142, 50)
        Me.lblDateComptabilisation.Name = "lblDateComptabilisation"
        Me.lblDateComptabilisation.Size = New System.Drawing.Size(525, 13)
        Me.lblDateComptabilisation.StylePriority.UseBackColor = False
        Me.lblDateComptabilisation.Text = "DateComptabilisation"
        Me.lblDateComptabilisation.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel4
        '
        Me.XrLabel4.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel4.BorderColor = System.Drawing.Color.Black
        Me.XrLabel4.CanGrow = False
        Me.XrLabel4.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel4.ForeColor = System.Drawing.Color.Black
        Me.XrLabel4.Location = New System.Drawing.Point(0, 17)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Size = New System.Drawing.Size(133, 13)
        Me.XrLabel4.StylePriority.UseBackColor = False
        Me.XrLabel4.Text = "Reçu le"
        Me.XrLabel4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeader
        '
        Me.GroupHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTitre})
        Me.GroupHeader.Height = 33
        Me.GroupHeader.Level = 3
        Me.GroupHeader.Name = "GroupHeader"
        Me.GroupHeader.RepeatEveryPage = True
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = CType((DevExpress.XtraReports.UI.VerticalAnchorStyles.Top Or DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom), DevExpress.XtraReports.UI.VerticalAnchorStyles)
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.GroupFooter
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 1)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.GroupHeaderEntetes
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 58)
        Me.XrCrossBandBox1.Width = 667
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
        '
        'XrPageBreak1
        '
        Me.XrPageBreak1.Location = New System.Drawing.Point(0, 0)
        Me.XrPageBreak1.Name = "XrPageBreak1"
        '
        'XrCrossBandBox2
        '
        Me.XrCrossBandBox2.AnchorVertical = CType((DevExpress.XtraReports.UI.VerticalAnchorStyles.Top Or DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom), DevExpress.XtraReports.UI.VerticalAnchorStyles)
        Me.XrCrossBandBox2.BorderWidth = 1
        Me.XrCrossBandBox2.EndBand = Me.GroupHeaderEntetes
        Me.XrCrossBandBox2.EndPoint = New System.Drawing.Point(0, 49)
        Me.XrCrossBandBox2.Name = "XrCrossBandBox2"
        Me.XrCrossBandBox2.StartBand = Me.GroupHeaderEntetes
        Me.XrCrossBandBox2.StartPoint = New System.Drawing.Point(0, 0)
        Me.XrCrossBandBox2.Width = 666
        '
        'GroupFooterRecap
        '
        Me.GroupFooterRecap.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblRecap, Me.lblNbDebit, Me.lblMontantTotal, Me.lblNbDebit_Value, Me.lblMontantDebit_Value})
        Me.GroupFooterRecap.Height = 63
        Me.GroupFooterRecap.Level = 1
        Me.GroupFooterRecap.Name = "GroupFooterRecap"
        Me.GroupFooterRecap.RepeatEveryPage = True
        '
        'lblRecap
        '
        Me.lblRecap.BackColor = System.Drawing.Color.Transparent
        Me.lblRecap.BorderColor = System.Drawing.Color.Black
        Me.lblRecap.CanGrow = False
        Me.lblRecap.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.lblRecap.ForeColor = System.Drawing.Color.Black
        Me.lblRecap.Location = New System.Drawing.Point(8, 16)
        Me.lblRecap.Name = "lblRecap"
        Me.lblRecap.Size = New System.Drawing.Size(167, 17)
        Me.lblRecap.StylePriority.UseBackColor = False
        Me.lblRecap.StylePriority.UseFont = False
        Me.lblRecap.StylePriority.UseTextAlignment = False
        Me.lblRecap.Text = "Récapitulatif"
        Me.lblRecap.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNbDebit
        '
        Me.lblNbDebit.BackColor = System.Drawing.Color.Transparent
        Me.lblNbDebit.BorderColor = System.Drawing.Color.Black
        Me.lblNbDebit.CanGrow = False
        Me.lblNbDebit.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblNbDebit.ForeColor = System.Drawing.Color.Black
        Me.lblNbDebit.Location = New System.Drawing.Point(183, 16)
        Me.lblNbDebit.Name = "lblNbDebit"
        Me.lblNbDebit.Size = New System.Drawing.Size(158, 17)
        Me.lblNbDebit.StylePriority.UseBackColor = False
        Me.lblNbDebit.StylePriority.UseTextAlignment = False
        Me.lblNbDebit.Text = "Nb d'opérations :"
        Me.lblNbDebit.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblMontantTotal
        '
        Me.lblMontantTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblMontantTotal.BorderColor = System.Drawing.Color.Black
        Me.lblMontantTotal.CanGrow = False
        Me.lblMontantTotal.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblMontantTotal.ForeColor = System.Drawing.Color.Black
        Me.lblMontantTotal.Location = New System.Drawing.Point(183, 33)
        Me.lblMontantTotal.Name = "lblMontantTotal"
        Me.lblMontantTotal.Size = New System.Drawing.Size(158, 17)
        Me.lblMontantTotal.StylePriority.UseBackColor = False
        Me.lblMontantTotal.StylePriority.UseTextAlignment = False
        Me.lblMontantTotal.Text = "Montant total :"
        Me.lblMontantTotal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNbDebit_Value
        '
        Me.lblNbDebit_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblNbDebit_Value.BorderColor = System.Drawing.Color.Black
        Me.lblNbDebit_Value.CanGrow = False
        Me.lblNbDebit_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblNbDebit_Value.ForeColor = System.Drawing.Color.Black
        Me.lblNbDebit_Value.Location = New System.Drawing.Point(350, 16)
        Me.lblNbDebit_Value.Name = "lblNbDebit_Value"
        Me.lblNbDebit_Value.Size = New System.Drawing.Size(308, 17)
        Me.lblNbDebit_Value.StylePriority.UseBackColor = False
        Me.lblNbDebit_Value.StylePriority.UseTextAlignment = False
        Me.lblNbDebit_Value.Text = "RECAP_NB_PRELEVEMENT_REJETE"
        Me.lblNbDebit_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblMontantDebit_Value
        '
        Me.lblMontantDebit_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblMontantDebit_Value.BorderColor = System.Drawing.Color.Black
        Me.lblMontantDebit_Value.CanGrow = False
        Me.lblMontantDebit_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblMontantDebit_Value.ForeColor = System.Drawing.Color.Black
        Me.lblMontantDebit_Value.Location = New System.Drawing.Point(350, 33)
        Me.lblMontantDebit_Value.Name = "lblMontantDebit_Value"
        Me.lblMontantDebit_Value.Size = New System.Drawing.Size(308, 17)
        Me.lblMontantDebit_Value.StylePriority.UseBackColor = False
        Me.lblMontantDebit_Value.StylePriority.UseTextAlignment = False
        Me.lblMontantDebit_Value.Text = "RECAP_MONTANT_TOTAL"
        Me.lblMontantDebit_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrCrossBandBox3
        '
        Me.XrCrossBandBox3.AnchorVertical = CType((DevExpress.XtraReports.UI.VerticalAnchorStyles.Top Or DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom), DevExpress.XtraReports.UI.VerticalAnchorStyles)
        Me.XrCrossBandBox3.BorderWidth = 1
        Me.XrCrossBandBox3.EndBand = Me.GroupFooterRecap
        Me.XrCrossBandBox3.EndPoint = New System.Drawing.Point(0, 58)
        Me.XrCrossBandBox3.Name = "XrCrossBandBox3"
        Me.XrCrossBandBox3.StartBand = Me.GroupFooterRecap
        Me.XrCrossBandBox3.StartPoint = New System.Drawing.Point(0, 8)
        Me.XrCrossBandBox3.Width = 667
        '
        'lblMotifRejet_Value
        '
        Me.lblMotifRejet_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblMotifRejet_Value.BorderColor = System.Drawing.Color.Black
        Me.lblMotifRejet_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblMotifRejet_Value.ForeColor = System.Drawing.Color.Black
        Me.lblMotifRejet_Value.Location = New System.Drawing.Point(442, 0)
        Me.lblMotifRejet_Value.Multiline = True
        Me.lblMotifRejet_Value.Name = "lblMotifRejet_Value"
        Me.lblMotifRejet_Value.Size = New System.Drawing.Size(220, 12)
        Me.lblMotifRejet_Value.StylePriority.UseBackColor = False
        Me.lblMotifRejet_Value.StylePriority.UseFont = False
        Me.lblMotifRejet_Value.StylePriority.UseTextAlignment = False
        Me.lblMotifRejet_Value.Text = "Motif de non-paiement"
        Me.lblMotifRejet_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XR_REL_InfosComplementaires_RestitutionSepa
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.GroupFooter, Me.PageHeader, Me.PageFooter, Me.GroupHeaderEntetes, Me.DetailReport, Me.GroupHeaderInfos, Me.GroupHeader, Me.DetailReportSautDePage, Me.GroupFooterRecap})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1, Me.XrCrossBandBox2, Me.XrCrossBandBox3})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblTitre As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblFichierAnalyse As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblFichierAnalyse_Value As DevExpress.XtraReports.UI.XRLabel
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
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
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
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents DetailReportSautDePage As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailSautDePage As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrPageBreak1 As DevExpress.XtraReports.UI.XRPageBreak
    Friend WithEvents XrCrossBandBox2 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents GroupFooterRecap As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents lblMotifRejet As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontant_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDateEcheance_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRecap As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNbDebit As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontantTotal As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNbDebit_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontantDebit_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrCrossBandBox3 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents lblDateRejetPrelevement As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDetailsAdd As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents strTypeOperations As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDateComptabilisation As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRIB_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDestinataire_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblReference_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblLibelle_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMotifRejet_Value As DevExpress.XtraReports.UI.XRLabel
End Class
