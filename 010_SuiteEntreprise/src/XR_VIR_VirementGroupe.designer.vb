<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_VIR_VirementGroupe
    Inherits DevExpress.XtraReports.UI.XtraReport

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not components Is Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le concepteur de rapports
    Private components As System.ComponentModel.IContainer

    'REMARQUE: la procédure suivante est requise par le Concepteur de rapports
    'Peut être modifié en utilisant le Concepteur de rapports.
    'Ne pas le modifier à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.lblTitre = New DevExpress.XtraReports.UI.XRLabel
        Me.Box6 = New DevExpress.XtraReports.UI.XRControl
        Me.lblTri_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblMontant = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRaisonSocial = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCodeBenef = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRib = New DevExpress.XtraReports.UI.XRLabel
        Me.lblLibelle = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRef = New DevExpress.XtraReports.UI.XRLabel
        Me.Box16 = New DevExpress.XtraReports.UI.XRControl
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.lblRib_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRaisonSocial_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblMontant_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCodeBenef_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRef_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.Text26 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeader_1 = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblCompte = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReport = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailVirement = New DevExpress.XtraReports.UI.DetailBand
        Me.lblLibelle_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCompte_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderTri = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblSociete_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblGroupe_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNBTotal = New DevExpress.XtraReports.UI.XRLabel
        Me.lblMontantTotal = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNBTotal_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblMontantTotal_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.GroupFooterRecap = New DevExpress.XtraReports.UI.GroupFooterBand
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
        Me.lblTitre.Size = New System.Drawing.Size(667, 25)
        Me.lblTitre.StylePriority.UseBackColor = False
        Me.lblTitre.StylePriority.UseTextAlignment = False
        Me.lblTitre.Text = "Liste des virements groupés"
        Me.lblTitre.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Box6
        '
        Me.Box6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Box6.BorderColor = System.Drawing.Color.Black
        Me.Box6.Borders = CType(15, DevExpress.XtraPrinting.BorderSide)
        Me.Box6.Location = New System.Drawing.Point(0, 0)
        Me.Box6.Name = "Box6"
        Me.Box6.Size = New System.Drawing.Size(667, 75)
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
        Me.lblTri_Value.Size = New System.Drawing.Size(667, 12)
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
        Me.lblMontant.Location = New System.Drawing.Point(567, 8)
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
        Me.lblRaisonSocial.Location = New System.Drawing.Point(183, 8)
        Me.lblRaisonSocial.Name = "lblRaisonSocial"
        Me.lblRaisonSocial.Size = New System.Drawing.Size(225, 13)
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
        'lblRib
        '
        Me.lblRib.BackColor = System.Drawing.Color.Transparent
        Me.lblRib.BorderColor = System.Drawing.Color.Black
        Me.lblRib.CanGrow = False
        Me.lblRib.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblRib.ForeColor = System.Drawing.Color.Black
        Me.lblRib.Location = New System.Drawing.Point(408, 25)
        Me.lblRib.Name = "lblRib"
        Me.lblRib.Size = New System.Drawing.Size(158, 13)
        Me.lblRib.StylePriority.UseBackColor = False
        Me.lblRib.StylePriority.UseTextAlignment = False
        Me.lblRib.Text = "RIB"
        Me.lblRib.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblLibelle
        '
        Me.lblLibelle.BackColor = System.Drawing.Color.Transparent
        Me.lblLibelle.BorderColor = System.Drawing.Color.Black
        Me.lblLibelle.CanGrow = False
        Me.lblLibelle.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblLibelle.ForeColor = System.Drawing.Color.Black
        Me.lblLibelle.Location = New System.Drawing.Point(183, 42)
        Me.lblLibelle.Name = "lblLibelle"
        Me.lblLibelle.Size = New System.Drawing.Size(225, 13)
        Me.lblLibelle.StylePriority.UseBackColor = False
        Me.lblLibelle.StylePriority.UseTextAlignment = False
        Me.lblLibelle.Text = "Libellé"
        Me.lblLibelle.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRef
        '
        Me.lblRef.BackColor = System.Drawing.Color.Transparent
        Me.lblRef.BorderColor = System.Drawing.Color.Black
        Me.lblRef.CanGrow = False
        Me.lblRef.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblRef.ForeColor = System.Drawing.Color.Black
        Me.lblRef.Location = New System.Drawing.Point(408, 42)
        Me.lblRef.Name = "lblRef"
        Me.lblRef.Size = New System.Drawing.Size(158, 13)
        Me.lblRef.StylePriority.UseBackColor = False
        Me.lblRef.StylePriority.UseTextAlignment = False
        Me.lblRef.Text = "Référence"
        Me.lblRef.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box16
        '
        Me.Box16.BackColor = System.Drawing.Color.Transparent
        Me.Box16.BorderColor = System.Drawing.Color.Black
        Me.Box16.Borders = CType(15, DevExpress.XtraPrinting.BorderSide)
        Me.Box16.Location = New System.Drawing.Point(0, 0)
        Me.Box16.Name = "Box16"
        Me.Box16.Size = New System.Drawing.Size(667, 58)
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
        Me.XrPageInfo1.Location = New System.Drawing.Point(333, 0)
        Me.XrPageInfo1.Name = "XrPageInfo1"
        Me.XrPageInfo1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrPageInfo1.Size = New System.Drawing.Size(333, 17)
        Me.XrPageInfo1.StylePriority.UseFont = False
        Me.XrPageInfo1.StylePriority.UseTextAlignment = False
        Me.XrPageInfo1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblRib_Value
        '
        Me.lblRib_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblRib_Value.BorderColor = System.Drawing.Color.Black
        Me.lblRib_Value.CanGrow = False
        Me.lblRib_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblRib_Value.ForeColor = System.Drawing.Color.Black
        Me.lblRib_Value.Location = New System.Drawing.Point(408, 17)
        Me.lblRib_Value.Name = "lblRib_Value"
        Me.lblRib_Value.Size = New System.Drawing.Size(158, 15)
        Me.lblRib_Value.StylePriority.UseBackColor = False
        Me.lblRib_Value.StylePriority.UseTextAlignment = False
        Me.lblRib_Value.Text = "RIB"
        Me.lblRib_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRaisonSocial_Value
        '
        Me.lblRaisonSocial_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblRaisonSocial_Value.BorderColor = System.Drawing.Color.Black
        Me.lblRaisonSocial_Value.CanGrow = False
        Me.lblRaisonSocial_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblRaisonSocial_Value.ForeColor = System.Drawing.Color.Black
        Me.lblRaisonSocial_Value.Location = New System.Drawing.Point(183, 0)
        Me.lblRaisonSocial_Value.Name = "lblRaisonSocial_Value"
        Me.lblRaisonSocial_Value.Size = New System.Drawing.Size(225, 15)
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
        Me.lblMontant_Value.Location = New System.Drawing.Point(567, 0)
        Me.lblMontant_Value.Name = "lblMontant_Value"
        Me.lblMontant_Value.Size = New System.Drawing.Size(92, 15)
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
        Me.lblRef_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblRef_Value.ForeColor = System.Drawing.Color.Black
        Me.lblRef_Value.Location = New System.Drawing.Point(408, 33)
        Me.lblRef_Value.Name = "lblRef_Value"
        Me.lblRef_Value.Size = New System.Drawing.Size(158, 15)
        Me.lblRef_Value.StylePriority.UseBackColor = False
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
        Me.Text26.Size = New System.Drawing.Size(666, 15)
        Me.Text26.StylePriority.UseBackColor = False
        Me.Text26.Text = "TURBO Suite Entreprise v2"
        Me.Text26.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'GroupHeader_1
        '
        Me.GroupHeader_1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblCodeBenef, Me.lblRef, Me.lblLibelle, Me.lblRib, Me.lblRaisonSocial, Me.lblMontant, Me.lblCompte, Me.Box16})
        Me.GroupHeader_1.Height = 70
        Me.GroupHeader_1.Name = "GroupHeader_1"
        Me.GroupHeader_1.RepeatEveryPage = True
        '
        'lblCompte
        '
        Me.lblCompte.BackColor = System.Drawing.Color.Transparent
        Me.lblCompte.BorderColor = System.Drawing.Color.Black
        Me.lblCompte.CanGrow = False
        Me.lblCompte.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblCompte.ForeColor = System.Drawing.Color.Black
        Me.lblCompte.Location = New System.Drawing.Point(183, 25)
        Me.lblCompte.Name = "lblCompte"
        Me.lblCompte.Size = New System.Drawing.Size(225, 13)
        Me.lblCompte.StylePriority.UseBackColor = False
        Me.lblCompte.StylePriority.UseTextAlignment = False
        Me.lblCompte.Text = "Compte bancaire"
        Me.lblCompte.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailReport
        '
        Me.DetailReport.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailVirement})
        Me.DetailReport.Level = 0
        Me.DetailReport.Name = "DetailReport"
        '
        'DetailVirement
        '
        Me.DetailVirement.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblCodeBenef_Value, Me.lblMontant_Value, Me.lblRaisonSocial_Value, Me.lblRib_Value, Me.lblLibelle_Value, Me.lblRef_Value, Me.lblCompte_Value})
        Me.DetailVirement.Height = 57
        Me.DetailVirement.Name = "DetailVirement"
        '
        'lblLibelle_Value
        '
        Me.lblLibelle_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblLibelle_Value.BorderColor = System.Drawing.Color.Black
        Me.lblLibelle_Value.CanGrow = False
        Me.lblLibelle_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblLibelle_Value.ForeColor = System.Drawing.Color.Black
        Me.lblLibelle_Value.Location = New System.Drawing.Point(183, 33)
        Me.lblLibelle_Value.Name = "lblLibelle_Value"
        Me.lblLibelle_Value.Size = New System.Drawing.Size(227, 15)
        Me.lblLibelle_Value.StylePriority.UseBackColor = False
        Me.lblLibelle_Value.Text = "LIBELLE"
        Me.lblLibelle_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCompte_Value
        '
        Me.lblCompte_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblCompte_Value.BorderColor = System.Drawing.Color.Black
        Me.lblCompte_Value.CanGrow = False
        Me.lblCompte_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblCompte_Value.ForeColor = System.Drawing.Color.Black
        Me.lblCompte_Value.Location = New System.Drawing.Point(183, 17)
        Me.lblCompte_Value.Name = "lblCompte_Value"
        Me.lblCompte_Value.Size = New System.Drawing.Size(225, 15)
        Me.lblCompte_Value.StylePriority.UseBackColor = False
        Me.lblCompte_Value.StylePriority.UseTextAlignment = False
        Me.lblCompte_Value.Text = "COMPTE"
        Me.lblCompte_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        Me.lblSociete_Value.Size = New System.Drawing.Size(667, 25)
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
        Me.lblGroupe_Value.Size = New System.Drawing.Size(667, 25)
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
        Me.lblNBTotal.Size = New System.Drawing.Size(142, 17)
        Me.lblNBTotal.StylePriority.UseBackColor = False
        Me.lblNBTotal.StylePriority.UseFont = False
        Me.lblNBTotal.StylePriority.UseTextAlignment = False
        Me.lblNBTotal.Text = "Nombre total de virements :"
        Me.lblNBTotal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblMontantTotal
        '
        Me.lblMontantTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblMontantTotal.BorderColor = System.Drawing.Color.Black
        Me.lblMontantTotal.CanGrow = False
        Me.lblMontantTotal.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblMontantTotal.ForeColor = System.Drawing.Color.Black
        Me.lblMontantTotal.Location = New System.Drawing.Point(17, 25)
        Me.lblMontantTotal.Name = "lblMontantTotal"
        Me.lblMontantTotal.Size = New System.Drawing.Size(75, 17)
        Me.lblMontantTotal.StylePriority.UseBackColor = False
        Me.lblMontantTotal.StylePriority.UseFont = False
        Me.lblMontantTotal.StylePriority.UseTextAlignment = False
        Me.lblMontantTotal.Text = "Montant total :"
        Me.lblMontantTotal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNBTotal_Value
        '
        Me.lblNBTotal_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblNBTotal_Value.BorderColor = System.Drawing.Color.Black
        Me.lblNBTotal_Value.CanGrow = False
        Me.lblNBTotal_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNBTotal_Value.ForeColor = System.Drawing.Color.Black
        Me.lblNBTotal_Value.Location = New System.Drawing.Point(158, 8)
        Me.lblNBTotal_Value.Name = "lblNBTotal_Value"
        Me.lblNBTotal_Value.Size = New System.Drawing.Size(175, 17)
        Me.lblNBTotal_Value.StylePriority.UseBackColor = False
        Me.lblNBTotal_Value.StylePriority.UseFont = False
        Me.lblNBTotal_Value.StylePriority.UseTextAlignment = False
        Me.lblNBTotal_Value.Text = "NB_VIR"
        Me.lblNBTotal_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblMontantTotal_Value
        '
        Me.lblMontantTotal_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblMontantTotal_Value.BorderColor = System.Drawing.Color.Black
        Me.lblMontantTotal_Value.CanGrow = False
        Me.lblMontantTotal_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblMontantTotal_Value.ForeColor = System.Drawing.Color.Black
        Me.lblMontantTotal_Value.Location = New System.Drawing.Point(92, 25)
        Me.lblMontantTotal_Value.Name = "lblMontantTotal_Value"
        Me.lblMontantTotal_Value.Size = New System.Drawing.Size(175, 17)
        Me.lblMontantTotal_Value.StylePriority.UseBackColor = False
        Me.lblMontantTotal_Value.StylePriority.UseFont = False
        Me.lblMontantTotal_Value.StylePriority.UseTextAlignment = False
        Me.lblMontantTotal_Value.Text = "Montant"
        Me.lblMontantTotal_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = CType((DevExpress.XtraReports.UI.VerticalAnchorStyles.Top Or DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom), DevExpress.XtraReports.UI.VerticalAnchorStyles)
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.GroupFooter
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 2)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.GroupHeader_1
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 67)
        Me.XrCrossBandBox1.Width = 667
        '
        'GroupFooterRecap
        '
        Me.GroupFooterRecap.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblNBTotal_Value, Me.lblMontantTotal_Value, Me.lblMontantTotal, Me.lblNBTotal})
        Me.GroupFooterRecap.Height = 49
        Me.GroupFooterRecap.Level = 1
        Me.GroupFooterRecap.Name = "GroupFooterRecap"
        Me.GroupFooterRecap.Visible = False
        '
        'XR_VIR_VirementGroupe
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.GroupFooter, Me.PageHeader, Me.PageFooter, Me.GroupHeader_1, Me.DetailReport, Me.GroupHeaderTri, Me.GroupHeader, Me.GroupFooterRecap})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblRib_Value As DevExpress.XtraReports.UI.XRLabel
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
    Friend WithEvents lblRib As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblLibelle As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRef As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Box16 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents GroupHeader_1 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents DetailReport As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailVirement As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents GroupHeaderTri As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents Text26 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblLibelle_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSociete_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblGroupe_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNBTotal As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontantTotal As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNBTotal_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontantTotal_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCompte As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCompte_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents GroupFooterRecap As DevExpress.XtraReports.UI.GroupFooterBand
End Class
