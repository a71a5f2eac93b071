<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_SDD_PrelevementsStockListe
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.lblPays = New DevExpress.XtraReports.UI.XRLabel
        Me.lblIBAN = New DevExpress.XtraReports.UI.XRLabel
        Me.lblMotif = New DevExpress.XtraReports.UI.XRLabel
        Me.lblMontant = New DevExpress.XtraReports.UI.XRLabel
        Me.lblReference = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBanque = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRaisonSociale = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBenefCode = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDateExecution = New DevExpress.XtraReports.UI.XRLabel
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSocNom = New DevExpress.XtraReports.UI.XRLabel
        Me.Text16 = New DevExpress.XtraReports.UI.XRLabel
        Me.Box2 = New DevExpress.XtraReports.UI.XRControl
        Me.lblSelection = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRecherche = New DevExpress.XtraReports.UI.XRLabel
        Me.Text7 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text5 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text3 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text25 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text8 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text17 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text9 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text22 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text27 = New DevExpress.XtraReports.UI.XRLabel
        Me.Box3 = New DevExpress.XtraReports.UI.XRControl
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand
        Me.lblNbTotalVir = New DevExpress.XtraReports.UI.XRLabel
        Me.lblMontantTotal = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.Text2 = New DevExpress.XtraReports.UI.XRLabel
        Me.FormattingRule1 = New DevExpress.XtraReports.UI.FormattingRule
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.DetailReportListe = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailListe = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReport1 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail2 = New DevExpress.XtraReports.UI.DetailBand
        Me.lblSousTotalFormule = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderRecherche = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderSelection = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Height = 0
        Me.Detail.Name = "Detail"
        '
        'lblPays
        '
        Me.lblPays.BackColor = System.Drawing.Color.Transparent
        Me.lblPays.BorderColor = System.Drawing.Color.Black
        Me.lblPays.CanGrow = False
        Me.lblPays.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPays.ForeColor = System.Drawing.Color.Black
        Me.lblPays.Location = New System.Drawing.Point(125, 13)
        Me.lblPays.Name = "lblPays"
        Me.lblPays.Size = New System.Drawing.Size(75, 13)
        Me.lblPays.StylePriority.UseBackColor = False
        Me.lblPays.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblIBAN
        '
        Me.lblIBAN.BackColor = System.Drawing.Color.Transparent
        Me.lblIBAN.BorderColor = System.Drawing.Color.Black
        Me.lblIBAN.CanGrow = False
        Me.lblIBAN.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblIBAN.ForeColor = System.Drawing.Color.Black
        Me.lblIBAN.Location = New System.Drawing.Point(250, 13)
        Me.lblIBAN.Name = "lblIBAN"
        Me.lblIBAN.Size = New System.Drawing.Size(183, 13)
        Me.lblIBAN.StylePriority.UseBackColor = False
        Me.lblIBAN.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblMotif
        '
        Me.lblMotif.BackColor = System.Drawing.Color.Transparent
        Me.lblMotif.BorderColor = System.Drawing.Color.Black
        Me.lblMotif.CanGrow = False
        Me.lblMotif.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblMotif.ForeColor = System.Drawing.Color.Black
        Me.lblMotif.Location = New System.Drawing.Point(433, 13)
        Me.lblMotif.Name = "lblMotif"
        Me.lblMotif.Size = New System.Drawing.Size(233, 13)
        Me.lblMotif.StylePriority.UseBackColor = False
        Me.lblMotif.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblMontant
        '
        Me.lblMontant.BackColor = System.Drawing.Color.Transparent
        Me.lblMontant.BorderColor = System.Drawing.Color.Black
        Me.lblMontant.CanGrow = False
        Me.lblMontant.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblMontant.ForeColor = System.Drawing.Color.Black
        Me.lblMontant.Location = New System.Drawing.Point(590, 0)
        Me.lblMontant.Name = "lblMontant"
        Me.lblMontant.Size = New System.Drawing.Size(75, 13)
        Me.lblMontant.StylePriority.UseBackColor = False
        Me.lblMontant.StylePriority.UseTextAlignment = False
        Me.lblMontant.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblReference
        '
        Me.lblReference.BackColor = System.Drawing.Color.Transparent
        Me.lblReference.BorderColor = System.Drawing.Color.Black
        Me.lblReference.CanGrow = False
        Me.lblReference.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblReference.ForeColor = System.Drawing.Color.Black
        Me.lblReference.Location = New System.Drawing.Point(433, 0)
        Me.lblReference.Name = "lblReference"
        Me.lblReference.Size = New System.Drawing.Size(158, 13)
        Me.lblReference.StylePriority.UseBackColor = False
        Me.lblReference.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBanque
        '
        Me.lblBanque.BackColor = System.Drawing.Color.Transparent
        Me.lblBanque.BorderColor = System.Drawing.Color.Black
        Me.lblBanque.CanGrow = False
        Me.lblBanque.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBanque.ForeColor = System.Drawing.Color.Black
        Me.lblBanque.Location = New System.Drawing.Point(250, 0)
        Me.lblBanque.Name = "lblBanque"
        Me.lblBanque.Size = New System.Drawing.Size(183, 13)
        Me.lblBanque.StylePriority.UseBackColor = False
        Me.lblBanque.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRaisonSociale
        '
        Me.lblRaisonSociale.BackColor = System.Drawing.Color.Transparent
        Me.lblRaisonSociale.BorderColor = System.Drawing.Color.Black
        Me.lblRaisonSociale.CanGrow = False
        Me.lblRaisonSociale.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblRaisonSociale.ForeColor = System.Drawing.Color.Black
        Me.lblRaisonSociale.Location = New System.Drawing.Point(125, 0)
        Me.lblRaisonSociale.Name = "lblRaisonSociale"
        Me.lblRaisonSociale.Size = New System.Drawing.Size(125, 13)
        Me.lblRaisonSociale.StylePriority.UseBackColor = False
        Me.lblRaisonSociale.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBenefCode
        '
        Me.lblBenefCode.BackColor = System.Drawing.Color.Transparent
        Me.lblBenefCode.BorderColor = System.Drawing.Color.Black
        Me.lblBenefCode.CanGrow = False
        Me.lblBenefCode.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBenefCode.ForeColor = System.Drawing.Color.Black
        Me.lblBenefCode.Location = New System.Drawing.Point(2, 0)
        Me.lblBenefCode.Name = "lblBenefCode"
        Me.lblBenefCode.Size = New System.Drawing.Size(123, 12)
        Me.lblBenefCode.StylePriority.UseBackColor = False
        Me.lblBenefCode.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDateExecution
        '
        Me.lblDateExecution.BackColor = System.Drawing.Color.Transparent
        Me.lblDateExecution.BorderColor = System.Drawing.Color.Black
        Me.lblDateExecution.CanGrow = False
        Me.lblDateExecution.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDateExecution.ForeColor = System.Drawing.Color.Black
        Me.lblDateExecution.Location = New System.Drawing.Point(200, 13)
        Me.lblDateExecution.Name = "lblDateExecution"
        Me.lblDateExecution.Size = New System.Drawing.Size(50, 13)
        Me.lblDateExecution.StylePriority.UseBackColor = False
        Me.lblDateExecution.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageInfo1, Me.lblDate, Me.lblSocNom, Me.Text16, Me.Box2})
        Me.PageHeader.Height = 85
        Me.PageHeader.Name = "PageHeader"
        '
        'XrPageInfo1
        '
        Me.XrPageInfo1.BackColor = System.Drawing.Color.Transparent
        Me.XrPageInfo1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.XrPageInfo1.Format = "Page {0} / {1}"
        Me.XrPageInfo1.Location = New System.Drawing.Point(333, 0)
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
        'lblSocNom
        '
        Me.lblSocNom.BackColor = System.Drawing.Color.Transparent
        Me.lblSocNom.BorderColor = System.Drawing.Color.Black
        Me.lblSocNom.CanGrow = False
        Me.lblSocNom.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblSocNom.ForeColor = System.Drawing.Color.Black
        Me.lblSocNom.Location = New System.Drawing.Point(0, 50)
        Me.lblSocNom.Name = "lblSocNom"
        Me.lblSocNom.Size = New System.Drawing.Size(667, 25)
        Me.lblSocNom.StylePriority.UseBackColor = False
        Me.lblSocNom.StylePriority.UseTextAlignment = False
        Me.lblSocNom.Text = "Société : Société"
        Me.lblSocNom.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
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
        Me.Text16.Text = "Liste des prélèvements SEPA en attente"
        Me.Text16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Box2
        '
        Me.Box2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Box2.BorderColor = System.Drawing.Color.Black
        Me.Box2.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box2.Location = New System.Drawing.Point(0, 25)
        Me.Box2.Name = "Box2"
        Me.Box2.Size = New System.Drawing.Size(667, 50)
        Me.Box2.StylePriority.UseBackColor = False
        Me.Box2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSelection
        '
        Me.lblSelection.BackColor = System.Drawing.Color.Transparent
        Me.lblSelection.BorderColor = System.Drawing.Color.Black
        Me.lblSelection.CanGrow = False
        Me.lblSelection.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSelection.ForeColor = System.Drawing.Color.Black
        Me.lblSelection.Location = New System.Drawing.Point(0, 0)
        Me.lblSelection.Name = "lblSelection"
        Me.lblSelection.Size = New System.Drawing.Size(667, 15)
        Me.lblSelection.StylePriority.UseBackColor = False
        Me.lblSelection.Text = "Sélection"
        Me.lblSelection.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRecherche
        '
        Me.lblRecherche.BackColor = System.Drawing.Color.Transparent
        Me.lblRecherche.BorderColor = System.Drawing.Color.Black
        Me.lblRecherche.CanGrow = False
        Me.lblRecherche.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblRecherche.ForeColor = System.Drawing.Color.Black
        Me.lblRecherche.Location = New System.Drawing.Point(0, 0)
        Me.lblRecherche.Name = "lblRecherche"
        Me.lblRecherche.Size = New System.Drawing.Size(667, 16)
        Me.lblRecherche.StylePriority.UseBackColor = False
        Me.lblRecherche.Text = "Recherche"
        Me.lblRecherche.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text7
        '
        Me.Text7.BackColor = System.Drawing.Color.Transparent
        Me.Text7.BorderColor = System.Drawing.Color.Black
        Me.Text7.CanGrow = False
        Me.Text7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text7.ForeColor = System.Drawing.Color.Black
        Me.Text7.Location = New System.Drawing.Point(590, 8)
        Me.Text7.Name = "Text7"
        Me.Text7.Size = New System.Drawing.Size(75, 13)
        Me.Text7.StylePriority.UseBackColor = False
        Me.Text7.Text = "Montant (EUR)"
        Me.Text7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text5
        '
        Me.Text5.BackColor = System.Drawing.Color.Transparent
        Me.Text5.BorderColor = System.Drawing.Color.Black
        Me.Text5.CanGrow = False
        Me.Text5.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text5.ForeColor = System.Drawing.Color.Black
        Me.Text5.Location = New System.Drawing.Point(431, 22)
        Me.Text5.Name = "Text5"
        Me.Text5.Size = New System.Drawing.Size(235, 12)
        Me.Text5.StylePriority.UseBackColor = False
        Me.Text5.Text = "Motif"
        Me.Text5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text3
        '
        Me.Text3.BackColor = System.Drawing.Color.Transparent
        Me.Text3.BorderColor = System.Drawing.Color.Black
        Me.Text3.CanGrow = False
        Me.Text3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text3.ForeColor = System.Drawing.Color.Black
        Me.Text3.Location = New System.Drawing.Point(0, 8)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(123, 12)
        Me.Text3.StylePriority.UseBackColor = False
        Me.Text3.Text = "Code destinataire"
        Me.Text3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text25
        '
        Me.Text25.BackColor = System.Drawing.Color.Transparent
        Me.Text25.BorderColor = System.Drawing.Color.Black
        Me.Text25.CanGrow = False
        Me.Text25.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text25.ForeColor = System.Drawing.Color.Black
        Me.Text25.Location = New System.Drawing.Point(123, 22)
        Me.Text25.Name = "Text25"
        Me.Text25.Size = New System.Drawing.Size(75, 13)
        Me.Text25.StylePriority.UseBackColor = False
        Me.Text25.Text = "Pays"
        Me.Text25.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text8
        '
        Me.Text8.BackColor = System.Drawing.Color.Transparent
        Me.Text8.BorderColor = System.Drawing.Color.Black
        Me.Text8.CanGrow = False
        Me.Text8.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text8.ForeColor = System.Drawing.Color.Black
        Me.Text8.Location = New System.Drawing.Point(248, 22)
        Me.Text8.Name = "Text8"
        Me.Text8.Size = New System.Drawing.Size(183, 13)
        Me.Text8.StylePriority.UseBackColor = False
        Me.Text8.Text = "IBAN"
        Me.Text8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text17
        '
        Me.Text17.BackColor = System.Drawing.Color.Transparent
        Me.Text17.BorderColor = System.Drawing.Color.Black
        Me.Text17.CanGrow = False
        Me.Text17.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text17.ForeColor = System.Drawing.Color.Black
        Me.Text17.Location = New System.Drawing.Point(123, 8)
        Me.Text17.Name = "Text17"
        Me.Text17.Size = New System.Drawing.Size(125, 13)
        Me.Text17.StylePriority.UseBackColor = False
        Me.Text17.Text = "Raison sociale"
        Me.Text17.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text9
        '
        Me.Text9.BackColor = System.Drawing.Color.Transparent
        Me.Text9.BorderColor = System.Drawing.Color.Black
        Me.Text9.CanGrow = False
        Me.Text9.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text9.ForeColor = System.Drawing.Color.Black
        Me.Text9.Location = New System.Drawing.Point(198, 22)
        Me.Text9.Name = "Text9"
        Me.Text9.Size = New System.Drawing.Size(50, 13)
        Me.Text9.StylePriority.UseBackColor = False
        Me.Text9.Text = "Execution"
        Me.Text9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text22
        '
        Me.Text22.BackColor = System.Drawing.Color.Transparent
        Me.Text22.BorderColor = System.Drawing.Color.Black
        Me.Text22.CanGrow = False
        Me.Text22.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text22.ForeColor = System.Drawing.Color.Black
        Me.Text22.Location = New System.Drawing.Point(248, 8)
        Me.Text22.Name = "Text22"
        Me.Text22.Size = New System.Drawing.Size(183, 13)
        Me.Text22.StylePriority.UseBackColor = False
        Me.Text22.Text = "Banque"
        Me.Text22.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text27
        '
        Me.Text27.BackColor = System.Drawing.Color.Transparent
        Me.Text27.BorderColor = System.Drawing.Color.Black
        Me.Text27.CanGrow = False
        Me.Text27.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text27.ForeColor = System.Drawing.Color.Black
        Me.Text27.Location = New System.Drawing.Point(431, 8)
        Me.Text27.Name = "Text27"
        Me.Text27.Size = New System.Drawing.Size(158, 13)
        Me.Text27.StylePriority.UseBackColor = False
        Me.Text27.Text = "Référence"
        Me.Text27.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box3
        '
        Me.Box3.BackColor = System.Drawing.Color.Transparent
        Me.Box3.BorderColor = System.Drawing.Color.Black
        Me.Box3.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box3.Location = New System.Drawing.Point(0, 4)
        Me.Box3.Name = "Box3"
        Me.Box3.Size = New System.Drawing.Size(667, 31)
        Me.Box3.StylePriority.UseBackColor = False
        Me.Box3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblNbTotalVir, Me.lblMontantTotal})
        Me.ReportFooter.Height = 34
        Me.ReportFooter.Name = "ReportFooter"
        '
        'lblNbTotalVir
        '
        Me.lblNbTotalVir.BackColor = System.Drawing.Color.Transparent
        Me.lblNbTotalVir.BorderColor = System.Drawing.Color.Black
        Me.lblNbTotalVir.CanGrow = False
        Me.lblNbTotalVir.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNbTotalVir.ForeColor = System.Drawing.Color.Black
        Me.lblNbTotalVir.Location = New System.Drawing.Point(0, 8)
        Me.lblNbTotalVir.Name = "lblNbTotalVir"
        Me.lblNbTotalVir.Size = New System.Drawing.Size(667, 13)
        Me.lblNbTotalVir.StylePriority.UseBackColor = False
        Me.lblNbTotalVir.StylePriority.UseFont = False
        Me.lblNbTotalVir.StylePriority.UseTextAlignment = False
        Me.lblNbTotalVir.Text = "Nombre total de prélèvements SEPA : "
        Me.lblNbTotalVir.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblMontantTotal
        '
        Me.lblMontantTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblMontantTotal.BorderColor = System.Drawing.Color.Black
        Me.lblMontantTotal.CanGrow = False
        Me.lblMontantTotal.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblMontantTotal.ForeColor = System.Drawing.Color.Black
        Me.lblMontantTotal.Location = New System.Drawing.Point(0, 21)
        Me.lblMontantTotal.Name = "lblMontantTotal"
        Me.lblMontantTotal.Size = New System.Drawing.Size(667, 13)
        Me.lblMontantTotal.StylePriority.UseBackColor = False
        Me.lblMontantTotal.StylePriority.UseFont = False
        Me.lblMontantTotal.StylePriority.UseTextAlignment = False
        Me.lblMontantTotal.Text = "Montant total :"
        Me.lblMontantTotal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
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
        Me.Text2.Size = New System.Drawing.Size(665, 15)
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
        Me.GroupFooter.Height = 2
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
        Me.DetailListe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblBenefCode, Me.lblDateExecution, Me.lblRaisonSociale, Me.lblBanque, Me.lblReference, Me.lblMontant, Me.lblMotif, Me.lblIBAN, Me.lblPays})
        Me.DetailListe.Height = 34
        Me.DetailListe.Name = "DetailListe"
        '
        'DetailReport1
        '
        Me.DetailReport1.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail2})
        Me.DetailReport1.Level = 1
        Me.DetailReport1.Name = "DetailReport1"
        '
        'Detail2
        '
        Me.Detail2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblSousTotalFormule})
        Me.Detail2.Height = 20
        Me.Detail2.Name = "Detail2"
        '
        'lblSousTotalFormule
        '
        Me.lblSousTotalFormule.BackColor = System.Drawing.Color.Transparent
        Me.lblSousTotalFormule.BorderColor = System.Drawing.Color.Black
        Me.lblSousTotalFormule.CanGrow = False
        Me.lblSousTotalFormule.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblSousTotalFormule.ForeColor = System.Drawing.Color.Black
        Me.lblSousTotalFormule.Location = New System.Drawing.Point(0, 0)
        Me.lblSousTotalFormule.Name = "lblSousTotalFormule"
        Me.lblSousTotalFormule.Size = New System.Drawing.Size(667, 12)
        Me.lblSousTotalFormule.StylePriority.UseBackColor = False
        Me.lblSousTotalFormule.StylePriority.UseTextAlignment = False
        Me.lblSousTotalFormule.Text = "lblSousTotalFormule"
        Me.lblSousTotalFormule.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'GroupHeader
        '
        Me.GroupHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text3, Me.Text27, Me.Text22, Me.Text9, Me.Text17, Me.Text8, Me.Text25, Me.Text5, Me.Text7, Me.Box3})
        Me.GroupHeader.Height = 41
        Me.GroupHeader.Name = "GroupHeader"
        Me.GroupHeader.RepeatEveryPage = True
        '
        'GroupHeaderRecherche
        '
        Me.GroupHeaderRecherche.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblRecherche})
        Me.GroupHeaderRecherche.Height = 21
        Me.GroupHeaderRecherche.Level = 1
        Me.GroupHeaderRecherche.Name = "GroupHeaderRecherche"
        '
        'GroupHeaderSelection
        '
        Me.GroupHeaderSelection.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblSelection})
        Me.GroupHeaderSelection.Height = 21
        Me.GroupHeaderSelection.Level = 2
        Me.GroupHeaderSelection.Name = "GroupHeaderSelection"
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.GroupFooter
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 2)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.GroupHeader
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 39)
        Me.XrCrossBandBox1.Width = 667
        '
        'XR_SDD_PrelevementsStockListe
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.ReportFooter, Me.PageFooter, Me.GroupFooter, Me.DetailReportListe, Me.DetailReport1, Me.GroupHeader, Me.GroupHeaderRecherche, Me.GroupHeaderSelection})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1})
        Me.FormattingRuleSheet.AddRange(New DevExpress.XtraReports.UI.FormattingRule() {Me.FormattingRule1})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSelection As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRecherche As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text25 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text17 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text22 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text27 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Box3 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents Box2 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents lblSocNom As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPays As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblIBAN As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMotif As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontant As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblReference As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBanque As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRaisonSociale As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBenefCode As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDateExecution As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FormattingRule1 As DevExpress.XtraReports.UI.FormattingRule
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents DetailReportListe As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailListe As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReport1 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail2 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblSousTotalFormule As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNbTotalVir As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontantTotal As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderRecherche As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderSelection As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
End Class
