<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_REL_InfosComplementaires_VirementRecu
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
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text16 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.PH_NOM_FICHIER = New DevExpress.XtraReports.UI.XRLabel()
        Me.PH_DATE_RECEPTION = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel13 = New DevExpress.XtraReports.UI.XRLabel()
        Me.PH_DATE_VIREMENT_RECU = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabelEmetteur = New DevExpress.XtraReports.UI.XRLabel()
        Me.PH_EMETTEUR = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabelDomiciliationBancaire = New DevExpress.XtraReports.UI.XRLabel()
        Me.PH_DOMICILIATION_BANCAIRE = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.Text26 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.XRLabelEcheance = New DevExpress.XtraReports.UI.XRLabel()
        Me.XRLabelDonneurOrdre = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabelDom = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabelReference = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabelMontant = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabelLibelle = New DevExpress.XtraReports.UI.XRLabel()
        Me.RECAP_NB_VIREMENT = New DevExpress.XtraReports.UI.XRLabel()
        Me.RECAP_LBL1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel_RECAP_NB_VIREMENT = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabelRECAP_TOTAL = New DevExpress.XtraReports.UI.XRLabel()
        Me.RECAP_MONTANT_TOTAL = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailReport = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.Details = New DevExpress.XtraReports.UI.DetailBand()
        Me.DT_DOM = New DevExpress.XtraReports.UI.XRLabel()
        Me.DT_MONTANT_TRANSACTION = New DevExpress.XtraReports.UI.XRLabel()
        Me.DT_MOTIF_LIBELLE = New DevExpress.XtraReports.UI.XRLabel()
        Me.DT_DONNEUR_ORDRE = New DevExpress.XtraReports.UI.XRLabel()
        Me.DT_DATE_EXECUTION = New DevExpress.XtraReports.UI.XRLabel()
        Me.DT_REFERENCE = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrPageBreak1 = New DevExpress.XtraReports.UI.XRPageBreak()
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox()
        Me.XrCrossBandBox2 = New DevExpress.XtraReports.UI.XRCrossBandBox()
        Me.DetailRecap = New DevExpress.XtraReports.UI.DetailBand()
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.XrCrossBandBox3 = New DevExpress.XtraReports.UI.XRCrossBandBox()
        Me.DetailReportPageBreak = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailPageBreak = New DevExpress.XtraReports.UI.DetailBand()
        Me.DetailReportRecap = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.GroupHeaderEntetes = New DevExpress.XtraReports.UI.GroupHeaderBand()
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
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageInfo1, Me.lblDate, Me.Text16})
        Me.PageHeader.Height = 54
        Me.PageHeader.Name = "PageHeader"
        Me.PageHeader.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.PageHeader.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrPageInfo1
        '
        Me.XrPageInfo1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.XrPageInfo1.Format = "{0}/{1}"
        Me.XrPageInfo1.Location = New System.Drawing.Point(375, 0)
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
        Me.Text16.Location = New System.Drawing.Point(0, 25)
        Me.Text16.Name = "Text16"
        Me.Text16.Size = New System.Drawing.Size(708, 25)
        Me.Text16.StylePriority.UseBackColor = False
        Me.Text16.StylePriority.UseBorders = False
        Me.Text16.StylePriority.UseTextAlignment = False
        Me.Text16.Text = "Virements"
        Me.Text16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel1
        '
        Me.XrLabel1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel1.Location = New System.Drawing.Point(0, 0)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel1.Size = New System.Drawing.Size(92, 17)
        Me.XrLabel1.StylePriority.UseFont = False
        Me.XrLabel1.Text = "Fichier analysé :"
        '
        'PH_NOM_FICHIER
        '
        Me.PH_NOM_FICHIER.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PH_NOM_FICHIER.Location = New System.Drawing.Point(150, 0)
        Me.PH_NOM_FICHIER.Name = "PH_NOM_FICHIER"
        Me.PH_NOM_FICHIER.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.PH_NOM_FICHIER.Size = New System.Drawing.Size(344, 17)
        Me.PH_NOM_FICHIER.StylePriority.UseFont = False
        Me.PH_NOM_FICHIER.Text = "NOM_FICHIER"
        '
        'PH_DATE_RECEPTION
        '
        Me.PH_DATE_RECEPTION.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PH_DATE_RECEPTION.Location = New System.Drawing.Point(150, 17)
        Me.PH_DATE_RECEPTION.Name = "PH_DATE_RECEPTION"
        Me.PH_DATE_RECEPTION.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.PH_DATE_RECEPTION.Size = New System.Drawing.Size(345, 17)
        Me.PH_DATE_RECEPTION.StylePriority.UseFont = False
        Me.PH_DATE_RECEPTION.Text = "DATE_RECEPTION"
        '
        'XrLabel13
        '
        Me.XrLabel13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel13.Location = New System.Drawing.Point(0, 17)
        Me.XrLabel13.Name = "XrLabel13"
        Me.XrLabel13.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel13.Size = New System.Drawing.Size(92, 17)
        Me.XrLabel13.StylePriority.UseFont = False
        Me.XrLabel13.Text = "Reçu le :"
        '
        'PH_DATE_VIREMENT_RECU
        '
        Me.PH_DATE_VIREMENT_RECU.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PH_DATE_VIREMENT_RECU.Location = New System.Drawing.Point(0, 42)
        Me.PH_DATE_VIREMENT_RECU.Name = "PH_DATE_VIREMENT_RECU"
        Me.PH_DATE_VIREMENT_RECU.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.PH_DATE_VIREMENT_RECU.Size = New System.Drawing.Size(323, 17)
        Me.PH_DATE_VIREMENT_RECU.StylePriority.UseFont = False
        Me.PH_DATE_VIREMENT_RECU.Text = "PH_DATE_VIREMENT_RECU"
        '
        'XrLabelEmetteur
        '
        Me.XrLabelEmetteur.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabelEmetteur.Location = New System.Drawing.Point(0, 67)
        Me.XrLabelEmetteur.Name = "XrLabelEmetteur"
        Me.XrLabelEmetteur.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabelEmetteur.Size = New System.Drawing.Size(92, 17)
        Me.XrLabelEmetteur.StylePriority.UseFont = False
        Me.XrLabelEmetteur.Text = "Emetteur :"
        '
        'PH_EMETTEUR
        '
        Me.PH_EMETTEUR.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PH_EMETTEUR.Location = New System.Drawing.Point(150, 67)
        Me.PH_EMETTEUR.Name = "PH_EMETTEUR"
        Me.PH_EMETTEUR.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.PH_EMETTEUR.Size = New System.Drawing.Size(506, 17)
        Me.PH_EMETTEUR.StylePriority.UseFont = False
        Me.PH_EMETTEUR.Text = "EMETTEUR"
        '
        'XrLabelDomiciliationBancaire
        '
        Me.XrLabelDomiciliationBancaire.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabelDomiciliationBancaire.Location = New System.Drawing.Point(0, 92)
        Me.XrLabelDomiciliationBancaire.Name = "XrLabelDomiciliationBancaire"
        Me.XrLabelDomiciliationBancaire.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabelDomiciliationBancaire.Size = New System.Drawing.Size(131, 17)
        Me.XrLabelDomiciliationBancaire.StylePriority.UseFont = False
        Me.XrLabelDomiciliationBancaire.Text = "Domiciliation Bancaire :"
        '
        'PH_DOMICILIATION_BANCAIRE
        '
        Me.PH_DOMICILIATION_BANCAIRE.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PH_DOMICILIATION_BANCAIRE.Location = New System.Drawing.Point(150, 92)
        Me.PH_DOMICILIATION_BANCAIRE.Name = "PH_DOMICILIATION_BANCAIRE"
        Me.PH_DOMICILIATION_BANCAIRE.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.PH_DOMICILIATION_BANCAIRE.Size = New System.Drawing.Size(506, 17)
        Me.PH_DOMICILIATION_BANCAIRE.StylePriority.UseFont = False
        Me.PH_DOMICILIATION_BANCAIRE.Text = "DOMICILIATION_BANCAIRE"
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text26})
        Me.PageFooter.Height = 69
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
        Me.Text26.Location = New System.Drawing.Point(0, 6)
        Me.Text26.Name = "Text26"
        Me.Text26.Size = New System.Drawing.Size(666, 15)
        Me.Text26.StylePriority.UseBackColor = False
        Me.Text26.Text = "TURBO Suite Entreprise v2"
        Me.Text26.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'GroupHeader
        '
        Me.GroupHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XRLabelEcheance, Me.XRLabelDonneurOrdre, Me.XrLabelDom, Me.XrLabelReference, Me.XrLabelMontant, Me.XrLabelLibelle})
        Me.GroupHeader.Height = 61
        Me.GroupHeader.Name = "GroupHeader"
        Me.GroupHeader.RepeatEveryPage = True
        '
        'XRLabelEcheance
        '
        Me.XRLabelEcheance.BackColor = System.Drawing.Color.Transparent
        Me.XRLabelEcheance.BorderColor = System.Drawing.Color.Black
        Me.XRLabelEcheance.CanGrow = False
        Me.XRLabelEcheance.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XRLabelEcheance.ForeColor = System.Drawing.Color.Black
        Me.XRLabelEcheance.Location = New System.Drawing.Point(609, 8)
        Me.XRLabelEcheance.Name = "XRLabelEcheance"
        Me.XRLabelEcheance.Size = New System.Drawing.Size(80, 13)
        Me.XRLabelEcheance.StylePriority.UseBackColor = False
        Me.XRLabelEcheance.StylePriority.UseFont = False
        Me.XRLabelEcheance.StylePriority.UseTextAlignment = False
        Me.XRLabelEcheance.Text = "Echeance"
        Me.XRLabelEcheance.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XRLabelDonneurOrdre
        '
        Me.XRLabelDonneurOrdre.BackColor = System.Drawing.Color.Transparent
        Me.XRLabelDonneurOrdre.BorderColor = System.Drawing.Color.Black
        Me.XRLabelDonneurOrdre.CanGrow = False
        Me.XRLabelDonneurOrdre.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XRLabelDonneurOrdre.ForeColor = System.Drawing.Color.Black
        Me.XRLabelDonneurOrdre.Location = New System.Drawing.Point(8, 8)
        Me.XRLabelDonneurOrdre.Name = "XRLabelDonneurOrdre"
        Me.XRLabelDonneurOrdre.Size = New System.Drawing.Size(267, 13)
        Me.XRLabelDonneurOrdre.StylePriority.UseBackColor = False
        Me.XRLabelDonneurOrdre.StylePriority.UseFont = False
        Me.XRLabelDonneurOrdre.StylePriority.UseTextAlignment = False
        Me.XRLabelDonneurOrdre.Text = "Donneur d'ordre"
        Me.XRLabelDonneurOrdre.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabelDom
        '
        Me.XrLabelDom.BackColor = System.Drawing.Color.Transparent
        Me.XrLabelDom.BorderColor = System.Drawing.Color.Black
        Me.XrLabelDom.CanGrow = False
        Me.XrLabelDom.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabelDom.ForeColor = System.Drawing.Color.Black
        Me.XrLabelDom.Location = New System.Drawing.Point(8, 25)
        Me.XrLabelDom.Name = "XrLabelDom"
        Me.XrLabelDom.Size = New System.Drawing.Size(267, 13)
        Me.XrLabelDom.StylePriority.UseBackColor = False
        Me.XrLabelDom.StylePriority.UseFont = False
        Me.XrLabelDom.StylePriority.UseTextAlignment = False
        Me.XrLabelDom.Text = "Domiciliation bancaire"
        Me.XrLabelDom.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabelReference
        '
        Me.XrLabelReference.BackColor = System.Drawing.Color.Transparent
        Me.XrLabelReference.BorderColor = System.Drawing.Color.Black
        Me.XrLabelReference.CanGrow = False
        Me.XrLabelReference.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabelReference.ForeColor = System.Drawing.Color.Black
        Me.XrLabelReference.Location = New System.Drawing.Point(283, 25)
        Me.XrLabelReference.Name = "XrLabelReference"
        Me.XrLabelReference.Size = New System.Drawing.Size(301, 13)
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
        Me.XrLabelMontant.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabelMontant.ForeColor = System.Drawing.Color.Black
        Me.XrLabelMontant.Location = New System.Drawing.Point(592, 25)
        Me.XrLabelMontant.Name = "XrLabelMontant"
        Me.XrLabelMontant.Size = New System.Drawing.Size(98, 13)
        Me.XrLabelMontant.StylePriority.UseBackColor = False
        Me.XrLabelMontant.StylePriority.UseFont = False
        Me.XrLabelMontant.StylePriority.UseTextAlignment = False
        Me.XrLabelMontant.Text = "Montant"
        Me.XrLabelMontant.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabelLibelle
        '
        Me.XrLabelLibelle.BackColor = System.Drawing.Color.Transparent
        Me.XrLabelLibelle.BorderColor = System.Drawing.Color.Black
        Me.XrLabelLibelle.CanGrow = False
        Me.XrLabelLibelle.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabelLibelle.ForeColor = System.Drawing.Color.Black
        Me.XrLabelLibelle.Location = New System.Drawing.Point(283, 8)
        Me.XrLabelLibelle.Name = "XrLabelLibelle"
        Me.XrLabelLibelle.Size = New System.Drawing.Size(301, 13)
        Me.XrLabelLibelle.StylePriority.UseBackColor = False
        Me.XrLabelLibelle.StylePriority.UseFont = False
        Me.XrLabelLibelle.StylePriority.UseTextAlignment = False
        Me.XrLabelLibelle.Text = "Libellé"
        Me.XrLabelLibelle.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'RECAP_NB_VIREMENT
        '
        Me.RECAP_NB_VIREMENT.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.RECAP_NB_VIREMENT.Location = New System.Drawing.Point(317, 17)
        Me.RECAP_NB_VIREMENT.Name = "RECAP_NB_VIREMENT"
        Me.RECAP_NB_VIREMENT.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.RECAP_NB_VIREMENT.Size = New System.Drawing.Size(334, 19)
        Me.RECAP_NB_VIREMENT.StylePriority.UseFont = False
        Me.RECAP_NB_VIREMENT.Text = "RECAP_NB_VIREMENT"
        '
        'RECAP_LBL1
        '
        Me.RECAP_LBL1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.RECAP_LBL1.Location = New System.Drawing.Point(50, 17)
        Me.RECAP_LBL1.Name = "RECAP_LBL1"
        Me.RECAP_LBL1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.RECAP_LBL1.Size = New System.Drawing.Size(74, 19)
        Me.RECAP_LBL1.StylePriority.UseFont = False
        Me.RECAP_LBL1.Text = "Récapitulatif "
        '
        'XrLabel_RECAP_NB_VIREMENT
        '
        Me.XrLabel_RECAP_NB_VIREMENT.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel_RECAP_NB_VIREMENT.Location = New System.Drawing.Point(167, 17)
        Me.XrLabel_RECAP_NB_VIREMENT.Name = "XrLabel_RECAP_NB_VIREMENT"
        Me.XrLabel_RECAP_NB_VIREMENT.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel_RECAP_NB_VIREMENT.Size = New System.Drawing.Size(138, 19)
        Me.XrLabel_RECAP_NB_VIREMENT.StylePriority.UseFont = False
        Me.XrLabel_RECAP_NB_VIREMENT.Text = "Nb de virements :"
        '
        'XrLabelRECAP_TOTAL
        '
        Me.XrLabelRECAP_TOTAL.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabelRECAP_TOTAL.Location = New System.Drawing.Point(167, 42)
        Me.XrLabelRECAP_TOTAL.Name = "XrLabelRECAP_TOTAL"
        Me.XrLabelRECAP_TOTAL.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabelRECAP_TOTAL.Size = New System.Drawing.Size(91, 19)
        Me.XrLabelRECAP_TOTAL.StylePriority.UseFont = False
        Me.XrLabelRECAP_TOTAL.Text = "Montant total :"
        '
        'RECAP_MONTANT_TOTAL
        '
        Me.RECAP_MONTANT_TOTAL.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.RECAP_MONTANT_TOTAL.Location = New System.Drawing.Point(317, 42)
        Me.RECAP_MONTANT_TOTAL.Name = "RECAP_MONTANT_TOTAL"
        Me.RECAP_MONTANT_TOTAL.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.RECAP_MONTANT_TOTAL.Size = New System.Drawing.Size(334, 19)
        Me.RECAP_MONTANT_TOTAL.StylePriority.UseFont = False
        Me.RECAP_MONTANT_TOTAL.Text = "RECAP_MONTANT_TOTAL"
        '
        'DetailReport
        '
        Me.DetailReport.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Details})
        Me.DetailReport.Level = 0
        Me.DetailReport.Name = "DetailReport"
        '
        'Details
        '
        Me.Details.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DT_DOM, Me.DT_MONTANT_TRANSACTION, Me.DT_MOTIF_LIBELLE, Me.DT_DONNEUR_ORDRE, Me.DT_DATE_EXECUTION, Me.DT_REFERENCE})
        Me.Details.Height = 40
        Me.Details.KeepTogether = True
        Me.Details.Name = "Details"
        '
        'DT_DOM
        '
        Me.DT_DOM.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.DT_DOM.Location = New System.Drawing.Point(8, 17)
        Me.DT_DOM.Name = "DT_DOM"
        Me.DT_DOM.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_DOM.Size = New System.Drawing.Size(267, 17)
        Me.DT_DOM.StylePriority.UseFont = False
        Me.DT_DOM.Text = "DT_DOM"
        '
        'DT_MONTANT_TRANSACTION
        '
        Me.DT_MONTANT_TRANSACTION.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.DT_MONTANT_TRANSACTION.Location = New System.Drawing.Point(592, 17)
        Me.DT_MONTANT_TRANSACTION.Name = "DT_MONTANT_TRANSACTION"
        Me.DT_MONTANT_TRANSACTION.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_MONTANT_TRANSACTION.Size = New System.Drawing.Size(98, 12)
        Me.DT_MONTANT_TRANSACTION.StylePriority.UseFont = False
        Me.DT_MONTANT_TRANSACTION.StylePriority.UseTextAlignment = False
        Me.DT_MONTANT_TRANSACTION.Text = "DT_MONTANT_TRANSACTION"
        Me.DT_MONTANT_TRANSACTION.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'DT_MOTIF_LIBELLE
        '
        Me.DT_MOTIF_LIBELLE.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.DT_MOTIF_LIBELLE.Location = New System.Drawing.Point(283, 0)
        Me.DT_MOTIF_LIBELLE.Name = "DT_MOTIF_LIBELLE"
        Me.DT_MOTIF_LIBELLE.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_MOTIF_LIBELLE.Size = New System.Drawing.Size(301, 13)
        Me.DT_MOTIF_LIBELLE.StylePriority.UseFont = False
        Me.DT_MOTIF_LIBELLE.Text = "DT_MOTIF_LIBELLE"
        '
        'DT_DONNEUR_ORDRE
        '
        Me.DT_DONNEUR_ORDRE.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.DT_DONNEUR_ORDRE.Location = New System.Drawing.Point(6, 0)
        Me.DT_DONNEUR_ORDRE.Name = "DT_DONNEUR_ORDRE"
        Me.DT_DONNEUR_ORDRE.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_DONNEUR_ORDRE.Size = New System.Drawing.Size(267, 13)
        Me.DT_DONNEUR_ORDRE.StylePriority.UseFont = False
        Me.DT_DONNEUR_ORDRE.Text = "DT_DONNEUR_ORDRE"
        '
        'DT_DATE_EXECUTION
        '
        Me.DT_DATE_EXECUTION.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.DT_DATE_EXECUTION.Location = New System.Drawing.Point(609, 0)
        Me.DT_DATE_EXECUTION.Name = "DT_DATE_EXECUTION"
        Me.DT_DATE_EXECUTION.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_DATE_EXECUTION.Size = New System.Drawing.Size(80, 13)
        Me.DT_DATE_EXECUTION.StylePriority.UseFont = False
        Me.DT_DATE_EXECUTION.StylePriority.UseTextAlignment = False
        Me.DT_DATE_EXECUTION.Text = "12/11/2012"
        Me.DT_DATE_EXECUTION.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'DT_REFERENCE
        '
        Me.DT_REFERENCE.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.DT_REFERENCE.Location = New System.Drawing.Point(283, 17)
        Me.DT_REFERENCE.Name = "DT_REFERENCE"
        Me.DT_REFERENCE.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_REFERENCE.Size = New System.Drawing.Size(301, 12)
        Me.DT_REFERENCE.StylePriority.UseFont = False
        Me.DT_REFERENCE.Text = "DT_REFERENCE"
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
        Me.XrCrossBandBox1.EndBand = Me.GroupHeader
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 50)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.GroupHeader
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 0)
        Me.XrCrossBandBox1.Width = 708
        '
        'XrCrossBandBox2
        '
        Me.XrCrossBandBox2.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox2.BorderWidth = 1
        Me.XrCrossBandBox2.EndBand = Me.DetailRecap
        Me.XrCrossBandBox2.EndPoint = New System.Drawing.Point(42, 68)
        Me.XrCrossBandBox2.Name = "XrCrossBandBox2"
        Me.XrCrossBandBox2.StartBand = Me.DetailRecap
        Me.XrCrossBandBox2.StartPoint = New System.Drawing.Point(42, 8)
        Me.XrCrossBandBox2.Width = 625
        '
        'DetailRecap
        '
        Me.DetailRecap.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.RECAP_LBL1, Me.XrLabelRECAP_TOTAL, Me.XrLabel_RECAP_NB_VIREMENT, Me.RECAP_MONTANT_TOTAL, Me.RECAP_NB_VIREMENT})
        Me.DetailRecap.Height = 71
        Me.DetailRecap.KeepTogether = True
        Me.DetailRecap.Name = "DetailRecap"
        '
        'GroupFooter
        '
        Me.GroupFooter.Height = 12
        Me.GroupFooter.Name = "GroupFooter"
        Me.GroupFooter.RepeatEveryPage = True
        '
        'XrCrossBandBox3
        '
        Me.XrCrossBandBox3.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox3.BorderWidth = 1
        Me.XrCrossBandBox3.EndBand = Me.GroupFooter
        Me.XrCrossBandBox3.EndPoint = New System.Drawing.Point(0, 8)
        Me.XrCrossBandBox3.Name = "XrCrossBandBox3"
        Me.XrCrossBandBox3.StartBand = Me.GroupHeader
        Me.XrCrossBandBox3.StartPoint = New System.Drawing.Point(0, 58)
        Me.XrCrossBandBox3.Width = 708
        '
        'DetailReportPageBreak
        '
        Me.DetailReportPageBreak.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailPageBreak})
        Me.DetailReportPageBreak.Level = 2
        Me.DetailReportPageBreak.Name = "DetailReportPageBreak"
        '
        'DetailPageBreak
        '
        Me.DetailPageBreak.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageBreak1})
        Me.DetailPageBreak.Height = 2
        Me.DetailPageBreak.Name = "DetailPageBreak"
        '
        'DetailReportRecap
        '
        Me.DetailReportRecap.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailRecap})
        Me.DetailReportRecap.Level = 1
        Me.DetailReportRecap.Name = "DetailReportRecap"
        '
        'GroupHeaderEntetes
        '
        Me.GroupHeaderEntetes.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel1, Me.XrLabelDomiciliationBancaire, Me.PH_EMETTEUR, Me.XrLabelEmetteur, Me.PH_DATE_VIREMENT_RECU, Me.XrLabel13, Me.PH_DATE_RECEPTION, Me.PH_NOM_FICHIER, Me.PH_DOMICILIATION_BANCAIRE})
        Me.GroupHeaderEntetes.Height = 118
        Me.GroupHeaderEntetes.Level = 1
        Me.GroupHeaderEntetes.Name = "GroupHeaderEntetes"
        Me.GroupHeaderEntetes.RepeatEveryPage = True
        '
        'XR_REL_InfosComplementaires_VirementRecu
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.PageFooter, Me.GroupHeader, Me.DetailReport, Me.GroupFooter, Me.DetailReportPageBreak, Me.DetailReportRecap, Me.GroupHeaderEntetes})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1, Me.XrCrossBandBox2, Me.XrCrossBandBox3})
        Me.Margins = New System.Drawing.Printing.Margins(59, 59, 50, 50)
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
    Friend WithEvents GroupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents XRLabelEcheance As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XRLabelDonneurOrdre As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text26 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PH_DATE_VIREMENT_RECU As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelEmetteur As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PH_EMETTEUR As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelDomiciliationBancaire As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PH_DOMICILIATION_BANCAIRE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelDom As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelReference As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelMontant As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailReport As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Details As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DT_DATE_EXECUTION As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_DOM As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_MONTANT_TRANSACTION As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_DONNEUR_ORDRE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RECAP_LBL1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel_RECAP_NB_VIREMENT As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelRECAP_TOTAL As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RECAP_NB_VIREMENT As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RECAP_MONTANT_TOTAL As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_REFERENCE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageBreak1 As DevExpress.XtraReports.UI.XRPageBreak
    Friend WithEvents XrLabelLibelle As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_MOTIF_LIBELLE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox2 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents XrCrossBandBox3 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents DetailReportPageBreak As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailPageBreak As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReportRecap As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailRecap As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents GroupHeaderEntetes As DevExpress.XtraReports.UI.GroupHeaderBand
End Class
