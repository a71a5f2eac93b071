<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_REL_InfosComplementaires_ImpayeTeleReglement
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Component overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.Text16 = New DevExpress.XtraReports.UI.XRLabel
        Me.Box2 = New DevExpress.XtraReports.UI.XRControl
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel
        Me.PH_NOM_FICHIER = New DevExpress.XtraReports.UI.XRLabel
        Me.PH_DATE_RECEPTION = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel13 = New DevExpress.XtraReports.UI.XRLabel
        Me.PH_DATE_REJET_PRELEVEMENT = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabelEmetteur = New DevExpress.XtraReports.UI.XRLabel
        Me.PH_EMETTEUR = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabelDomiciliationBancaire = New DevExpress.XtraReports.UI.XRLabel
        Me.PH_DOMICILIATION_BANCAIRE = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.Text26 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLine2 = New DevExpress.XtraReports.UI.XRLine
        Me.GroupHeader1 = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XRLabelEcheance = New DevExpress.XtraReports.UI.XRLabel
        Me.XRLabelDestinataire = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabelLibelle = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabelReference = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabelMontant = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLine4 = New DevExpress.XtraReports.UI.XRLine
        Me.XrLabelMotifNonPaiement = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabelValidation = New DevExpress.XtraReports.UI.XRLabel
        Me.Box3 = New DevExpress.XtraReports.UI.XRControl
        Me.RECAP_NB_PRELEVEMENT_REJETE = New DevExpress.XtraReports.UI.XRLabel
        Me.RECAP_LBL1 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel_RECAP_NB_Prelevement_Rejete = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabelRECAP_TOTAL = New DevExpress.XtraReports.UI.XRLabel
        Me.RECAP_MONTANT_TOTAL = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLine1 = New DevExpress.XtraReports.UI.XRLine
        Me.RECAP_CADRE = New DevExpress.XtraReports.UI.XRControl
        Me.DetailReport = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail1 = New DevExpress.XtraReports.UI.DetailBand
        Me.DT_LIBELLE = New DevExpress.XtraReports.UI.XRLabel
        Me.DT_MONTANT_TRANSACTION = New DevExpress.XtraReports.UI.XRLabel
        Me.DT_MOTIF_NOM_PAIEMENT = New DevExpress.XtraReports.UI.XRLabel
        Me.DT_DESTINATAIRE = New DevExpress.XtraReports.UI.XRLabel
        Me.DT_DATE_ECHEANCE = New DevExpress.XtraReports.UI.XRLabel
        Me.DT_REFERENCE = New DevExpress.XtraReports.UI.XRLabel
        Me.DT_DATE_VALIDATION = New DevExpress.XtraReports.UI.XRLabel
        Me.XrCrossBandLine1 = New DevExpress.XtraReports.UI.XRCrossBandLine
        Me.Detail4 = New DevExpress.XtraReports.UI.DetailBand
        Me.XrCrossBandLine2 = New DevExpress.XtraReports.UI.XRCrossBandLine
        Me.XrPageBreak1 = New DevExpress.XtraReports.UI.XRPageBreak
        Me.DetailReport3 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailReport1 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail2 = New DevExpress.XtraReports.UI.DetailBand
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Height = 0
        Me.Detail.KeepTogetherWithDetailReports = True
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageInfo1, Me.lblDate, Me.Text16, Me.Box2, Me.XrLabel1, Me.PH_NOM_FICHIER, Me.PH_DATE_RECEPTION, Me.XrLabel13, Me.PH_DATE_REJET_PRELEVEMENT, Me.XrLabelEmetteur, Me.PH_EMETTEUR, Me.XrLabelDomiciliationBancaire, Me.PH_DOMICILIATION_BANCAIRE})
        Me.PageHeader.Height = 215
        Me.PageHeader.Name = "PageHeader"
        Me.PageHeader.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.PageHeader.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrPageInfo1
        '
        Me.XrPageInfo1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.XrPageInfo1.Format = "{0}/{1}"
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
        Me.Text16.Text = "Impayés de Télérèglements"
        Me.Text16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Box2
        '
        Me.Box2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Box2.BorderColor = System.Drawing.Color.Black
        Me.Box2.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box2.Location = New System.Drawing.Point(0, 25)
        Me.Box2.Name = "Box2"
        Me.Box2.Size = New System.Drawing.Size(667, 25)
        Me.Box2.StylePriority.UseBackColor = False
        Me.Box2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel1
        '
        Me.XrLabel1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel1.Location = New System.Drawing.Point(0, 58)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel1.Size = New System.Drawing.Size(92, 17)
        Me.XrLabel1.StylePriority.UseFont = False
        Me.XrLabel1.Text = "Fichier analysé :"
        '
        'PH_NOM_FICHIER
        '
        Me.PH_NOM_FICHIER.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PH_NOM_FICHIER.Location = New System.Drawing.Point(150, 58)
        Me.PH_NOM_FICHIER.Name = "PH_NOM_FICHIER"
        Me.PH_NOM_FICHIER.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.PH_NOM_FICHIER.Size = New System.Drawing.Size(446, 17)
        Me.PH_NOM_FICHIER.StylePriority.UseFont = False
        Me.PH_NOM_FICHIER.Text = "NOM_FICHIER"
        '
        'PH_DATE_RECEPTION
        '
        Me.PH_DATE_RECEPTION.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PH_DATE_RECEPTION.Location = New System.Drawing.Point(150, 83)
        Me.PH_DATE_RECEPTION.Name = "PH_DATE_RECEPTION"
        Me.PH_DATE_RECEPTION.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.PH_DATE_RECEPTION.Size = New System.Drawing.Size(447, 17)
        Me.PH_DATE_RECEPTION.StylePriority.UseFont = False
        Me.PH_DATE_RECEPTION.Text = "DATE_RECEPTION"
        '
        'XrLabel13
        '
        Me.XrLabel13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel13.Location = New System.Drawing.Point(0, 83)
        Me.XrLabel13.Name = "XrLabel13"
        Me.XrLabel13.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel13.Size = New System.Drawing.Size(92, 17)
        Me.XrLabel13.StylePriority.UseFont = False
        Me.XrLabel13.Text = "Reçu le :"
        '
        'PH_DATE_REJET_PRELEVEMENT
        '
        Me.PH_DATE_REJET_PRELEVEMENT.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PH_DATE_REJET_PRELEVEMENT.Location = New System.Drawing.Point(0, 125)
        Me.PH_DATE_REJET_PRELEVEMENT.Name = "PH_DATE_REJET_PRELEVEMENT"
        Me.PH_DATE_REJET_PRELEVEMENT.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.PH_DATE_REJET_PRELEVEMENT.Size = New System.Drawing.Size(323, 17)
        Me.PH_DATE_REJET_PRELEVEMENT.StylePriority.UseFont = False
        Me.PH_DATE_REJET_PRELEVEMENT.Text = "PH_DATE_REJET_PRELEVEMENT"
        '
        'XrLabelEmetteur
        '
        Me.XrLabelEmetteur.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabelEmetteur.Location = New System.Drawing.Point(0, 150)
        Me.XrLabelEmetteur.Name = "XrLabelEmetteur"
        Me.XrLabelEmetteur.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabelEmetteur.Size = New System.Drawing.Size(92, 17)
        Me.XrLabelEmetteur.StylePriority.UseFont = False
        Me.XrLabelEmetteur.Text = "Émetteur :"
        '
        'PH_EMETTEUR
        '
        Me.PH_EMETTEUR.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PH_EMETTEUR.Location = New System.Drawing.Point(150, 150)
        Me.PH_EMETTEUR.Name = "PH_EMETTEUR"
        Me.PH_EMETTEUR.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.PH_EMETTEUR.Size = New System.Drawing.Size(507, 17)
        Me.PH_EMETTEUR.StylePriority.UseFont = False
        Me.PH_EMETTEUR.Text = "ÉMETTEUR"
        '
        'XrLabelDomiciliationBancaire
        '
        Me.XrLabelDomiciliationBancaire.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabelDomiciliationBancaire.Location = New System.Drawing.Point(0, 175)
        Me.XrLabelDomiciliationBancaire.Name = "XrLabelDomiciliationBancaire"
        Me.XrLabelDomiciliationBancaire.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabelDomiciliationBancaire.Size = New System.Drawing.Size(131, 17)
        Me.XrLabelDomiciliationBancaire.StylePriority.UseFont = False
        Me.XrLabelDomiciliationBancaire.Text = "Domiciliation Bancaire :"
        '
        'PH_DOMICILIATION_BANCAIRE
        '
        Me.PH_DOMICILIATION_BANCAIRE.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PH_DOMICILIATION_BANCAIRE.Location = New System.Drawing.Point(150, 175)
        Me.PH_DOMICILIATION_BANCAIRE.Name = "PH_DOMICILIATION_BANCAIRE"
        Me.PH_DOMICILIATION_BANCAIRE.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.PH_DOMICILIATION_BANCAIRE.Size = New System.Drawing.Size(506, 17)
        Me.PH_DOMICILIATION_BANCAIRE.StylePriority.UseFont = False
        Me.PH_DOMICILIATION_BANCAIRE.Text = "DOMICILIATION_BANCAIRE"
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text26, Me.XrLine2})
        Me.PageFooter.Height = 32
        Me.PageFooter.Name = "PageFooter"
        Me.PageFooter.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.PageFooter.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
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
        'XrLine2
        '
        Me.XrLine2.Location = New System.Drawing.Point(0, 0)
        Me.XrLine2.Name = "XrLine2"
        Me.XrLine2.Size = New System.Drawing.Size(666, 2)
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XRLabelEcheance, Me.XRLabelDestinataire, Me.XrLabelLibelle, Me.XrLabelReference, Me.XrLabelMontant, Me.XrLine4, Me.XrLabelMotifNonPaiement, Me.XrLabelValidation, Me.Box3})
        Me.GroupHeader1.Height = 57
        Me.GroupHeader1.Name = "GroupHeader1"
        Me.GroupHeader1.RepeatEveryPage = True
        '
        'XRLabelEcheance
        '
        Me.XRLabelEcheance.BackColor = System.Drawing.Color.Transparent
        Me.XRLabelEcheance.BorderColor = System.Drawing.Color.Black
        Me.XRLabelEcheance.CanGrow = False
        Me.XRLabelEcheance.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XRLabelEcheance.ForeColor = System.Drawing.Color.Black
        Me.XRLabelEcheance.Location = New System.Drawing.Point(179, 2)
        Me.XRLabelEcheance.Name = "XRLabelEcheance"
        Me.XRLabelEcheance.Size = New System.Drawing.Size(55, 10)
        Me.XRLabelEcheance.StylePriority.UseBackColor = False
        Me.XRLabelEcheance.StylePriority.UseFont = False
        Me.XRLabelEcheance.StylePriority.UseTextAlignment = False
        Me.XRLabelEcheance.Text = "Échéance"
        Me.XRLabelEcheance.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XRLabelDestinataire
        '
        Me.XRLabelDestinataire.BackColor = System.Drawing.Color.Transparent
        Me.XRLabelDestinataire.BorderColor = System.Drawing.Color.Black
        Me.XRLabelDestinataire.CanGrow = False
        Me.XRLabelDestinataire.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XRLabelDestinataire.ForeColor = System.Drawing.Color.Black
        Me.XRLabelDestinataire.Location = New System.Drawing.Point(9, 2)
        Me.XRLabelDestinataire.Name = "XRLabelDestinataire"
        Me.XRLabelDestinataire.Size = New System.Drawing.Size(134, 10)
        Me.XRLabelDestinataire.StylePriority.UseBackColor = False
        Me.XRLabelDestinataire.StylePriority.UseFont = False
        Me.XRLabelDestinataire.StylePriority.UseTextAlignment = False
        Me.XRLabelDestinataire.Text = "Destinataire"
        Me.XRLabelDestinataire.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabelLibelle
        '
        Me.XrLabelLibelle.BackColor = System.Drawing.Color.Transparent
        Me.XrLabelLibelle.BorderColor = System.Drawing.Color.Black
        Me.XrLabelLibelle.CanGrow = False
        Me.XrLabelLibelle.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabelLibelle.ForeColor = System.Drawing.Color.Black
        Me.XrLabelLibelle.Location = New System.Drawing.Point(440, 2)
        Me.XrLabelLibelle.Name = "XrLabelLibelle"
        Me.XrLabelLibelle.Size = New System.Drawing.Size(42, 10)
        Me.XrLabelLibelle.StylePriority.UseBackColor = False
        Me.XrLabelLibelle.StylePriority.UseFont = False
        Me.XrLabelLibelle.StylePriority.UseTextAlignment = False
        Me.XrLabelLibelle.Text = "Libellé"
        Me.XrLabelLibelle.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabelReference
        '
        Me.XrLabelReference.BackColor = System.Drawing.Color.Transparent
        Me.XrLabelReference.BorderColor = System.Drawing.Color.Black
        Me.XrLabelReference.CanGrow = False
        Me.XrLabelReference.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabelReference.ForeColor = System.Drawing.Color.Black
        Me.XrLabelReference.Location = New System.Drawing.Point(580, 2)
        Me.XrLabelReference.Name = "XrLabelReference"
        Me.XrLabelReference.Size = New System.Drawing.Size(41, 10)
        Me.XrLabelReference.StylePriority.UseBackColor = False
        Me.XrLabelReference.StylePriority.UseFont = False
        Me.XrLabelReference.StylePriority.UseTextAlignment = False
        Me.XrLabelReference.Text = "Référence"
        Me.XrLabelReference.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabelMontant
        '
        Me.XrLabelMontant.BackColor = System.Drawing.Color.Transparent
        Me.XrLabelMontant.BorderColor = System.Drawing.Color.Black
        Me.XrLabelMontant.CanGrow = False
        Me.XrLabelMontant.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabelMontant.ForeColor = System.Drawing.Color.Black
        Me.XrLabelMontant.Location = New System.Drawing.Point(370, 2)
        Me.XrLabelMontant.Name = "XrLabelMontant"
        Me.XrLabelMontant.Size = New System.Drawing.Size(60, 10)
        Me.XrLabelMontant.StylePriority.UseBackColor = False
        Me.XrLabelMontant.StylePriority.UseFont = False
        Me.XrLabelMontant.StylePriority.UseTextAlignment = False
        Me.XrLabelMontant.Text = "Montant"
        Me.XrLabelMontant.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLine4
        '
        Me.XrLine4.Location = New System.Drawing.Point(2, 40)
        Me.XrLine4.Name = "XrLine4"
        Me.XrLine4.Size = New System.Drawing.Size(666, 2)
        '
        'XrLabelMotifNonPaiement
        '
        Me.XrLabelMotifNonPaiement.BackColor = System.Drawing.Color.Transparent
        Me.XrLabelMotifNonPaiement.BorderColor = System.Drawing.Color.Black
        Me.XrLabelMotifNonPaiement.CanGrow = False
        Me.XrLabelMotifNonPaiement.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabelMotifNonPaiement.ForeColor = System.Drawing.Color.Black
        Me.XrLabelMotifNonPaiement.Location = New System.Drawing.Point(9, 17)
        Me.XrLabelMotifNonPaiement.Name = "XrLabelMotifNonPaiement"
        Me.XrLabelMotifNonPaiement.Size = New System.Drawing.Size(111, 10)
        Me.XrLabelMotifNonPaiement.StylePriority.UseBackColor = False
        Me.XrLabelMotifNonPaiement.StylePriority.UseFont = False
        Me.XrLabelMotifNonPaiement.StylePriority.UseTextAlignment = False
        Me.XrLabelMotifNonPaiement.Text = "Motif de non-paiement"
        Me.XrLabelMotifNonPaiement.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabelValidation
        '
        Me.XrLabelValidation.BackColor = System.Drawing.Color.Transparent
        Me.XrLabelValidation.BorderColor = System.Drawing.Color.Black
        Me.XrLabelValidation.CanGrow = False
        Me.XrLabelValidation.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabelValidation.ForeColor = System.Drawing.Color.Black
        Me.XrLabelValidation.Location = New System.Drawing.Point(249, 2)
        Me.XrLabelValidation.Name = "XrLabelValidation"
        Me.XrLabelValidation.Size = New System.Drawing.Size(55, 10)
        Me.XrLabelValidation.StylePriority.UseBackColor = False
        Me.XrLabelValidation.StylePriority.UseFont = False
        Me.XrLabelValidation.StylePriority.UseTextAlignment = False
        Me.XrLabelValidation.Text = "Validation"
        Me.XrLabelValidation.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Box3
        '
        Me.Box3.BackColor = System.Drawing.Color.Transparent
        Me.Box3.BorderColor = System.Drawing.Color.Black
        Me.Box3.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box3.Location = New System.Drawing.Point(0, 0)
        Me.Box3.Name = "Box3"
        Me.Box3.Size = New System.Drawing.Size(667, 35)
        Me.Box3.StylePriority.UseBackColor = False
        Me.Box3.StylePriority.UseTextAlignment = False
        Me.Box3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'RECAP_NB_PRELEVEMENT_REJETE
        '
        Me.RECAP_NB_PRELEVEMENT_REJETE.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.RECAP_NB_PRELEVEMENT_REJETE.Location = New System.Drawing.Point(316, 28)
        Me.RECAP_NB_PRELEVEMENT_REJETE.Name = "RECAP_NB_PRELEVEMENT_REJETE"
        Me.RECAP_NB_PRELEVEMENT_REJETE.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.RECAP_NB_PRELEVEMENT_REJETE.Size = New System.Drawing.Size(334, 19)
        Me.RECAP_NB_PRELEVEMENT_REJETE.StylePriority.UseFont = False
        Me.RECAP_NB_PRELEVEMENT_REJETE.Text = "RECAP_NB_PRELEVEMENT_REJETE"
        '
        'RECAP_LBL1
        '
        Me.RECAP_LBL1.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RECAP_LBL1.Location = New System.Drawing.Point(31, 28)
        Me.RECAP_LBL1.Name = "RECAP_LBL1"
        Me.RECAP_LBL1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.RECAP_LBL1.Size = New System.Drawing.Size(74, 19)
        Me.RECAP_LBL1.StylePriority.UseFont = False
        Me.RECAP_LBL1.Text = "Récapitulatif "
        '
        'XrLabel_RECAP_NB_Prelevement_Rejete
        '
        Me.XrLabel_RECAP_NB_Prelevement_Rejete.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabel_RECAP_NB_Prelevement_Rejete.Location = New System.Drawing.Point(166, 28)
        Me.XrLabel_RECAP_NB_Prelevement_Rejete.Name = "XrLabel_RECAP_NB_Prelevement_Rejete"
        Me.XrLabel_RECAP_NB_Prelevement_Rejete.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel_RECAP_NB_Prelevement_Rejete.Size = New System.Drawing.Size(138, 19)
        Me.XrLabel_RECAP_NB_Prelevement_Rejete.StylePriority.UseFont = False
        Me.XrLabel_RECAP_NB_Prelevement_Rejete.Text = "Nb d'impayés Télérèglements :"
        '
        'XrLabelRECAP_TOTAL
        '
        Me.XrLabelRECAP_TOTAL.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabelRECAP_TOTAL.Location = New System.Drawing.Point(166, 48)
        Me.XrLabelRECAP_TOTAL.Name = "XrLabelRECAP_TOTAL"
        Me.XrLabelRECAP_TOTAL.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabelRECAP_TOTAL.Size = New System.Drawing.Size(91, 19)
        Me.XrLabelRECAP_TOTAL.StylePriority.UseFont = False
        Me.XrLabelRECAP_TOTAL.Text = "Montant total :"
        '
        'RECAP_MONTANT_TOTAL
        '
        Me.RECAP_MONTANT_TOTAL.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.RECAP_MONTANT_TOTAL.Location = New System.Drawing.Point(316, 48)
        Me.RECAP_MONTANT_TOTAL.Name = "RECAP_MONTANT_TOTAL"
        Me.RECAP_MONTANT_TOTAL.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.RECAP_MONTANT_TOTAL.Size = New System.Drawing.Size(334, 19)
        Me.RECAP_MONTANT_TOTAL.StylePriority.UseFont = False
        Me.RECAP_MONTANT_TOTAL.Text = "RECAP_MONTANT_TOTAL"
        '
        'XrLine1
        '
        Me.XrLine1.Location = New System.Drawing.Point(2, 3)
        Me.XrLine1.Name = "XrLine1"
        Me.XrLine1.Size = New System.Drawing.Size(666, 2)
        '
        'RECAP_CADRE
        '
        Me.RECAP_CADRE.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RECAP_CADRE.BorderColor = System.Drawing.Color.Black
        Me.RECAP_CADRE.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.RECAP_CADRE.Location = New System.Drawing.Point(0, 20)
        Me.RECAP_CADRE.Name = "RECAP_CADRE"
        Me.RECAP_CADRE.Size = New System.Drawing.Size(667, 53)
        Me.RECAP_CADRE.StylePriority.UseBackColor = False
        Me.RECAP_CADRE.StylePriority.UseTextAlignment = False
        Me.RECAP_CADRE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'DetailReport
        '
        Me.DetailReport.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail1})
        Me.DetailReport.Level = 0
        Me.DetailReport.Name = "DetailReport"
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DT_LIBELLE, Me.DT_MONTANT_TRANSACTION, Me.DT_MOTIF_NOM_PAIEMENT, Me.DT_DESTINATAIRE, Me.DT_DATE_ECHEANCE, Me.DT_REFERENCE, Me.DT_DATE_VALIDATION})
        Me.Detail1.Height = 36
        Me.Detail1.KeepTogether = True
        Me.Detail1.Name = "Detail1"
        Me.Detail1.Visible = False
        '
        'DT_LIBELLE
        '
        Me.DT_LIBELLE.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_LIBELLE.Location = New System.Drawing.Point(440, 0)
        Me.DT_LIBELLE.Name = "DT_LIBELLE"
        Me.DT_LIBELLE.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_LIBELLE.Size = New System.Drawing.Size(144, 10)
        Me.DT_LIBELLE.StylePriority.UseFont = False
        Me.DT_LIBELLE.Text = "DT_LIBELLE"
        '
        'DT_MONTANT_TRANSACTION
        '
        Me.DT_MONTANT_TRANSACTION.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_MONTANT_TRANSACTION.Location = New System.Drawing.Point(350, 0)
        Me.DT_MONTANT_TRANSACTION.Name = "DT_MONTANT_TRANSACTION"
        Me.DT_MONTANT_TRANSACTION.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_MONTANT_TRANSACTION.Size = New System.Drawing.Size(80, 10)
        Me.DT_MONTANT_TRANSACTION.StylePriority.UseFont = False
        Me.DT_MONTANT_TRANSACTION.StylePriority.UseTextAlignment = False
        Me.DT_MONTANT_TRANSACTION.Text = "DT_MONTANT_TRANSACTION"
        Me.DT_MONTANT_TRANSACTION.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'DT_MOTIF_NOM_PAIEMENT
        '
        Me.DT_MOTIF_NOM_PAIEMENT.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_MOTIF_NOM_PAIEMENT.Location = New System.Drawing.Point(9, 12)
        Me.DT_MOTIF_NOM_PAIEMENT.Name = "DT_MOTIF_NOM_PAIEMENT"
        Me.DT_MOTIF_NOM_PAIEMENT.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_MOTIF_NOM_PAIEMENT.Size = New System.Drawing.Size(120, 10)
        Me.DT_MOTIF_NOM_PAIEMENT.StylePriority.UseFont = False
        Me.DT_MOTIF_NOM_PAIEMENT.Text = "DT_MOTIF_NOM_PAIEMENT"
        '
        'DT_DESTINATAIRE
        '
        Me.DT_DESTINATAIRE.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_DESTINATAIRE.Location = New System.Drawing.Point(9, 0)
        Me.DT_DESTINATAIRE.Name = "DT_DESTINATAIRE"
        Me.DT_DESTINATAIRE.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_DESTINATAIRE.Size = New System.Drawing.Size(143, 10)
        Me.DT_DESTINATAIRE.StylePriority.UseFont = False
        Me.DT_DESTINATAIRE.Text = "DT_DESTINATAIRE"
        '
        'DT_DATE_ECHEANCE
        '
        Me.DT_DATE_ECHEANCE.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_DATE_ECHEANCE.Location = New System.Drawing.Point(179, 0)
        Me.DT_DATE_ECHEANCE.Name = "DT_DATE_ECHEANCE"
        Me.DT_DATE_ECHEANCE.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_DATE_ECHEANCE.Size = New System.Drawing.Size(60, 10)
        Me.DT_DATE_ECHEANCE.StylePriority.UseFont = False
        Me.DT_DATE_ECHEANCE.Text = "DT_DATE_ECHEANCE"
        '
        'DT_REFERENCE
        '
        Me.DT_REFERENCE.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_REFERENCE.Location = New System.Drawing.Point(580, 0)
        Me.DT_REFERENCE.Name = "DT_REFERENCE"
        Me.DT_REFERENCE.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_REFERENCE.Size = New System.Drawing.Size(75, 10)
        Me.DT_REFERENCE.StylePriority.UseFont = False
        Me.DT_REFERENCE.Text = "DT_REFERENCE"
        '
        'DT_DATE_VALIDATION
        '
        Me.DT_DATE_VALIDATION.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_DATE_VALIDATION.Location = New System.Drawing.Point(249, 0)
        Me.DT_DATE_VALIDATION.Name = "DT_DATE_VALIDATION"
        Me.DT_DATE_VALIDATION.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_DATE_VALIDATION.Size = New System.Drawing.Size(60, 10)
        Me.DT_DATE_VALIDATION.StylePriority.UseFont = False
        Me.DT_DATE_VALIDATION.Text = "DT_DATE_VALIDATION"
        '
        'XrCrossBandLine1
        '
        Me.XrCrossBandLine1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandLine1.EndBand = Me.Detail4
        Me.XrCrossBandLine1.EndPoint = New System.Drawing.Point(667, 2)
        Me.XrCrossBandLine1.Name = "XrCrossBandLine1"
        Me.XrCrossBandLine1.StartBand = Me.GroupHeader1
        Me.XrCrossBandLine1.StartPoint = New System.Drawing.Point(667, 41)
        Me.XrCrossBandLine1.Width = 1
        '
        'Detail4
        '
        Me.Detail4.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.RECAP_NB_PRELEVEMENT_REJETE, Me.RECAP_MONTANT_TOTAL, Me.XrLine1, Me.XrLabel_RECAP_NB_Prelevement_Rejete, Me.XrLabelRECAP_TOTAL, Me.RECAP_LBL1, Me.RECAP_CADRE})
        Me.Detail4.Height = 80
        Me.Detail4.Name = "Detail4"
        '
        'XrCrossBandLine2
        '
        Me.XrCrossBandLine2.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandLine2.EndBand = Me.Detail4
        Me.XrCrossBandLine2.EndPoint = New System.Drawing.Point(1, 2)
        Me.XrCrossBandLine2.Name = "XrCrossBandLine2"
        Me.XrCrossBandLine2.StartBand = Me.GroupHeader1
        Me.XrCrossBandLine2.StartPoint = New System.Drawing.Point(1, 41)
        Me.XrCrossBandLine2.Width = 1
        '
        'XrPageBreak1
        '
        Me.XrPageBreak1.Location = New System.Drawing.Point(0, 0)
        Me.XrPageBreak1.Name = "XrPageBreak1"
        '
        'DetailReport3
        '
        Me.DetailReport3.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail4})
        Me.DetailReport3.Level = 1
        Me.DetailReport3.Name = "DetailReport3"
        '
        'DetailReport1
        '
        Me.DetailReport1.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail2})
        Me.DetailReport1.Level = 2
        Me.DetailReport1.Name = "DetailReport1"
        '
        'Detail2
        '
        Me.Detail2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageBreak1})
        Me.Detail2.Height = 2
        Me.Detail2.Name = "Detail2"
        '
        'XR_REL_InfosComplementaires_ImpayeTeleReglement
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.PageFooter, Me.GroupHeader1, Me.DetailReport, Me.DetailReport3, Me.DetailReport1})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandLine1, Me.XrCrossBandLine2})
        Me.Margins = New System.Drawing.Printing.Margins(100, 58, 100, 100)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.SnapToGrid = False
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents Box2 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PH_NOM_FICHIER As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PH_DATE_RECEPTION As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeader1 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents Box3 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents XRLabelEcheance As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XRLabelDestinataire As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text26 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PH_DATE_REJET_PRELEVEMENT As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelEmetteur As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PH_EMETTEUR As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelDomiciliationBancaire As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PH_DOMICILIATION_BANCAIRE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelLibelle As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelReference As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelMontant As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLine4 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents XrLine1 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents DetailReport As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail1 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrCrossBandLine1 As DevExpress.XtraReports.UI.XRCrossBandLine
    Friend WithEvents XrCrossBandLine2 As DevExpress.XtraReports.UI.XRCrossBandLine
    Friend WithEvents DT_DATE_ECHEANCE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_LIBELLE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_MONTANT_TRANSACTION As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_DESTINATAIRE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RECAP_LBL1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel_RECAP_NB_Prelevement_Rejete As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelRECAP_TOTAL As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RECAP_NB_PRELEVEMENT_REJETE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RECAP_MONTANT_TOTAL As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RECAP_CADRE As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents DT_REFERENCE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageBreak1 As DevExpress.XtraReports.UI.XRPageBreak
    Friend WithEvents DetailReport3 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail4 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrLine2 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents DetailReport1 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail2 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrLabelMotifNonPaiement As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_MOTIF_NOM_PAIEMENT As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelValidation As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_DATE_VALIDATION As DevExpress.XtraReports.UI.XRLabel
End Class
