<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_PRH_ListeHabilitations
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the XtraReporort Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the XtraReport Designer
    'It can be modified using the XtraReport Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTitle = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTitulaire = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNomTitulaire_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.Text26 = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.GroupHeaderEntetes = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XrTableEntetes = New DevExpress.XtraReports.UI.XRTable
        Me.XrTableRowEntetes = New DevExpress.XtraReports.UI.XRTableRow
        Me.XrTableCellHabilitationParAbonne = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableCellCompte = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableCellPlafond = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableCellCosignataire = New DevExpress.XtraReports.UI.XRTableCell
        Me.DetailReportOperation = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailOperation = New DevExpress.XtraReports.UI.DetailBand
        Me.lblTypeOpe_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReportUtilisateur = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailUtilisateur = New DevExpress.XtraReports.UI.DetailBand
        Me.lblUtilisateur_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReportHabilitation = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailHabilitation = New DevExpress.XtraReports.UI.DetailBand
        Me.lblHabilitation_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCompte_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblPlafond_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCosignataire_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.XrCrossBandLine1 = New DevExpress.XtraReports.UI.XRCrossBandLine
        Me.XrCrossBandLine2 = New DevExpress.XtraReports.UI.XRCrossBandLine
        Me.XrCrossBandLine3 = New DevExpress.XtraReports.UI.XRCrossBandLine
        Me.GroupHeaderTitle = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.DetailReportSautDePage = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailSautDePage = New DevExpress.XtraReports.UI.DetailBand
        Me.XrPageBreak = New DevExpress.XtraReports.UI.XRPageBreak
        CType(Me.XrTableEntetes, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageInfo1, Me.lblDate})
        Me.PageHeader.Height = 24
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
        Me.XrPageInfo1.Size = New System.Drawing.Size(417, 17)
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
        Me.lblTitle.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblTitle.Size = New System.Drawing.Size(750, 23)
        Me.lblTitle.StylePriority.UseFont = False
        Me.lblTitle.StylePriority.UseTextAlignment = False
        Me.lblTitle.Text = "PARAMETRAGE DU PARAPHEUR"
        Me.lblTitle.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblTitulaire
        '
        Me.lblTitulaire.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblTitulaire.Location = New System.Drawing.Point(42, 42)
        Me.lblTitulaire.Name = "lblTitulaire"
        Me.lblTitulaire.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblTitulaire.Size = New System.Drawing.Size(83, 17)
        Me.lblTitulaire.StylePriority.UseFont = False
        Me.lblTitulaire.StylePriority.UseTextAlignment = False
        Me.lblTitulaire.Text = "Nom titulaire :"
        Me.lblTitulaire.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNomTitulaire_Value
        '
        Me.lblNomTitulaire_Value.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblNomTitulaire_Value.Location = New System.Drawing.Point(133, 42)
        Me.lblNomTitulaire_Value.Name = "lblNomTitulaire_Value"
        Me.lblNomTitulaire_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblNomTitulaire_Value.Size = New System.Drawing.Size(617, 17)
        Me.lblNomTitulaire_Value.StylePriority.UseFont = False
        Me.lblNomTitulaire_Value.StylePriority.UseTextAlignment = False
        Me.lblNomTitulaire_Value.Text = "NOM TITULAIRE"
        Me.lblNomTitulaire_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        Me.Text26.Size = New System.Drawing.Size(749, 15)
        Me.Text26.StylePriority.UseBackColor = False
        Me.Text26.Text = "TURBO Suite Entreprise v2"
        Me.Text26.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text26})
        Me.PageFooter.Height = 32
        Me.PageFooter.Name = "PageFooter"
        Me.PageFooter.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.PageFooter.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'GroupHeaderEntetes
        '
        Me.GroupHeaderEntetes.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrTableEntetes})
        Me.GroupHeaderEntetes.Height = 63
        Me.GroupHeaderEntetes.Name = "GroupHeaderEntetes"
        Me.GroupHeaderEntetes.RepeatEveryPage = True
        '
        'XrTableEntetes
        '
        Me.XrTableEntetes.BackColor = System.Drawing.Color.LightGray
        Me.XrTableEntetes.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.XrTableEntetes.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableEntetes.Location = New System.Drawing.Point(8, 8)
        Me.XrTableEntetes.Name = "XrTableEntetes"
        Me.XrTableEntetes.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRowEntetes})
        Me.XrTableEntetes.Size = New System.Drawing.Size(733, 42)
        Me.XrTableEntetes.StylePriority.UseBackColor = False
        Me.XrTableEntetes.StylePriority.UseBorders = False
        Me.XrTableEntetes.StylePriority.UseFont = False
        Me.XrTableEntetes.StylePriority.UseTextAlignment = False
        Me.XrTableEntetes.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrTableRowEntetes
        '
        Me.XrTableRowEntetes.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCellHabilitationParAbonne, Me.XrTableCellCompte, Me.XrTableCellPlafond, Me.XrTableCellCosignataire})
        Me.XrTableRowEntetes.Name = "XrTableRowEntetes"
        Me.XrTableRowEntetes.Weight = 1.0R
        '
        'XrTableCellHabilitationParAbonne
        '
        Me.XrTableCellHabilitationParAbonne.Name = "XrTableCellHabilitationParAbonne"
        Me.XrTableCellHabilitationParAbonne.Text = "Habilitations par abonné"
        Me.XrTableCellHabilitationParAbonne.Weight = 1.6384720327421554
        '
        'XrTableCellCompte
        '
        Me.XrTableCellCompte.Name = "XrTableCellCompte"
        Me.XrTableCellCompte.Text = "Compte"
        Me.XrTableCellCompte.Weight = 0.59072305593451578
        '
        'XrTableCellPlafond
        '
        Me.XrTableCellPlafond.Name = "XrTableCellPlafond"
        Me.XrTableCellPlafond.Text = "Plafond Remise KE"
        Me.XrTableCellPlafond.Weight = 0.64529331514324694
        '
        'XrTableCellCosignataire
        '
        Me.XrTableCellCosignataire.Name = "XrTableCellCosignataire"
        Me.XrTableCellCosignataire.Text = "Cosignataire"
        Me.XrTableCellCosignataire.Weight = 1.1255115961800819
        '
        'DetailReportOperation
        '
        Me.DetailReportOperation.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailOperation, Me.DetailReportUtilisateur})
        Me.DetailReportOperation.Level = 0
        Me.DetailReportOperation.Name = "DetailReportOperation"
        '
        'DetailOperation
        '
        Me.DetailOperation.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTypeOpe_Value})
        Me.DetailOperation.Height = 20
        Me.DetailOperation.Name = "DetailOperation"
        '
        'lblTypeOpe_Value
        '
        Me.lblTypeOpe_Value.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblTypeOpe_Value.Location = New System.Drawing.Point(17, 0)
        Me.lblTypeOpe_Value.Name = "lblTypeOpe_Value"
        Me.lblTypeOpe_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblTypeOpe_Value.Size = New System.Drawing.Size(283, 20)
        Me.lblTypeOpe_Value.StylePriority.UseFont = False
        Me.lblTypeOpe_Value.StylePriority.UseTextAlignment = False
        Me.lblTypeOpe_Value.Text = "TYPE OPE"
        Me.lblTypeOpe_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'DetailReportUtilisateur
        '
        Me.DetailReportUtilisateur.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailUtilisateur, Me.DetailReportHabilitation})
        Me.DetailReportUtilisateur.Level = 0
        Me.DetailReportUtilisateur.Name = "DetailReportUtilisateur"
        '
        'DetailUtilisateur
        '
        Me.DetailUtilisateur.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblUtilisateur_Value})
        Me.DetailUtilisateur.Height = 20
        Me.DetailUtilisateur.Name = "DetailUtilisateur"
        '
        'lblUtilisateur_Value
        '
        Me.lblUtilisateur_Value.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblUtilisateur_Value.Location = New System.Drawing.Point(17, 0)
        Me.lblUtilisateur_Value.Name = "lblUtilisateur_Value"
        Me.lblUtilisateur_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblUtilisateur_Value.Size = New System.Drawing.Size(283, 20)
        Me.lblUtilisateur_Value.StylePriority.UseFont = False
        Me.lblUtilisateur_Value.StylePriority.UseTextAlignment = False
        Me.lblUtilisateur_Value.Text = "UTILISATEUR"
        Me.lblUtilisateur_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'DetailReportHabilitation
        '
        Me.DetailReportHabilitation.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailHabilitation})
        Me.DetailReportHabilitation.Level = 0
        Me.DetailReportHabilitation.Name = "DetailReportHabilitation"
        '
        'DetailHabilitation
        '
        Me.DetailHabilitation.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblHabilitation_Value, Me.lblCompte_Value, Me.lblPlafond_Value, Me.lblCosignataire_Value})
        Me.DetailHabilitation.Height = 20
        Me.DetailHabilitation.Name = "DetailHabilitation"
        '
        'lblHabilitation_Value
        '
        Me.lblHabilitation_Value.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblHabilitation_Value.Location = New System.Drawing.Point(17, 0)
        Me.lblHabilitation_Value.Name = "lblHabilitation_Value"
        Me.lblHabilitation_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblHabilitation_Value.Size = New System.Drawing.Size(283, 20)
        Me.lblHabilitation_Value.StylePriority.UseFont = False
        Me.lblHabilitation_Value.StylePriority.UseTextAlignment = False
        Me.lblHabilitation_Value.Text = "HABILITATION"
        Me.lblHabilitation_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblCompte_Value
        '
        Me.lblCompte_Value.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblCompte_Value.Location = New System.Drawing.Point(317, 0)
        Me.lblCompte_Value.Name = "lblCompte_Value"
        Me.lblCompte_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblCompte_Value.Size = New System.Drawing.Size(92, 20)
        Me.lblCompte_Value.StylePriority.UseFont = False
        Me.lblCompte_Value.StylePriority.UseTextAlignment = False
        Me.lblCompte_Value.Text = "COMPTE"
        Me.lblCompte_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblPlafond_Value
        '
        Me.lblPlafond_Value.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblPlafond_Value.Location = New System.Drawing.Point(425, 0)
        Me.lblPlafond_Value.Name = "lblPlafond_Value"
        Me.lblPlafond_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblPlafond_Value.Size = New System.Drawing.Size(100, 20)
        Me.lblPlafond_Value.StylePriority.UseFont = False
        Me.lblPlafond_Value.StylePriority.UseTextAlignment = False
        Me.lblPlafond_Value.Text = "PLAFOND"
        Me.lblPlafond_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblCosignataire_Value
        '
        Me.lblCosignataire_Value.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblCosignataire_Value.Location = New System.Drawing.Point(542, 0)
        Me.lblCosignataire_Value.Name = "lblCosignataire_Value"
        Me.lblCosignataire_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblCosignataire_Value.Size = New System.Drawing.Size(192, 20)
        Me.lblCosignataire_Value.StylePriority.UseFont = False
        Me.lblCosignataire_Value.StylePriority.UseTextAlignment = False
        Me.lblCosignataire_Value.Text = "COSIGNATAIRE"
        Me.lblCosignataire_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.GroupFooter
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(8, 8)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.GroupHeaderEntetes
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(8, 50)
        Me.XrCrossBandBox1.Width = 733
        '
        'GroupFooter
        '
        Me.GroupFooter.Height = 17
        Me.GroupFooter.Name = "GroupFooter"
        Me.GroupFooter.RepeatEveryPage = True
        '
        'XrCrossBandLine1
        '
        Me.XrCrossBandLine1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandLine1.EndBand = Me.GroupFooter
        Me.XrCrossBandLine1.EndPoint = New System.Drawing.Point(308, 7)
        Me.XrCrossBandLine1.Name = "XrCrossBandLine1"
        Me.XrCrossBandLine1.StartBand = Me.GroupHeaderEntetes
        Me.XrCrossBandLine1.StartPoint = New System.Drawing.Point(308, 51)
        Me.XrCrossBandLine1.Width = 1
        '
        'XrCrossBandLine2
        '
        Me.XrCrossBandLine2.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandLine2.EndBand = Me.GroupFooter
        Me.XrCrossBandLine2.EndPoint = New System.Drawing.Point(415, 6)
        Me.XrCrossBandLine2.Name = "XrCrossBandLine2"
        Me.XrCrossBandLine2.StartBand = Me.GroupHeaderEntetes
        Me.XrCrossBandLine2.StartPoint = New System.Drawing.Point(415, 51)
        Me.XrCrossBandLine2.Width = 1
        '
        'XrCrossBandLine3
        '
        Me.XrCrossBandLine3.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandLine3.EndBand = Me.GroupFooter
        Me.XrCrossBandLine3.EndPoint = New System.Drawing.Point(533, 7)
        Me.XrCrossBandLine3.Name = "XrCrossBandLine3"
        Me.XrCrossBandLine3.StartBand = Me.GroupHeaderEntetes
        Me.XrCrossBandLine3.StartPoint = New System.Drawing.Point(533, 51)
        Me.XrCrossBandLine3.Width = 1
        '
        'GroupHeaderTitle
        '
        Me.GroupHeaderTitle.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTitle, Me.lblTitulaire, Me.lblNomTitulaire_Value})
        Me.GroupHeaderTitle.Height = 59
        Me.GroupHeaderTitle.Level = 1
        Me.GroupHeaderTitle.Name = "GroupHeaderTitle"
        Me.GroupHeaderTitle.RepeatEveryPage = True
        '
        'DetailReportSautDePage
        '
        Me.DetailReportSautDePage.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailSautDePage})
        Me.DetailReportSautDePage.Level = 1
        Me.DetailReportSautDePage.Name = "DetailReportSautDePage"
        '
        'DetailSautDePage
        '
        Me.DetailSautDePage.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageBreak})
        Me.DetailSautDePage.Height = 2
        Me.DetailSautDePage.Name = "DetailSautDePage"
        '
        'XrPageBreak
        '
        Me.XrPageBreak.Location = New System.Drawing.Point(0, 0)
        Me.XrPageBreak.Name = "XrPageBreak"
        '
        'XR_PRH_ListeHabilitations
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.PageFooter, Me.GroupHeaderEntetes, Me.DetailReportOperation, Me.GroupFooter, Me.GroupHeaderTitle, Me.DetailReportSautDePage})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1, Me.XrCrossBandLine1, Me.XrCrossBandLine2, Me.XrCrossBandLine3})
        Me.Margins = New System.Drawing.Printing.Margins(38, 38, 100, 100)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me.XrTableEntetes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTitle As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text26 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents lblTitulaire As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNomTitulaire_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderEntetes As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents XrTableEntetes As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRowEntetes As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCellHabilitationParAbonne As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCellCompte As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCellPlafond As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCellCosignataire As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailReportOperation As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailOperation As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReportUtilisateur As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailUtilisateur As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReportHabilitation As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailHabilitation As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents XrCrossBandLine1 As DevExpress.XtraReports.UI.XRCrossBandLine
    Friend WithEvents XrCrossBandLine2 As DevExpress.XtraReports.UI.XRCrossBandLine
    Friend WithEvents XrCrossBandLine3 As DevExpress.XtraReports.UI.XRCrossBandLine
    Friend WithEvents lblTypeOpe_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblUtilisateur_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblHabilitation_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCompte_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPlafond_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCosignataire_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderTitle As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents DetailReportSautDePage As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailSautDePage As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrPageBreak As DevExpress.XtraReports.UI.XRPageBreak
End Class
