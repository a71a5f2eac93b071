<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class XR_REL_InfosComplementaires_VirementRejete
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.DETAIL_BENEFICIAIRE = New DevExpress.XtraReports.UI.XRLabel
        Me.DETAIL_MOTIF_REJET = New DevExpress.XtraReports.UI.XRLabel
        Me.DETAIL_LIBELLE = New DevExpress.XtraReports.UI.XRLabel
        Me.DETAIL_DATE_EXECUTION = New DevExpress.XtraReports.UI.XRLabel
        Me.DETAIL_REFERENCE = New DevExpress.XtraReports.UI.XRLabel
        Me.DETAIL_MONTANT = New DevExpress.XtraReports.UI.XRLabel
        Me.DETAIL_RIB = New DevExpress.XtraReports.UI.XRLabel
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTitle = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNOM_FICHIER = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDATE_RECEPTION = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel13 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDATE_VIREMENT = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEMETTEUR = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDOMICILIATION_BANCAIRE = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.Text26 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderVirementRejete = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.Text9 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text10 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text3 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel10 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel11 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReportVirementRejete = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailsVirementRejete = New DevExpress.XtraReports.UI.DetailBand
        Me.RECAP3 = New DevExpress.XtraReports.UI.XRLabel
        Me.RECAP1 = New DevExpress.XtraReports.UI.XRLabel
        Me.RECAP2 = New DevExpress.XtraReports.UI.XRLabel
        Me.RECAP_NB_VIREMENTS = New DevExpress.XtraReports.UI.XRLabel
        Me.RECAP_MONTANT_TOTAL = New DevExpress.XtraReports.UI.XRLabel
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox2 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.GroupFooterVirementRejete = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.XrPageBreak1 = New DevExpress.XtraReports.UI.XRPageBreak
        Me.DetailPageBreak = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReportPageBreak = New DevExpress.XtraReports.UI.DetailReportBand
        Me.GroupFooterRectifie = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.XrLabel15 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNbCorrectionDomiciliation_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel17 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrCrossBandBox5 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.DetailReportVirementRectifie = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailVirementRectifie = New DevExpress.XtraReports.UI.DetailBand
        Me.lblNouveauCompte_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAncienCompte_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBeneficiaire_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupFooter1 = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.GroupHeader1 = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XrCrossBandBox6 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.GroupHeaderRectifie = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XrLabel8 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel7 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel14 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrCrossBandBox4 = New DevExpress.XtraReports.UI.XRCrossBandBox
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Height = 0
        Me.Detail.KeepTogether = True
        Me.Detail.KeepTogetherWithDetailReports = True
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'DETAIL_BENEFICIAIRE
        '
        Me.DETAIL_BENEFICIAIRE.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DETAIL_BENEFICIAIRE.Location = New System.Drawing.Point(7, 5)
        Me.DETAIL_BENEFICIAIRE.Name = "DETAIL_BENEFICIAIRE"
        Me.DETAIL_BENEFICIAIRE.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DETAIL_BENEFICIAIRE.Size = New System.Drawing.Size(127, 24)
        Me.DETAIL_BENEFICIAIRE.StylePriority.UseFont = False
        Me.DETAIL_BENEFICIAIRE.StylePriority.UseTextAlignment = False
        Me.DETAIL_BENEFICIAIRE.Text = "DETAIL_BENEFICIAIRE"
        Me.DETAIL_BENEFICIAIRE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'DETAIL_MOTIF_REJET
        '
        Me.DETAIL_MOTIF_REJET.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DETAIL_MOTIF_REJET.Location = New System.Drawing.Point(588, 5)
        Me.DETAIL_MOTIF_REJET.Name = "DETAIL_MOTIF_REJET"
        Me.DETAIL_MOTIF_REJET.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DETAIL_MOTIF_REJET.Size = New System.Drawing.Size(74, 24)
        Me.DETAIL_MOTIF_REJET.StylePriority.UseFont = False
        Me.DETAIL_MOTIF_REJET.StylePriority.UseTextAlignment = False
        Me.DETAIL_MOTIF_REJET.Text = "DETAIL_MOTIF_REJET"
        Me.DETAIL_MOTIF_REJET.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'DETAIL_LIBELLE
        '
        Me.DETAIL_LIBELLE.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DETAIL_LIBELLE.Location = New System.Drawing.Point(433, 5)
        Me.DETAIL_LIBELLE.Name = "DETAIL_LIBELLE"
        Me.DETAIL_LIBELLE.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DETAIL_LIBELLE.Size = New System.Drawing.Size(152, 17)
        Me.DETAIL_LIBELLE.StylePriority.UseFont = False
        Me.DETAIL_LIBELLE.StylePriority.UseTextAlignment = False
        Me.DETAIL_LIBELLE.Text = "DETAIL_LIBELLE"
        Me.DETAIL_LIBELLE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'DETAIL_DATE_EXECUTION
        '
        Me.DETAIL_DATE_EXECUTION.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DETAIL_DATE_EXECUTION.Location = New System.Drawing.Point(138, 16)
        Me.DETAIL_DATE_EXECUTION.Name = "DETAIL_DATE_EXECUTION"
        Me.DETAIL_DATE_EXECUTION.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DETAIL_DATE_EXECUTION.Size = New System.Drawing.Size(131, 10)
        Me.DETAIL_DATE_EXECUTION.StylePriority.UseFont = False
        Me.DETAIL_DATE_EXECUTION.Text = "DETAIL_DATE_EXECUTION"
        '
        'DETAIL_REFERENCE
        '
        Me.DETAIL_REFERENCE.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DETAIL_REFERENCE.Location = New System.Drawing.Point(433, 25)
        Me.DETAIL_REFERENCE.Name = "DETAIL_REFERENCE"
        Me.DETAIL_REFERENCE.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DETAIL_REFERENCE.Size = New System.Drawing.Size(148, 17)
        Me.DETAIL_REFERENCE.StylePriority.UseFont = False
        Me.DETAIL_REFERENCE.StylePriority.UseTextAlignment = False
        Me.DETAIL_REFERENCE.Text = "DETAIL_REFERENCE"
        Me.DETAIL_REFERENCE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'DETAIL_MONTANT
        '
        Me.DETAIL_MONTANT.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DETAIL_MONTANT.Location = New System.Drawing.Point(138, 5)
        Me.DETAIL_MONTANT.Name = "DETAIL_MONTANT"
        Me.DETAIL_MONTANT.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DETAIL_MONTANT.Size = New System.Drawing.Size(131, 10)
        Me.DETAIL_MONTANT.StylePriority.UseFont = False
        Me.DETAIL_MONTANT.Text = "DETAIL_MONTANT"
        '
        'DETAIL_RIB
        '
        Me.DETAIL_RIB.BackColor = System.Drawing.Color.Transparent
        Me.DETAIL_RIB.BorderColor = System.Drawing.Color.Black
        Me.DETAIL_RIB.CanGrow = False
        Me.DETAIL_RIB.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DETAIL_RIB.ForeColor = System.Drawing.Color.Black
        Me.DETAIL_RIB.Location = New System.Drawing.Point(274, 5)
        Me.DETAIL_RIB.Name = "DETAIL_RIB"
        Me.DETAIL_RIB.Size = New System.Drawing.Size(154, 21)
        Me.DETAIL_RIB.StylePriority.UseBackColor = False
        Me.DETAIL_RIB.StylePriority.UseFont = False
        Me.DETAIL_RIB.StylePriority.UseTextAlignment = False
        Me.DETAIL_RIB.Text = "DETAIL_RIB"
        Me.DETAIL_RIB.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageInfo1, Me.lblDate, Me.lblTitle, Me.XrLabel1, Me.lblNOM_FICHIER, Me.lblDATE_RECEPTION, Me.XrLabel13, Me.XrLabel2, Me.lblDATE_VIREMENT, Me.XrLabel3, Me.lblEMETTEUR, Me.XrLabel4, Me.lblDOMICILIATION_BANCAIRE})
        Me.PageHeader.Height = 199
        Me.PageHeader.Name = "PageHeader"
        Me.PageHeader.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.PageHeader.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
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
        'lblTitle
        '
        Me.lblTitle.BackColor = System.Drawing.Color.LightGray
        Me.lblTitle.BorderColor = System.Drawing.Color.Black
        Me.lblTitle.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.lblTitle.CanGrow = False
        Me.lblTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitle.ForeColor = System.Drawing.Color.Black
        Me.lblTitle.Location = New System.Drawing.Point(0, 25)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(667, 25)
        Me.lblTitle.StylePriority.UseBackColor = False
        Me.lblTitle.StylePriority.UseBorders = False
        Me.lblTitle.StylePriority.UseTextAlignment = False
        Me.lblTitle.Text = "Virements rejetés"
        Me.lblTitle.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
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
        'lblNOM_FICHIER
        '
        Me.lblNOM_FICHIER.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNOM_FICHIER.Location = New System.Drawing.Point(108, 58)
        Me.lblNOM_FICHIER.Name = "lblNOM_FICHIER"
        Me.lblNOM_FICHIER.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblNOM_FICHIER.Size = New System.Drawing.Size(550, 17)
        Me.lblNOM_FICHIER.StylePriority.UseFont = False
        Me.lblNOM_FICHIER.Text = "NOM_FICHIER"
        '
        'lblDATE_RECEPTION
        '
        Me.lblDATE_RECEPTION.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDATE_RECEPTION.Location = New System.Drawing.Point(108, 83)
        Me.lblDATE_RECEPTION.Name = "lblDATE_RECEPTION"
        Me.lblDATE_RECEPTION.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDATE_RECEPTION.Size = New System.Drawing.Size(550, 17)
        Me.lblDATE_RECEPTION.StylePriority.UseFont = False
        Me.lblDATE_RECEPTION.Text = "DATE_RECEPTION"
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
        'XrLabel2
        '
        Me.XrLabel2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel2.Location = New System.Drawing.Point(0, 125)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel2.Size = New System.Drawing.Size(135, 17)
        Me.XrLabel2.StylePriority.UseFont = False
        Me.XrLabel2.Text = "Virements rejetés du :"
        '
        'lblDATE_VIREMENT
        '
        Me.lblDATE_VIREMENT.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDATE_VIREMENT.Location = New System.Drawing.Point(150, 125)
        Me.lblDATE_VIREMENT.Name = "lblDATE_VIREMENT"
        Me.lblDATE_VIREMENT.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDATE_VIREMENT.Size = New System.Drawing.Size(510, 17)
        Me.lblDATE_VIREMENT.StylePriority.UseFont = False
        Me.lblDATE_VIREMENT.Text = "DATE_VIREMENT"
        '
        'XrLabel3
        '
        Me.XrLabel3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel3.Location = New System.Drawing.Point(0, 150)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel3.Size = New System.Drawing.Size(92, 17)
        Me.XrLabel3.StylePriority.UseFont = False
        Me.XrLabel3.Text = "Emetteur :"
        '
        'lblEMETTEUR
        '
        Me.lblEMETTEUR.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEMETTEUR.Location = New System.Drawing.Point(150, 150)
        Me.lblEMETTEUR.Name = "lblEMETTEUR"
        Me.lblEMETTEUR.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblEMETTEUR.Size = New System.Drawing.Size(516, 17)
        Me.lblEMETTEUR.StylePriority.UseFont = False
        Me.lblEMETTEUR.Text = "EMETTEUR"
        '
        'XrLabel4
        '
        Me.XrLabel4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel4.Location = New System.Drawing.Point(0, 175)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel4.Size = New System.Drawing.Size(131, 17)
        Me.XrLabel4.StylePriority.UseFont = False
        Me.XrLabel4.Text = "Domiciliation Bancaire :"
        '
        'lblDOMICILIATION_BANCAIRE
        '
        Me.lblDOMICILIATION_BANCAIRE.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDOMICILIATION_BANCAIRE.Location = New System.Drawing.Point(150, 175)
        Me.lblDOMICILIATION_BANCAIRE.Name = "lblDOMICILIATION_BANCAIRE"
        Me.lblDOMICILIATION_BANCAIRE.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDOMICILIATION_BANCAIRE.Size = New System.Drawing.Size(506, 17)
        Me.lblDOMICILIATION_BANCAIRE.StylePriority.UseFont = False
        Me.lblDOMICILIATION_BANCAIRE.Text = "DOMICILIATION_BANCAIRE"
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text26})
        Me.PageFooter.Height = 30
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
        'GroupHeaderVirementRejete
        '
        Me.GroupHeaderVirementRejete.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text9, Me.Text10, Me.Text3, Me.XrLabel5, Me.XrLabel6, Me.XrLabel10, Me.XrLabel11})
        Me.GroupHeaderVirementRejete.Height = 55
        Me.GroupHeaderVirementRejete.KeepTogether = True
        Me.GroupHeaderVirementRejete.Level = 2
        Me.GroupHeaderVirementRejete.Name = "GroupHeaderVirementRejete"
        Me.GroupHeaderVirementRejete.RepeatEveryPage = True
        '
        'Text9
        '
        Me.Text9.BackColor = System.Drawing.Color.Transparent
        Me.Text9.BorderColor = System.Drawing.Color.Black
        Me.Text9.CanGrow = False
        Me.Text9.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.Text9.ForeColor = System.Drawing.Color.Black
        Me.Text9.Location = New System.Drawing.Point(136, 24)
        Me.Text9.Name = "Text9"
        Me.Text9.Size = New System.Drawing.Size(106, 14)
        Me.Text9.StylePriority.UseBackColor = False
        Me.Text9.StylePriority.UseFont = False
        Me.Text9.StylePriority.UseTextAlignment = False
        Me.Text9.Text = "Date d'exécution"
        Me.Text9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text10
        '
        Me.Text10.BackColor = System.Drawing.Color.Transparent
        Me.Text10.BorderColor = System.Drawing.Color.Black
        Me.Text10.CanGrow = False
        Me.Text10.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.Text10.ForeColor = System.Drawing.Color.Black
        Me.Text10.Location = New System.Drawing.Point(136, 10)
        Me.Text10.Name = "Text10"
        Me.Text10.Size = New System.Drawing.Size(65, 14)
        Me.Text10.StylePriority.UseBackColor = False
        Me.Text10.StylePriority.UseFont = False
        Me.Text10.StylePriority.UseTextAlignment = False
        Me.Text10.Text = "Montant"
        Me.Text10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text3
        '
        Me.Text3.BackColor = System.Drawing.Color.Transparent
        Me.Text3.BorderColor = System.Drawing.Color.Black
        Me.Text3.CanGrow = False
        Me.Text3.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.Text3.ForeColor = System.Drawing.Color.Black
        Me.Text3.Location = New System.Drawing.Point(6, 3)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(85, 42)
        Me.Text3.StylePriority.UseBackColor = False
        Me.Text3.StylePriority.UseFont = False
        Me.Text3.StylePriority.UseTextAlignment = False
        Me.Text3.Text = "Bénéficiaire"
        Me.Text3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel5
        '
        Me.XrLabel5.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel5.BorderColor = System.Drawing.Color.Black
        Me.XrLabel5.CanGrow = False
        Me.XrLabel5.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabel5.ForeColor = System.Drawing.Color.Black
        Me.XrLabel5.Location = New System.Drawing.Point(432, 10)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.Size = New System.Drawing.Size(110, 14)
        Me.XrLabel5.StylePriority.UseBackColor = False
        Me.XrLabel5.StylePriority.UseFont = False
        Me.XrLabel5.StylePriority.UseTextAlignment = False
        Me.XrLabel5.Text = "Libellé"
        Me.XrLabel5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel6
        '
        Me.XrLabel6.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel6.BorderColor = System.Drawing.Color.Black
        Me.XrLabel6.CanGrow = False
        Me.XrLabel6.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabel6.ForeColor = System.Drawing.Color.Black
        Me.XrLabel6.Location = New System.Drawing.Point(432, 24)
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.Size = New System.Drawing.Size(111, 14)
        Me.XrLabel6.StylePriority.UseBackColor = False
        Me.XrLabel6.StylePriority.UseFont = False
        Me.XrLabel6.StylePriority.UseTextAlignment = False
        Me.XrLabel6.Text = "Référence"
        Me.XrLabel6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel10
        '
        Me.XrLabel10.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel10.BorderColor = System.Drawing.Color.Black
        Me.XrLabel10.CanGrow = False
        Me.XrLabel10.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabel10.ForeColor = System.Drawing.Color.Black
        Me.XrLabel10.Location = New System.Drawing.Point(586, 3)
        Me.XrLabel10.Name = "XrLabel10"
        Me.XrLabel10.Size = New System.Drawing.Size(69, 42)
        Me.XrLabel10.StylePriority.UseBackColor = False
        Me.XrLabel10.StylePriority.UseFont = False
        Me.XrLabel10.StylePriority.UseTextAlignment = False
        Me.XrLabel10.Text = "Motif de rejet"
        Me.XrLabel10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel11
        '
        Me.XrLabel11.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel11.BorderColor = System.Drawing.Color.Black
        Me.XrLabel11.CanGrow = False
        Me.XrLabel11.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabel11.ForeColor = System.Drawing.Color.Black
        Me.XrLabel11.Location = New System.Drawing.Point(273, 3)
        Me.XrLabel11.Name = "XrLabel11"
        Me.XrLabel11.Size = New System.Drawing.Size(45, 42)
        Me.XrLabel11.StylePriority.UseBackColor = False
        Me.XrLabel11.StylePriority.UseFont = False
        Me.XrLabel11.StylePriority.UseTextAlignment = False
        Me.XrLabel11.Text = "RIB"
        Me.XrLabel11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailReportVirementRejete
        '
        Me.DetailReportVirementRejete.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailsVirementRejete})
        Me.DetailReportVirementRejete.Level = 0
        Me.DetailReportVirementRejete.Name = "DetailReportVirementRejete"
        '
        'DetailsVirementRejete
        '
        Me.DetailsVirementRejete.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DETAIL_RIB, Me.DETAIL_MONTANT, Me.DETAIL_DATE_EXECUTION, Me.DETAIL_LIBELLE, Me.DETAIL_MOTIF_REJET, Me.DETAIL_BENEFICIAIRE, Me.DETAIL_REFERENCE})
        Me.DetailsVirementRejete.Height = 52
        Me.DetailsVirementRejete.Name = "DetailsVirementRejete"
        '
        'RECAP3
        '
        Me.RECAP3.BackColor = System.Drawing.Color.Transparent
        Me.RECAP3.BorderColor = System.Drawing.Color.Black
        Me.RECAP3.CanGrow = False
        Me.RECAP3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.RECAP3.ForeColor = System.Drawing.Color.Black
        Me.RECAP3.Location = New System.Drawing.Point(17, 17)
        Me.RECAP3.Name = "RECAP3"
        Me.RECAP3.Size = New System.Drawing.Size(100, 14)
        Me.RECAP3.StylePriority.UseBackColor = False
        Me.RECAP3.StylePriority.UseTextAlignment = False
        Me.RECAP3.Text = "Récapitulatif"
        Me.RECAP3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'RECAP1
        '
        Me.RECAP1.BackColor = System.Drawing.Color.Transparent
        Me.RECAP1.BorderColor = System.Drawing.Color.Black
        Me.RECAP1.CanGrow = False
        Me.RECAP1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.RECAP1.ForeColor = System.Drawing.Color.Black
        Me.RECAP1.Location = New System.Drawing.Point(383, 17)
        Me.RECAP1.Name = "RECAP1"
        Me.RECAP1.Size = New System.Drawing.Size(100, 14)
        Me.RECAP1.StylePriority.UseBackColor = False
        Me.RECAP1.StylePriority.UseTextAlignment = False
        Me.RECAP1.Text = "Montant total :"
        Me.RECAP1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'RECAP2
        '
        Me.RECAP2.BackColor = System.Drawing.Color.Transparent
        Me.RECAP2.BorderColor = System.Drawing.Color.Black
        Me.RECAP2.CanGrow = False
        Me.RECAP2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.RECAP2.ForeColor = System.Drawing.Color.Black
        Me.RECAP2.Location = New System.Drawing.Point(125, 17)
        Me.RECAP2.Name = "RECAP2"
        Me.RECAP2.Size = New System.Drawing.Size(127, 14)
        Me.RECAP2.StylePriority.UseBackColor = False
        Me.RECAP2.StylePriority.UseTextAlignment = False
        Me.RECAP2.Text = "Nb de virements rejetés :"
        Me.RECAP2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'RECAP_NB_VIREMENTS
        '
        Me.RECAP_NB_VIREMENTS.BackColor = System.Drawing.Color.Transparent
        Me.RECAP_NB_VIREMENTS.BorderColor = System.Drawing.Color.Black
        Me.RECAP_NB_VIREMENTS.CanGrow = False
        Me.RECAP_NB_VIREMENTS.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.RECAP_NB_VIREMENTS.ForeColor = System.Drawing.Color.Black
        Me.RECAP_NB_VIREMENTS.Location = New System.Drawing.Point(258, 17)
        Me.RECAP_NB_VIREMENTS.Name = "RECAP_NB_VIREMENTS"
        Me.RECAP_NB_VIREMENTS.Size = New System.Drawing.Size(121, 14)
        Me.RECAP_NB_VIREMENTS.StylePriority.UseBackColor = False
        Me.RECAP_NB_VIREMENTS.StylePriority.UseTextAlignment = False
        Me.RECAP_NB_VIREMENTS.Text = "NbVirements"
        Me.RECAP_NB_VIREMENTS.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'RECAP_MONTANT_TOTAL
        '
        Me.RECAP_MONTANT_TOTAL.BackColor = System.Drawing.Color.Transparent
        Me.RECAP_MONTANT_TOTAL.BorderColor = System.Drawing.Color.Black
        Me.RECAP_MONTANT_TOTAL.CanGrow = False
        Me.RECAP_MONTANT_TOTAL.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.RECAP_MONTANT_TOTAL.ForeColor = System.Drawing.Color.Black
        Me.RECAP_MONTANT_TOTAL.Location = New System.Drawing.Point(492, 17)
        Me.RECAP_MONTANT_TOTAL.Name = "RECAP_MONTANT_TOTAL"
        Me.RECAP_MONTANT_TOTAL.Size = New System.Drawing.Size(155, 14)
        Me.RECAP_MONTANT_TOTAL.StylePriority.UseBackColor = False
        Me.RECAP_MONTANT_TOTAL.StylePriority.UseTextAlignment = False
        Me.RECAP_MONTANT_TOTAL.Text = "MontantTotal"
        Me.RECAP_MONTANT_TOTAL.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.GroupHeaderVirementRejete
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 50)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.GroupHeaderVirementRejete
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 0)
        Me.XrCrossBandBox1.Width = 667
        '
        'XrCrossBandBox2
        '
        Me.XrCrossBandBox2.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox2.BorderWidth = 1
        Me.XrCrossBandBox2.EndBand = Me.GroupFooterVirementRejete
        Me.XrCrossBandBox2.EndPoint = New System.Drawing.Point(0, 43)
        Me.XrCrossBandBox2.Name = "XrCrossBandBox2"
        Me.XrCrossBandBox2.StartBand = Me.GroupFooterVirementRejete
        Me.XrCrossBandBox2.StartPoint = New System.Drawing.Point(0, 8)
        Me.XrCrossBandBox2.Width = 667
        '
        'GroupFooterVirementRejete
        '
        Me.GroupFooterVirementRejete.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.RECAP3, Me.RECAP_NB_VIREMENTS, Me.RECAP2, Me.RECAP1, Me.RECAP_MONTANT_TOTAL})
        Me.GroupFooterVirementRejete.Height = 48
        Me.GroupFooterVirementRejete.KeepTogether = True
        Me.GroupFooterVirementRejete.Level = 2
        Me.GroupFooterVirementRejete.Name = "GroupFooterVirementRejete"
        Me.GroupFooterVirementRejete.RepeatEveryPage = True
        '
        'XrPageBreak1
        '
        Me.XrPageBreak1.Location = New System.Drawing.Point(0, 0)
        Me.XrPageBreak1.Name = "XrPageBreak1"
        '
        'DetailPageBreak
        '
        Me.DetailPageBreak.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageBreak1})
        Me.DetailPageBreak.Height = 2
        Me.DetailPageBreak.Name = "DetailPageBreak"
        '
        'DetailReportPageBreak
        '
        Me.DetailReportPageBreak.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailPageBreak})
        Me.DetailReportPageBreak.Level = 2
        Me.DetailReportPageBreak.Name = "DetailReportPageBreak"
        '
        'GroupFooterRectifie
        '
        Me.GroupFooterRectifie.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel15, Me.lblNbCorrectionDomiciliation_Value, Me.XrLabel17})
        Me.GroupFooterRectifie.Height = 48
        Me.GroupFooterRectifie.KeepTogether = True
        Me.GroupFooterRectifie.Level = 1
        Me.GroupFooterRectifie.Name = "GroupFooterRectifie"
        Me.GroupFooterRectifie.RepeatEveryPage = True
        '
        'XrLabel15
        '
        Me.XrLabel15.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel15.BorderColor = System.Drawing.Color.Black
        Me.XrLabel15.CanGrow = False
        Me.XrLabel15.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel15.ForeColor = System.Drawing.Color.Black
        Me.XrLabel15.Location = New System.Drawing.Point(125, 17)
        Me.XrLabel15.Name = "XrLabel15"
        Me.XrLabel15.Size = New System.Drawing.Size(167, 14)
        Me.XrLabel15.StylePriority.UseBackColor = False
        Me.XrLabel15.StylePriority.UseTextAlignment = False
        Me.XrLabel15.Text = "Nb de corrections de domiciliations :"
        Me.XrLabel15.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNbCorrectionDomiciliation_Value
        '
        Me.lblNbCorrectionDomiciliation_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblNbCorrectionDomiciliation_Value.BorderColor = System.Drawing.Color.Black
        Me.lblNbCorrectionDomiciliation_Value.CanGrow = False
        Me.lblNbCorrectionDomiciliation_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblNbCorrectionDomiciliation_Value.ForeColor = System.Drawing.Color.Black
        Me.lblNbCorrectionDomiciliation_Value.Location = New System.Drawing.Point(300, 17)
        Me.lblNbCorrectionDomiciliation_Value.Name = "lblNbCorrectionDomiciliation_Value"
        Me.lblNbCorrectionDomiciliation_Value.Size = New System.Drawing.Size(121, 14)
        Me.lblNbCorrectionDomiciliation_Value.StylePriority.UseBackColor = False
        Me.lblNbCorrectionDomiciliation_Value.StylePriority.UseTextAlignment = False
        Me.lblNbCorrectionDomiciliation_Value.Text = "NbVirements"
        Me.lblNbCorrectionDomiciliation_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel17
        '
        Me.XrLabel17.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel17.BorderColor = System.Drawing.Color.Black
        Me.XrLabel17.CanGrow = False
        Me.XrLabel17.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel17.ForeColor = System.Drawing.Color.Black
        Me.XrLabel17.Location = New System.Drawing.Point(17, 17)
        Me.XrLabel17.Name = "XrLabel17"
        Me.XrLabel17.Size = New System.Drawing.Size(100, 14)
        Me.XrLabel17.StylePriority.UseBackColor = False
        Me.XrLabel17.StylePriority.UseTextAlignment = False
        Me.XrLabel17.Text = "Récapitulatif"
        Me.XrLabel17.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrCrossBandBox5
        '
        Me.XrCrossBandBox5.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox5.BorderWidth = 1
        Me.XrCrossBandBox5.EndBand = Me.GroupFooterRectifie
        Me.XrCrossBandBox5.EndPoint = New System.Drawing.Point(0, 44)
        Me.XrCrossBandBox5.Name = "XrCrossBandBox5"
        Me.XrCrossBandBox5.StartBand = Me.GroupFooterRectifie
        Me.XrCrossBandBox5.StartPoint = New System.Drawing.Point(0, 8)
        Me.XrCrossBandBox5.Width = 667
        '
        'DetailReportVirementRectifie
        '
        Me.DetailReportVirementRectifie.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailVirementRectifie})
        Me.DetailReportVirementRectifie.Level = 1
        Me.DetailReportVirementRectifie.Name = "DetailReportVirementRectifie"
        '
        'DetailVirementRectifie
        '
        Me.DetailVirementRectifie.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblNouveauCompte_Value, Me.lblAncienCompte_Value, Me.lblBeneficiaire_Value})
        Me.DetailVirementRectifie.Height = 33
        Me.DetailVirementRectifie.Name = "DetailVirementRectifie"
        '
        'lblNouveauCompte_Value
        '
        Me.lblNouveauCompte_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblNouveauCompte_Value.BorderColor = System.Drawing.Color.Black
        Me.lblNouveauCompte_Value.CanGrow = False
        Me.lblNouveauCompte_Value.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.lblNouveauCompte_Value.ForeColor = System.Drawing.Color.Black
        Me.lblNouveauCompte_Value.Location = New System.Drawing.Point(417, 8)
        Me.lblNouveauCompte_Value.Name = "lblNouveauCompte_Value"
        Me.lblNouveauCompte_Value.Size = New System.Drawing.Size(242, 17)
        Me.lblNouveauCompte_Value.StylePriority.UseBackColor = False
        Me.lblNouveauCompte_Value.StylePriority.UseFont = False
        Me.lblNouveauCompte_Value.StylePriority.UseTextAlignment = False
        Me.lblNouveauCompte_Value.Text = "Nouveau compte bancaire"
        Me.lblNouveauCompte_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblAncienCompte_Value
        '
        Me.lblAncienCompte_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblAncienCompte_Value.BorderColor = System.Drawing.Color.Black
        Me.lblAncienCompte_Value.CanGrow = False
        Me.lblAncienCompte_Value.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.lblAncienCompte_Value.ForeColor = System.Drawing.Color.Black
        Me.lblAncienCompte_Value.Location = New System.Drawing.Point(167, 8)
        Me.lblAncienCompte_Value.Name = "lblAncienCompte_Value"
        Me.lblAncienCompte_Value.Size = New System.Drawing.Size(242, 17)
        Me.lblAncienCompte_Value.StylePriority.UseBackColor = False
        Me.lblAncienCompte_Value.StylePriority.UseFont = False
        Me.lblAncienCompte_Value.StylePriority.UseTextAlignment = False
        Me.lblAncienCompte_Value.Text = "Ancien compte bancaire"
        Me.lblAncienCompte_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBeneficiaire_Value
        '
        Me.lblBeneficiaire_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblBeneficiaire_Value.BorderColor = System.Drawing.Color.Black
        Me.lblBeneficiaire_Value.CanGrow = False
        Me.lblBeneficiaire_Value.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.lblBeneficiaire_Value.ForeColor = System.Drawing.Color.Black
        Me.lblBeneficiaire_Value.Location = New System.Drawing.Point(8, 8)
        Me.lblBeneficiaire_Value.Name = "lblBeneficiaire_Value"
        Me.lblBeneficiaire_Value.Size = New System.Drawing.Size(150, 17)
        Me.lblBeneficiaire_Value.StylePriority.UseBackColor = False
        Me.lblBeneficiaire_Value.StylePriority.UseFont = False
        Me.lblBeneficiaire_Value.StylePriority.UseTextAlignment = False
        Me.lblBeneficiaire_Value.Text = "Bénéficiaire"
        Me.lblBeneficiaire_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Height = 10
        Me.GroupFooter1.KeepTogether = True
        Me.GroupFooter1.Name = "GroupFooter1"
        Me.GroupFooter1.RepeatEveryPage = True
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Height = 8
        Me.GroupHeader1.KeepTogether = True
        Me.GroupHeader1.Name = "GroupHeader1"
        Me.GroupHeader1.RepeatEveryPage = True
        '
        'XrCrossBandBox6
        '
        Me.XrCrossBandBox6.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox6.BorderWidth = 1
        Me.XrCrossBandBox6.EndBand = Me.GroupFooter1
        Me.XrCrossBandBox6.EndPoint = New System.Drawing.Point(0, 8)
        Me.XrCrossBandBox6.Name = "XrCrossBandBox6"
        Me.XrCrossBandBox6.StartBand = Me.GroupHeader1
        Me.XrCrossBandBox6.StartPoint = New System.Drawing.Point(0, 2)
        Me.XrCrossBandBox6.Width = 667
        '
        'GroupHeaderRectifie
        '
        Me.GroupHeaderRectifie.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel8, Me.XrLabel7, Me.XrLabel14})
        Me.GroupHeaderRectifie.Height = 52
        Me.GroupHeaderRectifie.KeepTogether = True
        Me.GroupHeaderRectifie.Level = 1
        Me.GroupHeaderRectifie.Name = "GroupHeaderRectifie"
        Me.GroupHeaderRectifie.RepeatEveryPage = True
        '
        'XrLabel8
        '
        Me.XrLabel8.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel8.BorderColor = System.Drawing.Color.Black
        Me.XrLabel8.CanGrow = False
        Me.XrLabel8.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabel8.ForeColor = System.Drawing.Color.Black
        Me.XrLabel8.Location = New System.Drawing.Point(417, 17)
        Me.XrLabel8.Name = "XrLabel8"
        Me.XrLabel8.Size = New System.Drawing.Size(242, 17)
        Me.XrLabel8.StylePriority.UseBackColor = False
        Me.XrLabel8.StylePriority.UseFont = False
        Me.XrLabel8.StylePriority.UseTextAlignment = False
        Me.XrLabel8.Text = "Nouveau compte bancaire"
        Me.XrLabel8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel7
        '
        Me.XrLabel7.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel7.BorderColor = System.Drawing.Color.Black
        Me.XrLabel7.CanGrow = False
        Me.XrLabel7.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabel7.ForeColor = System.Drawing.Color.Black
        Me.XrLabel7.Location = New System.Drawing.Point(167, 17)
        Me.XrLabel7.Name = "XrLabel7"
        Me.XrLabel7.Size = New System.Drawing.Size(242, 17)
        Me.XrLabel7.StylePriority.UseBackColor = False
        Me.XrLabel7.StylePriority.UseFont = False
        Me.XrLabel7.StylePriority.UseTextAlignment = False
        Me.XrLabel7.Text = "Ancien compte bancaire"
        Me.XrLabel7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel14
        '
        Me.XrLabel14.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel14.BorderColor = System.Drawing.Color.Black
        Me.XrLabel14.CanGrow = False
        Me.XrLabel14.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabel14.ForeColor = System.Drawing.Color.Black
        Me.XrLabel14.Location = New System.Drawing.Point(8, 17)
        Me.XrLabel14.Name = "XrLabel14"
        Me.XrLabel14.Size = New System.Drawing.Size(150, 17)
        Me.XrLabel14.StylePriority.UseBackColor = False
        Me.XrLabel14.StylePriority.UseFont = False
        Me.XrLabel14.StylePriority.UseTextAlignment = False
        Me.XrLabel14.Text = "Bénéficiaire"
        Me.XrLabel14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrCrossBandBox4
        '
        Me.XrCrossBandBox4.BorderWidth = 1
        Me.XrCrossBandBox4.EndBand = Me.GroupHeaderRectifie
        Me.XrCrossBandBox4.EndPoint = New System.Drawing.Point(0, 44)
        Me.XrCrossBandBox4.Name = "XrCrossBandBox4"
        Me.XrCrossBandBox4.StartBand = Me.GroupHeaderRectifie
        Me.XrCrossBandBox4.StartPoint = New System.Drawing.Point(0, 0)
        Me.XrCrossBandBox4.Width = 667
        '
        'XR_REL_InfosComplementaires_VirementRejete
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.PageFooter, Me.GroupHeaderVirementRejete, Me.DetailReportVirementRejete, Me.DetailReportPageBreak, Me.GroupFooterVirementRejete, Me.GroupFooterRectifie, Me.DetailReportVirementRectifie, Me.GroupFooter1, Me.GroupHeader1, Me.GroupHeaderRectifie})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1, Me.XrCrossBandBox2, Me.XrCrossBandBox5, Me.XrCrossBandBox6, Me.XrCrossBandBox4})
        Me.Margins = New System.Drawing.Printing.Margins(100, 58, 100, 100)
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
    Friend WithEvents lblTitle As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNOM_FICHIER As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDATE_RECEPTION As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderVirementRejete As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents Text10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DETAIL_BENEFICIAIRE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text26 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDATE_VIREMENT As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEMETTEUR As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDOMICILIATION_BANCAIRE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DETAIL_MONTANT As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DETAIL_REFERENCE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DETAIL_DATE_EXECUTION As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DETAIL_LIBELLE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DETAIL_MOTIF_REJET As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DETAIL_RIB As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailReportVirementRejete As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailsVirementRejete As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents RECAP_MONTANT_TOTAL As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RECAP_NB_VIREMENTS As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RECAP2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RECAP3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RECAP1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrCrossBandBox2 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrPageBreak1 As DevExpress.XtraReports.UI.XRPageBreak
    Friend WithEvents DetailPageBreak As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReportPageBreak As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents GroupFooterVirementRejete As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents GroupFooterRectifie As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents XrLabel15 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNbCorrectionDomiciliation_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel17 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrCrossBandBox5 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents DetailReportVirementRectifie As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailVirementRectifie As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblNouveauCompte_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAncienCompte_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBeneficiaire_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooter1 As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents GroupHeader1 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents XrCrossBandBox6 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents GroupHeaderRectifie As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents XrLabel8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrCrossBandBox4 As DevExpress.XtraReports.UI.XRCrossBandBox
End Class
