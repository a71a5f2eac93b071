<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class XR_VIRINT_VirementGroupe
  Inherits DevExpress.XtraReports.UI.XtraReport

  'XtraReport overrides dispose to clean up the component list.
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing AndAlso components IsNot Nothing Then
      components.Dispose()
    End If
    MyBase.Dispose(disposing)
  End Sub

  'Required by the Report Designer
  Private components As System.ComponentModel.IContainer

  'NOTE: The following procedure is required by the Report Designer
  'It can be modified using the Report Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.Detail = New DevExpress.XtraReports.UI.DetailBand
    Me.lblTitre = New DevExpress.XtraReports.UI.XRLabel
    Me.Box6 = New DevExpress.XtraReports.UI.XRControl
    Me.lblTri_Value = New DevExpress.XtraReports.UI.XRLabel
    Me.lblMontant = New DevExpress.XtraReports.UI.XRLabel
    Me.lblRaisonSocial = New DevExpress.XtraReports.UI.XRLabel
    Me.lblCodeBenef = New DevExpress.XtraReports.UI.XRLabel
    Me.lblIbanBBAN = New DevExpress.XtraReports.UI.XRLabel
    Me.lblDomiciliation = New DevExpress.XtraReports.UI.XRLabel
    Me.lblRef = New DevExpress.XtraReports.UI.XRLabel
    Me.Box16 = New DevExpress.XtraReports.UI.XRControl
    Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand
    Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
    Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
    Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
    Me.lblIbanBBAN_Value = New DevExpress.XtraReports.UI.XRLabel
    Me.lblRaisonSocial_Value = New DevExpress.XtraReports.UI.XRLabel
    Me.lblMontant_Value = New DevExpress.XtraReports.UI.XRLabel
    Me.lblCodeBenef_Value = New DevExpress.XtraReports.UI.XRLabel
    Me.lblRef_Value = New DevExpress.XtraReports.UI.XRLabel
    Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
    Me.Text26 = New DevExpress.XtraReports.UI.XRLabel
    Me.GroupHeaderEntetes = New DevExpress.XtraReports.UI.GroupHeaderBand
    Me.lblBanque = New DevExpress.XtraReports.UI.XRLabel
    Me.DetailReport = New DevExpress.XtraReports.UI.DetailReportBand
    Me.DetailVirement = New DevExpress.XtraReports.UI.DetailBand
    Me.lblDomiciliation_Value = New DevExpress.XtraReports.UI.XRLabel
    Me.lblBanque_Value = New DevExpress.XtraReports.UI.XRLabel
    Me.GroupHeaderTri = New DevExpress.XtraReports.UI.GroupHeaderBand
    Me.GroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand
    Me.lblSociete_Value = New DevExpress.XtraReports.UI.XRLabel
    Me.lblGroupe_Value = New DevExpress.XtraReports.UI.XRLabel
    Me.lblNBTotal = New DevExpress.XtraReports.UI.XRLabel
    Me.lblNBTotal_Value = New DevExpress.XtraReports.UI.XRLabel
    Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox
    Me.GroupFooterRecap = New DevExpress.XtraReports.UI.GroupFooterBand
    Me.lblDevise = New DevExpress.XtraReports.UI.XRLabel
    Me.lblDevise_Value = New DevExpress.XtraReports.UI.XRLabel
    Me.lblBic = New DevExpress.XtraReports.UI.XRLabel
    Me.lblPays = New DevExpress.XtraReports.UI.XRLabel
    Me.lblPays_Value = New DevExpress.XtraReports.UI.XRLabel
    Me.lblBic_Value = New DevExpress.XtraReports.UI.XRLabel
    Me.lblPaysBanque = New DevExpress.XtraReports.UI.XRLabel
    Me.lblPaysBanque_Value = New DevExpress.XtraReports.UI.XRLabel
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
    Me.lblTitre.BackColor = System.Drawing.Color.Transparent
    Me.lblTitre.BorderColor = System.Drawing.Color.Black
    Me.lblTitre.CanGrow = False
    Me.lblTitre.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
    Me.lblTitre.ForeColor = System.Drawing.Color.Black
    Me.lblTitre.Location = New System.Drawing.Point(0, 0)
    Me.lblTitre.Name = "lblTitre"
    Me.lblTitre.Size = New System.Drawing.Size(783, 25)
    Me.lblTitre.StylePriority.UseBackColor = False
    Me.lblTitre.StylePriority.UseTextAlignment = False
    Me.lblTitre.Text = "Liste des virements internationaux groupés"
    Me.lblTitre.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
    '
    'Box6
    '
    Me.Box6.BackColor = System.Drawing.Color.WhiteSmoke
    Me.Box6.BorderColor = System.Drawing.Color.Black
    Me.Box6.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
    Me.Box6.Location = New System.Drawing.Point(0, 0)
    Me.Box6.Name = "Box6"
    Me.Box6.Size = New System.Drawing.Size(783, 75)
    Me.Box6.StylePriority.UseBackColor = False
    Me.Box6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'lblTri_Value
    '
    Me.lblTri_Value.BackColor = System.Drawing.Color.Transparent
    Me.lblTri_Value.BorderColor = System.Drawing.Color.Black
    Me.lblTri_Value.CanGrow = False
    Me.lblTri_Value.Font = New System.Drawing.Font("Arial", 8.0!)
    Me.lblTri_Value.ForeColor = System.Drawing.Color.Black
    Me.lblTri_Value.Location = New System.Drawing.Point(0, 0)
    Me.lblTri_Value.Name = "lblTri_Value"
    Me.lblTri_Value.Size = New System.Drawing.Size(783, 12)
    Me.lblTri_Value.StylePriority.UseBackColor = False
    Me.lblTri_Value.Text = "tri"
    Me.lblTri_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'lblMontant
    '
    Me.lblMontant.BackColor = System.Drawing.Color.Transparent
    Me.lblMontant.BorderColor = System.Drawing.Color.Black
    Me.lblMontant.CanGrow = False
    Me.lblMontant.Font = New System.Drawing.Font("Arial", 7.0!)
    Me.lblMontant.ForeColor = System.Drawing.Color.Black
    Me.lblMontant.Location = New System.Drawing.Point(642, 25)
    Me.lblMontant.Name = "lblMontant"
    Me.lblMontant.Size = New System.Drawing.Size(92, 13)
    Me.lblMontant.StylePriority.UseBackColor = False
    Me.lblMontant.StylePriority.UseTextAlignment = False
    Me.lblMontant.Text = "Montant"
    Me.lblMontant.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
    '
    'lblRaisonSocial
    '
    Me.lblRaisonSocial.BackColor = System.Drawing.Color.Transparent
    Me.lblRaisonSocial.BorderColor = System.Drawing.Color.Black
    Me.lblRaisonSocial.CanGrow = False
    Me.lblRaisonSocial.Font = New System.Drawing.Font("Arial", 7.0!)
    Me.lblRaisonSocial.ForeColor = System.Drawing.Color.Black
    Me.lblRaisonSocial.Location = New System.Drawing.Point(8, 25)
    Me.lblRaisonSocial.Name = "lblRaisonSocial"
    Me.lblRaisonSocial.Size = New System.Drawing.Size(175, 12)
    Me.lblRaisonSocial.StylePriority.UseBackColor = False
    Me.lblRaisonSocial.StylePriority.UseTextAlignment = False
    Me.lblRaisonSocial.Text = "Raison sociale"
    Me.lblRaisonSocial.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'lblCodeBenef
    '
    Me.lblCodeBenef.BackColor = System.Drawing.Color.Transparent
    Me.lblCodeBenef.BorderColor = System.Drawing.Color.Black
    Me.lblCodeBenef.CanGrow = False
    Me.lblCodeBenef.Font = New System.Drawing.Font("Arial", 7.0!)
    Me.lblCodeBenef.ForeColor = System.Drawing.Color.Black
    Me.lblCodeBenef.Location = New System.Drawing.Point(8, 8)
    Me.lblCodeBenef.Name = "lblCodeBenef"
    Me.lblCodeBenef.Size = New System.Drawing.Size(175, 13)
    Me.lblCodeBenef.StylePriority.UseBackColor = False
    Me.lblCodeBenef.StylePriority.UseTextAlignment = False
    Me.lblCodeBenef.Text = "Code bénéficiaire"
    Me.lblCodeBenef.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'lblIbanBBAN
    '
    Me.lblIbanBBAN.BackColor = System.Drawing.Color.Transparent
    Me.lblIbanBBAN.BorderColor = System.Drawing.Color.Black
    Me.lblIbanBBAN.CanGrow = False
    Me.lblIbanBBAN.Font = New System.Drawing.Font("Arial", 7.0!)
    Me.lblIbanBBAN.ForeColor = System.Drawing.Color.Black
    Me.lblIbanBBAN.Location = New System.Drawing.Point(458, 8)
    Me.lblIbanBBAN.Name = "lblIbanBBAN"
    Me.lblIbanBBAN.Size = New System.Drawing.Size(175, 13)
    Me.lblIbanBBAN.StylePriority.UseBackColor = False
    Me.lblIbanBBAN.StylePriority.UseTextAlignment = False
    Me.lblIbanBBAN.Text = "IBAN / BBAN"
    Me.lblIbanBBAN.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'lblDomiciliation
    '
    Me.lblDomiciliation.BackColor = System.Drawing.Color.Transparent
    Me.lblDomiciliation.BorderColor = System.Drawing.Color.Black
    Me.lblDomiciliation.CanGrow = False
    Me.lblDomiciliation.Font = New System.Drawing.Font("Arial", 7.0!)
    Me.lblDomiciliation.ForeColor = System.Drawing.Color.Black
    Me.lblDomiciliation.Location = New System.Drawing.Point(225, 8)
    Me.lblDomiciliation.Name = "lblDomiciliation"
    Me.lblDomiciliation.Size = New System.Drawing.Size(225, 13)
    Me.lblDomiciliation.StylePriority.UseBackColor = False
    Me.lblDomiciliation.StylePriority.UseTextAlignment = False
    Me.lblDomiciliation.Text = "Domiciliation"
    Me.lblDomiciliation.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'lblRef
    '
    Me.lblRef.BackColor = System.Drawing.Color.Transparent
    Me.lblRef.BorderColor = System.Drawing.Color.Black
    Me.lblRef.CanGrow = False
    Me.lblRef.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
    Me.lblRef.ForeColor = System.Drawing.Color.Black
    Me.lblRef.Location = New System.Drawing.Point(225, 42)
    Me.lblRef.Name = "lblRef"
    Me.lblRef.Size = New System.Drawing.Size(158, 13)
    Me.lblRef.StylePriority.UseBackColor = False
    Me.lblRef.StylePriority.UseFont = False
    Me.lblRef.StylePriority.UseTextAlignment = False
    Me.lblRef.Text = "Référence"
    Me.lblRef.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'Box16
    '
    Me.Box16.BackColor = System.Drawing.Color.Transparent
    Me.Box16.BorderColor = System.Drawing.Color.Black
    Me.Box16.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
    Me.Box16.Location = New System.Drawing.Point(0, 0)
    Me.Box16.Name = "Box16"
    Me.Box16.Size = New System.Drawing.Size(783, 58)
    Me.Box16.StylePriority.UseBackColor = False
    Me.Box16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'GroupFooter
    '
    Me.GroupFooter.BackColor = System.Drawing.Color.Transparent
    Me.GroupFooter.Height = 4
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
    Me.XrPageInfo1.Location = New System.Drawing.Point(450, 0)
    Me.XrPageInfo1.Name = "XrPageInfo1"
    Me.XrPageInfo1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
    Me.XrPageInfo1.Size = New System.Drawing.Size(333, 17)
    Me.XrPageInfo1.StylePriority.UseFont = False
    Me.XrPageInfo1.StylePriority.UseTextAlignment = False
    Me.XrPageInfo1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
    '
    'lblIbanBBAN_Value
    '
    Me.lblIbanBBAN_Value.BackColor = System.Drawing.Color.Transparent
    Me.lblIbanBBAN_Value.BorderColor = System.Drawing.Color.Black
    Me.lblIbanBBAN_Value.CanGrow = False
    Me.lblIbanBBAN_Value.Font = New System.Drawing.Font("Arial", 7.0!)
    Me.lblIbanBBAN_Value.ForeColor = System.Drawing.Color.Black
    Me.lblIbanBBAN_Value.Location = New System.Drawing.Point(458, 0)
    Me.lblIbanBBAN_Value.Name = "lblIbanBBAN_Value"
    Me.lblIbanBBAN_Value.Size = New System.Drawing.Size(175, 17)
    Me.lblIbanBBAN_Value.StylePriority.UseBackColor = False
    Me.lblIbanBBAN_Value.StylePriority.UseTextAlignment = False
    Me.lblIbanBBAN_Value.Text = "IBAN"
    Me.lblIbanBBAN_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'lblRaisonSocial_Value
    '
    Me.lblRaisonSocial_Value.BackColor = System.Drawing.Color.Transparent
    Me.lblRaisonSocial_Value.BorderColor = System.Drawing.Color.Black
    Me.lblRaisonSocial_Value.CanGrow = False
    Me.lblRaisonSocial_Value.Font = New System.Drawing.Font("Arial", 7.0!)
    Me.lblRaisonSocial_Value.ForeColor = System.Drawing.Color.Black
    Me.lblRaisonSocial_Value.Location = New System.Drawing.Point(8, 17)
    Me.lblRaisonSocial_Value.Name = "lblRaisonSocial_Value"
    Me.lblRaisonSocial_Value.Size = New System.Drawing.Size(175, 15)
    Me.lblRaisonSocial_Value.StylePriority.UseBackColor = False
    Me.lblRaisonSocial_Value.StylePriority.UseTextAlignment = False
    Me.lblRaisonSocial_Value.Text = "RS"
    Me.lblRaisonSocial_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'lblMontant_Value
    '
    Me.lblMontant_Value.BackColor = System.Drawing.Color.Transparent
    Me.lblMontant_Value.BorderColor = System.Drawing.Color.Black
    Me.lblMontant_Value.CanGrow = False
    Me.lblMontant_Value.Font = New System.Drawing.Font("Arial", 7.0!)
    Me.lblMontant_Value.ForeColor = System.Drawing.Color.Black
    Me.lblMontant_Value.Location = New System.Drawing.Point(642, 17)
    Me.lblMontant_Value.Name = "lblMontant_Value"
    Me.lblMontant_Value.Size = New System.Drawing.Size(92, 17)
    Me.lblMontant_Value.StylePriority.UseBackColor = False
    Me.lblMontant_Value.StylePriority.UseTextAlignment = False
    Me.lblMontant_Value.Text = "MONTANT"
    Me.lblMontant_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
    '
    'lblCodeBenef_Value
    '
    Me.lblCodeBenef_Value.BackColor = System.Drawing.Color.Transparent
    Me.lblCodeBenef_Value.BorderColor = System.Drawing.Color.Black
    Me.lblCodeBenef_Value.CanGrow = False
    Me.lblCodeBenef_Value.Font = New System.Drawing.Font("Arial", 7.0!)
    Me.lblCodeBenef_Value.ForeColor = System.Drawing.Color.Black
    Me.lblCodeBenef_Value.Location = New System.Drawing.Point(8, 0)
    Me.lblCodeBenef_Value.Name = "lblCodeBenef_Value"
    Me.lblCodeBenef_Value.Size = New System.Drawing.Size(175, 15)
    Me.lblCodeBenef_Value.StylePriority.UseBackColor = False
    Me.lblCodeBenef_Value.StylePriority.UseTextAlignment = False
    Me.lblCodeBenef_Value.Text = "CODE BENEF"
    Me.lblCodeBenef_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'lblRef_Value
    '
    Me.lblRef_Value.BackColor = System.Drawing.Color.Transparent
    Me.lblRef_Value.BorderColor = System.Drawing.Color.Black
    Me.lblRef_Value.CanGrow = False
    Me.lblRef_Value.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
    Me.lblRef_Value.ForeColor = System.Drawing.Color.Black
    Me.lblRef_Value.Location = New System.Drawing.Point(225, 33)
    Me.lblRef_Value.Name = "lblRef_Value"
    Me.lblRef_Value.Size = New System.Drawing.Size(158, 15)
    Me.lblRef_Value.StylePriority.UseBackColor = False
    Me.lblRef_Value.StylePriority.UseFont = False
    Me.lblRef_Value.Text = "REF"
    Me.lblRef_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
    Me.Text26.Size = New System.Drawing.Size(783, 15)
    Me.Text26.StylePriority.UseBackColor = False
    Me.Text26.Text = "TURBO Suite Entreprise v2"
    Me.Text26.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
    '
    'GroupHeaderEntetes
    '
    Me.GroupHeaderEntetes.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblCodeBenef, Me.lblRef, Me.lblDomiciliation, Me.lblIbanBBAN, Me.lblRaisonSocial, Me.lblMontant, Me.lblDevise, Me.lblBanque, Me.lblBic, Me.lblPays, Me.lblPaysBanque, Me.Box16})
    Me.GroupHeaderEntetes.Height = 70
    Me.GroupHeaderEntetes.Name = "GroupHeaderEntetes"
    Me.GroupHeaderEntetes.RepeatEveryPage = True
    '
    'lblBanque
    '
    Me.lblBanque.BackColor = System.Drawing.Color.Transparent
    Me.lblBanque.BorderColor = System.Drawing.Color.Black
    Me.lblBanque.CanGrow = False
    Me.lblBanque.Font = New System.Drawing.Font("Arial", 7.0!)
    Me.lblBanque.ForeColor = System.Drawing.Color.Black
    Me.lblBanque.Location = New System.Drawing.Point(225, 25)
    Me.lblBanque.Name = "lblBanque"
    Me.lblBanque.Size = New System.Drawing.Size(225, 13)
    Me.lblBanque.StylePriority.UseBackColor = False
    Me.lblBanque.StylePriority.UseTextAlignment = False
    Me.lblBanque.Text = "Banque"
    Me.lblBanque.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'DetailReport
    '
    Me.DetailReport.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailVirement})
    Me.DetailReport.Level = 0
    Me.DetailReport.Name = "DetailReport"
    '
    'DetailVirement
    '
    Me.DetailVirement.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblCodeBenef_Value, Me.lblMontant_Value, Me.lblRaisonSocial_Value, Me.lblIbanBBAN_Value, Me.lblDomiciliation_Value, Me.lblRef_Value, Me.lblDevise_Value, Me.lblPays_Value, Me.lblBic_Value, Me.lblPaysBanque_Value, Me.lblBanque_Value})
    Me.DetailVirement.Height = 59
    Me.DetailVirement.Name = "DetailVirement"
    '
    'lblDomiciliation_Value
    '
    Me.lblDomiciliation_Value.BackColor = System.Drawing.Color.Transparent
    Me.lblDomiciliation_Value.BorderColor = System.Drawing.Color.Black
    Me.lblDomiciliation_Value.CanGrow = False
    Me.lblDomiciliation_Value.Font = New System.Drawing.Font("Arial", 7.0!)
    Me.lblDomiciliation_Value.ForeColor = System.Drawing.Color.Black
    Me.lblDomiciliation_Value.Location = New System.Drawing.Point(225, 0)
    Me.lblDomiciliation_Value.Name = "lblDomiciliation_Value"
    Me.lblDomiciliation_Value.Size = New System.Drawing.Size(227, 15)
    Me.lblDomiciliation_Value.StylePriority.UseBackColor = False
    Me.lblDomiciliation_Value.Text = "DOMICILIATION"
    Me.lblDomiciliation_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'lblBanque_Value
    '
    Me.lblBanque_Value.BackColor = System.Drawing.Color.Transparent
    Me.lblBanque_Value.BorderColor = System.Drawing.Color.Black
    Me.lblBanque_Value.CanGrow = False
    Me.lblBanque_Value.Font = New System.Drawing.Font("Arial", 7.0!)
    Me.lblBanque_Value.ForeColor = System.Drawing.Color.Black
    Me.lblBanque_Value.Location = New System.Drawing.Point(225, 17)
    Me.lblBanque_Value.Name = "lblBanque_Value"
    Me.lblBanque_Value.Size = New System.Drawing.Size(225, 15)
    Me.lblBanque_Value.StylePriority.UseBackColor = False
    Me.lblBanque_Value.StylePriority.UseTextAlignment = False
    Me.lblBanque_Value.Text = "BANQUE"
    Me.lblBanque_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'GroupHeaderTri
    '
    Me.GroupHeaderTri.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTri_Value})
    Me.GroupHeaderTri.Height = 21
    Me.GroupHeaderTri.Level = 1
    Me.GroupHeaderTri.Name = "GroupHeaderTri"
    '
    'GroupHeader
    '
    Me.GroupHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblSociete_Value, Me.lblGroupe_Value, Me.lblTitre, Me.Box6})
    Me.GroupHeader.Height = 80
    Me.GroupHeader.Level = 2
    Me.GroupHeader.Name = "GroupHeader"
    Me.GroupHeader.RepeatEveryPage = True
    '
    'lblSociete_Value
    '
    Me.lblSociete_Value.BackColor = System.Drawing.Color.Transparent
    Me.lblSociete_Value.BorderColor = System.Drawing.Color.Black
    Me.lblSociete_Value.CanGrow = False
    Me.lblSociete_Value.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
    Me.lblSociete_Value.ForeColor = System.Drawing.Color.Black
    Me.lblSociete_Value.Location = New System.Drawing.Point(0, 25)
    Me.lblSociete_Value.Name = "lblSociete_Value"
    Me.lblSociete_Value.Size = New System.Drawing.Size(783, 25)
    Me.lblSociete_Value.StylePriority.UseBackColor = False
    Me.lblSociete_Value.StylePriority.UseTextAlignment = False
    Me.lblSociete_Value.Text = "Société : SOC"
    Me.lblSociete_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
    '
    'lblGroupe_Value
    '
    Me.lblGroupe_Value.BackColor = System.Drawing.Color.Transparent
    Me.lblGroupe_Value.BorderColor = System.Drawing.Color.Black
    Me.lblGroupe_Value.CanGrow = False
    Me.lblGroupe_Value.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
    Me.lblGroupe_Value.ForeColor = System.Drawing.Color.Black
    Me.lblGroupe_Value.Location = New System.Drawing.Point(0, 50)
    Me.lblGroupe_Value.Name = "lblGroupe_Value"
    Me.lblGroupe_Value.Size = New System.Drawing.Size(783, 25)
    Me.lblGroupe_Value.StylePriority.UseBackColor = False
    Me.lblGroupe_Value.StylePriority.UseTextAlignment = False
    Me.lblGroupe_Value.Text = "Groupe :"
    Me.lblGroupe_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
    '
    'lblNBTotal
    '
    Me.lblNBTotal.BackColor = System.Drawing.Color.Transparent
    Me.lblNBTotal.BorderColor = System.Drawing.Color.Black
    Me.lblNBTotal.CanGrow = False
    Me.lblNBTotal.Font = New System.Drawing.Font("Arial", 8.0!)
    Me.lblNBTotal.ForeColor = System.Drawing.Color.Black
    Me.lblNBTotal.Location = New System.Drawing.Point(17, 8)
    Me.lblNBTotal.Name = "lblNBTotal"
    Me.lblNBTotal.Size = New System.Drawing.Size(183, 17)
    Me.lblNBTotal.StylePriority.UseBackColor = False
    Me.lblNBTotal.StylePriority.UseFont = False
    Me.lblNBTotal.StylePriority.UseTextAlignment = False
    Me.lblNBTotal.Text = "Nombre de virements sélectionnés :"
    Me.lblNBTotal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'lblNBTotal_Value
    '
    Me.lblNBTotal_Value.BackColor = System.Drawing.Color.Transparent
    Me.lblNBTotal_Value.BorderColor = System.Drawing.Color.Black
    Me.lblNBTotal_Value.CanGrow = False
    Me.lblNBTotal_Value.Font = New System.Drawing.Font("Arial", 8.0!)
    Me.lblNBTotal_Value.ForeColor = System.Drawing.Color.Black
    Me.lblNBTotal_Value.Location = New System.Drawing.Point(200, 8)
    Me.lblNBTotal_Value.Name = "lblNBTotal_Value"
    Me.lblNBTotal_Value.Size = New System.Drawing.Size(175, 17)
    Me.lblNBTotal_Value.StylePriority.UseBackColor = False
    Me.lblNBTotal_Value.StylePriority.UseFont = False
    Me.lblNBTotal_Value.StylePriority.UseTextAlignment = False
    Me.lblNBTotal_Value.Text = "NB_VIR"
    Me.lblNBTotal_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'XrCrossBandBox1
    '
    Me.XrCrossBandBox1.AnchorVertical = CType((DevExpress.XtraReports.UI.VerticalAnchorStyles.Top Or DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom), DevExpress.XtraReports.UI.VerticalAnchorStyles)
    Me.XrCrossBandBox1.BorderWidth = 1
    Me.XrCrossBandBox1.EndBand = Me.GroupFooter
    Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 2)
    Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
    Me.XrCrossBandBox1.StartBand = Me.GroupHeaderEntetes
    Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 67)
    Me.XrCrossBandBox1.Width = 783
    '
    'GroupFooterRecap
    '
    Me.GroupFooterRecap.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblNBTotal_Value, Me.lblNBTotal})
    Me.GroupFooterRecap.Height = 49
    Me.GroupFooterRecap.Level = 1
    Me.GroupFooterRecap.Name = "GroupFooterRecap"
    Me.GroupFooterRecap.Visible = False
    '
    'lblDevise
    '
    Me.lblDevise.BackColor = System.Drawing.Color.Transparent
    Me.lblDevise.BorderColor = System.Drawing.Color.Black
    Me.lblDevise.CanGrow = False
    Me.lblDevise.Font = New System.Drawing.Font("Arial", 7.0!)
    Me.lblDevise.ForeColor = System.Drawing.Color.Black
    Me.lblDevise.Location = New System.Drawing.Point(742, 25)
    Me.lblDevise.Name = "lblDevise"
    Me.lblDevise.Size = New System.Drawing.Size(33, 13)
    Me.lblDevise.StylePriority.UseBackColor = False
    Me.lblDevise.StylePriority.UseTextAlignment = False
    Me.lblDevise.Text = "Devise"
    Me.lblDevise.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'lblDevise_Value
    '
    Me.lblDevise_Value.BackColor = System.Drawing.Color.Transparent
    Me.lblDevise_Value.BorderColor = System.Drawing.Color.Black
    Me.lblDevise_Value.CanGrow = False
    Me.lblDevise_Value.Font = New System.Drawing.Font("Arial", 7.0!)
    Me.lblDevise_Value.ForeColor = System.Drawing.Color.Black
    Me.lblDevise_Value.Location = New System.Drawing.Point(742, 17)
    Me.lblDevise_Value.Name = "lblDevise_Value"
    Me.lblDevise_Value.Size = New System.Drawing.Size(33, 17)
    Me.lblDevise_Value.StylePriority.UseBackColor = False
    Me.lblDevise_Value.StylePriority.UseTextAlignment = False
    Me.lblDevise_Value.Text = "DEVISE"
    Me.lblDevise_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'lblBic
    '
    Me.lblBic.BackColor = System.Drawing.Color.Transparent
    Me.lblBic.BorderColor = System.Drawing.Color.Black
    Me.lblBic.CanGrow = False
    Me.lblBic.Font = New System.Drawing.Font("Arial", 7.0!)
    Me.lblBic.ForeColor = System.Drawing.Color.Black
    Me.lblBic.Location = New System.Drawing.Point(458, 25)
    Me.lblBic.Name = "lblBic"
    Me.lblBic.Size = New System.Drawing.Size(133, 13)
    Me.lblBic.StylePriority.UseBackColor = False
    Me.lblBic.StylePriority.UseTextAlignment = False
    Me.lblBic.Text = "Code BIC"
    Me.lblBic.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'lblPays
    '
    Me.lblPays.BackColor = System.Drawing.Color.Transparent
    Me.lblPays.BorderColor = System.Drawing.Color.Black
    Me.lblPays.CanGrow = False
    Me.lblPays.Font = New System.Drawing.Font("Arial", 7.0!)
    Me.lblPays.ForeColor = System.Drawing.Color.Black
    Me.lblPays.Location = New System.Drawing.Point(192, 8)
    Me.lblPays.Name = "lblPays"
    Me.lblPays.Size = New System.Drawing.Size(25, 12)
    Me.lblPays.StylePriority.UseBackColor = False
    Me.lblPays.StylePriority.UseTextAlignment = False
    Me.lblPays.Text = "Pays"
    Me.lblPays.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'lblPays_Value
    '
    Me.lblPays_Value.BackColor = System.Drawing.Color.Transparent
    Me.lblPays_Value.BorderColor = System.Drawing.Color.Black
    Me.lblPays_Value.CanGrow = False
    Me.lblPays_Value.Font = New System.Drawing.Font("Arial", 7.0!)
    Me.lblPays_Value.ForeColor = System.Drawing.Color.Black
    Me.lblPays_Value.Location = New System.Drawing.Point(192, 0)
    Me.lblPays_Value.Name = "lblPays_Value"
    Me.lblPays_Value.Size = New System.Drawing.Size(25, 17)
    Me.lblPays_Value.StylePriority.UseBackColor = False
    Me.lblPays_Value.StylePriority.UseTextAlignment = False
    Me.lblPays_Value.Text = "PAYS"
    Me.lblPays_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'lblBic_Value
    '
    Me.lblBic_Value.BackColor = System.Drawing.Color.Transparent
    Me.lblBic_Value.BorderColor = System.Drawing.Color.Black
    Me.lblBic_Value.CanGrow = False
    Me.lblBic_Value.Font = New System.Drawing.Font("Arial", 7.0!)
    Me.lblBic_Value.ForeColor = System.Drawing.Color.Black
    Me.lblBic_Value.Location = New System.Drawing.Point(458, 17)
    Me.lblBic_Value.Name = "lblBic_Value"
    Me.lblBic_Value.Size = New System.Drawing.Size(133, 15)
    Me.lblBic_Value.StylePriority.UseBackColor = False
    Me.lblBic_Value.StylePriority.UseTextAlignment = False
    Me.lblBic_Value.Text = "BIC"
    Me.lblBic_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'lblPaysBanque
    '
    Me.lblPaysBanque.BackColor = System.Drawing.Color.Transparent
    Me.lblPaysBanque.BorderColor = System.Drawing.Color.Black
    Me.lblPaysBanque.CanGrow = False
    Me.lblPaysBanque.Font = New System.Drawing.Font("Arial", 7.0!)
    Me.lblPaysBanque.ForeColor = System.Drawing.Color.Black
    Me.lblPaysBanque.Location = New System.Drawing.Point(458, 42)
    Me.lblPaysBanque.Name = "lblPaysBanque"
    Me.lblPaysBanque.Size = New System.Drawing.Size(67, 13)
    Me.lblPaysBanque.StylePriority.UseBackColor = False
    Me.lblPaysBanque.StylePriority.UseTextAlignment = False
    Me.lblPaysBanque.Text = "Pays banque"
    Me.lblPaysBanque.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'lblPaysBanque_Value
    '
    Me.lblPaysBanque_Value.BackColor = System.Drawing.Color.Transparent
    Me.lblPaysBanque_Value.BorderColor = System.Drawing.Color.Black
    Me.lblPaysBanque_Value.CanGrow = False
    Me.lblPaysBanque_Value.Font = New System.Drawing.Font("Arial", 7.0!)
    Me.lblPaysBanque_Value.ForeColor = System.Drawing.Color.Black
    Me.lblPaysBanque_Value.Location = New System.Drawing.Point(458, 33)
    Me.lblPaysBanque_Value.Name = "lblPaysBanque_Value"
    Me.lblPaysBanque_Value.Size = New System.Drawing.Size(67, 15)
    Me.lblPaysBanque_Value.StylePriority.UseBackColor = False
    Me.lblPaysBanque_Value.StylePriority.UseTextAlignment = False
    Me.lblPaysBanque_Value.Text = "PAYSB"
    Me.lblPaysBanque_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'XR_VIRINT_VirementGroupe
    '
    Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.GroupFooter, Me.PageHeader, Me.PageFooter, Me.GroupHeaderEntetes, Me.DetailReport, Me.GroupHeaderTri, Me.GroupHeader, Me.GroupFooterRecap})
    Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1})
    Me.Margins = New System.Drawing.Printing.Margins(21, 22, 80, 40)
    Me.PageHeight = 1169
    Me.PageWidth = 827
    Me.PaperKind = System.Drawing.Printing.PaperKind.A4
    Me.Version = "9.2"
    CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

  End Sub
  Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
  Friend WithEvents lblIbanBBAN_Value As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents lblRaisonSocial_Value As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents lblMontant_Value As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents lblCodeBenef_Value As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents lblRef_Value As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents lblTitre As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents Box6 As DevExpress.XtraReports.UI.XRControl
  Friend WithEvents lblTri_Value As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents lblMontant As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents lblRaisonSocial As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents lblCodeBenef As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents lblIbanBBAN As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents lblDomiciliation As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents lblRef As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents Box16 As DevExpress.XtraReports.UI.XRControl
  Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
  Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
  Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
  Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
  Friend WithEvents GroupHeaderEntetes As DevExpress.XtraReports.UI.GroupHeaderBand
  Friend WithEvents DetailReport As DevExpress.XtraReports.UI.DetailReportBand
  Friend WithEvents DetailVirement As DevExpress.XtraReports.UI.DetailBand
  Friend WithEvents GroupHeaderTri As DevExpress.XtraReports.UI.GroupHeaderBand
  Friend WithEvents GroupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
  Friend WithEvents Text26 As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents lblDomiciliation_Value As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents lblSociete_Value As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents lblGroupe_Value As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents lblNBTotal As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents lblNBTotal_Value As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents lblBanque As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents lblBanque_Value As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
  Friend WithEvents GroupFooterRecap As DevExpress.XtraReports.UI.GroupFooterBand
  Friend WithEvents lblDevise As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents lblDevise_Value As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents lblBic As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents lblPays As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents lblPaysBanque As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents lblPays_Value As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents lblBic_Value As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents lblPaysBanque_Value As DevExpress.XtraReports.UI.XRLabel

End Class
