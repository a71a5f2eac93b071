<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_TLMC
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur d'États
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur d'États
    'Elle peut être modifiée à l'aide du Concepteur d'États.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.lblTitre = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblNomSoc = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblSiret = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblSiret_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text8 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblRib = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDateRemise = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text12 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTypeRemise_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblRefRemise = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblRefRemise_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblNbrCheque = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblNbrCheques_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblMontantTotal = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDateRemise_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblMontantTotal_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblNumCheque = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblRefCheque = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblMontant = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblRefPaiement = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.lblRefPaiement_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblRefCheque_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblMontant_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblNumCheque_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.Text26 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeader_Entetes = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.lblCodeAnnul = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDateCompl = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDateTransaction = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailReport = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.Details = New DevExpress.XtraReports.UI.DetailBand()
        Me.lblDateComp_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDateTransaction_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblCodeAnnul_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeaderDom = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupHeaderRemettant = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.XrCrossBandBox = New DevExpress.XtraReports.UI.XRCrossBandBox()
        Me.DetailReportSautDePage = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailSautDePage = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrPageBreak1 = New DevExpress.XtraReports.UI.XRPageBreak()
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox()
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
        Me.lblTitre.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.lblTitre.CanGrow = False
        Me.lblTitre.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitre.ForeColor = System.Drawing.Color.Black
        Me.lblTitre.Location = New System.Drawing.Point(0, 0)
        Me.lblTitre.Name = "lblTitre"
        Me.lblTitre.Size = New System.Drawing.Size(767, 25)
        Me.lblTitre.StylePriority.UseBackColor = False
        Me.lblTitre.StylePriority.UseBorders = False
        Me.lblTitre.StylePriority.UseTextAlignment = False
        Me.lblTitre.Text = "Images Chèques télétransmis"
        Me.lblTitre.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Text1
        '
        Me.Text1.BackColor = System.Drawing.Color.Transparent
        Me.Text1.BorderColor = System.Drawing.Color.Black
        Me.Text1.CanGrow = False
        Me.Text1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text1.ForeColor = System.Drawing.Color.Black
        Me.Text1.Location = New System.Drawing.Point(0, 0)
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(133, 13)
        Me.Text1.StylePriority.UseBackColor = False
        Me.Text1.Text = "Remettant :"
        Me.Text1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNomSoc
        '
        Me.lblNomSoc.BackColor = System.Drawing.Color.Transparent
        Me.lblNomSoc.BorderColor = System.Drawing.Color.Black
        Me.lblNomSoc.CanGrow = False
        Me.lblNomSoc.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNomSoc.ForeColor = System.Drawing.Color.Black
        Me.lblNomSoc.Location = New System.Drawing.Point(133, 0)
        Me.lblNomSoc.Name = "lblNomSoc"
        Me.lblNomSoc.Size = New System.Drawing.Size(633, 12)
        Me.lblNomSoc.StylePriority.UseBackColor = False
        Me.lblNomSoc.Text = "strNom_Soc"
        Me.lblNomSoc.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSiret
        '
        Me.lblSiret.BackColor = System.Drawing.Color.Transparent
        Me.lblSiret.BorderColor = System.Drawing.Color.Black
        Me.lblSiret.CanGrow = False
        Me.lblSiret.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSiret.ForeColor = System.Drawing.Color.Black
        Me.lblSiret.Location = New System.Drawing.Point(0, 17)
        Me.lblSiret.Name = "lblSiret"
        Me.lblSiret.Size = New System.Drawing.Size(133, 13)
        Me.lblSiret.StylePriority.UseBackColor = False
        Me.lblSiret.Text = "N° SIRET :"
        Me.lblSiret.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSiret_Value
        '
        Me.lblSiret_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblSiret_Value.BorderColor = System.Drawing.Color.Black
        Me.lblSiret_Value.CanGrow = False
        Me.lblSiret_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSiret_Value.ForeColor = System.Drawing.Color.Black
        Me.lblSiret_Value.Location = New System.Drawing.Point(133, 17)
        Me.lblSiret_Value.Name = "lblSiret_Value"
        Me.lblSiret_Value.Size = New System.Drawing.Size(633, 12)
        Me.lblSiret_Value.StylePriority.UseBackColor = False
        Me.lblSiret_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text8
        '
        Me.Text8.BackColor = System.Drawing.Color.Transparent
        Me.Text8.BorderColor = System.Drawing.Color.Black
        Me.Text8.CanGrow = False
        Me.Text8.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text8.ForeColor = System.Drawing.Color.Black
        Me.Text8.Location = New System.Drawing.Point(0, 0)
        Me.Text8.Name = "Text8"
        Me.Text8.Size = New System.Drawing.Size(133, 13)
        Me.Text8.StylePriority.UseBackColor = False
        Me.Text8.Text = "RIB/IBAN :"
        Me.Text8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRib
        '
        Me.lblRib.BackColor = System.Drawing.Color.Transparent
        Me.lblRib.BorderColor = System.Drawing.Color.Black
        Me.lblRib.CanGrow = False
        Me.lblRib.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblRib.ForeColor = System.Drawing.Color.Black
        Me.lblRib.Location = New System.Drawing.Point(133, 0)
        Me.lblRib.Name = "lblRib"
        Me.lblRib.Size = New System.Drawing.Size(633, 12)
        Me.lblRib.StylePriority.UseBackColor = False
        Me.lblRib.Text = "Rib"
        Me.lblRib.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDateRemise
        '
        Me.lblDateRemise.BackColor = System.Drawing.Color.Transparent
        Me.lblDateRemise.BorderColor = System.Drawing.Color.Black
        Me.lblDateRemise.CanGrow = False
        Me.lblDateRemise.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDateRemise.ForeColor = System.Drawing.Color.Black
        Me.lblDateRemise.Location = New System.Drawing.Point(0, 25)
        Me.lblDateRemise.Name = "lblDateRemise"
        Me.lblDateRemise.Size = New System.Drawing.Size(133, 13)
        Me.lblDateRemise.StylePriority.UseBackColor = False
        Me.lblDateRemise.Text = "Date de remise :"
        Me.lblDateRemise.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text12
        '
        Me.Text12.BackColor = System.Drawing.Color.Transparent
        Me.Text12.BorderColor = System.Drawing.Color.Black
        Me.Text12.CanGrow = False
        Me.Text12.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text12.ForeColor = System.Drawing.Color.Black
        Me.Text12.Location = New System.Drawing.Point(0, 42)
        Me.Text12.Name = "Text12"
        Me.Text12.Size = New System.Drawing.Size(133, 13)
        Me.Text12.StylePriority.UseBackColor = False
        Me.Text12.Text = "Type de remise :"
        Me.Text12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblTypeRemise_Value
        '
        Me.lblTypeRemise_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblTypeRemise_Value.BorderColor = System.Drawing.Color.Black
        Me.lblTypeRemise_Value.CanGrow = False
        Me.lblTypeRemise_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblTypeRemise_Value.ForeColor = System.Drawing.Color.Black
        Me.lblTypeRemise_Value.Location = New System.Drawing.Point(133, 42)
        Me.lblTypeRemise_Value.Name = "lblTypeRemise_Value"
        Me.lblTypeRemise_Value.Size = New System.Drawing.Size(633, 12)
        Me.lblTypeRemise_Value.StylePriority.UseBackColor = False
        Me.lblTypeRemise_Value.Text = "TYPE_REMISE"
        Me.lblTypeRemise_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRefRemise
        '
        Me.lblRefRemise.BackColor = System.Drawing.Color.Transparent
        Me.lblRefRemise.BorderColor = System.Drawing.Color.Black
        Me.lblRefRemise.CanGrow = False
        Me.lblRefRemise.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblRefRemise.ForeColor = System.Drawing.Color.Black
        Me.lblRefRemise.Location = New System.Drawing.Point(0, 58)
        Me.lblRefRemise.Name = "lblRefRemise"
        Me.lblRefRemise.Size = New System.Drawing.Size(133, 15)
        Me.lblRefRemise.StylePriority.UseBackColor = False
        Me.lblRefRemise.Text = "Référence remise :"
        Me.lblRefRemise.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRefRemise_Value
        '
        Me.lblRefRemise_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblRefRemise_Value.BorderColor = System.Drawing.Color.Black
        Me.lblRefRemise_Value.CanGrow = False
        Me.lblRefRemise_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblRefRemise_Value.ForeColor = System.Drawing.Color.Black
        Me.lblRefRemise_Value.Location = New System.Drawing.Point(133, 58)
        Me.lblRefRemise_Value.Name = "lblRefRemise_Value"
        Me.lblRefRemise_Value.Size = New System.Drawing.Size(633, 15)
        Me.lblRefRemise_Value.StylePriority.UseBackColor = False
        Me.lblRefRemise_Value.Text = "REF_REMISE"
        Me.lblRefRemise_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNbrCheque
        '
        Me.lblNbrCheque.BackColor = System.Drawing.Color.Transparent
        Me.lblNbrCheque.BorderColor = System.Drawing.Color.Black
        Me.lblNbrCheque.CanGrow = False
        Me.lblNbrCheque.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNbrCheque.ForeColor = System.Drawing.Color.Black
        Me.lblNbrCheque.Location = New System.Drawing.Point(0, 83)
        Me.lblNbrCheque.Name = "lblNbrCheque"
        Me.lblNbrCheque.Size = New System.Drawing.Size(133, 13)
        Me.lblNbrCheque.StylePriority.UseBackColor = False
        Me.lblNbrCheque.Text = "Nombre de chèques :"
        Me.lblNbrCheque.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNbrCheques_Value
        '
        Me.lblNbrCheques_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblNbrCheques_Value.BorderColor = System.Drawing.Color.Black
        Me.lblNbrCheques_Value.CanGrow = False
        Me.lblNbrCheques_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNbrCheques_Value.ForeColor = System.Drawing.Color.Black
        Me.lblNbrCheques_Value.Location = New System.Drawing.Point(133, 83)
        Me.lblNbrCheques_Value.Name = "lblNbrCheques_Value"
        Me.lblNbrCheques_Value.Size = New System.Drawing.Size(633, 12)
        Me.lblNbrCheques_Value.StylePriority.UseBackColor = False
        Me.lblNbrCheques_Value.Text = "NombreTotal"
        Me.lblNbrCheques_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblMontantTotal
        '
        Me.lblMontantTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblMontantTotal.BorderColor = System.Drawing.Color.Black
        Me.lblMontantTotal.CanGrow = False
        Me.lblMontantTotal.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblMontantTotal.ForeColor = System.Drawing.Color.Black
        Me.lblMontantTotal.Location = New System.Drawing.Point(0, 100)
        Me.lblMontantTotal.Name = "lblMontantTotal"
        Me.lblMontantTotal.Size = New System.Drawing.Size(133, 13)
        Me.lblMontantTotal.StylePriority.UseBackColor = False
        Me.lblMontantTotal.Text = "Montant remise :"
        Me.lblMontantTotal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDateRemise_Value
        '
        Me.lblDateRemise_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblDateRemise_Value.BorderColor = System.Drawing.Color.Black
        Me.lblDateRemise_Value.CanGrow = False
        Me.lblDateRemise_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDateRemise_Value.ForeColor = System.Drawing.Color.Black
        Me.lblDateRemise_Value.Location = New System.Drawing.Point(133, 25)
        Me.lblDateRemise_Value.Name = "lblDateRemise_Value"
        Me.lblDateRemise_Value.Size = New System.Drawing.Size(633, 12)
        Me.lblDateRemise_Value.StylePriority.UseBackColor = False
        Me.lblDateRemise_Value.Text = "DATE_REMISE"
        Me.lblDateRemise_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblMontantTotal_Value
        '
        Me.lblMontantTotal_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblMontantTotal_Value.BorderColor = System.Drawing.Color.Black
        Me.lblMontantTotal_Value.CanGrow = False
        Me.lblMontantTotal_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblMontantTotal_Value.ForeColor = System.Drawing.Color.Black
        Me.lblMontantTotal_Value.Location = New System.Drawing.Point(133, 100)
        Me.lblMontantTotal_Value.Name = "lblMontantTotal_Value"
        Me.lblMontantTotal_Value.Size = New System.Drawing.Size(633, 12)
        Me.lblMontantTotal_Value.StylePriority.UseBackColor = False
        Me.lblMontantTotal_Value.Text = "MontantTotal"
        Me.lblMontantTotal_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNumCheque
        '
        Me.lblNumCheque.BackColor = System.Drawing.Color.Transparent
        Me.lblNumCheque.BorderColor = System.Drawing.Color.Black
        Me.lblNumCheque.CanGrow = False
        Me.lblNumCheque.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblNumCheque.ForeColor = System.Drawing.Color.Black
        Me.lblNumCheque.Location = New System.Drawing.Point(8, 8)
        Me.lblNumCheque.Name = "lblNumCheque"
        Me.lblNumCheque.Size = New System.Drawing.Size(83, 17)
        Me.lblNumCheque.StylePriority.UseBackColor = False
        Me.lblNumCheque.StylePriority.UseTextAlignment = False
        Me.lblNumCheque.Text = "N° chèque"
        Me.lblNumCheque.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRefCheque
        '
        Me.lblRefCheque.BackColor = System.Drawing.Color.Transparent
        Me.lblRefCheque.BorderColor = System.Drawing.Color.Black
        Me.lblRefCheque.CanGrow = False
        Me.lblRefCheque.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblRefCheque.ForeColor = System.Drawing.Color.Black
        Me.lblRefCheque.Location = New System.Drawing.Point(100, 8)
        Me.lblRefCheque.Name = "lblRefCheque"
        Me.lblRefCheque.Size = New System.Drawing.Size(150, 17)
        Me.lblRefCheque.StylePriority.UseBackColor = False
        Me.lblRefCheque.StylePriority.UseTextAlignment = False
        Me.lblRefCheque.Text = "Rèf du chèque"
        Me.lblRefCheque.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblMontant
        '
        Me.lblMontant.BackColor = System.Drawing.Color.Transparent
        Me.lblMontant.BorderColor = System.Drawing.Color.Black
        Me.lblMontant.CanGrow = False
        Me.lblMontant.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblMontant.ForeColor = System.Drawing.Color.Black
        Me.lblMontant.Location = New System.Drawing.Point(667, 8)
        Me.lblMontant.Name = "lblMontant"
        Me.lblMontant.Size = New System.Drawing.Size(92, 17)
        Me.lblMontant.StylePriority.UseBackColor = False
        Me.lblMontant.StylePriority.UseTextAlignment = False
        Me.lblMontant.Text = "Montant"
        Me.lblMontant.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblRefPaiement
        '
        Me.lblRefPaiement.BackColor = System.Drawing.Color.Transparent
        Me.lblRefPaiement.BorderColor = System.Drawing.Color.Black
        Me.lblRefPaiement.CanGrow = False
        Me.lblRefPaiement.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblRefPaiement.ForeColor = System.Drawing.Color.Black
        Me.lblRefPaiement.Location = New System.Drawing.Point(258, 8)
        Me.lblRefPaiement.Name = "lblRefPaiement"
        Me.lblRefPaiement.Size = New System.Drawing.Size(158, 17)
        Me.lblRefPaiement.StylePriority.UseBackColor = False
        Me.lblRefPaiement.StylePriority.UseTextAlignment = False
        Me.lblRefPaiement.Text = "Réf de paiement"
        Me.lblRefPaiement.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupFooter
        '
        Me.GroupFooter.BackColor = System.Drawing.Color.Transparent
        Me.GroupFooter.Height = 8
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
        Me.XrPageInfo1.Location = New System.Drawing.Point(433, 0)
        Me.XrPageInfo1.Name = "XrPageInfo1"
        Me.XrPageInfo1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrPageInfo1.Size = New System.Drawing.Size(333, 17)
        Me.XrPageInfo1.StylePriority.UseFont = False
        Me.XrPageInfo1.StylePriority.UseTextAlignment = False
        Me.XrPageInfo1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblRefPaiement_Value
        '
        Me.lblRefPaiement_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblRefPaiement_Value.BorderColor = System.Drawing.Color.Black
        Me.lblRefPaiement_Value.CanGrow = False
        Me.lblRefPaiement_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblRefPaiement_Value.ForeColor = System.Drawing.Color.Black
        Me.lblRefPaiement_Value.Location = New System.Drawing.Point(258, 0)
        Me.lblRefPaiement_Value.Name = "lblRefPaiement_Value"
        Me.lblRefPaiement_Value.Size = New System.Drawing.Size(158, 17)
        Me.lblRefPaiement_Value.StylePriority.UseBackColor = False
        Me.lblRefPaiement_Value.StylePriority.UseTextAlignment = False
        Me.lblRefPaiement_Value.Text = "REF_PAIEMENT"
        Me.lblRefPaiement_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRefCheque_Value
        '
        Me.lblRefCheque_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblRefCheque_Value.BorderColor = System.Drawing.Color.Black
        Me.lblRefCheque_Value.CanGrow = False
        Me.lblRefCheque_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblRefCheque_Value.ForeColor = System.Drawing.Color.Black
        Me.lblRefCheque_Value.Location = New System.Drawing.Point(100, 0)
        Me.lblRefCheque_Value.Name = "lblRefCheque_Value"
        Me.lblRefCheque_Value.Size = New System.Drawing.Size(150, 17)
        Me.lblRefCheque_Value.StylePriority.UseBackColor = False
        Me.lblRefCheque_Value.StylePriority.UseTextAlignment = False
        Me.lblRefCheque_Value.Text = "REF_CHEQUE"
        Me.lblRefCheque_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblMontant_Value
        '
        Me.lblMontant_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblMontant_Value.BorderColor = System.Drawing.Color.Black
        Me.lblMontant_Value.CanGrow = False
        Me.lblMontant_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblMontant_Value.ForeColor = System.Drawing.Color.Black
        Me.lblMontant_Value.Location = New System.Drawing.Point(667, 0)
        Me.lblMontant_Value.Name = "lblMontant_Value"
        Me.lblMontant_Value.Size = New System.Drawing.Size(92, 17)
        Me.lblMontant_Value.StylePriority.UseBackColor = False
        Me.lblMontant_Value.StylePriority.UseTextAlignment = False
        Me.lblMontant_Value.Text = "CHEQUE_MONTANT"
        Me.lblMontant_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblNumCheque_Value
        '
        Me.lblNumCheque_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblNumCheque_Value.BorderColor = System.Drawing.Color.Black
        Me.lblNumCheque_Value.CanGrow = False
        Me.lblNumCheque_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblNumCheque_Value.ForeColor = System.Drawing.Color.Black
        Me.lblNumCheque_Value.Location = New System.Drawing.Point(8, 0)
        Me.lblNumCheque_Value.Name = "lblNumCheque_Value"
        Me.lblNumCheque_Value.Size = New System.Drawing.Size(83, 17)
        Me.lblNumCheque_Value.StylePriority.UseBackColor = False
        Me.lblNumCheque_Value.StylePriority.UseTextAlignment = False
        Me.lblNumCheque_Value.Text = "NUM_CHEQUE"
        Me.lblNumCheque_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        Me.Text26.Location = New System.Drawing.Point(0, 17)
        Me.Text26.Name = "Text26"
        Me.Text26.Size = New System.Drawing.Size(767, 15)
        Me.Text26.StylePriority.UseBackColor = False
        Me.Text26.Text = "TURBO Suite Entreprise v2"
        Me.Text26.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'GroupHeader_Entetes
        '
        Me.GroupHeader_Entetes.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblNumCheque, Me.lblMontant, Me.lblRefCheque, Me.lblRefPaiement, Me.lblCodeAnnul, Me.lblDateCompl, Me.lblDateTransaction})
        Me.GroupHeader_Entetes.Height = 45
        Me.GroupHeader_Entetes.Name = "GroupHeader_Entetes"
        Me.GroupHeader_Entetes.RepeatEveryPage = True
        '
        'lblCodeAnnul
        '
        Me.lblCodeAnnul.BackColor = System.Drawing.Color.Transparent
        Me.lblCodeAnnul.BorderColor = System.Drawing.Color.Black
        Me.lblCodeAnnul.CanGrow = False
        Me.lblCodeAnnul.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblCodeAnnul.ForeColor = System.Drawing.Color.Black
        Me.lblCodeAnnul.Location = New System.Drawing.Point(542, 8)
        Me.lblCodeAnnul.Name = "lblCodeAnnul"
        Me.lblCodeAnnul.Size = New System.Drawing.Size(117, 17)
        Me.lblCodeAnnul.StylePriority.UseBackColor = False
        Me.lblCodeAnnul.StylePriority.UseTextAlignment = False
        Me.lblCodeAnnul.Text = "Code annul."
        Me.lblCodeAnnul.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDateCompl
        '
        Me.lblDateCompl.BackColor = System.Drawing.Color.Transparent
        Me.lblDateCompl.BorderColor = System.Drawing.Color.Black
        Me.lblDateCompl.CanGrow = False
        Me.lblDateCompl.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDateCompl.ForeColor = System.Drawing.Color.Black
        Me.lblDateCompl.Location = New System.Drawing.Point(483, 8)
        Me.lblDateCompl.Name = "lblDateCompl"
        Me.lblDateCompl.Size = New System.Drawing.Size(50, 17)
        Me.lblDateCompl.StylePriority.UseBackColor = False
        Me.lblDateCompl.StylePriority.UseTextAlignment = False
        Me.lblDateCompl.Text = "Date compl."
        Me.lblDateCompl.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDateTransaction
        '
        Me.lblDateTransaction.BackColor = System.Drawing.Color.Transparent
        Me.lblDateTransaction.BorderColor = System.Drawing.Color.Black
        Me.lblDateTransaction.CanGrow = False
        Me.lblDateTransaction.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDateTransaction.ForeColor = System.Drawing.Color.Black
        Me.lblDateTransaction.Location = New System.Drawing.Point(425, 8)
        Me.lblDateTransaction.Name = "lblDateTransaction"
        Me.lblDateTransaction.Size = New System.Drawing.Size(50, 17)
        Me.lblDateTransaction.StylePriority.UseBackColor = False
        Me.lblDateTransaction.StylePriority.UseTextAlignment = False
        Me.lblDateTransaction.Text = "Date transaction"
        Me.lblDateTransaction.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailReport
        '
        Me.DetailReport.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Details})
        Me.DetailReport.Level = 0
        Me.DetailReport.Name = "DetailReport"
        '
        'Details
        '
        Me.Details.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblNumCheque_Value, Me.lblMontant_Value, Me.lblRefCheque_Value, Me.lblRefPaiement_Value, Me.lblDateComp_Value, Me.lblDateTransaction_Value, Me.lblCodeAnnul_Value})
        Me.Details.Height = 21
        Me.Details.Name = "Details"
        '
        'lblDateComp_Value
        '
        Me.lblDateComp_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblDateComp_Value.BorderColor = System.Drawing.Color.Black
        Me.lblDateComp_Value.CanGrow = False
        Me.lblDateComp_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDateComp_Value.ForeColor = System.Drawing.Color.Black
        Me.lblDateComp_Value.Location = New System.Drawing.Point(483, 0)
        Me.lblDateComp_Value.Name = "lblDateComp_Value"
        Me.lblDateComp_Value.Size = New System.Drawing.Size(50, 17)
        Me.lblDateComp_Value.StylePriority.UseBackColor = False
        Me.lblDateComp_Value.StylePriority.UseTextAlignment = False
        Me.lblDateComp_Value.Text = "DATE_COMPL"
        Me.lblDateComp_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDateTransaction_Value
        '
        Me.lblDateTransaction_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblDateTransaction_Value.BorderColor = System.Drawing.Color.Black
        Me.lblDateTransaction_Value.CanGrow = False
        Me.lblDateTransaction_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDateTransaction_Value.ForeColor = System.Drawing.Color.Black
        Me.lblDateTransaction_Value.Location = New System.Drawing.Point(425, 0)
        Me.lblDateTransaction_Value.Name = "lblDateTransaction_Value"
        Me.lblDateTransaction_Value.Size = New System.Drawing.Size(50, 17)
        Me.lblDateTransaction_Value.StylePriority.UseBackColor = False
        Me.lblDateTransaction_Value.StylePriority.UseTextAlignment = False
        Me.lblDateTransaction_Value.Text = "DATE_TRANSACTION"
        Me.lblDateTransaction_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCodeAnnul_Value
        '
        Me.lblCodeAnnul_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblCodeAnnul_Value.BorderColor = System.Drawing.Color.Black
        Me.lblCodeAnnul_Value.CanGrow = False
        Me.lblCodeAnnul_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblCodeAnnul_Value.ForeColor = System.Drawing.Color.Black
        Me.lblCodeAnnul_Value.Location = New System.Drawing.Point(542, 0)
        Me.lblCodeAnnul_Value.Name = "lblCodeAnnul_Value"
        Me.lblCodeAnnul_Value.Size = New System.Drawing.Size(117, 17)
        Me.lblCodeAnnul_Value.StylePriority.UseBackColor = False
        Me.lblCodeAnnul_Value.StylePriority.UseTextAlignment = False
        Me.lblCodeAnnul_Value.Text = "CODE_ANNUL"
        Me.lblCodeAnnul_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderDom
        '
        Me.GroupHeaderDom.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDateRemise_Value, Me.lblMontantTotal, Me.lblNbrCheques_Value, Me.lblNbrCheque, Me.lblRefRemise_Value, Me.lblRefRemise, Me.lblTypeRemise_Value, Me.Text12, Me.lblDateRemise, Me.lblRib, Me.Text8, Me.lblMontantTotal_Value})
        Me.GroupHeaderDom.Height = 120
        Me.GroupHeaderDom.Level = 1
        Me.GroupHeaderDom.Name = "GroupHeaderDom"
        Me.GroupHeaderDom.RepeatEveryPage = True
        '
        'GroupHeaderRemettant
        '
        Me.GroupHeaderRemettant.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblNomSoc, Me.Text1, Me.lblSiret_Value, Me.lblSiret})
        Me.GroupHeaderRemettant.Height = 39
        Me.GroupHeaderRemettant.Level = 2
        Me.GroupHeaderRemettant.Name = "GroupHeaderRemettant"
        Me.GroupHeaderRemettant.RepeatEveryPage = True
        '
        'GroupHeader
        '
        Me.GroupHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTitre})
        Me.GroupHeader.Height = 33
        Me.GroupHeader.Level = 3
        Me.GroupHeader.Name = "GroupHeader"
        Me.GroupHeader.RepeatEveryPage = True
        '
        'XrCrossBandBox
        '
        Me.XrCrossBandBox.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox.BorderWidth = 1
        Me.XrCrossBandBox.EndBand = Me.GroupFooter
        Me.XrCrossBandBox.EndPoint = New System.Drawing.Point(0, 6)
        Me.XrCrossBandBox.Name = "XrCrossBandBox"
        Me.XrCrossBandBox.StartBand = Me.GroupHeader_Entetes
        Me.XrCrossBandBox.StartPoint = New System.Drawing.Point(0, 42)
        Me.XrCrossBandBox.Width = 767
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
        Me.DetailSautDePage.Visible = False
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
        Me.XrCrossBandBox1.EndBand = Me.GroupHeader_Entetes
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 33)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.GroupHeader_Entetes
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 0)
        Me.XrCrossBandBox1.Width = 767
        '
        'XR_TLMC
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.GroupFooter, Me.PageHeader, Me.PageFooter, Me.GroupHeader_Entetes, Me.DetailReport, Me.GroupHeaderDom, Me.GroupHeaderRemettant, Me.GroupHeader, Me.DetailReportSautDePage})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox, Me.XrCrossBandBox1})
        Me.Margins = New System.Drawing.Printing.Margins(30, 30, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblRefPaiement_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRefCheque_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontant_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNumCheque_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTitre As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNomSoc As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSiret As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSiret_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRib As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDateRemise As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTypeRemise_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRefRemise As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRefRemise_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNbrCheque As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNbrCheques_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontantTotal As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDateRemise_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontantTotal_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNumCheque As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRefCheque As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontant As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRefPaiement As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents GroupHeader_Entetes As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents DetailReport As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Details As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents GroupHeaderDom As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderRemettant As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents Text26 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrCrossBandBox As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents DetailReportSautDePage As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailSautDePage As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrPageBreak1 As DevExpress.XtraReports.UI.XRPageBreak
    Friend WithEvents lblCodeAnnul As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDateCompl As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDateTransaction As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDateComp_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDateTransaction_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCodeAnnul_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
End Class
