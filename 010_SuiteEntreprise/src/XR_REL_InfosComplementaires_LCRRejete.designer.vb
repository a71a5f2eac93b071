<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_REL_InfosComplementaires_LCRRejete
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
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel
        Me.PH_NOM_FICHIER = New DevExpress.XtraReports.UI.XRLabel
        Me.PH_DATE_RECEPTION = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel13 = New DevExpress.XtraReports.UI.XRLabel
        Me.PH_DATE_REJET_PRELEVEMENT = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabelTireur = New DevExpress.XtraReports.UI.XRLabel
        Me.PH_TIREUR = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabelDomiciliationBancaire = New DevExpress.XtraReports.UI.XRLabel
        Me.PH_DOMICILIATION_BANCAIRE = New DevExpress.XtraReports.UI.XRLabel
        Me.Text16 = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.Text26 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLine2 = New DevExpress.XtraReports.UI.XRLine
        Me.GroupHeader1 = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XRLabelEcheance = New DevExpress.XtraReports.UI.XRLabel
        Me.XRLabelTire = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabelReferenceTireur = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabelMontant = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLine4 = New DevExpress.XtraReports.UI.XRLine
        Me.XrLabelMotifNonPaiement = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabelAcceptation = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabelRefTire = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabelCreation = New DevExpress.XtraReports.UI.XRLabel
        Me.RECAP_NB_PRELEVEMENT_REJETE = New DevExpress.XtraReports.UI.XRLabel
        Me.RECAP_LBL1 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel_RECAP_NB_LCR_Rejete = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabelRECAP_TOTAL = New DevExpress.XtraReports.UI.XRLabel
        Me.RECAP_MONTANT_TOTAL = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLine1 = New DevExpress.XtraReports.UI.XRLine
        Me.RECAP_CADRE = New DevExpress.XtraReports.UI.XRControl
        Me.DetailReport = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail1 = New DevExpress.XtraReports.UI.DetailBand
        Me.DT_MONTANT_TRANSACTION = New DevExpress.XtraReports.UI.XRLabel
        Me.DT_MOTIF_NOM_PAIEMENT = New DevExpress.XtraReports.UI.XRLabel
        Me.DT_TIRE = New DevExpress.XtraReports.UI.XRLabel
        Me.DT_DATE_ECHEANCE = New DevExpress.XtraReports.UI.XRLabel
        Me.DT_REFERENCE_TIREUR = New DevExpress.XtraReports.UI.XRLabel
        Me.DT_ACCEPTATION = New DevExpress.XtraReports.UI.XRLabel
        Me.DT_REF_TIRE = New DevExpress.XtraReports.UI.XRLabel
        Me.DT_DATE_CREATION = New DevExpress.XtraReports.UI.XRLabel
        Me.XrCrossBandLine1 = New DevExpress.XtraReports.UI.XRCrossBandLine
        Me.Detail4 = New DevExpress.XtraReports.UI.DetailBand
        Me.XrCrossBandLine2 = New DevExpress.XtraReports.UI.XRCrossBandLine
        Me.XrPageBreak1 = New DevExpress.XtraReports.UI.XRPageBreak
        Me.DetailReport3 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailReport1 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail2 = New DevExpress.XtraReports.UI.DetailBand
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.lblRibTire = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRibTire_Value = New DevExpress.XtraReports.UI.XRLabel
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
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageInfo1, Me.lblDate, Me.XrLabel1, Me.PH_NOM_FICHIER, Me.PH_DATE_RECEPTION, Me.XrLabel13, Me.PH_DATE_REJET_PRELEVEMENT, Me.XrLabelTireur, Me.PH_TIREUR, Me.XrLabelDomiciliationBancaire, Me.PH_DOMICILIATION_BANCAIRE, Me.Text16})
        Me.PageHeader.Height = 215
        Me.PageHeader.Name = "PageHeader"
        Me.PageHeader.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.PageHeader.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrPageInfo1
        '
        Me.XrPageInfo1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.XrPageInfo1.Format = "{0}/{1}"
        Me.XrPageInfo1.Location = New System.Drawing.Point(392, 0)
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
        'XrLabelTireur
        '
        Me.XrLabelTireur.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabelTireur.Location = New System.Drawing.Point(0, 150)
        Me.XrLabelTireur.Name = "XrLabelTireur"
        Me.XrLabelTireur.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabelTireur.Size = New System.Drawing.Size(92, 17)
        Me.XrLabelTireur.StylePriority.UseFont = False
        Me.XrLabelTireur.Text = "Tireur :"
        '
        'PH_TIREUR
        '
        Me.PH_TIREUR.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PH_TIREUR.Location = New System.Drawing.Point(150, 150)
        Me.PH_TIREUR.Name = "PH_TIREUR"
        Me.PH_TIREUR.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.PH_TIREUR.Size = New System.Drawing.Size(507, 17)
        Me.PH_TIREUR.StylePriority.UseFont = False
        Me.PH_TIREUR.Text = "TIREUR"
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
        'Text16
        '
        Me.Text16.BackColor = System.Drawing.Color.LightGray
        Me.Text16.BorderColor = System.Drawing.Color.Black
        Me.Text16.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.Text16.CanGrow = False
        Me.Text16.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Text16.ForeColor = System.Drawing.Color.Black
        Me.Text16.Location = New System.Drawing.Point(0, 25)
        Me.Text16.Name = "Text16"
        Me.Text16.Size = New System.Drawing.Size(725, 25)
        Me.Text16.StylePriority.UseBackColor = False
        Me.Text16.StylePriority.UseBorders = False
        Me.Text16.StylePriority.UseTextAlignment = False
        Me.Text16.Text = "Effets de commerce rejetés"
        Me.Text16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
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
        Me.Text26.Location = New System.Drawing.Point(58, 8)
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
        Me.XrLine2.Size = New System.Drawing.Size(725, 2)
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XRLabelEcheance, Me.XRLabelTire, Me.XrLabelReferenceTireur, Me.XrLabelMontant, Me.XrLine4, Me.XrLabelMotifNonPaiement, Me.XrLabelAcceptation, Me.XrLabelRefTire, Me.XrLabelCreation, Me.lblRibTire})
        Me.GroupHeader1.Height = 60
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
        Me.XRLabelEcheance.Location = New System.Drawing.Point(150, 2)
        Me.XRLabelEcheance.Name = "XRLabelEcheance"
        Me.XRLabelEcheance.Size = New System.Drawing.Size(55, 10)
        Me.XRLabelEcheance.StylePriority.UseBackColor = False
        Me.XRLabelEcheance.StylePriority.UseFont = False
        Me.XRLabelEcheance.StylePriority.UseTextAlignment = False
        Me.XRLabelEcheance.Text = "Echeance"
        Me.XRLabelEcheance.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XRLabelTire
        '
        Me.XRLabelTire.BackColor = System.Drawing.Color.Transparent
        Me.XRLabelTire.BorderColor = System.Drawing.Color.Black
        Me.XRLabelTire.CanGrow = False
        Me.XRLabelTire.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XRLabelTire.ForeColor = System.Drawing.Color.Black
        Me.XRLabelTire.Location = New System.Drawing.Point(9, 2)
        Me.XRLabelTire.Name = "XRLabelTire"
        Me.XRLabelTire.Size = New System.Drawing.Size(134, 10)
        Me.XRLabelTire.StylePriority.UseBackColor = False
        Me.XRLabelTire.StylePriority.UseFont = False
        Me.XRLabelTire.StylePriority.UseTextAlignment = False
        Me.XRLabelTire.Text = "Tiré"
        Me.XRLabelTire.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabelReferenceTireur
        '
        Me.XrLabelReferenceTireur.BackColor = System.Drawing.Color.Transparent
        Me.XrLabelReferenceTireur.BorderColor = System.Drawing.Color.Black
        Me.XrLabelReferenceTireur.CanGrow = False
        Me.XrLabelReferenceTireur.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabelReferenceTireur.ForeColor = System.Drawing.Color.Black
        Me.XrLabelReferenceTireur.Location = New System.Drawing.Point(523, 17)
        Me.XrLabelReferenceTireur.Name = "XrLabelReferenceTireur"
        Me.XrLabelReferenceTireur.Size = New System.Drawing.Size(62, 10)
        Me.XrLabelReferenceTireur.StylePriority.UseBackColor = False
        Me.XrLabelReferenceTireur.StylePriority.UseFont = False
        Me.XrLabelReferenceTireur.StylePriority.UseTextAlignment = False
        Me.XrLabelReferenceTireur.Text = "Référence Tireur"
        Me.XrLabelReferenceTireur.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabelMontant
        '
        Me.XrLabelMontant.BackColor = System.Drawing.Color.Transparent
        Me.XrLabelMontant.BorderColor = System.Drawing.Color.Black
        Me.XrLabelMontant.CanGrow = False
        Me.XrLabelMontant.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabelMontant.ForeColor = System.Drawing.Color.Black
        Me.XrLabelMontant.Location = New System.Drawing.Point(453, 2)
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
        Me.XrLine4.Location = New System.Drawing.Point(1, 40)
        Me.XrLine4.Name = "XrLine4"
        Me.XrLine4.Size = New System.Drawing.Size(724, 2)
        '
        'XrLabelMotifNonPaiement
        '
        Me.XrLabelMotifNonPaiement.BackColor = System.Drawing.Color.Transparent
        Me.XrLabelMotifNonPaiement.BorderColor = System.Drawing.Color.Black
        Me.XrLabelMotifNonPaiement.CanGrow = False
        Me.XrLabelMotifNonPaiement.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabelMotifNonPaiement.ForeColor = System.Drawing.Color.Black
        Me.XrLabelMotifNonPaiement.Location = New System.Drawing.Point(605, 2)
        Me.XrLabelMotifNonPaiement.Name = "XrLabelMotifNonPaiement"
        Me.XrLabelMotifNonPaiement.Size = New System.Drawing.Size(111, 10)
        Me.XrLabelMotifNonPaiement.StylePriority.UseBackColor = False
        Me.XrLabelMotifNonPaiement.StylePriority.UseFont = False
        Me.XrLabelMotifNonPaiement.StylePriority.UseTextAlignment = False
        Me.XrLabelMotifNonPaiement.Text = "Motif de non-paiement"
        Me.XrLabelMotifNonPaiement.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabelAcceptation
        '
        Me.XrLabelAcceptation.BackColor = System.Drawing.Color.Transparent
        Me.XrLabelAcceptation.BorderColor = System.Drawing.Color.Black
        Me.XrLabelAcceptation.CanGrow = False
        Me.XrLabelAcceptation.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabelAcceptation.ForeColor = System.Drawing.Color.Black
        Me.XrLabelAcceptation.Location = New System.Drawing.Point(523, 2)
        Me.XrLabelAcceptation.Name = "XrLabelAcceptation"
        Me.XrLabelAcceptation.Size = New System.Drawing.Size(62, 10)
        Me.XrLabelAcceptation.StylePriority.UseBackColor = False
        Me.XrLabelAcceptation.StylePriority.UseFont = False
        Me.XrLabelAcceptation.StylePriority.UseTextAlignment = False
        Me.XrLabelAcceptation.Text = "Acceptation"
        Me.XrLabelAcceptation.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabelRefTire
        '
        Me.XrLabelRefTire.BackColor = System.Drawing.Color.Transparent
        Me.XrLabelRefTire.BorderColor = System.Drawing.Color.Black
        Me.XrLabelRefTire.CanGrow = False
        Me.XrLabelRefTire.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabelRefTire.ForeColor = System.Drawing.Color.Black
        Me.XrLabelRefTire.Location = New System.Drawing.Point(9, 17)
        Me.XrLabelRefTire.Name = "XrLabelRefTire"
        Me.XrLabelRefTire.Size = New System.Drawing.Size(134, 10)
        Me.XrLabelRefTire.StylePriority.UseBackColor = False
        Me.XrLabelRefTire.StylePriority.UseFont = False
        Me.XrLabelRefTire.StylePriority.UseTextAlignment = False
        Me.XrLabelRefTire.Text = "Référence Tiré"
        Me.XrLabelRefTire.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabelCreation
        '
        Me.XrLabelCreation.BackColor = System.Drawing.Color.Transparent
        Me.XrLabelCreation.BorderColor = System.Drawing.Color.Black
        Me.XrLabelCreation.CanGrow = False
        Me.XrLabelCreation.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabelCreation.ForeColor = System.Drawing.Color.Black
        Me.XrLabelCreation.Location = New System.Drawing.Point(209, 2)
        Me.XrLabelCreation.Name = "XrLabelCreation"
        Me.XrLabelCreation.Size = New System.Drawing.Size(55, 10)
        Me.XrLabelCreation.StylePriority.UseBackColor = False
        Me.XrLabelCreation.StylePriority.UseFont = False
        Me.XrLabelCreation.StylePriority.UseTextAlignment = False
        Me.XrLabelCreation.Text = "Création"
        Me.XrLabelCreation.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'RECAP_NB_PRELEVEMENT_REJETE
        '
        Me.RECAP_NB_PRELEVEMENT_REJETE.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.RECAP_NB_PRELEVEMENT_REJETE.Location = New System.Drawing.Point(325, 25)
        Me.RECAP_NB_PRELEVEMENT_REJETE.Name = "RECAP_NB_PRELEVEMENT_REJETE"
        Me.RECAP_NB_PRELEVEMENT_REJETE.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.RECAP_NB_PRELEVEMENT_REJETE.Size = New System.Drawing.Size(334, 19)
        Me.RECAP_NB_PRELEVEMENT_REJETE.StylePriority.UseFont = False
        Me.RECAP_NB_PRELEVEMENT_REJETE.Text = "RECAP_NB_PRELEVEMENT_REJETE"
        '
        'RECAP_LBL1
        '
        Me.RECAP_LBL1.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RECAP_LBL1.Location = New System.Drawing.Point(42, 25)
        Me.RECAP_LBL1.Name = "RECAP_LBL1"
        Me.RECAP_LBL1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.RECAP_LBL1.Size = New System.Drawing.Size(74, 19)
        Me.RECAP_LBL1.StylePriority.UseFont = False
        Me.RECAP_LBL1.Text = "Récapitulatif "
        '
        'XrLabel_RECAP_NB_LCR_Rejete
        '
        Me.XrLabel_RECAP_NB_LCR_Rejete.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabel_RECAP_NB_LCR_Rejete.Location = New System.Drawing.Point(175, 25)
        Me.XrLabel_RECAP_NB_LCR_Rejete.Name = "XrLabel_RECAP_NB_LCR_Rejete"
        Me.XrLabel_RECAP_NB_LCR_Rejete.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel_RECAP_NB_LCR_Rejete.Size = New System.Drawing.Size(138, 19)
        Me.XrLabel_RECAP_NB_LCR_Rejete.StylePriority.UseFont = False
        Me.XrLabel_RECAP_NB_LCR_Rejete.Text = "Nb d'effets de commerce rejetés :"
        '
        'XrLabelRECAP_TOTAL
        '
        Me.XrLabelRECAP_TOTAL.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabelRECAP_TOTAL.Location = New System.Drawing.Point(175, 50)
        Me.XrLabelRECAP_TOTAL.Name = "XrLabelRECAP_TOTAL"
        Me.XrLabelRECAP_TOTAL.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabelRECAP_TOTAL.Size = New System.Drawing.Size(91, 19)
        Me.XrLabelRECAP_TOTAL.StylePriority.UseFont = False
        Me.XrLabelRECAP_TOTAL.Text = "Montant total :"
        '
        'RECAP_MONTANT_TOTAL
        '
        Me.RECAP_MONTANT_TOTAL.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.RECAP_MONTANT_TOTAL.Location = New System.Drawing.Point(325, 50)
        Me.RECAP_MONTANT_TOTAL.Name = "RECAP_MONTANT_TOTAL"
        Me.RECAP_MONTANT_TOTAL.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.RECAP_MONTANT_TOTAL.Size = New System.Drawing.Size(334, 19)
        Me.RECAP_MONTANT_TOTAL.StylePriority.UseFont = False
        Me.RECAP_MONTANT_TOTAL.Text = "RECAP_MONTANT_TOTAL"
        '
        'XrLine1
        '
        Me.XrLine1.Location = New System.Drawing.Point(1, 3)
        Me.XrLine1.Name = "XrLine1"
        Me.XrLine1.Size = New System.Drawing.Size(724, 2)
        '
        'RECAP_CADRE
        '
        Me.RECAP_CADRE.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RECAP_CADRE.BorderColor = System.Drawing.Color.Black
        Me.RECAP_CADRE.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.RECAP_CADRE.Location = New System.Drawing.Point(0, 20)
        Me.RECAP_CADRE.Name = "RECAP_CADRE"
        Me.RECAP_CADRE.Size = New System.Drawing.Size(725, 53)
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
        Me.Detail1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DT_MONTANT_TRANSACTION, Me.DT_MOTIF_NOM_PAIEMENT, Me.DT_TIRE, Me.DT_DATE_ECHEANCE, Me.DT_REFERENCE_TIREUR, Me.DT_ACCEPTATION, Me.DT_REF_TIRE, Me.DT_DATE_CREATION, Me.lblRibTire_Value})
        Me.Detail1.Height = 36
        Me.Detail1.KeepTogether = True
        Me.Detail1.Name = "Detail1"
        Me.Detail1.Visible = False
        '
        'DT_MONTANT_TRANSACTION
        '
        Me.DT_MONTANT_TRANSACTION.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DT_MONTANT_TRANSACTION.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_MONTANT_TRANSACTION.Location = New System.Drawing.Point(401, 0)
        Me.DT_MONTANT_TRANSACTION.Name = "DT_MONTANT_TRANSACTION"
        Me.DT_MONTANT_TRANSACTION.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_MONTANT_TRANSACTION.Size = New System.Drawing.Size(104, 10)
        Me.DT_MONTANT_TRANSACTION.StylePriority.UseBorders = False
        Me.DT_MONTANT_TRANSACTION.StylePriority.UseFont = False
        Me.DT_MONTANT_TRANSACTION.StylePriority.UseTextAlignment = False
        Me.DT_MONTANT_TRANSACTION.Text = "DT_MONTANT_TRANSACTION"
        Me.DT_MONTANT_TRANSACTION.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'DT_MOTIF_NOM_PAIEMENT
        '
        Me.DT_MOTIF_NOM_PAIEMENT.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_MOTIF_NOM_PAIEMENT.Location = New System.Drawing.Point(596, 0)
        Me.DT_MOTIF_NOM_PAIEMENT.Name = "DT_MOTIF_NOM_PAIEMENT"
        Me.DT_MOTIF_NOM_PAIEMENT.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_MOTIF_NOM_PAIEMENT.Size = New System.Drawing.Size(120, 10)
        Me.DT_MOTIF_NOM_PAIEMENT.StylePriority.UseFont = False
        Me.DT_MOTIF_NOM_PAIEMENT.Text = "DT_MOTIF_NOM_PAIEMENT"
        '
        'DT_TIRE
        '
        Me.DT_TIRE.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_TIRE.Location = New System.Drawing.Point(9, 0)
        Me.DT_TIRE.Name = "DT_TIRE"
        Me.DT_TIRE.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_TIRE.Size = New System.Drawing.Size(143, 10)
        Me.DT_TIRE.StylePriority.UseFont = False
        Me.DT_TIRE.Text = "DT_TIRE"
        '
        'DT_DATE_ECHEANCE
        '
        Me.DT_DATE_ECHEANCE.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_DATE_ECHEANCE.Location = New System.Drawing.Point(150, 0)
        Me.DT_DATE_ECHEANCE.Name = "DT_DATE_ECHEANCE"
        Me.DT_DATE_ECHEANCE.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_DATE_ECHEANCE.Size = New System.Drawing.Size(50, 10)
        Me.DT_DATE_ECHEANCE.StylePriority.UseFont = False
        Me.DT_DATE_ECHEANCE.Text = "DT_DATE_ECHEANCE"
        '
        'DT_REFERENCE_TIREUR
        '
        Me.DT_REFERENCE_TIREUR.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_REFERENCE_TIREUR.Location = New System.Drawing.Point(514, 15)
        Me.DT_REFERENCE_TIREUR.Name = "DT_REFERENCE_TIREUR"
        Me.DT_REFERENCE_TIREUR.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_REFERENCE_TIREUR.Size = New System.Drawing.Size(67, 10)
        Me.DT_REFERENCE_TIREUR.StylePriority.UseFont = False
        Me.DT_REFERENCE_TIREUR.Text = "DT_REFERENCE_TIREUR"
        '
        'DT_ACCEPTATION
        '
        Me.DT_ACCEPTATION.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_ACCEPTATION.Location = New System.Drawing.Point(514, 0)
        Me.DT_ACCEPTATION.Name = "DT_ACCEPTATION"
        Me.DT_ACCEPTATION.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_ACCEPTATION.Size = New System.Drawing.Size(68, 10)
        Me.DT_ACCEPTATION.StylePriority.UseFont = False
        Me.DT_ACCEPTATION.Text = "DT_ACCEPTATION"
        '
        'DT_REF_TIRE
        '
        Me.DT_REF_TIRE.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_REF_TIRE.Location = New System.Drawing.Point(9, 15)
        Me.DT_REF_TIRE.Name = "DT_REF_TIRE"
        Me.DT_REF_TIRE.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_REF_TIRE.Size = New System.Drawing.Size(143, 10)
        Me.DT_REF_TIRE.StylePriority.UseFont = False
        Me.DT_REF_TIRE.Text = "DT_REF_TIRE"
        '
        'DT_DATE_CREATION
        '
        Me.DT_DATE_CREATION.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_DATE_CREATION.Location = New System.Drawing.Point(209, 0)
        Me.DT_DATE_CREATION.Name = "DT_DATE_CREATION"
        Me.DT_DATE_CREATION.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_DATE_CREATION.Size = New System.Drawing.Size(50, 10)
        Me.DT_DATE_CREATION.StylePriority.UseFont = False
        Me.DT_DATE_CREATION.Text = "DT_DATE_CREATION"
        '
        'XrCrossBandLine1
        '
        Me.XrCrossBandLine1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandLine1.EndBand = Me.Detail4
        Me.XrCrossBandLine1.EndPoint = New System.Drawing.Point(724, 5)
        Me.XrCrossBandLine1.Name = "XrCrossBandLine1"
        Me.XrCrossBandLine1.StartBand = Me.GroupHeader1
        Me.XrCrossBandLine1.StartPoint = New System.Drawing.Point(724, 42)
        Me.XrCrossBandLine1.Width = 1
        '
        'Detail4
        '
        Me.Detail4.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.RECAP_NB_PRELEVEMENT_REJETE, Me.RECAP_MONTANT_TOTAL, Me.XrLine1, Me.XrLabel_RECAP_NB_LCR_Rejete, Me.XrLabelRECAP_TOTAL, Me.RECAP_LBL1, Me.RECAP_CADRE})
        Me.Detail4.Height = 80
        Me.Detail4.Name = "Detail4"
        '
        'XrCrossBandLine2
        '
        Me.XrCrossBandLine2.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandLine2.EndBand = Me.Detail4
        Me.XrCrossBandLine2.EndPoint = New System.Drawing.Point(1, 4)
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
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.GroupHeader1
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 33)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.GroupHeader1
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 0)
        Me.XrCrossBandBox1.Width = 725
        '
        'lblRibTire
        '
        Me.lblRibTire.BackColor = System.Drawing.Color.Transparent
        Me.lblRibTire.BorderColor = System.Drawing.Color.Black
        Me.lblRibTire.CanGrow = False
        Me.lblRibTire.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.lblRibTire.ForeColor = System.Drawing.Color.Black
        Me.lblRibTire.Location = New System.Drawing.Point(275, 2)
        Me.lblRibTire.Name = "lblRibTire"
        Me.lblRibTire.Size = New System.Drawing.Size(60, 10)
        Me.lblRibTire.StylePriority.UseBackColor = False
        Me.lblRibTire.StylePriority.UseFont = False
        Me.lblRibTire.StylePriority.UseTextAlignment = False
        Me.lblRibTire.Text = "RIB"
        Me.lblRibTire.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRibTire_Value
        '
        Me.lblRibTire_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblRibTire_Value.BorderColor = System.Drawing.Color.Black
        Me.lblRibTire_Value.CanGrow = False
        Me.lblRibTire_Value.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.lblRibTire_Value.ForeColor = System.Drawing.Color.Black
        Me.lblRibTire_Value.Location = New System.Drawing.Point(275, 0)
        Me.lblRibTire_Value.Name = "lblRibTire_Value"
        Me.lblRibTire_Value.Size = New System.Drawing.Size(125, 10)
        Me.lblRibTire_Value.StylePriority.UseBackColor = False
        Me.lblRibTire_Value.StylePriority.UseFont = False
        Me.lblRibTire_Value.StylePriority.UseTextAlignment = False
        Me.lblRibTire_Value.Text = "RIB"
        Me.lblRibTire_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XR_REL_InfosComplementaires_LCRRejete
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.PageFooter, Me.GroupHeader1, Me.DetailReport, Me.DetailReport3, Me.DetailReport1})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandLine1, Me.XrCrossBandLine2, Me.XrCrossBandBox1})
        Me.Margins = New System.Drawing.Printing.Margins(51, 51, 80, 40)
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
    Friend WithEvents Text16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PH_NOM_FICHIER As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PH_DATE_RECEPTION As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeader1 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents XRLabelEcheance As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XRLabelTire As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text26 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PH_DATE_REJET_PRELEVEMENT As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelTireur As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PH_TIREUR As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelDomiciliationBancaire As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PH_DOMICILIATION_BANCAIRE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelReferenceTireur As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelMontant As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLine4 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents XrLine1 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents DetailReport As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail1 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrCrossBandLine1 As DevExpress.XtraReports.UI.XRCrossBandLine
    Friend WithEvents XrCrossBandLine2 As DevExpress.XtraReports.UI.XRCrossBandLine
    Friend WithEvents DT_DATE_ECHEANCE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_MONTANT_TRANSACTION As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_MOTIF_NOM_PAIEMENT As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_TIRE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RECAP_LBL1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel_RECAP_NB_LCR_Rejete As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelRECAP_TOTAL As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RECAP_NB_PRELEVEMENT_REJETE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RECAP_MONTANT_TOTAL As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RECAP_CADRE As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents XrLabelMotifNonPaiement As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_REFERENCE_TIREUR As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageBreak1 As DevExpress.XtraReports.UI.XRPageBreak
    Friend WithEvents DetailReport3 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail4 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrLine2 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents DetailReport1 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail2 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrLabelAcceptation As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_ACCEPTATION As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelRefTire As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelCreation As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_REF_TIRE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_DATE_CREATION As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents lblRibTire As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRibTire_Value As DevExpress.XtraReports.UI.XRLabel
End Class
