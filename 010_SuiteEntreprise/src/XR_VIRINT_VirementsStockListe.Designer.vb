<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_VIRINT_VirementsStockListe
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur de Report
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur de Report
    'Elle peut être modifiée à l'aide du Concepteur de Report.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.lblMontant_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblReference_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBanque_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRaisonSociale_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCodeBenef_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblExecution_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSousTotalFormule = New DevExpress.XtraReports.UI.XRLabel
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSocNom_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTitre_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.Box2 = New DevExpress.XtraReports.UI.XRControl
        Me.lblSelection = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRecherche = New DevExpress.XtraReports.UI.XRLabel
        Me.lblMontant = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCodeBenef = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRaisonSociale = New DevExpress.XtraReports.UI.XRLabel
        Me.lblExecution = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBanque = New DevExpress.XtraReports.UI.XRLabel
        Me.lblReference = New DevExpress.XtraReports.UI.XRLabel
        Me.Box3 = New DevExpress.XtraReports.UI.XRControl
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand
        Me.lblNbTotalVir = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.Text2 = New DevExpress.XtraReports.UI.XRLabel
        Me.FormattingRule1 = New DevExpress.XtraReports.UI.FormattingRule
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.DetailReportListe = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailListe = New DevExpress.XtraReports.UI.DetailBand
        Me.lblPays_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDevise_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReportSousTotal = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailSousTotal = New DevExpress.XtraReports.UI.DetailBand
        Me.GroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblPays = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDevise = New DevExpress.XtraReports.UI.XRLabel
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
        'lblMontant_Value
        '
        Me.lblMontant_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblMontant_Value.BorderColor = System.Drawing.Color.Black
        Me.lblMontant_Value.CanGrow = False
        Me.lblMontant_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblMontant_Value.ForeColor = System.Drawing.Color.Black
        Me.lblMontant_Value.Location = New System.Drawing.Point(500, 0)
        Me.lblMontant_Value.Name = "lblMontant_Value"
        Me.lblMontant_Value.Size = New System.Drawing.Size(81, 13)
        Me.lblMontant_Value.StylePriority.UseBackColor = False
        Me.lblMontant_Value.StylePriority.UseTextAlignment = False
        Me.lblMontant_Value.Text = "VIR_MONTANT"
        Me.lblMontant_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblReference_Value
        '
        Me.lblReference_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblReference_Value.BorderColor = System.Drawing.Color.Black
        Me.lblReference_Value.CanGrow = False
        Me.lblReference_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblReference_Value.ForeColor = System.Drawing.Color.Black
        Me.lblReference_Value.Location = New System.Drawing.Point(400, 17)
        Me.lblReference_Value.Name = "lblReference_Value"
        Me.lblReference_Value.Size = New System.Drawing.Size(258, 12)
        Me.lblReference_Value.StylePriority.UseBackColor = False
        Me.lblReference_Value.Text = "VIR_REF"
        Me.lblReference_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBanque_Value
        '
        Me.lblBanque_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblBanque_Value.BorderColor = System.Drawing.Color.Black
        Me.lblBanque_Value.CanGrow = False
        Me.lblBanque_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBanque_Value.ForeColor = System.Drawing.Color.Black
        Me.lblBanque_Value.Location = New System.Drawing.Point(125, 17)
        Me.lblBanque_Value.Name = "lblBanque_Value"
        Me.lblBanque_Value.Size = New System.Drawing.Size(175, 12)
        Me.lblBanque_Value.StylePriority.UseBackColor = False
        Me.lblBanque_Value.Text = "VIR_AGENCE"
        Me.lblBanque_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRaisonSociale_Value
        '
        Me.lblRaisonSociale_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblRaisonSociale_Value.BorderColor = System.Drawing.Color.Black
        Me.lblRaisonSociale_Value.CanGrow = False
        Me.lblRaisonSociale_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblRaisonSociale_Value.ForeColor = System.Drawing.Color.Black
        Me.lblRaisonSociale_Value.Location = New System.Drawing.Point(125, 0)
        Me.lblRaisonSociale_Value.Name = "lblRaisonSociale_Value"
        Me.lblRaisonSociale_Value.Size = New System.Drawing.Size(125, 13)
        Me.lblRaisonSociale_Value.StylePriority.UseBackColor = False
        Me.lblRaisonSociale_Value.Text = "VIR_RS"
        Me.lblRaisonSociale_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        Me.lblCodeBenef_Value.Size = New System.Drawing.Size(108, 12)
        Me.lblCodeBenef_Value.StylePriority.UseBackColor = False
        Me.lblCodeBenef_Value.Text = "BENEF_CODE"
        Me.lblCodeBenef_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblExecution_Value
        '
        Me.lblExecution_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblExecution_Value.BorderColor = System.Drawing.Color.Black
        Me.lblExecution_Value.CanGrow = False
        Me.lblExecution_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblExecution_Value.ForeColor = System.Drawing.Color.Black
        Me.lblExecution_Value.Location = New System.Drawing.Point(617, 0)
        Me.lblExecution_Value.Name = "lblExecution_Value"
        Me.lblExecution_Value.Size = New System.Drawing.Size(50, 13)
        Me.lblExecution_Value.StylePriority.UseBackColor = False
        Me.lblExecution_Value.Text = "VIR_EXECUTION"
        Me.lblExecution_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageInfo1, Me.lblDate, Me.lblSocNom_Value, Me.lblTitre_Value, Me.Box2})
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
        'lblSocNom_Value
        '
        Me.lblSocNom_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblSocNom_Value.BorderColor = System.Drawing.Color.Black
        Me.lblSocNom_Value.CanGrow = False
        Me.lblSocNom_Value.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblSocNom_Value.ForeColor = System.Drawing.Color.Black
        Me.lblSocNom_Value.Location = New System.Drawing.Point(0, 50)
        Me.lblSocNom_Value.Name = "lblSocNom_Value"
        Me.lblSocNom_Value.Size = New System.Drawing.Size(667, 25)
        Me.lblSocNom_Value.StylePriority.UseBackColor = False
        Me.lblSocNom_Value.StylePriority.UseTextAlignment = False
        Me.lblSocNom_Value.Text = "Société : Société"
        Me.lblSocNom_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblTitre_Value
        '
        Me.lblTitre_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblTitre_Value.BorderColor = System.Drawing.Color.Black
        Me.lblTitre_Value.CanGrow = False
        Me.lblTitre_Value.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitre_Value.ForeColor = System.Drawing.Color.Black
        Me.lblTitre_Value.Location = New System.Drawing.Point(0, 25)
        Me.lblTitre_Value.Name = "lblTitre_Value"
        Me.lblTitre_Value.Size = New System.Drawing.Size(667, 25)
        Me.lblTitre_Value.StylePriority.UseBackColor = False
        Me.lblTitre_Value.StylePriority.UseTextAlignment = False
        Me.lblTitre_Value.Text = "lblTitre_Value"
        Me.lblTitre_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Box2
        '
        Me.Box2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Box2.BorderColor = System.Drawing.Color.Black
        Me.Box2.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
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
        Me.lblSelection.Location = New System.Drawing.Point(0, 8)
        Me.lblSelection.Name = "lblSelection"
        Me.lblSelection.Size = New System.Drawing.Size(667, 13)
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
        Me.lblRecherche.Location = New System.Drawing.Point(0, 8)
        Me.lblRecherche.Name = "lblRecherche"
        Me.lblRecherche.Size = New System.Drawing.Size(667, 13)
        Me.lblRecherche.StylePriority.UseBackColor = False
        Me.lblRecherche.Text = "Recherche"
        Me.lblRecherche.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblMontant
        '
        Me.lblMontant.BackColor = System.Drawing.Color.Transparent
        Me.lblMontant.BorderColor = System.Drawing.Color.Black
        Me.lblMontant.CanGrow = False
        Me.lblMontant.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblMontant.ForeColor = System.Drawing.Color.Black
        Me.lblMontant.Location = New System.Drawing.Point(492, 8)
        Me.lblMontant.Name = "lblMontant"
        Me.lblMontant.Size = New System.Drawing.Size(81, 13)
        Me.lblMontant.StylePriority.UseBackColor = False
        Me.lblMontant.Text = "Montant"
        Me.lblMontant.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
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
        Me.lblCodeBenef.Size = New System.Drawing.Size(108, 13)
        Me.lblCodeBenef.StylePriority.UseBackColor = False
        Me.lblCodeBenef.Text = "Code bénéficiaire"
        Me.lblCodeBenef.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRaisonSociale
        '
        Me.lblRaisonSociale.BackColor = System.Drawing.Color.Transparent
        Me.lblRaisonSociale.BorderColor = System.Drawing.Color.Black
        Me.lblRaisonSociale.CanGrow = False
        Me.lblRaisonSociale.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblRaisonSociale.ForeColor = System.Drawing.Color.Black
        Me.lblRaisonSociale.Location = New System.Drawing.Point(125, 8)
        Me.lblRaisonSociale.Name = "lblRaisonSociale"
        Me.lblRaisonSociale.Size = New System.Drawing.Size(125, 13)
        Me.lblRaisonSociale.StylePriority.UseBackColor = False
        Me.lblRaisonSociale.Text = "Raison sociale"
        Me.lblRaisonSociale.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblExecution
        '
        Me.lblExecution.BackColor = System.Drawing.Color.Transparent
        Me.lblExecution.BorderColor = System.Drawing.Color.Black
        Me.lblExecution.CanGrow = False
        Me.lblExecution.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblExecution.ForeColor = System.Drawing.Color.Black
        Me.lblExecution.Location = New System.Drawing.Point(617, 8)
        Me.lblExecution.Name = "lblExecution"
        Me.lblExecution.Size = New System.Drawing.Size(50, 13)
        Me.lblExecution.StylePriority.UseBackColor = False
        Me.lblExecution.Text = "Execution"
        Me.lblExecution.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBanque
        '
        Me.lblBanque.BackColor = System.Drawing.Color.Transparent
        Me.lblBanque.BorderColor = System.Drawing.Color.Black
        Me.lblBanque.CanGrow = False
        Me.lblBanque.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBanque.ForeColor = System.Drawing.Color.Black
        Me.lblBanque.Location = New System.Drawing.Point(125, 25)
        Me.lblBanque.Name = "lblBanque"
        Me.lblBanque.Size = New System.Drawing.Size(175, 13)
        Me.lblBanque.StylePriority.UseBackColor = False
        Me.lblBanque.Text = "Banque"
        Me.lblBanque.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblReference
        '
        Me.lblReference.BackColor = System.Drawing.Color.Transparent
        Me.lblReference.BorderColor = System.Drawing.Color.Black
        Me.lblReference.CanGrow = False
        Me.lblReference.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblReference.ForeColor = System.Drawing.Color.Black
        Me.lblReference.Location = New System.Drawing.Point(392, 25)
        Me.lblReference.Name = "lblReference"
        Me.lblReference.Size = New System.Drawing.Size(92, 13)
        Me.lblReference.StylePriority.UseBackColor = False
        Me.lblReference.Text = "Référence"
        Me.lblReference.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box3
        '
        Me.Box3.BackColor = System.Drawing.Color.Transparent
        Me.Box3.BorderColor = System.Drawing.Color.Black
        Me.Box3.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.Box3.Location = New System.Drawing.Point(0, 8)
        Me.Box3.Name = "Box3"
        Me.Box3.Size = New System.Drawing.Size(667, 33)
        Me.Box3.StylePriority.UseBackColor = False
        Me.Box3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblNbTotalVir})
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
        Me.lblNbTotalVir.Text = "Nombre total de virements : "
        Me.lblNbTotalVir.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        Me.Text2.Size = New System.Drawing.Size(667, 15)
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
        Me.GroupFooter.Height = 5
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
        Me.DetailListe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblCodeBenef_Value, Me.lblExecution_Value, Me.lblRaisonSociale_Value, Me.lblBanque_Value, Me.lblReference_Value, Me.lblMontant_Value, Me.lblPays_Value, Me.lblDevise_Value})
        Me.DetailListe.Height = 41
        Me.DetailListe.Name = "DetailListe"
        '
        'lblPays_Value
        '
        Me.lblPays_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblPays_Value.BorderColor = System.Drawing.Color.Black
        Me.lblPays_Value.CanGrow = False
        Me.lblPays_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPays_Value.ForeColor = System.Drawing.Color.Black
        Me.lblPays_Value.Location = New System.Drawing.Point(400, 0)
        Me.lblPays_Value.Name = "lblPays_Value"
        Me.lblPays_Value.Size = New System.Drawing.Size(92, 13)
        Me.lblPays_Value.StylePriority.UseBackColor = False
        Me.lblPays_Value.Text = "VIR_PAYS"
        Me.lblPays_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDevise_Value
        '
        Me.lblDevise_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblDevise_Value.BorderColor = System.Drawing.Color.Black
        Me.lblDevise_Value.CanGrow = False
        Me.lblDevise_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDevise_Value.ForeColor = System.Drawing.Color.Black
        Me.lblDevise_Value.Location = New System.Drawing.Point(583, 0)
        Me.lblDevise_Value.Name = "lblDevise_Value"
        Me.lblDevise_Value.Size = New System.Drawing.Size(33, 13)
        Me.lblDevise_Value.StylePriority.UseBackColor = False
        Me.lblDevise_Value.Text = "VIR_DEVISE"
        Me.lblDevise_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailReportSousTotal
        '
        Me.DetailReportSousTotal.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailSousTotal})
        Me.DetailReportSousTotal.Level = 1
        Me.DetailReportSousTotal.Name = "DetailReportSousTotal"
        '
        'DetailSousTotal
        '
        Me.DetailSousTotal.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblSousTotalFormule})
        Me.DetailSousTotal.Height = 22
        Me.DetailSousTotal.Name = "DetailSousTotal"
        '
        'GroupHeader
        '
        Me.GroupHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblCodeBenef, Me.lblReference, Me.lblExecution, Me.lblRaisonSociale, Me.lblMontant, Me.lblBanque, Me.lblPays, Me.lblDevise, Me.Box3})
        Me.GroupHeader.Height = 59
        Me.GroupHeader.Name = "GroupHeader"
        Me.GroupHeader.RepeatEveryPage = True
        '
        'lblPays
        '
        Me.lblPays.BackColor = System.Drawing.Color.Transparent
        Me.lblPays.BorderColor = System.Drawing.Color.Black
        Me.lblPays.CanGrow = False
        Me.lblPays.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPays.ForeColor = System.Drawing.Color.Black
        Me.lblPays.Location = New System.Drawing.Point(392, 8)
        Me.lblPays.Name = "lblPays"
        Me.lblPays.Size = New System.Drawing.Size(92, 13)
        Me.lblPays.StylePriority.UseBackColor = False
        Me.lblPays.Text = "Pays"
        Me.lblPays.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDevise
        '
        Me.lblDevise.BackColor = System.Drawing.Color.Transparent
        Me.lblDevise.BorderColor = System.Drawing.Color.Black
        Me.lblDevise.CanGrow = False
        Me.lblDevise.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDevise.ForeColor = System.Drawing.Color.Black
        Me.lblDevise.Location = New System.Drawing.Point(575, 8)
        Me.lblDevise.Name = "lblDevise"
        Me.lblDevise.Size = New System.Drawing.Size(33, 13)
        Me.lblDevise.StylePriority.UseBackColor = False
        Me.lblDevise.Text = "Devise"
        Me.lblDevise.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 5)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.GroupHeader
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 50)
        Me.XrCrossBandBox1.Width = 667
        '
        'XR_VIRINT_VirementsStockListe
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.ReportFooter, Me.PageFooter, Me.GroupFooter, Me.DetailReportListe, Me.DetailReportSousTotal, Me.GroupHeader, Me.GroupHeaderRecherche, Me.GroupHeaderSelection})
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
    Friend WithEvents lblMontant As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCodeBenef As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRaisonSociale As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblExecution As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBanque As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblReference As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Box3 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents Box2 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents lblSocNom_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTitre_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontant_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblReference_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBanque_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRaisonSociale_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCodeBenef_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblExecution_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FormattingRule1 As DevExpress.XtraReports.UI.FormattingRule
    Friend WithEvents lblNbTotalVir As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSousTotalFormule As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents DetailReportListe As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailListe As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReportSousTotal As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailSousTotal As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents GroupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderRecherche As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderSelection As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents lblPays_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPays As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDevise_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDevise As DevExpress.XtraReports.UI.XRLabel
End Class
