<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_TRANS_EditionSimplifiee
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le concepteur XtraReport
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur XtraReport
    'Peut être modifiée à l'aide du Concepteur XtraReport. 
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTitre_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailReport = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.Details = New DevExpress.XtraReports.UI.DetailBand()
        Me.GroupHeaderRemettantTire = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.lblRemettantTire = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblRemettantTire_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeaderNumRemise = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.lblNumRemise_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeaderDomiciliation = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.lblDomiciliation = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDomciliation_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeaderRibIban = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.lblRibIban = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblRibIban_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeaderNumEmetteur = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.lblNumEmetteur = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblNumEmetteur_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeaderDateRemise = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.lblDateRemise = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDateRemise_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeaderDateValeur = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.lblDateValeur = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDateValeur_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeaderTypeRemise = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.lblTypeRemise = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTypeRemise_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeaderRefRemise = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.lblRefRemise = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblRefRemise_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeaderNbEffet = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.lblNbEffet = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblNbEffet_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeaderMontantRemise = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.lblMontantRemise = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblMontantRemise_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeaderSautDePage = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.XrPageBreak = New DevExpress.XtraReports.UI.XRPageBreak()
        Me.GroupHeaderTitle = New DevExpress.XtraReports.UI.GroupHeaderBand()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Height = 0
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'XrPageInfo1
        '
        Me.XrPageInfo1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.XrPageInfo1.Format = "Page {0} / {1}"
        Me.XrPageInfo1.Location = New System.Drawing.Point(375, 0)
        Me.XrPageInfo1.Name = "XrPageInfo1"
        Me.XrPageInfo1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrPageInfo1.Size = New System.Drawing.Size(292, 17)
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
        Me.lblDate.Size = New System.Drawing.Size(375, 17)
        Me.lblDate.StylePriority.UseFont = False
        Me.lblDate.StylePriority.UsePadding = False
        Me.lblDate.StylePriority.UseTextAlignment = False
        Me.lblDate.Text = "Date"
        Me.lblDate.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblTitre_Value
        '
        Me.lblTitre_Value.BackColor = System.Drawing.Color.LightGray
        Me.lblTitre_Value.BorderColor = System.Drawing.Color.Black
        Me.lblTitre_Value.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.lblTitre_Value.CanGrow = False
        Me.lblTitre_Value.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitre_Value.ForeColor = System.Drawing.Color.Black
        Me.lblTitre_Value.Location = New System.Drawing.Point(0, 25)
        Me.lblTitre_Value.Name = "lblTitre_Value"
        Me.lblTitre_Value.Size = New System.Drawing.Size(667, 25)
        Me.lblTitre_Value.StylePriority.UseBackColor = False
        Me.lblTitre_Value.StylePriority.UseBorders = False
        Me.lblTitre_Value.StylePriority.UseTextAlignment = False
        Me.lblTitre_Value.Text = "Résumé du fichier NOM_FICHIER"
        Me.lblTitre_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel1})
        Me.PageFooter.Height = 32
        Me.PageFooter.Name = "PageFooter"
        '
        'XrLabel1
        '
        Me.XrLabel1.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel1.BorderColor = System.Drawing.Color.Black
        Me.XrLabel1.CanGrow = False
        Me.XrLabel1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel1.ForeColor = System.Drawing.Color.Black
        Me.XrLabel1.Location = New System.Drawing.Point(0, 17)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Size = New System.Drawing.Size(667, 15)
        Me.XrLabel1.StylePriority.UseBackColor = False
        Me.XrLabel1.Text = "TURBO Suite Entreprise v2"
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'DetailReport
        '
        Me.DetailReport.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Details, Me.GroupHeaderRemettantTire, Me.GroupHeaderNumRemise, Me.GroupHeaderDomiciliation, Me.GroupHeaderRibIban, Me.GroupHeaderNumEmetteur, Me.GroupHeaderDateRemise, Me.GroupHeaderDateValeur, Me.GroupHeaderTypeRemise, Me.GroupHeaderRefRemise, Me.GroupHeaderNbEffet, Me.GroupHeaderMontantRemise, Me.GroupHeaderSautDePage})
        Me.DetailReport.Level = 0
        Me.DetailReport.Name = "DetailReport"
        '
        'Details
        '
        Me.Details.Height = 0
        Me.Details.Name = "Details"
        '
        'GroupHeaderRemettantTire
        '
        Me.GroupHeaderRemettantTire.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblRemettantTire, Me.lblRemettantTire_Value})
        Me.GroupHeaderRemettantTire.Height = 17
        Me.GroupHeaderRemettantTire.Level = 10
        Me.GroupHeaderRemettantTire.Name = "GroupHeaderRemettantTire"
        '
        'lblRemettantTire
        '
        Me.lblRemettantTire.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblRemettantTire.Location = New System.Drawing.Point(8, 0)
        Me.lblRemettantTire.Name = "lblRemettantTire"
        Me.lblRemettantTire.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblRemettantTire.Size = New System.Drawing.Size(108, 17)
        Me.lblRemettantTire.StylePriority.UseFont = False
        Me.lblRemettantTire.Text = "Remettant/Tiré :"
        '
        'lblRemettantTire_Value
        '
        Me.lblRemettantTire_Value.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblRemettantTire_Value.Location = New System.Drawing.Point(183, 0)
        Me.lblRemettantTire_Value.Name = "lblRemettantTire_Value"
        Me.lblRemettantTire_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblRemettantTire_Value.Size = New System.Drawing.Size(475, 17)
        Me.lblRemettantTire_Value.StylePriority.UseFont = False
        Me.lblRemettantTire_Value.Text = "REMETTANT_TIRE"
        '
        'GroupHeaderNumRemise
        '
        Me.GroupHeaderNumRemise.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblNumRemise_Value})
        Me.GroupHeaderNumRemise.Height = 25
        Me.GroupHeaderNumRemise.Level = 11
        Me.GroupHeaderNumRemise.Name = "GroupHeaderNumRemise"
        '
        'lblNumRemise_Value
        '
        Me.lblNumRemise_Value.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblNumRemise_Value.Location = New System.Drawing.Point(8, 8)
        Me.lblNumRemise_Value.Name = "lblNumRemise_Value"
        Me.lblNumRemise_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblNumRemise_Value.Size = New System.Drawing.Size(650, 17)
        Me.lblNumRemise_Value.StylePriority.UseFont = False
        Me.lblNumRemise_Value.Text = "Remise_n°X"
        '
        'GroupHeaderDomiciliation
        '
        Me.GroupHeaderDomiciliation.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDomiciliation, Me.lblDomciliation_Value})
        Me.GroupHeaderDomiciliation.Height = 17
        Me.GroupHeaderDomiciliation.Level = 9
        Me.GroupHeaderDomiciliation.Name = "GroupHeaderDomiciliation"
        '
        'lblDomiciliation
        '
        Me.lblDomiciliation.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblDomiciliation.Location = New System.Drawing.Point(8, 0)
        Me.lblDomiciliation.Name = "lblDomiciliation"
        Me.lblDomiciliation.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDomiciliation.Size = New System.Drawing.Size(108, 17)
        Me.lblDomiciliation.StylePriority.UseFont = False
        Me.lblDomiciliation.Text = "Domiciliation :"
        '
        'lblDomciliation_Value
        '
        Me.lblDomciliation_Value.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblDomciliation_Value.Location = New System.Drawing.Point(183, 0)
        Me.lblDomciliation_Value.Name = "lblDomciliation_Value"
        Me.lblDomciliation_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDomciliation_Value.Size = New System.Drawing.Size(475, 17)
        Me.lblDomciliation_Value.StylePriority.UseFont = False
        Me.lblDomciliation_Value.Text = "DOMICILIATION_"
        '
        'GroupHeaderRibIban
        '
        Me.GroupHeaderRibIban.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblRibIban, Me.lblRibIban_Value})
        Me.GroupHeaderRibIban.Height = 17
        Me.GroupHeaderRibIban.Level = 8
        Me.GroupHeaderRibIban.Name = "GroupHeaderRibIban"
        '
        'lblRibIban
        '
        Me.lblRibIban.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblRibIban.Location = New System.Drawing.Point(8, 0)
        Me.lblRibIban.Name = "lblRibIban"
        Me.lblRibIban.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblRibIban.Size = New System.Drawing.Size(108, 17)
        Me.lblRibIban.StylePriority.UseFont = False
        Me.lblRibIban.Text = "RIB/IBAN :"
        '
        'lblRibIban_Value
        '
        Me.lblRibIban_Value.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblRibIban_Value.Location = New System.Drawing.Point(183, 0)
        Me.lblRibIban_Value.Name = "lblRibIban_Value"
        Me.lblRibIban_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblRibIban_Value.Size = New System.Drawing.Size(475, 17)
        Me.lblRibIban_Value.StylePriority.UseFont = False
        Me.lblRibIban_Value.Text = "RIB_IBAN"
        '
        'GroupHeaderNumEmetteur
        '
        Me.GroupHeaderNumEmetteur.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblNumEmetteur, Me.lblNumEmetteur_Value})
        Me.GroupHeaderNumEmetteur.Height = 17
        Me.GroupHeaderNumEmetteur.Level = 7
        Me.GroupHeaderNumEmetteur.Name = "GroupHeaderNumEmetteur"
        '
        'lblNumEmetteur
        '
        Me.lblNumEmetteur.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblNumEmetteur.Location = New System.Drawing.Point(8, 0)
        Me.lblNumEmetteur.Name = "lblNumEmetteur"
        Me.lblNumEmetteur.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblNumEmetteur.Size = New System.Drawing.Size(108, 17)
        Me.lblNumEmetteur.StylePriority.UseFont = False
        Me.lblNumEmetteur.Text = "N° émetteur :"
        '
        'lblNumEmetteur_Value
        '
        Me.lblNumEmetteur_Value.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblNumEmetteur_Value.Location = New System.Drawing.Point(183, 0)
        Me.lblNumEmetteur_Value.Name = "lblNumEmetteur_Value"
        Me.lblNumEmetteur_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblNumEmetteur_Value.Size = New System.Drawing.Size(475, 17)
        Me.lblNumEmetteur_Value.StylePriority.UseFont = False
        Me.lblNumEmetteur_Value.Text = "NUM_EMETTEUR"
        '
        'GroupHeaderDateRemise
        '
        Me.GroupHeaderDateRemise.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDateRemise, Me.lblDateRemise_Value})
        Me.GroupHeaderDateRemise.Height = 17
        Me.GroupHeaderDateRemise.Level = 6
        Me.GroupHeaderDateRemise.Name = "GroupHeaderDateRemise"
        '
        'lblDateRemise
        '
        Me.lblDateRemise.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblDateRemise.Location = New System.Drawing.Point(8, 0)
        Me.lblDateRemise.Name = "lblDateRemise"
        Me.lblDateRemise.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDateRemise.Size = New System.Drawing.Size(108, 17)
        Me.lblDateRemise.StylePriority.UseFont = False
        Me.lblDateRemise.Text = "Date de remise :"
        '
        'lblDateRemise_Value
        '
        Me.lblDateRemise_Value.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblDateRemise_Value.Location = New System.Drawing.Point(183, 0)
        Me.lblDateRemise_Value.Name = "lblDateRemise_Value"
        Me.lblDateRemise_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDateRemise_Value.Size = New System.Drawing.Size(475, 17)
        Me.lblDateRemise_Value.StylePriority.UseFont = False
        Me.lblDateRemise_Value.Text = "DATE_REMISE"
        '
        'GroupHeaderDateValeur
        '
        Me.GroupHeaderDateValeur.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDateValeur, Me.lblDateValeur_Value})
        Me.GroupHeaderDateValeur.Height = 17
        Me.GroupHeaderDateValeur.Level = 5
        Me.GroupHeaderDateValeur.Name = "GroupHeaderDateValeur"
        '
        'lblDateValeur
        '
        Me.lblDateValeur.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblDateValeur.Location = New System.Drawing.Point(8, 0)
        Me.lblDateValeur.Name = "lblDateValeur"
        Me.lblDateValeur.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDateValeur.Size = New System.Drawing.Size(108, 17)
        Me.lblDateValeur.StylePriority.UseFont = False
        Me.lblDateValeur.Text = "Date de valeur :"
        '
        'lblDateValeur_Value
        '
        Me.lblDateValeur_Value.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblDateValeur_Value.Location = New System.Drawing.Point(183, 0)
        Me.lblDateValeur_Value.Name = "lblDateValeur_Value"
        Me.lblDateValeur_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDateValeur_Value.Size = New System.Drawing.Size(475, 17)
        Me.lblDateValeur_Value.StylePriority.UseFont = False
        Me.lblDateValeur_Value.Text = "DATE_VALEUR"
        '
        'GroupHeaderTypeRemise
        '
        Me.GroupHeaderTypeRemise.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTypeRemise, Me.lblTypeRemise_Value})
        Me.GroupHeaderTypeRemise.Height = 17
        Me.GroupHeaderTypeRemise.Level = 4
        Me.GroupHeaderTypeRemise.Name = "GroupHeaderTypeRemise"
        '
        'lblTypeRemise
        '
        Me.lblTypeRemise.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblTypeRemise.Location = New System.Drawing.Point(8, 0)
        Me.lblTypeRemise.Name = "lblTypeRemise"
        Me.lblTypeRemise.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblTypeRemise.Size = New System.Drawing.Size(108, 17)
        Me.lblTypeRemise.StylePriority.UseFont = False
        Me.lblTypeRemise.Text = "Type de remise :"
        '
        'lblTypeRemise_Value
        '
        Me.lblTypeRemise_Value.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblTypeRemise_Value.Location = New System.Drawing.Point(183, 0)
        Me.lblTypeRemise_Value.Name = "lblTypeRemise_Value"
        Me.lblTypeRemise_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblTypeRemise_Value.Size = New System.Drawing.Size(475, 17)
        Me.lblTypeRemise_Value.StylePriority.UseFont = False
        Me.lblTypeRemise_Value.Text = "TYPE_REMISE"
        '
        'GroupHeaderRefRemise
        '
        Me.GroupHeaderRefRemise.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblRefRemise, Me.lblRefRemise_Value})
        Me.GroupHeaderRefRemise.Height = 17
        Me.GroupHeaderRefRemise.Level = 3
        Me.GroupHeaderRefRemise.Name = "GroupHeaderRefRemise"
        '
        'lblRefRemise
        '
        Me.lblRefRemise.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblRefRemise.Location = New System.Drawing.Point(8, 0)
        Me.lblRefRemise.Name = "lblRefRemise"
        Me.lblRefRemise.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblRefRemise.Size = New System.Drawing.Size(125, 17)
        Me.lblRefRemise.StylePriority.UseFont = False
        Me.lblRefRemise.Text = "Réference remise :"
        '
        'lblRefRemise_Value
        '
        Me.lblRefRemise_Value.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblRefRemise_Value.Location = New System.Drawing.Point(183, 0)
        Me.lblRefRemise_Value.Name = "lblRefRemise_Value"
        Me.lblRefRemise_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblRefRemise_Value.Size = New System.Drawing.Size(475, 17)
        Me.lblRefRemise_Value.StylePriority.UseFont = False
        Me.lblRefRemise_Value.Text = "REFERENCE_REMISE"
        '
        'GroupHeaderNbEffet
        '
        Me.GroupHeaderNbEffet.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblNbEffet, Me.lblNbEffet_Value})
        Me.GroupHeaderNbEffet.Height = 17
        Me.GroupHeaderNbEffet.Level = 2
        Me.GroupHeaderNbEffet.Name = "GroupHeaderNbEffet"
        '
        'lblNbEffet
        '
        Me.lblNbEffet.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblNbEffet.Location = New System.Drawing.Point(8, 0)
        Me.lblNbEffet.Name = "lblNbEffet"
        Me.lblNbEffet.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblNbEffet.Size = New System.Drawing.Size(167, 17)
        Me.lblNbEffet.StylePriority.UseFont = False
        Me.lblNbEffet.Text = "Nombre d'effets :"
        '
        'lblNbEffet_Value
        '
        Me.lblNbEffet_Value.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblNbEffet_Value.Location = New System.Drawing.Point(183, 0)
        Me.lblNbEffet_Value.Name = "lblNbEffet_Value"
        Me.lblNbEffet_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblNbEffet_Value.Size = New System.Drawing.Size(475, 17)
        Me.lblNbEffet_Value.StylePriority.UseFont = False
        Me.lblNbEffet_Value.Text = "NOMBRE_EFFETS"
        '
        'GroupHeaderMontantRemise
        '
        Me.GroupHeaderMontantRemise.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblMontantRemise, Me.lblMontantRemise_Value})
        Me.GroupHeaderMontantRemise.Height = 17
        Me.GroupHeaderMontantRemise.Level = 1
        Me.GroupHeaderMontantRemise.Name = "GroupHeaderMontantRemise"
        '
        'lblMontantRemise
        '
        Me.lblMontantRemise.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblMontantRemise.Location = New System.Drawing.Point(8, 0)
        Me.lblMontantRemise.Name = "lblMontantRemise"
        Me.lblMontantRemise.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblMontantRemise.Size = New System.Drawing.Size(117, 17)
        Me.lblMontantRemise.StylePriority.UseFont = False
        Me.lblMontantRemise.Text = "Montant remise :"
        '
        'lblMontantRemise_Value
        '
        Me.lblMontantRemise_Value.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblMontantRemise_Value.Location = New System.Drawing.Point(183, 0)
        Me.lblMontantRemise_Value.Name = "lblMontantRemise_Value"
        Me.lblMontantRemise_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblMontantRemise_Value.Size = New System.Drawing.Size(475, 17)
        Me.lblMontantRemise_Value.StylePriority.UseFont = False
        Me.lblMontantRemise_Value.Text = "MONTANT_REMISE"
        '
        'GroupHeaderSautDePage
        '
        Me.GroupHeaderSautDePage.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageBreak})
        Me.GroupHeaderSautDePage.Height = 2
        Me.GroupHeaderSautDePage.Name = "GroupHeaderSautDePage"
        Me.GroupHeaderSautDePage.Visible = False
        '
        'XrPageBreak
        '
        Me.XrPageBreak.Location = New System.Drawing.Point(0, 0)
        Me.XrPageBreak.Name = "XrPageBreak"
        '
        'GroupHeaderTitle
        '
        Me.GroupHeaderTitle.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTitre_Value, Me.lblDate, Me.XrPageInfo1})
        Me.GroupHeaderTitle.Height = 66
        Me.GroupHeaderTitle.Name = "GroupHeaderTitle"
        Me.GroupHeaderTitle.RepeatEveryPage = True
        '
        'XR_TRANS_EditionSimplifiee
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageFooter, Me.DetailReport, Me.GroupHeaderTitle})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 60, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblTitre_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailReport As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Details As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblRemettantTire As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderRemettantTire As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderNumRemise As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents lblNumRemise_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRemettantTire_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderDomiciliation As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents lblDomiciliation As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDomciliation_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderRibIban As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents lblRibIban As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRibIban_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderNumEmetteur As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents lblNumEmetteur As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNumEmetteur_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderDateRemise As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents lblDateRemise As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDateRemise_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderDateValeur As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents lblDateValeur As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDateValeur_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderTypeRemise As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderRefRemise As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderNbEffet As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderMontantRemise As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents lblTypeRemise As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTypeRemise_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRefRemise As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRefRemise_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNbEffet As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNbEffet_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontantRemise As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontantRemise_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderTitle As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderSautDePage As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents XrPageBreak As DevExpress.XtraReports.UI.XRPageBreak
End Class
