<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_REL_DetailEcritures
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

    'REMARQUE : la procédure suivante est requise par le Concepteur de rapport
    'Elle peut être modifiée à l'aide du Concepteur de rapport.
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.Text16 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text7 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text37 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text2 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text9 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text31 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text25 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text6 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text3 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSelectionBanque = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSelectionCompte = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSelectionSociété = New DevExpress.XtraReports.UI.XRLabel
        Me.Text1 = New DevExpress.XtraReports.UI.XRLabel
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand
        Me.lblTotalEcritures = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.Text26 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReport_1 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail_1 = New DevExpress.XtraReports.UI.DetailBand
        Me.lblDetailTypeOperation = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDetailDebit = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDetailCredit = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDetailDateValeur = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDetailNumPiece = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDetailLibelleReference = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDetailCompte = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDetailDateOperation = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.GroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderSelection = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblSelectionPeriodeEtDates = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSelectionEcritures = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox2 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.DetailReportTypeOpe = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailTypeOpe = New DevExpress.XtraReports.UI.DetailBand
        Me.lblNbEcriturePourTypeOpe = New DevExpress.XtraReports.UI.XRLabel
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Height = 0
        Me.Detail.Name = "Detail"
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDate, Me.XrPageInfo1, Me.Text16})
        Me.PageHeader.Height = 57
        Me.PageHeader.Name = "PageHeader"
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
        Me.XrPageInfo1.Size = New System.Drawing.Size(452, 17)
        Me.XrPageInfo1.StylePriority.UseFont = False
        Me.XrPageInfo1.StylePriority.UseTextAlignment = False
        Me.XrPageInfo1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text16
        '
        Me.Text16.BackColor = System.Drawing.Color.LightGray
        Me.Text16.BorderColor = System.Drawing.Color.Black
        Me.Text16.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Text16.CanGrow = False
        Me.Text16.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Text16.ForeColor = System.Drawing.Color.Black
        Me.Text16.Location = New System.Drawing.Point(0, 25)
        Me.Text16.Name = "Text16"
        Me.Text16.Size = New System.Drawing.Size(786, 25)
        Me.Text16.StylePriority.UseBackColor = False
        Me.Text16.StylePriority.UseBorders = False
        Me.Text16.StylePriority.UseTextAlignment = False
        Me.Text16.Text = "Détail des écritures"
        Me.Text16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Text7
        '
        Me.Text7.BackColor = System.Drawing.Color.Transparent
        Me.Text7.BorderColor = System.Drawing.Color.Black
        Me.Text7.CanGrow = False
        Me.Text7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text7.ForeColor = System.Drawing.Color.Black
        Me.Text7.Location = New System.Drawing.Point(514, 8)
        Me.Text7.Name = "Text7"
        Me.Text7.Size = New System.Drawing.Size(133, 11)
        Me.Text7.StylePriority.UseBackColor = False
        Me.Text7.Text = "Type d'opération"
        Me.Text7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text37
        '
        Me.Text37.BackColor = System.Drawing.Color.Transparent
        Me.Text37.BorderColor = System.Drawing.Color.Black
        Me.Text37.CanGrow = False
        Me.Text37.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text37.ForeColor = System.Drawing.Color.Black
        Me.Text37.Location = New System.Drawing.Point(650, 8)
        Me.Text37.Name = "Text37"
        Me.Text37.Size = New System.Drawing.Size(65, 11)
        Me.Text37.StylePriority.UseBackColor = False
        Me.Text37.Text = "Débit en EUR"
        Me.Text37.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text2
        '
        Me.Text2.BackColor = System.Drawing.Color.Transparent
        Me.Text2.BorderColor = System.Drawing.Color.Black
        Me.Text2.CanGrow = False
        Me.Text2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text2.ForeColor = System.Drawing.Color.Black
        Me.Text2.Location = New System.Drawing.Point(717, 8)
        Me.Text2.Name = "Text2"
        Me.Text2.Size = New System.Drawing.Size(65, 11)
        Me.Text2.StylePriority.UseBackColor = False
        Me.Text2.Text = "Crédit en EUR"
        Me.Text2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text9
        '
        Me.Text9.BackColor = System.Drawing.Color.Transparent
        Me.Text9.BorderColor = System.Drawing.Color.Black
        Me.Text9.CanGrow = False
        Me.Text9.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text9.ForeColor = System.Drawing.Color.Black
        Me.Text9.Location = New System.Drawing.Point(85, 8)
        Me.Text9.Name = "Text9"
        Me.Text9.Size = New System.Drawing.Size(59, 11)
        Me.Text9.StylePriority.UseBackColor = False
        Me.Text9.Text = "Date valeur"
        Me.Text9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text31
        '
        Me.Text31.BackColor = System.Drawing.Color.Transparent
        Me.Text31.BorderColor = System.Drawing.Color.Black
        Me.Text31.CanGrow = False
        Me.Text31.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text31.ForeColor = System.Drawing.Color.Black
        Me.Text31.Location = New System.Drawing.Point(271, 8)
        Me.Text31.Name = "Text31"
        Me.Text31.Size = New System.Drawing.Size(44, 11)
        Me.Text31.StylePriority.UseBackColor = False
        Me.Text31.Text = "N° pièce"
        Me.Text31.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text25
        '
        Me.Text25.BackColor = System.Drawing.Color.Transparent
        Me.Text25.BorderColor = System.Drawing.Color.Black
        Me.Text25.CanGrow = False
        Me.Text25.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text25.ForeColor = System.Drawing.Color.Black
        Me.Text25.Location = New System.Drawing.Point(319, 8)
        Me.Text25.Name = "Text25"
        Me.Text25.Size = New System.Drawing.Size(195, 11)
        Me.Text25.StylePriority.UseBackColor = False
        Me.Text25.Text = "Libellé / référence"
        Me.Text25.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text6
        '
        Me.Text6.BackColor = System.Drawing.Color.Transparent
        Me.Text6.BorderColor = System.Drawing.Color.Black
        Me.Text6.CanGrow = False
        Me.Text6.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text6.ForeColor = System.Drawing.Color.Black
        Me.Text6.Location = New System.Drawing.Point(148, 8)
        Me.Text6.Name = "Text6"
        Me.Text6.Size = New System.Drawing.Size(122, 11)
        Me.Text6.StylePriority.UseBackColor = False
        Me.Text6.Text = "Compte bancaire"
        Me.Text6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text3
        '
        Me.Text3.BackColor = System.Drawing.Color.Transparent
        Me.Text3.BorderColor = System.Drawing.Color.Black
        Me.Text3.CanGrow = False
        Me.Text3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text3.ForeColor = System.Drawing.Color.Black
        Me.Text3.Location = New System.Drawing.Point(7, 8)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(62, 11)
        Me.Text3.StylePriority.UseBackColor = False
        Me.Text3.Text = "Date d'opé."
        Me.Text3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSelectionBanque
        '
        Me.lblSelectionBanque.BackColor = System.Drawing.Color.Transparent
        Me.lblSelectionBanque.BorderColor = System.Drawing.Color.Black
        Me.lblSelectionBanque.CanGrow = False
        Me.lblSelectionBanque.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSelectionBanque.ForeColor = System.Drawing.Color.Black
        Me.lblSelectionBanque.Location = New System.Drawing.Point(205, 14)
        Me.lblSelectionBanque.Name = "lblSelectionBanque"
        Me.lblSelectionBanque.Size = New System.Drawing.Size(581, 12)
        Me.lblSelectionBanque.StylePriority.UseBackColor = False
        Me.lblSelectionBanque.Text = "Banque :"
        Me.lblSelectionBanque.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSelectionCompte
        '
        Me.lblSelectionCompte.BackColor = System.Drawing.Color.Transparent
        Me.lblSelectionCompte.BorderColor = System.Drawing.Color.Black
        Me.lblSelectionCompte.CanGrow = False
        Me.lblSelectionCompte.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSelectionCompte.ForeColor = System.Drawing.Color.Black
        Me.lblSelectionCompte.Location = New System.Drawing.Point(205, 27)
        Me.lblSelectionCompte.Name = "lblSelectionCompte"
        Me.lblSelectionCompte.Size = New System.Drawing.Size(581, 12)
        Me.lblSelectionCompte.StylePriority.UseBackColor = False
        Me.lblSelectionCompte.Text = "Compte bancaire :"
        Me.lblSelectionCompte.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSelectionSociété
        '
        Me.lblSelectionSociété.BackColor = System.Drawing.Color.Transparent
        Me.lblSelectionSociété.BorderColor = System.Drawing.Color.Black
        Me.lblSelectionSociété.CanGrow = False
        Me.lblSelectionSociété.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSelectionSociété.ForeColor = System.Drawing.Color.Black
        Me.lblSelectionSociété.Location = New System.Drawing.Point(205, 0)
        Me.lblSelectionSociété.Name = "lblSelectionSociété"
        Me.lblSelectionSociété.Size = New System.Drawing.Size(581, 12)
        Me.lblSelectionSociété.StylePriority.UseBackColor = False
        Me.lblSelectionSociété.Text = "Société :"
        Me.lblSelectionSociété.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        Me.Text1.Size = New System.Drawing.Size(58, 13)
        Me.Text1.StylePriority.UseBackColor = False
        Me.Text1.Text = "Sélection :"
        Me.Text1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTotalEcritures})
        Me.ReportFooter.Height = 23
        Me.ReportFooter.Name = "ReportFooter"
        '
        'lblTotalEcritures
        '
        Me.lblTotalEcritures.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalEcritures.BorderColor = System.Drawing.Color.Black
        Me.lblTotalEcritures.CanGrow = False
        Me.lblTotalEcritures.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblTotalEcritures.ForeColor = System.Drawing.Color.Black
        Me.lblTotalEcritures.Location = New System.Drawing.Point(0, 8)
        Me.lblTotalEcritures.Name = "lblTotalEcritures"
        Me.lblTotalEcritures.Size = New System.Drawing.Size(786, 15)
        Me.lblTotalEcritures.StylePriority.UseBackColor = False
        Me.lblTotalEcritures.StylePriority.UseTextAlignment = False
        Me.lblTotalEcritures.Text = "Nombre d'écritures"
        Me.lblTotalEcritures.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text26})
        Me.PageFooter.Height = 32
        Me.PageFooter.Name = "PageFooter"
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
        Me.Text26.Size = New System.Drawing.Size(786, 15)
        Me.Text26.StylePriority.UseBackColor = False
        Me.Text26.Text = "TURBO Suite Entreprise v2"
        Me.Text26.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'DetailReport_1
        '
        Me.DetailReport_1.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail_1})
        Me.DetailReport_1.Level = 0
        Me.DetailReport_1.Name = "DetailReport_1"
        '
        'Detail_1
        '
        Me.Detail_1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDetailTypeOperation, Me.lblDetailDebit, Me.lblDetailCredit, Me.lblDetailDateValeur, Me.lblDetailNumPiece, Me.lblDetailLibelleReference, Me.lblDetailCompte, Me.lblDetailDateOperation})
        Me.Detail_1.Height = 16
        Me.Detail_1.Name = "Detail_1"
        '
        'lblDetailTypeOperation
        '
        Me.lblDetailTypeOperation.BackColor = System.Drawing.Color.Transparent
        Me.lblDetailTypeOperation.BorderColor = System.Drawing.Color.Black
        Me.lblDetailTypeOperation.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDetailTypeOperation.ForeColor = System.Drawing.Color.Black
        Me.lblDetailTypeOperation.Location = New System.Drawing.Point(514, 2)
        Me.lblDetailTypeOperation.Name = "lblDetailTypeOperation"
        Me.lblDetailTypeOperation.Size = New System.Drawing.Size(134, 11)
        Me.lblDetailTypeOperation.StylePriority.UseBackColor = False
        Me.lblDetailTypeOperation.Text = "Type d'opération"
        Me.lblDetailTypeOperation.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDetailDebit
        '
        Me.lblDetailDebit.BackColor = System.Drawing.Color.Transparent
        Me.lblDetailDebit.BorderColor = System.Drawing.Color.Black
        Me.lblDetailDebit.CanGrow = False
        Me.lblDetailDebit.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDetailDebit.ForeColor = System.Drawing.Color.Black
        Me.lblDetailDebit.Location = New System.Drawing.Point(650, 2)
        Me.lblDetailDebit.Name = "lblDetailDebit"
        Me.lblDetailDebit.Size = New System.Drawing.Size(65, 11)
        Me.lblDetailDebit.StylePriority.UseBackColor = False
        Me.lblDetailDebit.StylePriority.UseTextAlignment = False
        Me.lblDetailDebit.Text = "Débit en EUR"
        Me.lblDetailDebit.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblDetailCredit
        '
        Me.lblDetailCredit.BackColor = System.Drawing.Color.Transparent
        Me.lblDetailCredit.BorderColor = System.Drawing.Color.Black
        Me.lblDetailCredit.CanGrow = False
        Me.lblDetailCredit.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDetailCredit.ForeColor = System.Drawing.Color.Black
        Me.lblDetailCredit.Location = New System.Drawing.Point(717, 2)
        Me.lblDetailCredit.Name = "lblDetailCredit"
        Me.lblDetailCredit.Size = New System.Drawing.Size(65, 11)
        Me.lblDetailCredit.StylePriority.UseBackColor = False
        Me.lblDetailCredit.StylePriority.UseTextAlignment = False
        Me.lblDetailCredit.Text = "Crédit en EUR"
        Me.lblDetailCredit.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblDetailDateValeur
        '
        Me.lblDetailDateValeur.BackColor = System.Drawing.Color.Transparent
        Me.lblDetailDateValeur.BorderColor = System.Drawing.Color.Black
        Me.lblDetailDateValeur.CanGrow = False
        Me.lblDetailDateValeur.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDetailDateValeur.ForeColor = System.Drawing.Color.Black
        Me.lblDetailDateValeur.Location = New System.Drawing.Point(84, 2)
        Me.lblDetailDateValeur.Name = "lblDetailDateValeur"
        Me.lblDetailDateValeur.Size = New System.Drawing.Size(59, 11)
        Me.lblDetailDateValeur.StylePriority.UseBackColor = False
        Me.lblDetailDateValeur.Text = "Date valeur"
        Me.lblDetailDateValeur.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDetailNumPiece
        '
        Me.lblDetailNumPiece.BackColor = System.Drawing.Color.Transparent
        Me.lblDetailNumPiece.BorderColor = System.Drawing.Color.Black
        Me.lblDetailNumPiece.CanGrow = False
        Me.lblDetailNumPiece.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDetailNumPiece.ForeColor = System.Drawing.Color.Black
        Me.lblDetailNumPiece.Location = New System.Drawing.Point(271, 2)
        Me.lblDetailNumPiece.Name = "lblDetailNumPiece"
        Me.lblDetailNumPiece.Size = New System.Drawing.Size(44, 11)
        Me.lblDetailNumPiece.StylePriority.UseBackColor = False
        Me.lblDetailNumPiece.Text = "N° pièce"
        Me.lblDetailNumPiece.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDetailLibelleReference
        '
        Me.lblDetailLibelleReference.BackColor = System.Drawing.Color.Transparent
        Me.lblDetailLibelleReference.BorderColor = System.Drawing.Color.Black
        Me.lblDetailLibelleReference.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDetailLibelleReference.ForeColor = System.Drawing.Color.Black
        Me.lblDetailLibelleReference.Location = New System.Drawing.Point(319, 2)
        Me.lblDetailLibelleReference.Name = "lblDetailLibelleReference"
        Me.lblDetailLibelleReference.Size = New System.Drawing.Size(189, 11)
        Me.lblDetailLibelleReference.StylePriority.UseBackColor = False
        Me.lblDetailLibelleReference.Text = "Libellé / référence"
        Me.lblDetailLibelleReference.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDetailCompte
        '
        Me.lblDetailCompte.BackColor = System.Drawing.Color.Transparent
        Me.lblDetailCompte.BorderColor = System.Drawing.Color.Black
        Me.lblDetailCompte.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDetailCompte.ForeColor = System.Drawing.Color.Black
        Me.lblDetailCompte.Location = New System.Drawing.Point(150, 2)
        Me.lblDetailCompte.Name = "lblDetailCompte"
        Me.lblDetailCompte.Size = New System.Drawing.Size(120, 11)
        Me.lblDetailCompte.StylePriority.UseBackColor = False
        Me.lblDetailCompte.Text = "Compte"
        Me.lblDetailCompte.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDetailDateOperation
        '
        Me.lblDetailDateOperation.BackColor = System.Drawing.Color.Transparent
        Me.lblDetailDateOperation.BorderColor = System.Drawing.Color.Black
        Me.lblDetailDateOperation.CanGrow = False
        Me.lblDetailDateOperation.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDetailDateOperation.ForeColor = System.Drawing.Color.Black
        Me.lblDetailDateOperation.Location = New System.Drawing.Point(8, 2)
        Me.lblDetailDateOperation.Name = "lblDetailDateOperation"
        Me.lblDetailDateOperation.Size = New System.Drawing.Size(68, 11)
        Me.lblDetailDateOperation.StylePriority.UseBackColor = False
        Me.lblDetailDateOperation.Text = "Date d'opé."
        Me.lblDetailDateOperation.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupFooter
        '
        Me.GroupFooter.Height = 9
        Me.GroupFooter.Name = "GroupFooter"
        Me.GroupFooter.RepeatEveryPage = True
        '
        'GroupHeader
        '
        Me.GroupHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text3, Me.Text6, Me.Text25, Me.Text31, Me.Text9, Me.Text2, Me.Text37, Me.Text7})
        Me.GroupHeader.Height = 36
        Me.GroupHeader.Name = "GroupHeader"
        Me.GroupHeader.RepeatEveryPage = True
        '
        'GroupHeaderSelection
        '
        Me.GroupHeaderSelection.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text1, Me.lblSelectionSociété, Me.lblSelectionCompte, Me.lblSelectionBanque, Me.lblSelectionPeriodeEtDates, Me.lblSelectionEcritures, Me.XrLabel1, Me.XrLabel2, Me.XrLabel3, Me.XrLabel4, Me.XrLabel5})
        Me.GroupHeaderSelection.Height = 78
        Me.GroupHeaderSelection.Level = 1
        Me.GroupHeaderSelection.Name = "GroupHeaderSelection"
        '
        'lblSelectionPeriodeEtDates
        '
        Me.lblSelectionPeriodeEtDates.BackColor = System.Drawing.Color.Transparent
        Me.lblSelectionPeriodeEtDates.BorderColor = System.Drawing.Color.Black
        Me.lblSelectionPeriodeEtDates.CanGrow = False
        Me.lblSelectionPeriodeEtDates.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSelectionPeriodeEtDates.ForeColor = System.Drawing.Color.Black
        Me.lblSelectionPeriodeEtDates.Location = New System.Drawing.Point(204, 43)
        Me.lblSelectionPeriodeEtDates.Name = "lblSelectionPeriodeEtDates"
        Me.lblSelectionPeriodeEtDates.Size = New System.Drawing.Size(582, 12)
        Me.lblSelectionPeriodeEtDates.StylePriority.UseBackColor = False
        Me.lblSelectionPeriodeEtDates.Text = "Période et dates"
        Me.lblSelectionPeriodeEtDates.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSelectionEcritures
        '
        Me.lblSelectionEcritures.BackColor = System.Drawing.Color.Transparent
        Me.lblSelectionEcritures.BorderColor = System.Drawing.Color.Black
        Me.lblSelectionEcritures.CanGrow = False
        Me.lblSelectionEcritures.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSelectionEcritures.ForeColor = System.Drawing.Color.Black
        Me.lblSelectionEcritures.Location = New System.Drawing.Point(205, 57)
        Me.lblSelectionEcritures.Name = "lblSelectionEcritures"
        Me.lblSelectionEcritures.Size = New System.Drawing.Size(579, 12)
        Me.lblSelectionEcritures.StylePriority.UseBackColor = False
        Me.lblSelectionEcritures.Text = "Ecritures"
        Me.lblSelectionEcritures.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel1
        '
        Me.XrLabel1.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel1.BorderColor = System.Drawing.Color.Black
        Me.XrLabel1.CanGrow = False
        Me.XrLabel1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel1.ForeColor = System.Drawing.Color.Black
        Me.XrLabel1.Location = New System.Drawing.Point(63, 1)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Size = New System.Drawing.Size(74, 12)
        Me.XrLabel1.StylePriority.UseBackColor = False
        Me.XrLabel1.Text = "Société :"
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel2
        '
        Me.XrLabel2.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel2.BorderColor = System.Drawing.Color.Black
        Me.XrLabel2.CanGrow = False
        Me.XrLabel2.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel2.ForeColor = System.Drawing.Color.Black
        Me.XrLabel2.Location = New System.Drawing.Point(63, 14)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Size = New System.Drawing.Size(74, 12)
        Me.XrLabel2.StylePriority.UseBackColor = False
        Me.XrLabel2.Text = "Banque :"
        Me.XrLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel3
        '
        Me.XrLabel3.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel3.BorderColor = System.Drawing.Color.Black
        Me.XrLabel3.CanGrow = False
        Me.XrLabel3.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel3.ForeColor = System.Drawing.Color.Black
        Me.XrLabel3.Location = New System.Drawing.Point(62, 27)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Size = New System.Drawing.Size(98, 12)
        Me.XrLabel3.StylePriority.UseBackColor = False
        Me.XrLabel3.Text = "Compte bancaire :"
        Me.XrLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel4
        '
        Me.XrLabel4.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel4.BorderColor = System.Drawing.Color.Black
        Me.XrLabel4.CanGrow = False
        Me.XrLabel4.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel4.ForeColor = System.Drawing.Color.Black
        Me.XrLabel4.Location = New System.Drawing.Point(62, 41)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Size = New System.Drawing.Size(98, 12)
        Me.XrLabel4.StylePriority.UseBackColor = False
        Me.XrLabel4.Text = "Période et dates :"
        Me.XrLabel4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel5
        '
        Me.XrLabel5.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel5.BorderColor = System.Drawing.Color.Black
        Me.XrLabel5.CanGrow = False
        Me.XrLabel5.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel5.ForeColor = System.Drawing.Color.Black
        Me.XrLabel5.Location = New System.Drawing.Point(62, 55)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.Size = New System.Drawing.Size(130, 13)
        Me.XrLabel5.StylePriority.UseBackColor = False
        Me.XrLabel5.Text = "Affichage des écritures :"
        Me.XrLabel5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.GroupFooter
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 3)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.GroupHeader
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 34)
        Me.XrCrossBandBox1.Width = 786
        '
        'XrCrossBandBox2
        '
        Me.XrCrossBandBox2.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox2.BorderWidth = 1
        Me.XrCrossBandBox2.EndBand = Me.GroupHeader
        Me.XrCrossBandBox2.EndPoint = New System.Drawing.Point(0, 28)
        Me.XrCrossBandBox2.Name = "XrCrossBandBox2"
        Me.XrCrossBandBox2.StartBand = Me.GroupHeader
        Me.XrCrossBandBox2.StartPoint = New System.Drawing.Point(0, 0)
        Me.XrCrossBandBox2.Width = 786
        '
        'DetailReportTypeOpe
        '
        Me.DetailReportTypeOpe.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailTypeOpe})
        Me.DetailReportTypeOpe.Level = 1
        Me.DetailReportTypeOpe.Name = "DetailReportTypeOpe"
        '
        'DetailTypeOpe
        '
        Me.DetailTypeOpe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblNbEcriturePourTypeOpe})
        Me.DetailTypeOpe.Height = 34
        Me.DetailTypeOpe.Name = "DetailTypeOpe"
        '
        'lblNbEcriturePourTypeOpe
        '
        Me.lblNbEcriturePourTypeOpe.BackColor = System.Drawing.Color.Transparent
        Me.lblNbEcriturePourTypeOpe.BorderColor = System.Drawing.Color.Black
        Me.lblNbEcriturePourTypeOpe.CanGrow = False
        Me.lblNbEcriturePourTypeOpe.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNbEcriturePourTypeOpe.ForeColor = System.Drawing.Color.Black
        Me.lblNbEcriturePourTypeOpe.Location = New System.Drawing.Point(58, 8)
        Me.lblNbEcriturePourTypeOpe.Name = "lblNbEcriturePourTypeOpe"
        Me.lblNbEcriturePourTypeOpe.Size = New System.Drawing.Size(675, 15)
        Me.lblNbEcriturePourTypeOpe.StylePriority.UseBackColor = False
        Me.lblNbEcriturePourTypeOpe.StylePriority.UseTextAlignment = False
        Me.lblNbEcriturePourTypeOpe.Text = "Nombre d'écritures"
        Me.lblNbEcriturePourTypeOpe.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XR_REL_DetailEcritures
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.ReportFooter, Me.PageFooter, Me.DetailReport_1, Me.GroupFooter, Me.GroupHeader, Me.GroupHeaderSelection, Me.DetailReportTypeOpe})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1, Me.XrCrossBandBox2})
        Me.Margins = New System.Drawing.Printing.Margins(20, 20, 80, 40)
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
    Friend WithEvents Text26 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents Text7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text37 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text31 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text25 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSelectionBanque As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSelectionCompte As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSelectionSociété As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTotalEcritures As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailReport_1 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail_1 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents GroupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderSelection As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox2 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents lblSelectionPeriodeEtDates As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSelectionEcritures As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDetailTypeOperation As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDetailDebit As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDetailCredit As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDetailDateValeur As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDetailNumPiece As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDetailLibelleReference As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDetailCompte As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDetailDateOperation As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailReportTypeOpe As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailTypeOpe As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblNbEcriturePourTypeOpe As DevExpress.XtraReports.UI.XRLabel

End Class
