Imports TurboDLL

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_PORT_EffetsStockListe
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur de Rapports 
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise pour le Concepteur de Rapports
    'Elle peut être modifiée à l'aide du Concepteur de Rapports.
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.lblSousTotal = New DevExpress.XtraReports.UI.XRLabel
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.Text16 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSocNom = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.lblSelection = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRechercheCategorie = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRechercheAcceptation = New DevExpress.XtraReports.UI.XRLabel
        Me.Text3 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text6 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text7 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text17 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text2 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text9 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEnteteFacultative = New DevExpress.XtraReports.UI.XRLabel
        Me.Text11 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text10 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text13 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text12 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEffAccept2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEffEcheance = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEffRs = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCliCode = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEffMontant = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEffCategorie_EffRefTire_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEffAccept2_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEffEcheance_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEffRs_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEffMontant_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCliCode_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand
        Me.lblNombreTotal = New DevExpress.XtraReports.UI.XRLabel
        Me.lblMontantTotal = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeader_2 = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeader_1 = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XrControl3 = New DevExpress.XtraReports.UI.XRControl
        Me.GroupHeaderRechercheAcceptation = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderRechercheCategorie = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderSelection = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.DetailReport_1 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail_1 = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReport_2 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail_2 = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReportSousTotal = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailSousTotal = New DevExpress.XtraReports.UI.DetailBand
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox2 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox3 = New DevExpress.XtraReports.UI.XRCrossBandBox
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Height = 0
        Me.Detail.Name = "Detail"
        '
        'GroupFooter
        '
        Me.GroupFooter.Height = 2
        Me.GroupFooter.Name = "GroupFooter"
        Me.GroupFooter.RepeatEveryPage = True
        '
        'lblSousTotal
        '
        Me.lblSousTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblSousTotal.BorderColor = System.Drawing.Color.Black
        Me.lblSousTotal.CanGrow = False
        Me.lblSousTotal.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblSousTotal.ForeColor = System.Drawing.Color.Black
        Me.lblSousTotal.Location = New System.Drawing.Point(1, 0)
        Me.lblSousTotal.Name = "lblSousTotal"
        Me.lblSousTotal.Size = New System.Drawing.Size(665, 21)
        Me.lblSousTotal.StylePriority.UseBackColor = False
        Me.lblSousTotal.StylePriority.UseForeColor = False
        Me.lblSousTotal.StylePriority.UseTextAlignment = False
        Me.lblSousTotal.Text = "Sous_Total"
        Me.lblSousTotal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text16, Me.lblDate, Me.XrPageInfo1, Me.lblSocNom})
        Me.PageHeader.Height = 85
        Me.PageHeader.Name = "PageHeader"
        '
        'Text16
        '
        Me.Text16.BackColor = System.Drawing.Color.LightGray
        Me.Text16.BorderColor = System.Drawing.Color.Black
        Me.Text16.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.Text16.CanGrow = False
        Me.Text16.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Text16.ForeColor = System.Drawing.Color.Black
        Me.Text16.Location = New System.Drawing.Point(0, 25)
        Me.Text16.Name = "Text16"
        Me.Text16.Size = New System.Drawing.Size(667, 25)
        Me.Text16.StylePriority.UseBackColor = False
        Me.Text16.StylePriority.UseBorders = False
        Me.Text16.StylePriority.UseForeColor = False
        Me.Text16.StylePriority.UseTextAlignment = False
        Me.Text16.Text = "Liste des effets en portefeuille"
        Me.Text16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblSocNom
        '
        Me.lblSocNom.BackColor = System.Drawing.Color.LightGray
        Me.lblSocNom.BorderColor = System.Drawing.Color.Black
        Me.lblSocNom.Borders = DevExpress.XtraPrinting.BorderSide.Bottom Or DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right
        Me.lblSocNom.CanGrow = False
        Me.lblSocNom.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblSocNom.ForeColor = System.Drawing.Color.Black
        Me.lblSocNom.Location = New System.Drawing.Point(0, 50)
        Me.lblSocNom.Name = "lblSocNom"
        Me.lblSocNom.Size = New System.Drawing.Size(667, 25)
        Me.lblSocNom.StylePriority.UseBackColor = False
        Me.lblSocNom.StylePriority.UseBorders = False
        Me.lblSocNom.StylePriority.UseForeColor = False
        Me.lblSocNom.StylePriority.UseTextAlignment = False
        Me.lblSocNom.Text = "Société : "
        Me.lblSocNom.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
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
        'lblSelection
        '
        Me.lblSelection.BackColor = System.Drawing.Color.Transparent
        Me.lblSelection.BorderColor = System.Drawing.Color.Black
        Me.lblSelection.CanGrow = False
        Me.lblSelection.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSelection.ForeColor = System.Drawing.Color.Black
        Me.lblSelection.Location = New System.Drawing.Point(0, 0)
        Me.lblSelection.Name = "lblSelection"
        Me.lblSelection.Size = New System.Drawing.Size(667, 13)
        Me.lblSelection.StylePriority.UseBackColor = False
        Me.lblSelection.StylePriority.UseForeColor = False
        Me.lblSelection.StylePriority.UseTextAlignment = False
        Me.lblSelection.Text = "Selection"
        Me.lblSelection.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRechercheCategorie
        '
        Me.lblRechercheCategorie.BackColor = System.Drawing.Color.Transparent
        Me.lblRechercheCategorie.BorderColor = System.Drawing.Color.Black
        Me.lblRechercheCategorie.CanGrow = False
        Me.lblRechercheCategorie.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblRechercheCategorie.ForeColor = System.Drawing.Color.Black
        Me.lblRechercheCategorie.Location = New System.Drawing.Point(0, 0)
        Me.lblRechercheCategorie.Name = "lblRechercheCategorie"
        Me.lblRechercheCategorie.Size = New System.Drawing.Size(667, 13)
        Me.lblRechercheCategorie.StylePriority.UseBackColor = False
        Me.lblRechercheCategorie.StylePriority.UseForeColor = False
        Me.lblRechercheCategorie.StylePriority.UseTextAlignment = False
        Me.lblRechercheCategorie.Text = "Recherche_Categorie"
        Me.lblRechercheCategorie.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRechercheAcceptation
        '
        Me.lblRechercheAcceptation.BackColor = System.Drawing.Color.Transparent
        Me.lblRechercheAcceptation.BorderColor = System.Drawing.Color.Black
        Me.lblRechercheAcceptation.CanGrow = False
        Me.lblRechercheAcceptation.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblRechercheAcceptation.ForeColor = System.Drawing.Color.Black
        Me.lblRechercheAcceptation.Location = New System.Drawing.Point(0, 0)
        Me.lblRechercheAcceptation.Name = "lblRechercheAcceptation"
        Me.lblRechercheAcceptation.Size = New System.Drawing.Size(667, 13)
        Me.lblRechercheAcceptation.StylePriority.UseBackColor = False
        Me.lblRechercheAcceptation.StylePriority.UseForeColor = False
        Me.lblRechercheAcceptation.StylePriority.UseTextAlignment = False
        Me.lblRechercheAcceptation.Text = "Recherche_Acceptation"
        Me.lblRechercheAcceptation.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text3
        '
        Me.Text3.BackColor = System.Drawing.Color.Transparent
        Me.Text3.BorderColor = System.Drawing.Color.Black
        Me.Text3.CanGrow = False
        Me.Text3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text3.ForeColor = System.Drawing.Color.Black
        Me.Text3.Location = New System.Drawing.Point(2, 8)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(215, 17)
        Me.Text3.StylePriority.UseBackColor = False
        Me.Text3.StylePriority.UseForeColor = False
        Me.Text3.StylePriority.UseTextAlignment = False
        Me.Text3.Text = "Code client"
        Me.Text3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text6
        '
        Me.Text6.BackColor = System.Drawing.Color.Transparent
        Me.Text6.BorderColor = System.Drawing.Color.Black
        Me.Text6.CanGrow = False
        Me.Text6.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text6.ForeColor = System.Drawing.Color.Black
        Me.Text6.Location = New System.Drawing.Point(217, 8)
        Me.Text6.Name = "Text6"
        Me.Text6.Size = New System.Drawing.Size(225, 17)
        Me.Text6.StylePriority.UseBackColor = False
        Me.Text6.StylePriority.UseForeColor = False
        Me.Text6.StylePriority.UseTextAlignment = False
        Me.Text6.Text = "Raison Sociale"
        Me.Text6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text7
        '
        Me.Text7.BackColor = System.Drawing.Color.Transparent
        Me.Text7.BorderColor = System.Drawing.Color.Black
        Me.Text7.CanGrow = False
        Me.Text7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text7.ForeColor = System.Drawing.Color.Black
        Me.Text7.Location = New System.Drawing.Point(442, 8)
        Me.Text7.Name = "Text7"
        Me.Text7.Size = New System.Drawing.Size(133, 17)
        Me.Text7.StylePriority.UseBackColor = False
        Me.Text7.StylePriority.UseForeColor = False
        Me.Text7.StylePriority.UseTextAlignment = False
        Me.Text7.Text = "Montant"
        Me.Text7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text17
        '
        Me.Text17.BackColor = System.Drawing.Color.Transparent
        Me.Text17.BorderColor = System.Drawing.Color.Black
        Me.Text17.CanGrow = False
        Me.Text17.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text17.ForeColor = System.Drawing.Color.Black
        Me.Text17.Location = New System.Drawing.Point(583, 8)
        Me.Text17.Name = "Text17"
        Me.Text17.Size = New System.Drawing.Size(50, 17)
        Me.Text17.StylePriority.UseBackColor = False
        Me.Text17.StylePriority.UseForeColor = False
        Me.Text17.StylePriority.UseTextAlignment = False
        Me.Text17.Text = "Echéance"
        Me.Text17.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Text2
        '
        Me.Text2.BackColor = System.Drawing.Color.Transparent
        Me.Text2.BorderColor = System.Drawing.Color.Black
        Me.Text2.CanGrow = False
        Me.Text2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text2.ForeColor = System.Drawing.Color.Black
        Me.Text2.Location = New System.Drawing.Point(633, 8)
        Me.Text2.Name = "Text2"
        Me.Text2.Size = New System.Drawing.Size(33, 17)
        Me.Text2.StylePriority.UseBackColor = False
        Me.Text2.StylePriority.UseForeColor = False
        Me.Text2.StylePriority.UseTextAlignment = False
        Me.Text2.Text = "Accept."
        Me.Text2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Text9
        '
        Me.Text9.BackColor = System.Drawing.Color.Transparent
        Me.Text9.BorderColor = System.Drawing.Color.Black
        Me.Text9.CanGrow = False
        Me.Text9.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text9.ForeColor = System.Drawing.Color.Black
        Me.Text9.Location = New System.Drawing.Point(2, 8)
        Me.Text9.Name = "Text9"
        Me.Text9.Size = New System.Drawing.Size(165, 17)
        Me.Text9.StylePriority.UseBackColor = False
        Me.Text9.StylePriority.UseForeColor = False
        Me.Text9.StylePriority.UseTextAlignment = False
        Me.Text9.Text = "Code client"
        Me.Text9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblEnteteFacultative
        '
        Me.lblEnteteFacultative.BackColor = System.Drawing.Color.Transparent
        Me.lblEnteteFacultative.BorderColor = System.Drawing.Color.Black
        Me.lblEnteteFacultative.CanGrow = False
        Me.lblEnteteFacultative.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEnteteFacultative.ForeColor = System.Drawing.Color.Black
        Me.lblEnteteFacultative.Location = New System.Drawing.Point(466, 8)
        Me.lblEnteteFacultative.Name = "lblEnteteFacultative"
        Me.lblEnteteFacultative.Size = New System.Drawing.Size(117, 17)
        Me.lblEnteteFacultative.StylePriority.UseBackColor = False
        Me.lblEnteteFacultative.StylePriority.UseForeColor = False
        Me.lblEnteteFacultative.StylePriority.UseTextAlignment = False
        Me.lblEnteteFacultative.Text = "Entete_Facultative"
        Me.lblEnteteFacultative.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text11
        '
        Me.Text11.BackColor = System.Drawing.Color.Transparent
        Me.Text11.BorderColor = System.Drawing.Color.Black
        Me.Text11.CanGrow = False
        Me.Text11.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text11.ForeColor = System.Drawing.Color.Black
        Me.Text11.Location = New System.Drawing.Point(334, 8)
        Me.Text11.Name = "Text11"
        Me.Text11.Size = New System.Drawing.Size(125, 17)
        Me.Text11.StylePriority.UseBackColor = False
        Me.Text11.StylePriority.UseForeColor = False
        Me.Text11.StylePriority.UseTextAlignment = False
        Me.Text11.Text = "Montant"
        Me.Text11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text10
        '
        Me.Text10.BackColor = System.Drawing.Color.Transparent
        Me.Text10.BorderColor = System.Drawing.Color.Black
        Me.Text10.CanGrow = False
        Me.Text10.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text10.ForeColor = System.Drawing.Color.Black
        Me.Text10.Location = New System.Drawing.Point(167, 8)
        Me.Text10.Name = "Text10"
        Me.Text10.Size = New System.Drawing.Size(167, 17)
        Me.Text10.StylePriority.UseBackColor = False
        Me.Text10.StylePriority.UseForeColor = False
        Me.Text10.StylePriority.UseTextAlignment = False
        Me.Text10.Text = "Raison Sociale"
        Me.Text10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text13
        '
        Me.Text13.BackColor = System.Drawing.Color.Transparent
        Me.Text13.BorderColor = System.Drawing.Color.Black
        Me.Text13.CanGrow = False
        Me.Text13.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text13.ForeColor = System.Drawing.Color.Black
        Me.Text13.Location = New System.Drawing.Point(583, 8)
        Me.Text13.Name = "Text13"
        Me.Text13.Size = New System.Drawing.Size(50, 17)
        Me.Text13.StylePriority.UseBackColor = False
        Me.Text13.StylePriority.UseForeColor = False
        Me.Text13.StylePriority.UseTextAlignment = False
        Me.Text13.Text = "Echéance"
        Me.Text13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Text12
        '
        Me.Text12.BackColor = System.Drawing.Color.Transparent
        Me.Text12.BorderColor = System.Drawing.Color.Black
        Me.Text12.CanGrow = False
        Me.Text12.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text12.ForeColor = System.Drawing.Color.Black
        Me.Text12.Location = New System.Drawing.Point(633, 8)
        Me.Text12.Name = "Text12"
        Me.Text12.Size = New System.Drawing.Size(33, 17)
        Me.Text12.StylePriority.UseBackColor = False
        Me.Text12.StylePriority.UseForeColor = False
        Me.Text12.StylePriority.UseTextAlignment = False
        Me.Text12.Text = "Accept."
        Me.Text12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblEffAccept2
        '
        Me.lblEffAccept2.BackColor = System.Drawing.Color.Transparent
        Me.lblEffAccept2.BorderColor = System.Drawing.Color.Black
        Me.lblEffAccept2.CanGrow = False
        Me.lblEffAccept2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEffAccept2.ForeColor = System.Drawing.Color.Black
        Me.lblEffAccept2.Location = New System.Drawing.Point(633, 0)
        Me.lblEffAccept2.Name = "lblEffAccept2"
        Me.lblEffAccept2.Size = New System.Drawing.Size(33, 14)
        Me.lblEffAccept2.StylePriority.UseBackColor = False
        Me.lblEffAccept2.StylePriority.UseForeColor = False
        Me.lblEffAccept2.StylePriority.UseTextAlignment = False
        Me.lblEffAccept2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblEffEcheance
        '
        Me.lblEffEcheance.BackColor = System.Drawing.Color.Transparent
        Me.lblEffEcheance.BorderColor = System.Drawing.Color.Black
        Me.lblEffEcheance.CanGrow = False
        Me.lblEffEcheance.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEffEcheance.ForeColor = System.Drawing.Color.Black
        Me.lblEffEcheance.Location = New System.Drawing.Point(583, 0)
        Me.lblEffEcheance.Name = "lblEffEcheance"
        Me.lblEffEcheance.Size = New System.Drawing.Size(50, 14)
        Me.lblEffEcheance.StylePriority.UseBackColor = False
        Me.lblEffEcheance.StylePriority.UseForeColor = False
        Me.lblEffEcheance.StylePriority.UseTextAlignment = False
        Me.lblEffEcheance.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblEffRs
        '
        Me.lblEffRs.BackColor = System.Drawing.Color.Transparent
        Me.lblEffRs.BorderColor = System.Drawing.Color.Black
        Me.lblEffRs.CanGrow = False
        Me.lblEffRs.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEffRs.ForeColor = System.Drawing.Color.Black
        Me.lblEffRs.Location = New System.Drawing.Point(217, 0)
        Me.lblEffRs.Name = "lblEffRs"
        Me.lblEffRs.Size = New System.Drawing.Size(225, 14)
        Me.lblEffRs.StylePriority.UseBackColor = False
        Me.lblEffRs.StylePriority.UseForeColor = False
        Me.lblEffRs.StylePriority.UseTextAlignment = False
        Me.lblEffRs.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCliCode
        '
        Me.lblCliCode.BackColor = System.Drawing.Color.Transparent
        Me.lblCliCode.BorderColor = System.Drawing.Color.Black
        Me.lblCliCode.CanGrow = False
        Me.lblCliCode.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblCliCode.ForeColor = System.Drawing.Color.Black
        Me.lblCliCode.Location = New System.Drawing.Point(2, 0)
        Me.lblCliCode.Name = "lblCliCode"
        Me.lblCliCode.Size = New System.Drawing.Size(215, 14)
        Me.lblCliCode.StylePriority.UseBackColor = False
        Me.lblCliCode.StylePriority.UseForeColor = False
        Me.lblCliCode.StylePriority.UseTextAlignment = False
        Me.lblCliCode.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblEffMontant
        '
        Me.lblEffMontant.BackColor = System.Drawing.Color.Transparent
        Me.lblEffMontant.BorderColor = System.Drawing.Color.Black
        Me.lblEffMontant.CanGrow = False
        Me.lblEffMontant.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEffMontant.ForeColor = System.Drawing.Color.Black
        Me.lblEffMontant.Location = New System.Drawing.Point(442, 0)
        Me.lblEffMontant.Name = "lblEffMontant"
        Me.lblEffMontant.Size = New System.Drawing.Size(133, 14)
        Me.lblEffMontant.StylePriority.UseBackColor = False
        Me.lblEffMontant.StylePriority.UseForeColor = False
        Me.lblEffMontant.StylePriority.UseTextAlignment = False
        Me.lblEffMontant.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblEffCategorie_EffRefTire_2
        '
        Me.lblEffCategorie_EffRefTire_2.BackColor = System.Drawing.Color.Transparent
        Me.lblEffCategorie_EffRefTire_2.BorderColor = System.Drawing.Color.Black
        Me.lblEffCategorie_EffRefTire_2.CanGrow = False
        Me.lblEffCategorie_EffRefTire_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEffCategorie_EffRefTire_2.ForeColor = System.Drawing.Color.Black
        Me.lblEffCategorie_EffRefTire_2.Location = New System.Drawing.Point(467, 0)
        Me.lblEffCategorie_EffRefTire_2.Name = "lblEffCategorie_EffRefTire_2"
        Me.lblEffCategorie_EffRefTire_2.Size = New System.Drawing.Size(116, 14)
        Me.lblEffCategorie_EffRefTire_2.StylePriority.UseBackColor = False
        Me.lblEffCategorie_EffRefTire_2.StylePriority.UseForeColor = False
        Me.lblEffCategorie_EffRefTire_2.StylePriority.UseTextAlignment = False
        Me.lblEffCategorie_EffRefTire_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblEffAccept2_2
        '
        Me.lblEffAccept2_2.BackColor = System.Drawing.Color.Transparent
        Me.lblEffAccept2_2.BorderColor = System.Drawing.Color.Black
        Me.lblEffAccept2_2.CanGrow = False
        Me.lblEffAccept2_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEffAccept2_2.ForeColor = System.Drawing.Color.Black
        Me.lblEffAccept2_2.Location = New System.Drawing.Point(633, 0)
        Me.lblEffAccept2_2.Name = "lblEffAccept2_2"
        Me.lblEffAccept2_2.Size = New System.Drawing.Size(33, 14)
        Me.lblEffAccept2_2.StylePriority.UseBackColor = False
        Me.lblEffAccept2_2.StylePriority.UseForeColor = False
        Me.lblEffAccept2_2.StylePriority.UseTextAlignment = False
        Me.lblEffAccept2_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblEffEcheance_2
        '
        Me.lblEffEcheance_2.BackColor = System.Drawing.Color.Transparent
        Me.lblEffEcheance_2.BorderColor = System.Drawing.Color.Black
        Me.lblEffEcheance_2.CanGrow = False
        Me.lblEffEcheance_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEffEcheance_2.ForeColor = System.Drawing.Color.Black
        Me.lblEffEcheance_2.Location = New System.Drawing.Point(583, 0)
        Me.lblEffEcheance_2.Name = "lblEffEcheance_2"
        Me.lblEffEcheance_2.Size = New System.Drawing.Size(50, 14)
        Me.lblEffEcheance_2.StylePriority.UseBackColor = False
        Me.lblEffEcheance_2.StylePriority.UseForeColor = False
        Me.lblEffEcheance_2.StylePriority.UseTextAlignment = False
        Me.lblEffEcheance_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblEffRs_2
        '
        Me.lblEffRs_2.BackColor = System.Drawing.Color.Transparent
        Me.lblEffRs_2.BorderColor = System.Drawing.Color.Black
        Me.lblEffRs_2.CanGrow = False
        Me.lblEffRs_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEffRs_2.ForeColor = System.Drawing.Color.Black
        Me.lblEffRs_2.Location = New System.Drawing.Point(167, 0)
        Me.lblEffRs_2.Name = "lblEffRs_2"
        Me.lblEffRs_2.Size = New System.Drawing.Size(167, 14)
        Me.lblEffRs_2.StylePriority.UseBackColor = False
        Me.lblEffRs_2.StylePriority.UseForeColor = False
        Me.lblEffRs_2.StylePriority.UseTextAlignment = False
        Me.lblEffRs_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblEffMontant_2
        '
        Me.lblEffMontant_2.BackColor = System.Drawing.Color.Transparent
        Me.lblEffMontant_2.BorderColor = System.Drawing.Color.Black
        Me.lblEffMontant_2.CanGrow = False
        Me.lblEffMontant_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEffMontant_2.ForeColor = System.Drawing.Color.Black
        Me.lblEffMontant_2.Location = New System.Drawing.Point(334, 0)
        Me.lblEffMontant_2.Name = "lblEffMontant_2"
        Me.lblEffMontant_2.Size = New System.Drawing.Size(125, 14)
        Me.lblEffMontant_2.StylePriority.UseBackColor = False
        Me.lblEffMontant_2.StylePriority.UseForeColor = False
        Me.lblEffMontant_2.StylePriority.UseTextAlignment = False
        Me.lblEffMontant_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblCliCode_2
        '
        Me.lblCliCode_2.BackColor = System.Drawing.Color.Transparent
        Me.lblCliCode_2.BorderColor = System.Drawing.Color.Black
        Me.lblCliCode_2.CanGrow = False
        Me.lblCliCode_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblCliCode_2.ForeColor = System.Drawing.Color.Black
        Me.lblCliCode_2.Location = New System.Drawing.Point(2, 0)
        Me.lblCliCode_2.Name = "lblCliCode_2"
        Me.lblCliCode_2.Size = New System.Drawing.Size(165, 14)
        Me.lblCliCode_2.StylePriority.UseBackColor = False
        Me.lblCliCode_2.StylePriority.UseForeColor = False
        Me.lblCliCode_2.StylePriority.UseTextAlignment = False
        Me.lblCliCode_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblNombreTotal, Me.lblMontantTotal})
        Me.ReportFooter.Height = 34
        Me.ReportFooter.Name = "ReportFooter"
        '
        'lblNombreTotal
        '
        Me.lblNombreTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblNombreTotal.BorderColor = System.Drawing.Color.Black
        Me.lblNombreTotal.CanGrow = False
        Me.lblNombreTotal.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNombreTotal.ForeColor = System.Drawing.Color.Black
        Me.lblNombreTotal.Location = New System.Drawing.Point(0, 8)
        Me.lblNombreTotal.Name = "lblNombreTotal"
        Me.lblNombreTotal.Size = New System.Drawing.Size(667, 13)
        Me.lblNombreTotal.StylePriority.UseBackColor = False
        Me.lblNombreTotal.StylePriority.UseForeColor = False
        Me.lblNombreTotal.StylePriority.UseTextAlignment = False
        Me.lblNombreTotal.Text = "NombreTotal"
        Me.lblNombreTotal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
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
        Me.lblMontantTotal.StylePriority.UseForeColor = False
        Me.lblMontantTotal.StylePriority.UseTextAlignment = False
        Me.lblMontantTotal.Text = "MontantTotal"
        Me.lblMontantTotal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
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
        'GroupHeader_2
        '
        Me.GroupHeader_2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text9, Me.lblEnteteFacultative, Me.Text11, Me.Text10, Me.Text13, Me.Text12})
        Me.GroupHeader_2.Height = 35
        Me.GroupHeader_2.Level = 1
        Me.GroupHeader_2.Name = "GroupHeader_2"
        Me.GroupHeader_2.RepeatEveryPage = True
        '
        'GroupHeader_1
        '
        Me.GroupHeader_1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text2, Me.Text17, Me.Text7, Me.Text6, Me.Text3, Me.XrControl3})
        Me.GroupHeader_1.Height = 35
        Me.GroupHeader_1.Level = 2
        Me.GroupHeader_1.Name = "GroupHeader_1"
        Me.GroupHeader_1.RepeatEveryPage = True
        '
        'XrControl3
        '
        Me.XrControl3.BackColor = System.Drawing.Color.Transparent
        Me.XrControl3.BorderColor = System.Drawing.Color.Black
        Me.XrControl3.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrControl3.Location = New System.Drawing.Point(0, 33)
        Me.XrControl3.Name = "XrControl3"
        Me.XrControl3.Size = New System.Drawing.Size(667, 2)
        Me.XrControl3.StylePriority.UseBackColor = False
        Me.XrControl3.StylePriority.UseBorders = False
        Me.XrControl3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderRechercheAcceptation
        '
        Me.GroupHeaderRechercheAcceptation.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblRechercheAcceptation})
        Me.GroupHeaderRechercheAcceptation.Height = 13
        Me.GroupHeaderRechercheAcceptation.Level = 3
        Me.GroupHeaderRechercheAcceptation.Name = "GroupHeaderRechercheAcceptation"
        '
        'GroupHeaderRechercheCategorie
        '
        Me.GroupHeaderRechercheCategorie.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblRechercheCategorie})
        Me.GroupHeaderRechercheCategorie.Height = 13
        Me.GroupHeaderRechercheCategorie.Level = 4
        Me.GroupHeaderRechercheCategorie.Name = "GroupHeaderRechercheCategorie"
        '
        'GroupHeaderSelection
        '
        Me.GroupHeaderSelection.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblSelection})
        Me.GroupHeaderSelection.Height = 13
        Me.GroupHeaderSelection.Level = 5
        Me.GroupHeaderSelection.Name = "GroupHeaderSelection"
        '
        'DetailReport_1
        '
        Me.DetailReport_1.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail_1})
        Me.DetailReport_1.Level = 0
        Me.DetailReport_1.Name = "DetailReport_1"
        '
        'Detail_1
        '
        Me.Detail_1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblEffMontant, Me.lblCliCode, Me.lblEffRs, Me.lblEffEcheance, Me.lblEffAccept2})
        Me.Detail_1.Height = 14
        Me.Detail_1.Name = "Detail_1"
        '
        'DetailReport_2
        '
        Me.DetailReport_2.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail_2})
        Me.DetailReport_2.Level = 1
        Me.DetailReport_2.Name = "DetailReport_2"
        '
        'Detail_2
        '
        Me.Detail_2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblCliCode_2, Me.lblEffMontant_2, Me.lblEffRs_2, Me.lblEffEcheance_2, Me.lblEffAccept2_2, Me.lblEffCategorie_EffRefTire_2})
        Me.Detail_2.Height = 14
        Me.Detail_2.Name = "Detail_2"
        '
        'DetailReportSousTotal
        '
        Me.DetailReportSousTotal.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailSousTotal})
        Me.DetailReportSousTotal.Level = 2
        Me.DetailReportSousTotal.Name = "DetailReportSousTotal"
        '
        'DetailSousTotal
        '
        Me.DetailSousTotal.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblSousTotal})
        Me.DetailSousTotal.Height = 21
        Me.DetailSousTotal.Name = "DetailSousTotal"
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.GroupFooter
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 2)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.GroupHeader_2
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 33)
        Me.XrCrossBandBox1.Width = 667
        '
        'XrCrossBandBox2
        '
        Me.XrCrossBandBox2.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox2.BorderWidth = 1
        Me.XrCrossBandBox2.EndBand = Me.GroupHeader_2
        Me.XrCrossBandBox2.EndPoint = New System.Drawing.Point(0, 28)
        Me.XrCrossBandBox2.Name = "XrCrossBandBox2"
        Me.XrCrossBandBox2.StartBand = Me.GroupHeader_2
        Me.XrCrossBandBox2.StartPoint = New System.Drawing.Point(0, 4)
        Me.XrCrossBandBox2.Width = 667
        '
        'XrCrossBandBox3
        '
        Me.XrCrossBandBox3.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox3.BorderWidth = 1
        Me.XrCrossBandBox3.EndBand = Me.GroupHeader_1
        Me.XrCrossBandBox3.EndPoint = New System.Drawing.Point(0, 28)
        Me.XrCrossBandBox3.Name = "XrCrossBandBox3"
        Me.XrCrossBandBox3.StartBand = Me.GroupHeader_1
        Me.XrCrossBandBox3.StartPoint = New System.Drawing.Point(0, 4)
        Me.XrCrossBandBox3.Width = 667
        '
        'XR_PORT_EffetsStockListe
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.GroupFooter, Me.PageHeader, Me.ReportFooter, Me.PageFooter, Me.GroupHeader_2, Me.GroupHeader_1, Me.GroupHeaderRechercheAcceptation, Me.GroupHeaderRechercheCategorie, Me.GroupHeaderSelection, Me.DetailReport_1, Me.DetailReport_2, Me.DetailReportSousTotal})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1, Me.XrCrossBandBox2, Me.XrCrossBandBox3})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblEffAccept2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEffEcheance As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEffRs As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCliCode As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEffMontant As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEffCategorie_EffRefTire_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEffAccept2_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEffEcheance_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEffRs_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEffMontant_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCliCode_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents lblSousTotal As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents Text16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSocNom As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSelection As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRechercheCategorie As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRechercheAcceptation As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text17 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEnteteFacultative As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents lblNombreTotal As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontantTotal As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents GroupHeader_2 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeader_1 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderRechercheAcceptation As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderRechercheCategorie As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderSelection As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents DetailReport_1 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail_1 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReport_2 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail_2 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReportSousTotal As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailSousTotal As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrControl3 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox2 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox3 As DevExpress.XtraReports.UI.XRCrossBandBox
End Class
