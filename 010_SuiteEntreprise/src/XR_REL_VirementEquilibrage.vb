''' <summary>
''' Prints a list of balancing bank transfers from the DataTable given to the constructor, which
''' wraps it in a DataView. The report-level BeforePrint runs first. It stamps the print date,
''' resets the shared row cursor intCompteurLigne to -1 and makes the Details band repeat once per
''' view row. It also fills the execution date and transfer count in the header. Each Details print
''' then advances that cursor and fills the row labels. It looks up bank coordinates for both
''' accounts in DOMICILIATION_SOCIETE and swaps the sender and beneficiary according to SENS_OPE.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class XR_REL_VirementEquilibrage
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The child components are released only on an explicit Dispose (disposing True), not
        ' during finalization.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur de rapports
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur de rapports
    'Elle peut être modifiée à l'aide du Concepteur de rapports.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.lblTitre = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDateExecution = New DevExpress.XtraReports.UI.XRLabel
        Me.Text12 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTypeRemise_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNombreTotal = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNombreTotal_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDateExecution_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblMontant = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEmetteur = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRIB_Emetteur = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.Text26 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderEntetes = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblBenef = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRIB_Benef = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTypeOpe = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReport = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Details = New DevExpress.XtraReports.UI.DetailBand
        Me.lblTypeOpe_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRIB_Benef_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBenef_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblMontant_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRIB_Emetteur_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEmetteur_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderInfos = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox2 = New DevExpress.XtraReports.UI.XRCrossBandBox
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
        Me.lblTitre.Size = New System.Drawing.Size(667, 25)
        Me.lblTitre.StylePriority.UseBackColor = False
        Me.lblTitre.StylePriority.UseBorders = False
        Me.lblTitre.StylePriority.UseTextAlignment = False
        Me.lblTitre.Text = "Virements d'équilibrages effectués"
        Me.lblTitre.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblDateExecution
        '
        Me.lblDateExecution.BackColor = System.Drawing.Color.Transparent
        Me.lblDateExecution.BorderColor = System.Drawing.Color.Black
        Me.lblDateExecution.CanGrow = False
        Me.lblDateExecution.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDateExecution.ForeColor = System.Drawing.Color.Black
        Me.lblDateExecution.Location = New System.Drawing.Point(0, 0)
        Me.lblDateExecution.Name = "lblDateExecution"
        Me.lblDateExecution.Size = New System.Drawing.Size(133, 17)
        Me.lblDateExecution.StylePriority.UseBackColor = False
        Me.lblDateExecution.Text = "Date d'exécution :"
        Me.lblDateExecution.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text12
        '
        Me.Text12.BackColor = System.Drawing.Color.Transparent
        Me.Text12.BorderColor = System.Drawing.Color.Black
        Me.Text12.CanGrow = False
        Me.Text12.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text12.ForeColor = System.Drawing.Color.Black
        Me.Text12.Location = New System.Drawing.Point(0, 25)
        Me.Text12.Name = "Text12"
        Me.Text12.Size = New System.Drawing.Size(133, 17)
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
        Me.lblTypeRemise_Value.Location = New System.Drawing.Point(133, 25)
        Me.lblTypeRemise_Value.Name = "lblTypeRemise_Value"
        Me.lblTypeRemise_Value.Size = New System.Drawing.Size(533, 17)
        Me.lblTypeRemise_Value.StylePriority.UseBackColor = False
        Me.lblTypeRemise_Value.Text = "Virements d'équilibrage"
        Me.lblTypeRemise_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNombreTotal
        '
        Me.lblNombreTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblNombreTotal.BorderColor = System.Drawing.Color.Black
        Me.lblNombreTotal.CanGrow = False
        Me.lblNombreTotal.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNombreTotal.ForeColor = System.Drawing.Color.Black
        Me.lblNombreTotal.Location = New System.Drawing.Point(0, 50)
        Me.lblNombreTotal.Name = "lblNombreTotal"
        Me.lblNombreTotal.Size = New System.Drawing.Size(133, 17)
        Me.lblNombreTotal.StylePriority.UseBackColor = False
        Me.lblNombreTotal.Text = "Nombre de virements :"
        Me.lblNombreTotal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNombreTotal_Value
        '
        Me.lblNombreTotal_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblNombreTotal_Value.BorderColor = System.Drawing.Color.Black
        Me.lblNombreTotal_Value.CanGrow = False
        Me.lblNombreTotal_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNombreTotal_Value.ForeColor = System.Drawing.Color.Black
        Me.lblNombreTotal_Value.Location = New System.Drawing.Point(133, 50)
        Me.lblNombreTotal_Value.Name = "lblNombreTotal_Value"
        Me.lblNombreTotal_Value.Size = New System.Drawing.Size(533, 17)
        Me.lblNombreTotal_Value.StylePriority.UseBackColor = False
        Me.lblNombreTotal_Value.Text = "NombreTotal"
        Me.lblNombreTotal_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDateExecution_Value
        '
        Me.lblDateExecution_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblDateExecution_Value.BorderColor = System.Drawing.Color.Black
        Me.lblDateExecution_Value.CanGrow = False
        Me.lblDateExecution_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDateExecution_Value.ForeColor = System.Drawing.Color.Black
        Me.lblDateExecution_Value.Location = New System.Drawing.Point(133, 0)
        Me.lblDateExecution_Value.Name = "lblDateExecution_Value"
        Me.lblDateExecution_Value.Size = New System.Drawing.Size(533, 17)
        Me.lblDateExecution_Value.StylePriority.UseBackColor = False
        Me.lblDateExecution_Value.Text = "DATE EXECUTION"
        Me.lblDateExecution_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblMontant
        '
        Me.lblMontant.BackColor = System.Drawing.Color.Transparent
        Me.lblMontant.BorderColor = System.Drawing.Color.Black
        Me.lblMontant.CanGrow = False
        Me.lblMontant.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblMontant.ForeColor = System.Drawing.Color.Black
        Me.lblMontant.Location = New System.Drawing.Point(558, 8)
        Me.lblMontant.Name = "lblMontant"
        Me.lblMontant.Size = New System.Drawing.Size(100, 17)
        Me.lblMontant.StylePriority.UseBackColor = False
        Me.lblMontant.StylePriority.UseTextAlignment = False
        Me.lblMontant.Text = "Montant"
        Me.lblMontant.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblEmetteur
        '
        Me.lblEmetteur.BackColor = System.Drawing.Color.Transparent
        Me.lblEmetteur.BorderColor = System.Drawing.Color.Black
        Me.lblEmetteur.CanGrow = False
        Me.lblEmetteur.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEmetteur.ForeColor = System.Drawing.Color.Black
        Me.lblEmetteur.Location = New System.Drawing.Point(8, 8)
        Me.lblEmetteur.Name = "lblEmetteur"
        Me.lblEmetteur.Size = New System.Drawing.Size(200, 17)
        Me.lblEmetteur.StylePriority.UseBackColor = False
        Me.lblEmetteur.StylePriority.UseTextAlignment = False
        Me.lblEmetteur.Text = "Comtpe emetteur"
        Me.lblEmetteur.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRIB_Emetteur
        '
        Me.lblRIB_Emetteur.BackColor = System.Drawing.Color.Transparent
        Me.lblRIB_Emetteur.BorderColor = System.Drawing.Color.Black
        Me.lblRIB_Emetteur.CanGrow = False
        Me.lblRIB_Emetteur.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblRIB_Emetteur.ForeColor = System.Drawing.Color.Black
        Me.lblRIB_Emetteur.Location = New System.Drawing.Point(8, 25)
        Me.lblRIB_Emetteur.Name = "lblRIB_Emetteur"
        Me.lblRIB_Emetteur.Size = New System.Drawing.Size(200, 17)
        Me.lblRIB_Emetteur.StylePriority.UseBackColor = False
        Me.lblRIB_Emetteur.StylePriority.UseTextAlignment = False
        Me.lblRIB_Emetteur.Text = "BBAN/IBAN de l'emetteur"
        Me.lblRIB_Emetteur.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupFooter
        '
        Me.GroupFooter.BackColor = System.Drawing.Color.Transparent
        Me.GroupFooter.Height = 5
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
        Me.GroupHeaderEntetes.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblEmetteur, Me.lblRIB_Emetteur, Me.lblMontant, Me.lblBenef, Me.lblRIB_Benef, Me.lblTypeOpe})
        Me.GroupHeaderEntetes.Height = 67
        Me.GroupHeaderEntetes.Level = 1
        Me.GroupHeaderEntetes.Name = "GroupHeaderEntetes"
        Me.GroupHeaderEntetes.RepeatEveryPage = True
        '
        'lblBenef
        '
        Me.lblBenef.BackColor = System.Drawing.Color.Transparent
        Me.lblBenef.BorderColor = System.Drawing.Color.Black
        Me.lblBenef.CanGrow = False
        Me.lblBenef.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBenef.ForeColor = System.Drawing.Color.Black
        Me.lblBenef.Location = New System.Drawing.Point(217, 8)
        Me.lblBenef.Name = "lblBenef"
        Me.lblBenef.Size = New System.Drawing.Size(200, 17)
        Me.lblBenef.StylePriority.UseBackColor = False
        Me.lblBenef.StylePriority.UseTextAlignment = False
        Me.lblBenef.Text = "Compte bénéficiaire"
        Me.lblBenef.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRIB_Benef
        '
        Me.lblRIB_Benef.BackColor = System.Drawing.Color.Transparent
        Me.lblRIB_Benef.BorderColor = System.Drawing.Color.Black
        Me.lblRIB_Benef.CanGrow = False
        Me.lblRIB_Benef.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblRIB_Benef.ForeColor = System.Drawing.Color.Black
        Me.lblRIB_Benef.Location = New System.Drawing.Point(217, 25)
        Me.lblRIB_Benef.Name = "lblRIB_Benef"
        Me.lblRIB_Benef.Size = New System.Drawing.Size(200, 17)
        Me.lblRIB_Benef.StylePriority.UseBackColor = False
        Me.lblRIB_Benef.StylePriority.UseTextAlignment = False
        Me.lblRIB_Benef.Text = "BBAN/IBAN du bénéficiaire"
        Me.lblRIB_Benef.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblTypeOpe
        '
        Me.lblTypeOpe.BackColor = System.Drawing.Color.Transparent
        Me.lblTypeOpe.BorderColor = System.Drawing.Color.Black
        Me.lblTypeOpe.CanGrow = False
        Me.lblTypeOpe.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblTypeOpe.ForeColor = System.Drawing.Color.Black
        Me.lblTypeOpe.Location = New System.Drawing.Point(425, 8)
        Me.lblTypeOpe.Name = "lblTypeOpe"
        Me.lblTypeOpe.Size = New System.Drawing.Size(125, 17)
        Me.lblTypeOpe.StylePriority.UseBackColor = False
        Me.lblTypeOpe.StylePriority.UseTextAlignment = False
        Me.lblTypeOpe.Text = "Type d'opération"
        Me.lblTypeOpe.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailReport
        '
        Me.DetailReport.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Details})
        Me.DetailReport.Level = 0
        Me.DetailReport.Name = "DetailReport"
        '
        'Details
        '
        Me.Details.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTypeOpe_Value, Me.lblRIB_Benef_Value, Me.lblBenef_Value, Me.lblMontant_Value, Me.lblRIB_Emetteur_Value, Me.lblEmetteur_Value})
        Me.Details.Height = 46
        Me.Details.Name = "Details"
        '
        'lblTypeOpe_Value
        '
        Me.lblTypeOpe_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblTypeOpe_Value.BorderColor = System.Drawing.Color.Black
        Me.lblTypeOpe_Value.CanGrow = False
        Me.lblTypeOpe_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblTypeOpe_Value.ForeColor = System.Drawing.Color.Black
        Me.lblTypeOpe_Value.Location = New System.Drawing.Point(425, 0)
        Me.lblTypeOpe_Value.Name = "lblTypeOpe_Value"
        Me.lblTypeOpe_Value.Size = New System.Drawing.Size(125, 17)
        Me.lblTypeOpe_Value.StylePriority.UseBackColor = False
        Me.lblTypeOpe_Value.StylePriority.UseTextAlignment = False
        Me.lblTypeOpe_Value.Text = "TYPE OPE"
        Me.lblTypeOpe_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRIB_Benef_Value
        '
        Me.lblRIB_Benef_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblRIB_Benef_Value.BorderColor = System.Drawing.Color.Black
        Me.lblRIB_Benef_Value.CanGrow = False
        Me.lblRIB_Benef_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblRIB_Benef_Value.ForeColor = System.Drawing.Color.Black
        Me.lblRIB_Benef_Value.Location = New System.Drawing.Point(217, 17)
        Me.lblRIB_Benef_Value.Name = "lblRIB_Benef_Value"
        Me.lblRIB_Benef_Value.Size = New System.Drawing.Size(200, 17)
        Me.lblRIB_Benef_Value.StylePriority.UseBackColor = False
        Me.lblRIB_Benef_Value.StylePriority.UseTextAlignment = False
        Me.lblRIB_Benef_Value.Text = "RIB"
        Me.lblRIB_Benef_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBenef_Value
        '
        Me.lblBenef_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblBenef_Value.BorderColor = System.Drawing.Color.Black
        Me.lblBenef_Value.CanGrow = False
        Me.lblBenef_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBenef_Value.ForeColor = System.Drawing.Color.Black
        Me.lblBenef_Value.Location = New System.Drawing.Point(217, 0)
        Me.lblBenef_Value.Name = "lblBenef_Value"
        Me.lblBenef_Value.Size = New System.Drawing.Size(200, 17)
        Me.lblBenef_Value.StylePriority.UseBackColor = False
        Me.lblBenef_Value.StylePriority.UseTextAlignment = False
        Me.lblBenef_Value.Text = "Bénéficiaire"
        Me.lblBenef_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblMontant_Value
        '
        Me.lblMontant_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblMontant_Value.BorderColor = System.Drawing.Color.Black
        Me.lblMontant_Value.CanGrow = False
        Me.lblMontant_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblMontant_Value.ForeColor = System.Drawing.Color.Black
        Me.lblMontant_Value.Location = New System.Drawing.Point(558, 0)
        Me.lblMontant_Value.Name = "lblMontant_Value"
        Me.lblMontant_Value.Size = New System.Drawing.Size(100, 17)
        Me.lblMontant_Value.StylePriority.UseBackColor = False
        Me.lblMontant_Value.StylePriority.UseTextAlignment = False
        Me.lblMontant_Value.Text = "Montant"
        Me.lblMontant_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblRIB_Emetteur_Value
        '
        Me.lblRIB_Emetteur_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblRIB_Emetteur_Value.BorderColor = System.Drawing.Color.Black
        Me.lblRIB_Emetteur_Value.CanGrow = False
        Me.lblRIB_Emetteur_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblRIB_Emetteur_Value.ForeColor = System.Drawing.Color.Black
        Me.lblRIB_Emetteur_Value.Location = New System.Drawing.Point(8, 17)
        Me.lblRIB_Emetteur_Value.Name = "lblRIB_Emetteur_Value"
        Me.lblRIB_Emetteur_Value.Size = New System.Drawing.Size(200, 17)
        Me.lblRIB_Emetteur_Value.StylePriority.UseBackColor = False
        Me.lblRIB_Emetteur_Value.StylePriority.UseTextAlignment = False
        Me.lblRIB_Emetteur_Value.Text = "RIB"
        Me.lblRIB_Emetteur_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblEmetteur_Value
        '
        Me.lblEmetteur_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblEmetteur_Value.BorderColor = System.Drawing.Color.Black
        Me.lblEmetteur_Value.CanGrow = False
        Me.lblEmetteur_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEmetteur_Value.ForeColor = System.Drawing.Color.Black
        Me.lblEmetteur_Value.Location = New System.Drawing.Point(8, 0)
        Me.lblEmetteur_Value.Name = "lblEmetteur_Value"
        Me.lblEmetteur_Value.Size = New System.Drawing.Size(200, 17)
        Me.lblEmetteur_Value.StylePriority.UseBackColor = False
        Me.lblEmetteur_Value.StylePriority.UseTextAlignment = False
        Me.lblEmetteur_Value.Text = "EMETTEUR"
        Me.lblEmetteur_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderInfos
        '
        Me.GroupHeaderInfos.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDateExecution_Value, Me.lblNombreTotal_Value, Me.lblNombreTotal, Me.lblTypeRemise_Value, Me.Text12, Me.lblDateExecution})
        Me.GroupHeaderInfos.Height = 71
        Me.GroupHeaderInfos.Level = 2
        Me.GroupHeaderInfos.Name = "GroupHeaderInfos"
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
        Me.XrCrossBandBox1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.GroupFooter
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 5)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.GroupHeaderEntetes
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 58)
        Me.XrCrossBandBox1.Width = 667
        '
        'XrCrossBandBox2
        '
        Me.XrCrossBandBox2.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox2.BorderWidth = 1
        Me.XrCrossBandBox2.EndBand = Me.GroupHeaderEntetes
        Me.XrCrossBandBox2.EndPoint = New System.Drawing.Point(0, 50)
        Me.XrCrossBandBox2.Name = "XrCrossBandBox2"
        Me.XrCrossBandBox2.StartBand = Me.GroupHeaderEntetes
        Me.XrCrossBandBox2.StartPoint = New System.Drawing.Point(0, 0)
        Me.XrCrossBandBox2.Width = 667
        '
        'XR_REL_VirementEquilibrage
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.GroupFooter, Me.PageHeader, Me.PageFooter, Me.GroupHeaderEntetes, Me.DetailReport, Me.GroupHeaderInfos, Me.GroupHeader})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1, Me.XrCrossBandBox2})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.[A4]
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblTitre As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDateExecution As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTypeRemise_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNombreTotal As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNombreTotal_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDateExecution_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontant As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEmetteur As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRIB_Emetteur As DevExpress.XtraReports.UI.XRLabel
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
    Friend WithEvents XrCrossBandBox2 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents lblBenef As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRIB_Benef As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTypeOpe As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTypeOpe_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRIB_Benef_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBenef_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontant_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRIB_Emetteur_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEmetteur_Value As DevExpress.XtraReports.UI.XRLabel

#Region "Variables"
    ''' <summary>
    ''' Shared by both BeforePrint handlers. It stays Nothing when the constructor exits early in
    ''' language-administration mode.
    ''' </summary>
    Private viewDataView As DataView = Nothing
    ''' <summary>
    ''' A value of -1 means "before the first row". Details_BeforePrint increments it before
    ''' reading, so the first printed row uses index 0.
    ''' </summary>
    Private intCompteurLigne As Integer = -1 'compteur de ligne dans le view data view
#End Region
#Region "Initialisation"
    'Déclaration du constructeur du rapport
    Public Sub New(ByVal dTablePP As DataTable)
        MyBase.New()
        Try
            'On initialise toutes les composantes de la fenêtre
            InitializeComponent()

            'Permet de quitter le chargement du rapport si la configuration a pour but de nommer les traductions
            If TurboDLL.General.gblnAdministrationDesLanguesEnCours Then Exit Sub

            'Récupére le DataView
            viewDataView = New DataView(dTablePP)

            ' Overwrites the footer text set in InitializeComponent with the product name at run
            ' time.
            Text26.Text = TurboDLL.General.gstrNomProduit

            'Rechercher les controles d'etats a traduire
            Call TurboDLL.General.GeneralRechercherControlATraduireEtat(Me)

        Catch ex As Exception
            ' The rethrown message drops the last character of the original message, then appends
            ' " dans la création de" and the text after the last dot of Me.ToString. For example,
            ' "Erreur." ends in "Erreur dans la création de …". An empty message would make Remove
            ' throw instead.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub
#End Region
#Region "Evènements"
    ''' <summary>
    ''' Runs before any band is printed. It prepares the cursor and the repeat count that
    ''' Details_BeforePrint relies on.
    ''' </summary>
    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        'Indique la date d'impression
        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")
        ' Resetting here means that generating the report again starts over at row 0 instead of
        ' continuing past the end of the view.
        intCompteurLigne = -1
        'Record count empty
        Details.RepeatCountOnEmptyDataSource = viewDataView.Count
        ' Together these make Details print once per view row without data binding. For a view of
        ' 3 rows, Details prints 3 times and reads indices 0, 1 and 2.
        Details.PrintOnEmptyDataSource = True

        'calcule le montant total des virements
        Dim dMontantTotal As Decimal
        ' Running sum of amounts, built in the loop below.
        dMontantTotal = 0
        Dim dRowView As DataRowView
        Dim dDateExecution As Date
        For Each dRowView In viewDataView
            ' Removing "EUR", "+" and "-" sums absolute values. For example, "-120.50 EUR" and
            ' "+30 EUR" add up to 150.50.
            dMontantTotal += TurboDLL.General.TransformeCDec(dRowView("MONTANT").ToString.Replace("EUR", "").Replace("+", "").Replace("-", ""), 0)
            ' Date.Parse uses the current culture to read DOS_DATE.
            dDateExecution = Date.Parse(dRowView("DOS_DATE").ToString)
            ' Each pass overwrites the label, so the header shows the DOS_DATE of the last row in
            ' the view.
            lblDateExecution_Value.Text = Format(dDateExecution, "dd/MM/yyyy")
        Next

        ' The Integer count is implicitly converted to text for the label.
        lblNombreTotal_Value.Text = viewDataView.Count
    End Sub

    Private Sub Details_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Details.BeforePrint

        ' The cursor is incremented before the bound check, so every Details print moves exactly
        ' one row forward.
        intCompteurLigne += 1
        ' Prints beyond the view's row count leave the labels unchanged.
        If intCompteurLigne < viewDataView.Count Then
            ' Stripping the sign and currency shows the amount as an absolute value with " EUR"
            ' appended. For example, "-45 EUR" prints as "45 EUR".
            lblMontant_Value.Text = TurboDLL.General.TransformeCDec(viewDataView(intCompteurLigne)("MONTANT").ToString.Replace("EUR", "").Replace("+", "").Replace("-", ""), 0) & " EUR"
            lblTypeOpe_Value.Text = viewDataView(intCompteurLigne)("TYPE_OPE").ToString

            ' The column text is converted to a number for this comparison. "0" takes this branch,
            ' and any other number, such as 1, goes to Else.
            If viewDataView(intCompteurLigne)("SENS_OPE").ToString = 0 Then
                'avec un sens 0 c'est que c'est débiteur
                lblEmetteur_Value.Text = viewDataView(intCompteurLigne)("NOM_CPT_PIVOT").ToString
                ' Both name labels are reused for every row, so they are reassigned on each print.
                lblBenef_Value.Text = viewDataView(intCompteurLigne)("NOM_CPT_BENEF").ToString

                'Récupère les coordonnées bancaires du compte
                Dim dtInfoLibelle As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT DOS_CB, DOS_CG, DOS_COMPTE, DOS_CLERIB, DOS_IBAN FROM DOMICILIATION_SOCIETE WHERE DOS_CODE = " & viewDataView(intCompteurLigne)("DOS_CODE_PIVOT").ToString, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)

                'Récupère la première ligne
                If Not dtInfoLibelle Is Nothing AndAlso dtInfoLibelle.Rows.Count > 0 Then
                    ' A non-empty IBAN is preferred, formatted with mode 0. Otherwise the bank
                    ' code, branch code, account number and key are concatenated and formatted
                    ' with mode 2.
                    If TurboDLL.General.TransformeCStr(dtInfoLibelle.Rows(0)("DOS_IBAN"), False, True) <> "" Then
                        lblRIB_Emetteur_Value.Text = General.GeneralFormaterIbanBban(dtInfoLibelle.Rows(0)("DOS_IBAN").ToString, 0, "")
                    Else
                        ' The four parts are joined with no separators before formatting.
                        lblRIB_Emetteur_Value.Text = General.GeneralFormaterIbanBban(dtInfoLibelle.Rows(0)("DOS_CB").ToString & dtInfoLibelle.Rows(0)("DOS_CG").ToString & dtInfoLibelle.Rows(0)("DOS_COMPTE").ToString & dtInfoLibelle.Rows(0)("DOS_CLERIB").ToString, 2, "")
                    End If
                Else
                    ' Blanked when no row is found, so the previous row's coordinates do not
                    ' remain on the reused label.
                    lblRIB_Emetteur_Value.Text = ""
                End If

                'Récupère les coordonnées bancaires du compte
                dtInfoLibelle = TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT DOS_CB, DOS_CG, DOS_COMPTE, DOS_CLERIB, DOS_IBAN FROM DOMICILIATION_SOCIETE WHERE DOS_CODE = " & viewDataView(intCompteurLigne)("DOS_CODE_BENEF").ToString, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)
                'Récupère la première ligne
                If Not dtInfoLibelle Is Nothing AndAlso dtInfoLibelle.Rows.Count > 0 Then
                    ' Same IBAN-or-BBAN choice as for the sender, applied here to DOS_CODE_BENEF.
                    If TurboDLL.General.TransformeCStr(dtInfoLibelle.Rows(0)("DOS_IBAN"), False, True) <> "" Then
                        lblRIB_Benef_Value.Text = General.GeneralFormaterIbanBban(dtInfoLibelle.Rows(0)("DOS_IBAN").ToString, 0, "")
                    Else
                        lblRIB_Benef_Value.Text = General.GeneralFormaterIbanBban(dtInfoLibelle.Rows(0)("DOS_CB").ToString & dtInfoLibelle.Rows(0)("DOS_CG").ToString & dtInfoLibelle.Rows(0)("DOS_COMPTE").ToString & dtInfoLibelle.Rows(0)("DOS_CLERIB").ToString, 2, "")
                    End If
                Else
                    ' Blanked for the same reason as the sender's coordinates.
                    lblRIB_Benef_Value.Text = ""
                End If

            Else
                'avec un sens 1 c'est que c'est créditeur

                lblEmetteur_Value.Text = viewDataView(intCompteurLigne)("NOM_CPT_BENEF").ToString
                ' Here the roles swap: the beneficiary account's name and coordinates fill the
                ' sender columns, and the pivot account fills the beneficiary columns.
                lblBenef_Value.Text = viewDataView(intCompteurLigne)("NOM_CPT_PIVOT").ToString

                'Récupère les coordonnées bancaires du compte
                Dim dtInfoLibelle As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT DOS_CB, DOS_CG, DOS_COMPTE, DOS_CLERIB, DOS_IBAN FROM DOMICILIATION_SOCIETE WHERE DOS_CODE = " & viewDataView(intCompteurLigne)("DOS_CODE_BENEF").ToString, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)

                'Récupère la première ligne
                If Not dtInfoLibelle Is Nothing AndAlso dtInfoLibelle.Rows.Count > 0 Then
                    ' In this branch the sender coordinates come from DOS_CODE_BENEF, mirroring
                    ' the sens-0 case.
                    If TurboDLL.General.TransformeCStr(dtInfoLibelle.Rows(0)("DOS_IBAN"), False, True) <> "" Then
                        lblRIB_Emetteur_Value.Text = General.GeneralFormaterIbanBban(dtInfoLibelle.Rows(0)("DOS_IBAN").ToString, 0, "")
                    Else
                        lblRIB_Emetteur_Value.Text = General.GeneralFormaterIbanBban(dtInfoLibelle.Rows(0)("DOS_CB").ToString & dtInfoLibelle.Rows(0)("DOS_CG").ToString & dtInfoLibelle.Rows(0)("DOS_COMPTE").ToString & dtInfoLibelle.Rows(0)("DOS_CLERIB").ToString, 2, "")
                    End If
                Else
                    ' Cleared when DOS_CODE_BENEF has no domiciliation row.
                    lblRIB_Emetteur_Value.Text = ""
                End If

                'Récupère les coordonnées bancaires du compte
                dtInfoLibelle = TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT DOS_CB, DOS_CG, DOS_COMPTE, DOS_CLERIB, DOS_IBAN FROM DOMICILIATION_SOCIETE WHERE DOS_CODE = " & viewDataView(intCompteurLigne)("DOS_CODE_PIVOT").ToString, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)

                'Récupère la première ligne
                If Not dtInfoLibelle Is Nothing AndAlso dtInfoLibelle.Rows.Count > 0 Then
                    ' In this branch the beneficiary coordinates come from DOS_CODE_PIVOT.
                    If TurboDLL.General.TransformeCStr(dtInfoLibelle.Rows(0)("DOS_IBAN"), False, True) <> "" Then
                        lblRIB_Benef_Value.Text = General.GeneralFormaterIbanBban(dtInfoLibelle.Rows(0)("DOS_IBAN").ToString, 0, "")
                    Else
                        lblRIB_Benef_Value.Text = General.GeneralFormaterIbanBban(dtInfoLibelle.Rows(0)("DOS_CB").ToString & dtInfoLibelle.Rows(0)("DOS_CG").ToString & dtInfoLibelle.Rows(0)("DOS_COMPTE").ToString & dtInfoLibelle.Rows(0)("DOS_CLERIB").ToString, 2, "")
                    End If
                Else
                    ' Cleared when DOS_CODE_PIVOT has no domiciliation row.
                    lblRIB_Benef_Value.Text = ""
                End If

            End If

        End If
    End Sub

#End Region

End Class
