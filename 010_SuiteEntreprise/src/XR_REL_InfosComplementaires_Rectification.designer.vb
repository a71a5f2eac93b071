<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_REL_InfosComplementaires_Rectification
    Inherits DevExpress.XtraReports.UI.XtraReport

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
        Me.Box2 = New DevExpress.XtraReports.UI.XRControl()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.PH_NOM_FICHIER = New DevExpress.XtraReports.UI.XRLabel()
        Me.PH_DATE_RECEPTION = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel13 = New DevExpress.XtraReports.UI.XRLabel()
        Me.PH_DATE_REJET_PRELEVEMENT = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabelEmetteur = New DevExpress.XtraReports.UI.XRLabel()
        Me.PH_EMETTEUR = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabelDomiciliationBancaire = New DevExpress.XtraReports.UI.XRLabel()
        Me.PH_DOMICILIATION_BANCAIRE = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.Text26 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLine2 = New DevExpress.XtraReports.UI.XRLine()
        Me.GroupHeader1 = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.XRLabelDestinataire = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabelNewRib = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLine4 = New DevExpress.XtraReports.UI.XRLine()
        Me.XrLabelOldRib = New DevExpress.XtraReports.UI.XRLabel()
        Me.Box3 = New DevExpress.XtraReports.UI.XRControl()
        Me.RECAP_NB_RECTIFICATION = New DevExpress.XtraReports.UI.XRLabel()
        Me.RECAP_LBL1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel_RECAP_NB_RECTIFICATION = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLine1 = New DevExpress.XtraReports.UI.XRLine()
        Me.RECAP_CADRE = New DevExpress.XtraReports.UI.XRControl()
        Me.DetailReport = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.Detail1 = New DevExpress.XtraReports.UI.DetailBand()
        Me.DT_DESTINATAIRE = New DevExpress.XtraReports.UI.XRLabel()
        Me.DT_OLD_RIB = New DevExpress.XtraReports.UI.XRLabel()
        Me.DT_NEW_RIB = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrCrossBandLine1 = New DevExpress.XtraReports.UI.XRCrossBandLine()
        Me.Detail4 = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrCrossBandLine2 = New DevExpress.XtraReports.UI.XRCrossBandLine()
        Me.XrPageBreak1 = New DevExpress.XtraReports.UI.XRPageBreak()
        Me.DetailReport3 = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailReport1 = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.Detail2 = New DevExpress.XtraReports.UI.DetailBand()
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
        Me.Text16.Text = "Prélèvements Rejetés"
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
        Me.XrLabelEmetteur.Size = New System.Drawing.Size(118, 17)
        Me.XrLabelEmetteur.StylePriority.UseFont = False
        Me.XrLabelEmetteur.Text = "Emetteur opérations :"
        '
        'PH_EMETTEUR
        '
        Me.PH_EMETTEUR.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PH_EMETTEUR.Location = New System.Drawing.Point(150, 150)
        Me.PH_EMETTEUR.Name = "PH_EMETTEUR"
        Me.PH_EMETTEUR.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.PH_EMETTEUR.Size = New System.Drawing.Size(507, 17)
        Me.PH_EMETTEUR.StylePriority.UseFont = False
        Me.PH_EMETTEUR.Text = "EMETTEUR"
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
        Me.GroupHeader1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XRLabelDestinataire, Me.XrLabelNewRib, Me.XrLine4, Me.XrLabelOldRib, Me.Box3})
        Me.GroupHeader1.Height = 46
        Me.GroupHeader1.Name = "GroupHeader1"
        Me.GroupHeader1.RepeatEveryPage = True
        '
        'XRLabelDestinataire
        '
        Me.XRLabelDestinataire.BackColor = System.Drawing.Color.Transparent
        Me.XRLabelDestinataire.BorderColor = System.Drawing.Color.Black
        Me.XRLabelDestinataire.CanGrow = False
        Me.XRLabelDestinataire.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XRLabelDestinataire.ForeColor = System.Drawing.Color.Black
        Me.XRLabelDestinataire.Location = New System.Drawing.Point(9, 7)
        Me.XRLabelDestinataire.Name = "XRLabelDestinataire"
        Me.XRLabelDestinataire.Size = New System.Drawing.Size(134, 10)
        Me.XRLabelDestinataire.StylePriority.UseBackColor = False
        Me.XRLabelDestinataire.StylePriority.UseFont = False
        Me.XRLabelDestinataire.StylePriority.UseTextAlignment = False
        Me.XRLabelDestinataire.Text = "Destinataire opérations"
        Me.XRLabelDestinataire.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabelNewRib
        '
        Me.XrLabelNewRib.BackColor = System.Drawing.Color.Transparent
        Me.XrLabelNewRib.BorderColor = System.Drawing.Color.Black
        Me.XrLabelNewRib.CanGrow = False
        Me.XrLabelNewRib.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabelNewRib.ForeColor = System.Drawing.Color.Black
        Me.XrLabelNewRib.Location = New System.Drawing.Point(484, 7)
        Me.XrLabelNewRib.Name = "XrLabelNewRib"
        Me.XrLabelNewRib.Size = New System.Drawing.Size(101, 10)
        Me.XrLabelNewRib.StylePriority.UseBackColor = False
        Me.XrLabelNewRib.StylePriority.UseFont = False
        Me.XrLabelNewRib.StylePriority.UseTextAlignment = False
        Me.XrLabelNewRib.Text = "Nouveau compte bancaire"
        Me.XrLabelNewRib.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLine4
        '
        Me.XrLine4.Location = New System.Drawing.Point(2, 30)
        Me.XrLine4.Name = "XrLine4"
        Me.XrLine4.Size = New System.Drawing.Size(666, 2)
        '
        'XrLabelOldRib
        '
        Me.XrLabelOldRib.BackColor = System.Drawing.Color.Transparent
        Me.XrLabelOldRib.BorderColor = System.Drawing.Color.Black
        Me.XrLabelOldRib.CanGrow = False
        Me.XrLabelOldRib.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabelOldRib.ForeColor = System.Drawing.Color.Black
        Me.XrLabelOldRib.Location = New System.Drawing.Point(246, 7)
        Me.XrLabelOldRib.Name = "XrLabelOldRib"
        Me.XrLabelOldRib.Size = New System.Drawing.Size(118, 10)
        Me.XrLabelOldRib.StylePriority.UseBackColor = False
        Me.XrLabelOldRib.StylePriority.UseFont = False
        Me.XrLabelOldRib.StylePriority.UseTextAlignment = False
        Me.XrLabelOldRib.Text = "Ancien compte bancaire"
        Me.XrLabelOldRib.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Box3
        '
        Me.Box3.BackColor = System.Drawing.Color.Transparent
        Me.Box3.BorderColor = System.Drawing.Color.Black
        Me.Box3.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box3.Location = New System.Drawing.Point(0, 0)
        Me.Box3.Name = "Box3"
        Me.Box3.Size = New System.Drawing.Size(667, 25)
        Me.Box3.StylePriority.UseBackColor = False
        Me.Box3.StylePriority.UseTextAlignment = False
        Me.Box3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'RECAP_NB_RECTIFICATION
        '
        Me.RECAP_NB_RECTIFICATION.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.RECAP_NB_RECTIFICATION.Location = New System.Drawing.Point(316, 28)
        Me.RECAP_NB_RECTIFICATION.Name = "RECAP_NB_RECTIFICATION"
        Me.RECAP_NB_RECTIFICATION.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.RECAP_NB_RECTIFICATION.Size = New System.Drawing.Size(334, 19)
        Me.RECAP_NB_RECTIFICATION.StylePriority.UseFont = False
        Me.RECAP_NB_RECTIFICATION.Text = "RECAP_NB_RECTIFICATION"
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
        'XrLabel_RECAP_NB_RECTIFICATION
        '
        Me.XrLabel_RECAP_NB_RECTIFICATION.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabel_RECAP_NB_RECTIFICATION.Location = New System.Drawing.Point(166, 28)
        Me.XrLabel_RECAP_NB_RECTIFICATION.Name = "XrLabel_RECAP_NB_RECTIFICATION"
        Me.XrLabel_RECAP_NB_RECTIFICATION.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel_RECAP_NB_RECTIFICATION.Size = New System.Drawing.Size(138, 19)
        Me.XrLabel_RECAP_NB_RECTIFICATION.StylePriority.UseFont = False
        Me.XrLabel_RECAP_NB_RECTIFICATION.Text = "Nb de corrections de domiciliations :"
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
        Me.RECAP_CADRE.Size = New System.Drawing.Size(667, 27)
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
        Me.Detail1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DT_DESTINATAIRE, Me.DT_OLD_RIB, Me.DT_NEW_RIB})
        Me.Detail1.Height = 20
        Me.Detail1.KeepTogether = True
        Me.Detail1.Name = "Detail1"
        Me.Detail1.Visible = False
        '
        'DT_DESTINATAIRE
        '
        Me.DT_DESTINATAIRE.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_DESTINATAIRE.Location = New System.Drawing.Point(6, 0)
        Me.DT_DESTINATAIRE.Name = "DT_DESTINATAIRE"
        Me.DT_DESTINATAIRE.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_DESTINATAIRE.Size = New System.Drawing.Size(176, 10)
        Me.DT_DESTINATAIRE.StylePriority.UseFont = False
        Me.DT_DESTINATAIRE.Text = "DT_DESTINATAIRE"
        '
        'DT_OLD_RIB
        '
        Me.DT_OLD_RIB.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_OLD_RIB.Location = New System.Drawing.Point(246, 0)
        Me.DT_OLD_RIB.Name = "DT_OLD_RIB"
        Me.DT_OLD_RIB.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_OLD_RIB.Size = New System.Drawing.Size(150, 10)
        Me.DT_OLD_RIB.StylePriority.UseFont = False
        Me.DT_OLD_RIB.Text = "DT_OLD_RIB"
        '
        'DT_NEW_RIB
        '
        Me.DT_NEW_RIB.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_NEW_RIB.Location = New System.Drawing.Point(484, 0)
        Me.DT_NEW_RIB.Name = "DT_NEW_RIB"
        Me.DT_NEW_RIB.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_NEW_RIB.Size = New System.Drawing.Size(150, 10)
        Me.DT_NEW_RIB.StylePriority.UseFont = False
        Me.DT_NEW_RIB.Text = "DT_NEW_RIB"
        '
        'XrCrossBandLine1
        '
        Me.XrCrossBandLine1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandLine1.EndBand = Me.Detail4
        Me.XrCrossBandLine1.EndPoint = New System.Drawing.Point(667, 3)
        Me.XrCrossBandLine1.Name = "XrCrossBandLine1"
        Me.XrCrossBandLine1.StartBand = Me.GroupHeader1
        Me.XrCrossBandLine1.StartPoint = New System.Drawing.Point(667, 31)
        Me.XrCrossBandLine1.Width = 1
        '
        'Detail4
        '
        Me.Detail4.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.RECAP_NB_RECTIFICATION, Me.XrLine1, Me.XrLabel_RECAP_NB_RECTIFICATION, Me.RECAP_LBL1, Me.RECAP_CADRE})
        Me.Detail4.Height = 68
        Me.Detail4.Name = "Detail4"
        '
        'XrCrossBandLine2
        '
        Me.XrCrossBandLine2.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandLine2.EndBand = Me.Detail4
        Me.XrCrossBandLine2.EndPoint = New System.Drawing.Point(1, 3)
        Me.XrCrossBandLine2.Name = "XrCrossBandLine2"
        Me.XrCrossBandLine2.StartBand = Me.GroupHeader1
        Me.XrCrossBandLine2.StartPoint = New System.Drawing.Point(1, 31)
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
        'XR_REL_InfosComplementaires_Rectification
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
    Friend WithEvents XRLabelDestinataire As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text26 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PH_DATE_REJET_PRELEVEMENT As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelEmetteur As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PH_EMETTEUR As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelDomiciliationBancaire As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PH_DOMICILIATION_BANCAIRE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelNewRib As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLine4 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents XrLine1 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents DetailReport As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail1 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrCrossBandLine1 As DevExpress.XtraReports.UI.XRCrossBandLine
    Friend WithEvents XrCrossBandLine2 As DevExpress.XtraReports.UI.XRCrossBandLine
    Friend WithEvents DT_DESTINATAIRE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RECAP_LBL1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel_RECAP_NB_RECTIFICATION As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RECAP_NB_RECTIFICATION As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RECAP_CADRE As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents XrLabelOldRib As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_OLD_RIB As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_NEW_RIB As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageBreak1 As DevExpress.XtraReports.UI.XRPageBreak
    Friend WithEvents DetailReport3 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail4 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrLine2 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents DetailReport1 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail2 As DevExpress.XtraReports.UI.DetailBand
End Class
