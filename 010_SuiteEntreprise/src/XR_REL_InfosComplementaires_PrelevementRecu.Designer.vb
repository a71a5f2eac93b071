<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_REL_InfosComplementaires_PrelevementRecu
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Web Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Web Form Designer
    'It can be modified using the Web Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.Text16 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel
        Me.PH_NOM_FICHIER = New DevExpress.XtraReports.UI.XRLabel
        Me.PH_DATE_RECEPTION = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel13 = New DevExpress.XtraReports.UI.XRLabel
        Me.PH_DATE_REJET_PRELEVEMENT = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDestinataire = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDestinataire_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabelDomiciliationBancaire = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDomBancaireDestinataire_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.Text26 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLine2 = New DevExpress.XtraReports.UI.XRLine
        Me.GroupHeader1 = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblEmetteur = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabelLibelle1 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabelLibelle2 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabelMontant = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDomBancaireEmetteur = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabelLibelleAbreviatif = New DevExpress.XtraReports.UI.XRLabel
        Me.RECAP_NB_PRELEVEMENT_REJETE = New DevExpress.XtraReports.UI.XRLabel
        Me.RECAP_LBL1 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel_RECAP_NB_Prelevement_Recu = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabelRECAP_TOTAL = New DevExpress.XtraReports.UI.XRLabel
        Me.RECAP_MONTANT_TOTAL = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReport = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail1 = New DevExpress.XtraReports.UI.DetailBand
        Me.DT_LIBELLE_1 = New DevExpress.XtraReports.UI.XRLabel
        Me.DT_MONTANT_TRANSACTION = New DevExpress.XtraReports.UI.XRLabel
        Me.DT_LIBELLE_ABREVIATIF = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEmetteur_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDomBancaireEmetteur_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.DT_LIBELLE_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.Detail4 = New DevExpress.XtraReports.UI.DetailBand
        Me.XrPageBreak1 = New DevExpress.XtraReports.UI.XRPageBreak
        Me.DetailReport3 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailReport1 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail2 = New DevExpress.XtraReports.UI.DetailBand
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox2 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox3 = New DevExpress.XtraReports.UI.XRCrossBandBox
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
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageInfo1, Me.lblDate, Me.Text16, Me.XrLabel1, Me.PH_NOM_FICHIER, Me.PH_DATE_RECEPTION, Me.XrLabel13, Me.PH_DATE_REJET_PRELEVEMENT, Me.lblDestinataire, Me.lblDestinataire_Value, Me.XrLabelDomiciliationBancaire, Me.lblDomBancaireDestinataire_Value})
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
        Me.Text16.BackColor = System.Drawing.Color.LightGray
        Me.Text16.BorderColor = System.Drawing.Color.Black
        Me.Text16.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Text16.CanGrow = False
        Me.Text16.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Text16.ForeColor = System.Drawing.Color.Black
        Me.Text16.Location = New System.Drawing.Point(0, 24)
        Me.Text16.Name = "Text16"
        Me.Text16.Size = New System.Drawing.Size(667, 25)
        Me.Text16.StylePriority.UseBackColor = False
        Me.Text16.StylePriority.UseBorders = False
        Me.Text16.StylePriority.UseTextAlignment = False
        Me.Text16.Text = "Prélèvements reçus"
        Me.Text16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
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
        'lblDestinataire
        '
        Me.lblDestinataire.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDestinataire.Location = New System.Drawing.Point(0, 150)
        Me.lblDestinataire.Name = "lblDestinataire"
        Me.lblDestinataire.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDestinataire.Size = New System.Drawing.Size(92, 17)
        Me.lblDestinataire.StylePriority.UseFont = False
        Me.lblDestinataire.Text = "Destinataire :"
        '
        'lblDestinataire_Value
        '
        Me.lblDestinataire_Value.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDestinataire_Value.Location = New System.Drawing.Point(150, 150)
        Me.lblDestinataire_Value.Name = "lblDestinataire_Value"
        Me.lblDestinataire_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDestinataire_Value.Size = New System.Drawing.Size(507, 17)
        Me.lblDestinataire_Value.StylePriority.UseFont = False
        Me.lblDestinataire_Value.Text = "DESTINATAIRE"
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
        'lblDomBancaireDestinataire_Value
        '
        Me.lblDomBancaireDestinataire_Value.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDomBancaireDestinataire_Value.Location = New System.Drawing.Point(150, 175)
        Me.lblDomBancaireDestinataire_Value.Name = "lblDomBancaireDestinataire_Value"
        Me.lblDomBancaireDestinataire_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDomBancaireDestinataire_Value.Size = New System.Drawing.Size(506, 17)
        Me.lblDomBancaireDestinataire_Value.StylePriority.UseFont = False
        Me.lblDomBancaireDestinataire_Value.Text = "DOMICILIATION_BANCAIRE"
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
        Me.XrLine2.Location = New System.Drawing.Point(1, 0)
        Me.XrLine2.Name = "XrLine2"
        Me.XrLine2.Size = New System.Drawing.Size(667, 2)
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblEmetteur, Me.XrLabelLibelle1, Me.XrLabelLibelle2, Me.XrLabelMontant, Me.lblDomBancaireEmetteur, Me.XrLabelLibelleAbreviatif})
        Me.GroupHeader1.Height = 46
        Me.GroupHeader1.Name = "GroupHeader1"
        Me.GroupHeader1.RepeatEveryPage = True
        '
        'lblEmetteur
        '
        Me.lblEmetteur.BackColor = System.Drawing.Color.Transparent
        Me.lblEmetteur.BorderColor = System.Drawing.Color.Black
        Me.lblEmetteur.CanGrow = False
        Me.lblEmetteur.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.lblEmetteur.ForeColor = System.Drawing.Color.Black
        Me.lblEmetteur.Location = New System.Drawing.Point(9, 7)
        Me.lblEmetteur.Name = "lblEmetteur"
        Me.lblEmetteur.Size = New System.Drawing.Size(53, 10)
        Me.lblEmetteur.StylePriority.UseBackColor = False
        Me.lblEmetteur.StylePriority.UseFont = False
        Me.lblEmetteur.StylePriority.UseTextAlignment = False
        Me.lblEmetteur.Text = "Emetteur"
        Me.lblEmetteur.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabelLibelle1
        '
        Me.XrLabelLibelle1.BackColor = System.Drawing.Color.Transparent
        Me.XrLabelLibelle1.BorderColor = System.Drawing.Color.Black
        Me.XrLabelLibelle1.CanGrow = False
        Me.XrLabelLibelle1.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabelLibelle1.ForeColor = System.Drawing.Color.Black
        Me.XrLabelLibelle1.Location = New System.Drawing.Point(360, 7)
        Me.XrLabelLibelle1.Name = "XrLabelLibelle1"
        Me.XrLabelLibelle1.Size = New System.Drawing.Size(42, 10)
        Me.XrLabelLibelle1.StylePriority.UseBackColor = False
        Me.XrLabelLibelle1.StylePriority.UseFont = False
        Me.XrLabelLibelle1.StylePriority.UseTextAlignment = False
        Me.XrLabelLibelle1.Text = "Libellé 1"
        Me.XrLabelLibelle1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabelLibelle2
        '
        Me.XrLabelLibelle2.BackColor = System.Drawing.Color.Transparent
        Me.XrLabelLibelle2.BorderColor = System.Drawing.Color.Black
        Me.XrLabelLibelle2.CanGrow = False
        Me.XrLabelLibelle2.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabelLibelle2.ForeColor = System.Drawing.Color.Black
        Me.XrLabelLibelle2.Location = New System.Drawing.Point(484, 7)
        Me.XrLabelLibelle2.Name = "XrLabelLibelle2"
        Me.XrLabelLibelle2.Size = New System.Drawing.Size(41, 10)
        Me.XrLabelLibelle2.StylePriority.UseBackColor = False
        Me.XrLabelLibelle2.StylePriority.UseFont = False
        Me.XrLabelLibelle2.StylePriority.UseTextAlignment = False
        Me.XrLabelLibelle2.Text = "Libellé 2"
        Me.XrLabelLibelle2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabelMontant
        '
        Me.XrLabelMontant.BackColor = System.Drawing.Color.Transparent
        Me.XrLabelMontant.BorderColor = System.Drawing.Color.Black
        Me.XrLabelMontant.CanGrow = False
        Me.XrLabelMontant.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabelMontant.ForeColor = System.Drawing.Color.Black
        Me.XrLabelMontant.Location = New System.Drawing.Point(602, 7)
        Me.XrLabelMontant.Name = "XrLabelMontant"
        Me.XrLabelMontant.Size = New System.Drawing.Size(60, 10)
        Me.XrLabelMontant.StylePriority.UseBackColor = False
        Me.XrLabelMontant.StylePriority.UseFont = False
        Me.XrLabelMontant.StylePriority.UseTextAlignment = False
        Me.XrLabelMontant.Text = "Montant"
        Me.XrLabelMontant.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblDomBancaireEmetteur
        '
        Me.lblDomBancaireEmetteur.BackColor = System.Drawing.Color.Transparent
        Me.lblDomBancaireEmetteur.BorderColor = System.Drawing.Color.Black
        Me.lblDomBancaireEmetteur.CanGrow = False
        Me.lblDomBancaireEmetteur.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.lblDomBancaireEmetteur.ForeColor = System.Drawing.Color.Black
        Me.lblDomBancaireEmetteur.Location = New System.Drawing.Point(120, 7)
        Me.lblDomBancaireEmetteur.Name = "lblDomBancaireEmetteur"
        Me.lblDomBancaireEmetteur.Size = New System.Drawing.Size(59, 10)
        Me.lblDomBancaireEmetteur.StylePriority.UseBackColor = False
        Me.lblDomBancaireEmetteur.StylePriority.UseFont = False
        Me.lblDomBancaireEmetteur.StylePriority.UseTextAlignment = False
        Me.lblDomBancaireEmetteur.Text = "RIB"
        Me.lblDomBancaireEmetteur.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabelLibelleAbreviatif
        '
        Me.XrLabelLibelleAbreviatif.BackColor = System.Drawing.Color.Transparent
        Me.XrLabelLibelleAbreviatif.BorderColor = System.Drawing.Color.Black
        Me.XrLabelLibelleAbreviatif.CanGrow = False
        Me.XrLabelLibelleAbreviatif.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabelLibelleAbreviatif.ForeColor = System.Drawing.Color.Black
        Me.XrLabelLibelleAbreviatif.Location = New System.Drawing.Point(268, 7)
        Me.XrLabelLibelleAbreviatif.Name = "XrLabelLibelleAbreviatif"
        Me.XrLabelLibelleAbreviatif.Size = New System.Drawing.Size(76, 10)
        Me.XrLabelLibelleAbreviatif.StylePriority.UseBackColor = False
        Me.XrLabelLibelleAbreviatif.StylePriority.UseFont = False
        Me.XrLabelLibelleAbreviatif.StylePriority.UseTextAlignment = False
        Me.XrLabelLibelleAbreviatif.Text = "Libellé abréviatif"
        Me.XrLabelLibelleAbreviatif.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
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
        'XrLabel_RECAP_NB_Prelevement_Recu
        '
        Me.XrLabel_RECAP_NB_Prelevement_Recu.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabel_RECAP_NB_Prelevement_Recu.Location = New System.Drawing.Point(166, 28)
        Me.XrLabel_RECAP_NB_Prelevement_Recu.Name = "XrLabel_RECAP_NB_Prelevement_Recu"
        Me.XrLabel_RECAP_NB_Prelevement_Recu.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel_RECAP_NB_Prelevement_Recu.Size = New System.Drawing.Size(138, 19)
        Me.XrLabel_RECAP_NB_Prelevement_Recu.StylePriority.UseFont = False
        Me.XrLabel_RECAP_NB_Prelevement_Recu.Text = "Nb de prélèvements reçus :"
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
        'DetailReport
        '
        Me.DetailReport.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail1})
        Me.DetailReport.Level = 0
        Me.DetailReport.Name = "DetailReport"
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DT_LIBELLE_1, Me.DT_MONTANT_TRANSACTION, Me.DT_LIBELLE_ABREVIATIF, Me.lblEmetteur_Value, Me.lblDomBancaireEmetteur_Value, Me.DT_LIBELLE_2})
        Me.Detail1.Height = 36
        Me.Detail1.KeepTogether = True
        Me.Detail1.Name = "Detail1"
        Me.Detail1.Visible = False
        '
        'DT_LIBELLE_1
        '
        Me.DT_LIBELLE_1.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_LIBELLE_1.Location = New System.Drawing.Point(360, 0)
        Me.DT_LIBELLE_1.Name = "DT_LIBELLE_1"
        Me.DT_LIBELLE_1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_LIBELLE_1.Size = New System.Drawing.Size(118, 20)
        Me.DT_LIBELLE_1.StylePriority.UseFont = False
        Me.DT_LIBELLE_1.Text = "DT_LIBELLE_1"
        '
        'DT_MONTANT_TRANSACTION
        '
        Me.DT_MONTANT_TRANSACTION.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_MONTANT_TRANSACTION.Location = New System.Drawing.Point(552, 0)
        Me.DT_MONTANT_TRANSACTION.Name = "DT_MONTANT_TRANSACTION"
        Me.DT_MONTANT_TRANSACTION.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_MONTANT_TRANSACTION.Size = New System.Drawing.Size(110, 10)
        Me.DT_MONTANT_TRANSACTION.StylePriority.UseFont = False
        Me.DT_MONTANT_TRANSACTION.StylePriority.UseTextAlignment = False
        Me.DT_MONTANT_TRANSACTION.Text = "DT_MONTANT_TRANSACTION"
        Me.DT_MONTANT_TRANSACTION.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'DT_LIBELLE_ABREVIATIF
        '
        Me.DT_LIBELLE_ABREVIATIF.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_LIBELLE_ABREVIATIF.Location = New System.Drawing.Point(270, 0)
        Me.DT_LIBELLE_ABREVIATIF.Name = "DT_LIBELLE_ABREVIATIF"
        Me.DT_LIBELLE_ABREVIATIF.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_LIBELLE_ABREVIATIF.Size = New System.Drawing.Size(80, 10)
        Me.DT_LIBELLE_ABREVIATIF.StylePriority.UseFont = False
        Me.DT_LIBELLE_ABREVIATIF.Text = "DT_LIBELLE_ABREVIATIF"
        '
        'lblEmetteur_Value
        '
        Me.lblEmetteur_Value.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.lblEmetteur_Value.Location = New System.Drawing.Point(6, 0)
        Me.lblEmetteur_Value.Name = "lblEmetteur_Value"
        Me.lblEmetteur_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblEmetteur_Value.Size = New System.Drawing.Size(104, 10)
        Me.lblEmetteur_Value.StylePriority.UseFont = False
        Me.lblEmetteur_Value.Text = "lblEmetteur_Value"
        '
        'lblDomBancaireEmetteur_Value
        '
        Me.lblDomBancaireEmetteur_Value.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.lblDomBancaireEmetteur_Value.Location = New System.Drawing.Point(120, 0)
        Me.lblDomBancaireEmetteur_Value.Name = "lblDomBancaireEmetteur_Value"
        Me.lblDomBancaireEmetteur_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDomBancaireEmetteur_Value.Size = New System.Drawing.Size(150, 10)
        Me.lblDomBancaireEmetteur_Value.StylePriority.UseFont = False
        Me.lblDomBancaireEmetteur_Value.Text = "lblDomBancaireEmetteur_Value"
        '
        'DT_LIBELLE_2
        '
        Me.DT_LIBELLE_2.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_LIBELLE_2.Location = New System.Drawing.Point(484, 0)
        Me.DT_LIBELLE_2.Name = "DT_LIBELLE_2"
        Me.DT_LIBELLE_2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_LIBELLE_2.Size = New System.Drawing.Size(54, 20)
        Me.DT_LIBELLE_2.StylePriority.UseFont = False
        Me.DT_LIBELLE_2.Text = "DT_LIBELLE_2"
        '
        'Detail4
        '
        Me.Detail4.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.RECAP_NB_PRELEVEMENT_REJETE, Me.RECAP_MONTANT_TOTAL, Me.XrLabel_RECAP_NB_Prelevement_Recu, Me.XrLabelRECAP_TOTAL, Me.RECAP_LBL1})
        Me.Detail4.Height = 80
        Me.Detail4.Name = "Detail4"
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
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 25)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.GroupHeader1
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 0)
        Me.XrCrossBandBox1.Width = 667
        '
        'XrCrossBandBox2
        '
        Me.XrCrossBandBox2.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox2.BorderWidth = 1
        Me.XrCrossBandBox2.EndBand = Me.Detail4
        Me.XrCrossBandBox2.EndPoint = New System.Drawing.Point(0, 8)
        Me.XrCrossBandBox2.Name = "XrCrossBandBox2"
        Me.XrCrossBandBox2.StartBand = Me.GroupHeader1
        Me.XrCrossBandBox2.StartPoint = New System.Drawing.Point(0, 33)
        Me.XrCrossBandBox2.Width = 667
        '
        'XrCrossBandBox3
        '
        Me.XrCrossBandBox3.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox3.BorderWidth = 1
        Me.XrCrossBandBox3.EndBand = Me.Detail4
        Me.XrCrossBandBox3.EndPoint = New System.Drawing.Point(0, 75)
        Me.XrCrossBandBox3.Name = "XrCrossBandBox3"
        Me.XrCrossBandBox3.StartBand = Me.Detail4
        Me.XrCrossBandBox3.StartPoint = New System.Drawing.Point(0, 17)
        Me.XrCrossBandBox3.Width = 667
        '
        'XR_REL_InfosComplementaires_PrelevementRecu
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.PageFooter, Me.GroupHeader1, Me.DetailReport, Me.DetailReport3, Me.DetailReport1})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1, Me.XrCrossBandBox2, Me.XrCrossBandBox3})
        Me.Margins = New System.Drawing.Printing.Margins(100, 56, 100, 100)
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
    Friend WithEvents lblEmetteur As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text26 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PH_DATE_REJET_PRELEVEMENT As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDestinataire As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDestinataire_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelDomiciliationBancaire As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDomBancaireDestinataire_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelLibelle1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelLibelle2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelMontant As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailReport As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail1 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DT_LIBELLE_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_MONTANT_TRANSACTION As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_LIBELLE_ABREVIATIF As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEmetteur_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RECAP_LBL1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel_RECAP_NB_Prelevement_Recu As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelRECAP_TOTAL As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RECAP_NB_PRELEVEMENT_REJETE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RECAP_MONTANT_TOTAL As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDomBancaireEmetteur As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelLibelleAbreviatif As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDomBancaireEmetteur_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_LIBELLE_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageBreak1 As DevExpress.XtraReports.UI.XRPageBreak
    Friend WithEvents DetailReport3 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail4 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrLine2 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents DetailReport1 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail2 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox2 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox3 As DevExpress.XtraReports.UI.XRCrossBandBox
End Class
