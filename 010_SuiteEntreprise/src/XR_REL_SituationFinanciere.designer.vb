Partial Class XR_REL_SituationFinanciere
    Inherits DevExpress.XtraReports.UI.XtraReport

#Region " Code généré par le Concepteur d'états "
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTitre = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.Text11 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.XrLabel10 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.GroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblListeBanques = New DevExpress.XtraReports.UI.XRLabel
        Me.lblColonne1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblColonne3 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblColonne2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblColonne4 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblColonne5 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblColonne6 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblColonne7 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel9 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel11 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReport = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailListeSocietes = New DevExpress.XtraReports.UI.DetailBand
        Me.XrTableDetail = New DevExpress.XtraReports.UI.XRTable
        Me.XrTableRowDetailSoldeValeur = New DevExpress.XtraReports.UI.XRTableRow
        Me.XrTableCellDetailSoldeValeur = New DevExpress.XtraReports.UI.XRTableCell
        Me.lblColonne1_ValueSoldeValeur = New DevExpress.XtraReports.UI.XRLabel
        Me.lblColonne2_ValueSoldeValeur = New DevExpress.XtraReports.UI.XRLabel
        Me.lblColonne3_ValueSoldeValeur = New DevExpress.XtraReports.UI.XRLabel
        Me.lblColonne4_ValueSoldeValeur = New DevExpress.XtraReports.UI.XRLabel
        Me.lblColonne5_ValueSoldeValeur = New DevExpress.XtraReports.UI.XRLabel
        Me.lblColonne6_ValueSoldeValeur = New DevExpress.XtraReports.UI.XRLabel
        Me.lblColonne7_ValueSoldeValeur = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDetailTypeValeur = New DevExpress.XtraReports.UI.XRLabel
        Me.XrTableRowDetailSoldeComptable = New DevExpress.XtraReports.UI.XRTableRow
        Me.XrTableCellDetailSoldeComptable = New DevExpress.XtraReports.UI.XRTableCell
        Me.lblColonne1_ValueSoldeComptable = New DevExpress.XtraReports.UI.XRLabel
        Me.lblColonne2_ValueSoldeComptable = New DevExpress.XtraReports.UI.XRLabel
        Me.lblColonne3_ValueSoldeComptable = New DevExpress.XtraReports.UI.XRLabel
        Me.lblColonne4_ValueSoldeComptable = New DevExpress.XtraReports.UI.XRLabel
        Me.lblColonne5_ValueSoldeComptable = New DevExpress.XtraReports.UI.XRLabel
        Me.lblColonne6_ValueSoldeComptable = New DevExpress.XtraReports.UI.XRLabel
        Me.lblColonne7_ValueSoldeComptable = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDetailTypeComptable = New DevExpress.XtraReports.UI.XRLabel
        Me.XrTableSociete = New DevExpress.XtraReports.UI.XRTable
        Me.XrTableRowSociete = New DevExpress.XtraReports.UI.XRTableRow
        Me.XrTableCellSociete = New DevExpress.XtraReports.UI.XRTableCell
        Me.lblSociete_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderBanque = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XrTableWhiteSpace = New DevExpress.XtraReports.UI.XRTable
        Me.XrTableRowWhiteSpace = New DevExpress.XtraReports.UI.XRTableRow
        Me.XrTableCellWhiteSpace = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrLabel8 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrTableBanque = New DevExpress.XtraReports.UI.XRTable
        Me.XrTableRowBanque = New DevExpress.XtraReports.UI.XRTableRow
        Me.XrTableCellBanque = New DevExpress.XtraReports.UI.XRTableCell
        Me.lblBanque_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupFooterTotal = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.XrTableTotal = New DevExpress.XtraReports.UI.XRTable
        Me.XrTableRowTotalSoldeValeur = New DevExpress.XtraReports.UI.XRTableRow
        Me.XrTableCellTotalSoldeValeur = New DevExpress.XtraReports.UI.XRTableCell
        Me.lblTotalColonne7_ValueSoldeValeur = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTotalColonne6_ValueSoldeValeur = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTotalColonne5_ValueSoldeValeur = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTotalColonne4_ValueSoldeValeur = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTotalColonne2_ValueSoldeValeur = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTotalColonne3_ValueSoldeValeur = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTotalColonne1_ValueSoldeValeur = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTotalTypeValeur = New DevExpress.XtraReports.UI.XRLabel
        Me.XrTableRowTotalSoldeComptable = New DevExpress.XtraReports.UI.XRTableRow
        Me.XrTableCellTotalSoldeComptable = New DevExpress.XtraReports.UI.XRTableCell
        Me.lblTotalColonne7_ValueSoldeComptable = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTotalColonne6_ValueSoldeComptable = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTotalColonne5_ValueSoldeComptable = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTotalColonne4_ValueSoldeComptable = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTotalColonne2_ValueSoldeComptable = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTotalColonne3_ValueSoldeComptable = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTotalColonne1_ValueSoldeComptable = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTotalTypeComptable = New DevExpress.XtraReports.UI.XRLabel
        Me.XrTableTotallbl = New DevExpress.XtraReports.UI.XRTable
        Me.XrTableRowTotal = New DevExpress.XtraReports.UI.XRTableRow
        Me.XrTableCellTotal = New DevExpress.XtraReports.UI.XRTableCell
        Me.lblTotal = New DevExpress.XtraReports.UI.XRLabel
        Me.XrCrossBandBox2 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandLineSeparateur = New DevExpress.XtraReports.UI.XRCrossBandLine
        Me.XrCrossBandLineSeparateurHeader = New DevExpress.XtraReports.UI.XRCrossBandLine
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand
        Me.lblConversion_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSoldeDeduit = New DevExpress.XtraReports.UI.XRLabel
        Me.XrTableTotalTotal = New DevExpress.XtraReports.UI.XRTable
        Me.XrTableRowTotalTotalSoldeValeur = New DevExpress.XtraReports.UI.XRTableRow
        Me.XrTableCellTotalTotalSoldeValeur = New DevExpress.XtraReports.UI.XRTableCell
        Me.lblTotalTotalColonne7_ValueSoldeValeur = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTotalTotalColonne6_ValueSoldeValeur = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTotalTotalColonne5_ValueSoldeValeur = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTotalTotalColonne4_ValueSoldeValeur = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTotalTotalColonne2_ValueSoldeValeur = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTotalTotalColonne3_ValueSoldeValeur = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTotalTotalColonne1_ValueSoldeValeur = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel19 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrTableRowTotalTotalSoldeComptable = New DevExpress.XtraReports.UI.XRTableRow
        Me.XrTableCellTotalTotalSoldeComptable = New DevExpress.XtraReports.UI.XRTableCell
        Me.lblTotalTotalColonne7_ValueSoldeComptable = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTotalTotalColonne6_ValueSoldeComptable = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTotalTotalColonne5_ValueSoldeComptable = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTotalTotalColonne4_ValueSoldeComptable = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTotalTotalColonne2_ValueSoldeComptable = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTotalTotalColonne3_ValueSoldeComptable = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTotalTotalColonne1_ValueSoldeComptable = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel27 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTotalTotal = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLine1 = New DevExpress.XtraReports.UI.XRLine
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel7 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrCrossBandBox3 = New DevExpress.XtraReports.UI.XRCrossBandBox
        CType(Me.XrTableDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTableSociete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTableWhiteSpace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTableBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTableTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTableTotallbl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTableTotalTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Height = 0
        Me.Detail.Name = "Detail"
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageInfo1, Me.lblDate, Me.lblTitre})
        Me.PageHeader.Height = 67
        Me.PageHeader.Name = "PageHeader"
        '
        'XrPageInfo1
        '
        Me.XrPageInfo1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.XrPageInfo1.Format = "Page {0} / {1}"
        Me.XrPageInfo1.Location = New System.Drawing.Point(767, 0)
        Me.XrPageInfo1.Name = "XrPageInfo1"
        Me.XrPageInfo1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrPageInfo1.Size = New System.Drawing.Size(333, 17)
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
        'lblTitre
        '
        Me.lblTitre.BackColor = System.Drawing.Color.LightGray
        Me.lblTitre.BorderColor = System.Drawing.Color.Black
        Me.lblTitre.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.lblTitre.CanGrow = False
        Me.lblTitre.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitre.ForeColor = System.Drawing.Color.Black
        Me.lblTitre.Location = New System.Drawing.Point(0, 25)
        Me.lblTitre.Name = "lblTitre"
        Me.lblTitre.Size = New System.Drawing.Size(1100, 25)
        Me.lblTitre.StylePriority.UseBackColor = False
        Me.lblTitre.StylePriority.UseBorders = False
        Me.lblTitre.StylePriority.UseTextAlignment = False
        Me.lblTitre.Text = "Votre situation financière EUR"
        Me.lblTitre.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text11})
        Me.PageFooter.Height = 27
        Me.PageFooter.Name = "PageFooter"
        '
        'Text11
        '
        Me.Text11.BackColor = System.Drawing.Color.Transparent
        Me.Text11.BorderColor = System.Drawing.Color.Black
        Me.Text11.CanGrow = False
        Me.Text11.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text11.ForeColor = System.Drawing.Color.Black
        Me.Text11.Location = New System.Drawing.Point(0, 8)
        Me.Text11.Name = "Text11"
        Me.Text11.Size = New System.Drawing.Size(1100, 10)
        Me.Text11.StylePriority.UseBackColor = False
        Me.Text11.Text = "TURBO Suite Entreprise v2"
        Me.Text11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'GroupFooter
        '
        Me.GroupFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel10})
        Me.GroupFooter.Height = 5
        Me.GroupFooter.Name = "GroupFooter"
        Me.GroupFooter.RepeatEveryPage = True
        '
        'XrLabel10
        '
        Me.XrLabel10.Borders = DevExpress.XtraPrinting.BorderSide.Right
        Me.XrLabel10.Font = New System.Drawing.Font("Times New Roman", 6.0!)
        Me.XrLabel10.Location = New System.Drawing.Point(275, 0)
        Me.XrLabel10.Name = "XrLabel10"
        Me.XrLabel10.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 4, 0, 100.0!)
        Me.XrLabel10.Size = New System.Drawing.Size(17, 4)
        Me.XrLabel10.StylePriority.UseBorders = False
        Me.XrLabel10.StylePriority.UseFont = False
        Me.XrLabel10.StylePriority.UsePadding = False
        Me.XrLabel10.StylePriority.UseTextAlignment = False
        Me.XrLabel10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox1.BorderColor = System.Drawing.Color.Black
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.GroupFooter
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 5)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.GroupHeader
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 42)
        Me.XrCrossBandBox1.Width = 1100
        '
        'GroupHeader
        '
        Me.GroupHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblListeBanques, Me.lblColonne1, Me.lblColonne3, Me.lblColonne2, Me.lblColonne4, Me.lblColonne5, Me.lblColonne6, Me.lblColonne7, Me.XrLabel9, Me.XrLabel11})
        Me.GroupHeader.Height = 51
        Me.GroupHeader.Name = "GroupHeader"
        Me.GroupHeader.RepeatEveryPage = True
        '
        'lblListeBanques
        '
        Me.lblListeBanques.BackColor = System.Drawing.Color.Transparent
        Me.lblListeBanques.BorderColor = System.Drawing.Color.Black
        Me.lblListeBanques.CanGrow = False
        Me.lblListeBanques.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblListeBanques.ForeColor = System.Drawing.Color.Black
        Me.lblListeBanques.Location = New System.Drawing.Point(8, 8)
        Me.lblListeBanques.Name = "lblListeBanques"
        Me.lblListeBanques.Size = New System.Drawing.Size(258, 17)
        Me.lblListeBanques.StylePriority.UseBackColor = False
        Me.lblListeBanques.Text = "Liste des sociétés"
        Me.lblListeBanques.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblColonne1
        '
        Me.lblColonne1.BackColor = System.Drawing.Color.Transparent
        Me.lblColonne1.BorderColor = System.Drawing.Color.Black
        Me.lblColonne1.CanGrow = False
        Me.lblColonne1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblColonne1.ForeColor = System.Drawing.Color.Black
        Me.lblColonne1.Location = New System.Drawing.Point(293, 8)
        Me.lblColonne1.Name = "lblColonne1"
        Me.lblColonne1.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 2, 0, 0, 100.0!)
        Me.lblColonne1.Size = New System.Drawing.Size(107, 17)
        Me.lblColonne1.StylePriority.UseBackColor = False
        Me.lblColonne1.StylePriority.UsePadding = False
        Me.lblColonne1.StylePriority.UseTextAlignment = False
        Me.lblColonne1.Text = "Colonne1"
        Me.lblColonne1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblColonne3
        '
        Me.lblColonne3.BackColor = System.Drawing.Color.Transparent
        Me.lblColonne3.BorderColor = System.Drawing.Color.Black
        Me.lblColonne3.CanGrow = False
        Me.lblColonne3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblColonne3.ForeColor = System.Drawing.Color.Black
        Me.lblColonne3.Location = New System.Drawing.Point(525, 8)
        Me.lblColonne3.Name = "lblColonne3"
        Me.lblColonne3.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 2, 0, 0, 100.0!)
        Me.lblColonne3.Size = New System.Drawing.Size(108, 17)
        Me.lblColonne3.StylePriority.UseBackColor = False
        Me.lblColonne3.StylePriority.UsePadding = False
        Me.lblColonne3.StylePriority.UseTextAlignment = False
        Me.lblColonne3.Text = "Colonne3"
        Me.lblColonne3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblColonne2
        '
        Me.lblColonne2.BackColor = System.Drawing.Color.Transparent
        Me.lblColonne2.BorderColor = System.Drawing.Color.Black
        Me.lblColonne2.CanGrow = False
        Me.lblColonne2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblColonne2.ForeColor = System.Drawing.Color.Black
        Me.lblColonne2.Location = New System.Drawing.Point(408, 8)
        Me.lblColonne2.Name = "lblColonne2"
        Me.lblColonne2.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 2, 0, 0, 100.0!)
        Me.lblColonne2.Size = New System.Drawing.Size(108, 17)
        Me.lblColonne2.StylePriority.UseBackColor = False
        Me.lblColonne2.StylePriority.UsePadding = False
        Me.lblColonne2.StylePriority.UseTextAlignment = False
        Me.lblColonne2.Text = "Colonne2"
        Me.lblColonne2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblColonne4
        '
        Me.lblColonne4.BackColor = System.Drawing.Color.Transparent
        Me.lblColonne4.BorderColor = System.Drawing.Color.Black
        Me.lblColonne4.CanGrow = False
        Me.lblColonne4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblColonne4.ForeColor = System.Drawing.Color.Black
        Me.lblColonne4.Location = New System.Drawing.Point(642, 8)
        Me.lblColonne4.Name = "lblColonne4"
        Me.lblColonne4.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 2, 0, 0, 100.0!)
        Me.lblColonne4.Size = New System.Drawing.Size(108, 17)
        Me.lblColonne4.StylePriority.UseBackColor = False
        Me.lblColonne4.StylePriority.UsePadding = False
        Me.lblColonne4.StylePriority.UseTextAlignment = False
        Me.lblColonne4.Text = "Colonne4"
        Me.lblColonne4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblColonne5
        '
        Me.lblColonne5.BackColor = System.Drawing.Color.Transparent
        Me.lblColonne5.BorderColor = System.Drawing.Color.Black
        Me.lblColonne5.CanGrow = False
        Me.lblColonne5.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblColonne5.ForeColor = System.Drawing.Color.Black
        Me.lblColonne5.Location = New System.Drawing.Point(758, 8)
        Me.lblColonne5.Name = "lblColonne5"
        Me.lblColonne5.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 2, 0, 0, 100.0!)
        Me.lblColonne5.Size = New System.Drawing.Size(108, 17)
        Me.lblColonne5.StylePriority.UseBackColor = False
        Me.lblColonne5.StylePriority.UsePadding = False
        Me.lblColonne5.StylePriority.UseTextAlignment = False
        Me.lblColonne5.Text = "Colonne5"
        Me.lblColonne5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblColonne6
        '
        Me.lblColonne6.BackColor = System.Drawing.Color.Transparent
        Me.lblColonne6.BorderColor = System.Drawing.Color.Black
        Me.lblColonne6.CanGrow = False
        Me.lblColonne6.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblColonne6.ForeColor = System.Drawing.Color.Black
        Me.lblColonne6.Location = New System.Drawing.Point(875, 8)
        Me.lblColonne6.Name = "lblColonne6"
        Me.lblColonne6.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 2, 0, 0, 100.0!)
        Me.lblColonne6.Size = New System.Drawing.Size(108, 17)
        Me.lblColonne6.StylePriority.UseBackColor = False
        Me.lblColonne6.StylePriority.UsePadding = False
        Me.lblColonne6.StylePriority.UseTextAlignment = False
        Me.lblColonne6.Text = "Colonne6"
        Me.lblColonne6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblColonne7
        '
        Me.lblColonne7.BackColor = System.Drawing.Color.Transparent
        Me.lblColonne7.BorderColor = System.Drawing.Color.Black
        Me.lblColonne7.CanGrow = False
        Me.lblColonne7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblColonne7.ForeColor = System.Drawing.Color.Black
        Me.lblColonne7.Location = New System.Drawing.Point(991, 8)
        Me.lblColonne7.Name = "lblColonne7"
        Me.lblColonne7.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 2, 0, 0, 100.0!)
        Me.lblColonne7.Size = New System.Drawing.Size(108, 17)
        Me.lblColonne7.StylePriority.UseBackColor = False
        Me.lblColonne7.StylePriority.UsePadding = False
        Me.lblColonne7.StylePriority.UseTextAlignment = False
        Me.lblColonne7.Text = "Colonne7"
        Me.lblColonne7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel9
        '
        Me.XrLabel9.Borders = DevExpress.XtraPrinting.BorderSide.Right
        Me.XrLabel9.Font = New System.Drawing.Font("Times New Roman", 6.0!)
        Me.XrLabel9.Location = New System.Drawing.Point(276, 1)
        Me.XrLabel9.Name = "XrLabel9"
        Me.XrLabel9.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 4, 0, 100.0!)
        Me.XrLabel9.Size = New System.Drawing.Size(17, 31)
        Me.XrLabel9.StylePriority.UseBorders = False
        Me.XrLabel9.StylePriority.UseFont = False
        Me.XrLabel9.StylePriority.UsePadding = False
        Me.XrLabel9.StylePriority.UseTextAlignment = False
        Me.XrLabel9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'XrLabel11
        '
        Me.XrLabel11.Borders = DevExpress.XtraPrinting.BorderSide.Right
        Me.XrLabel11.Font = New System.Drawing.Font("Times New Roman", 6.0!)
        Me.XrLabel11.Location = New System.Drawing.Point(275, 43)
        Me.XrLabel11.Name = "XrLabel11"
        Me.XrLabel11.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 4, 0, 100.0!)
        Me.XrLabel11.Size = New System.Drawing.Size(17, 8)
        Me.XrLabel11.StylePriority.UseBorders = False
        Me.XrLabel11.StylePriority.UseFont = False
        Me.XrLabel11.StylePriority.UsePadding = False
        Me.XrLabel11.StylePriority.UseTextAlignment = False
        Me.XrLabel11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'DetailReport
        '
        Me.DetailReport.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailListeSocietes, Me.GroupHeaderBanque, Me.GroupFooterTotal})
        Me.DetailReport.Level = 0
        Me.DetailReport.Name = "DetailReport"
        '
        'DetailListeSocietes
        '
        Me.DetailListeSocietes.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrTableDetail, Me.XrTableSociete})
        Me.DetailListeSocietes.Height = 42
        Me.DetailListeSocietes.KeepTogether = True
        Me.DetailListeSocietes.Name = "DetailListeSocietes"
        '
        'XrTableDetail
        '
        Me.XrTableDetail.Location = New System.Drawing.Point(275, 0)
        Me.XrTableDetail.Name = "XrTableDetail"
        Me.XrTableDetail.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRowDetailSoldeValeur, Me.XrTableRowDetailSoldeComptable})
        Me.XrTableDetail.Size = New System.Drawing.Size(824, 42)
        '
        'XrTableRowDetailSoldeValeur
        '
        Me.XrTableRowDetailSoldeValeur.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCellDetailSoldeValeur})
        Me.XrTableRowDetailSoldeValeur.Name = "XrTableRowDetailSoldeValeur"
        Me.XrTableRowDetailSoldeValeur.Weight = 1
        '
        'XrTableCellDetailSoldeValeur
        '
        Me.XrTableCellDetailSoldeValeur.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblColonne1_ValueSoldeValeur, Me.lblColonne2_ValueSoldeValeur, Me.lblColonne3_ValueSoldeValeur, Me.lblColonne4_ValueSoldeValeur, Me.lblColonne5_ValueSoldeValeur, Me.lblColonne6_ValueSoldeValeur, Me.lblColonne7_ValueSoldeValeur, Me.lblDetailTypeValeur})
        Me.XrTableCellDetailSoldeValeur.Name = "XrTableCellDetailSoldeValeur"
        Me.XrTableCellDetailSoldeValeur.Weight = 3
        '
        'lblColonne1_ValueSoldeValeur
        '
        Me.lblColonne1_ValueSoldeValeur.BackColor = System.Drawing.Color.Transparent
        Me.lblColonne1_ValueSoldeValeur.BorderColor = System.Drawing.Color.Black
        Me.lblColonne1_ValueSoldeValeur.CanGrow = False
        Me.lblColonne1_ValueSoldeValeur.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblColonne1_ValueSoldeValeur.ForeColor = System.Drawing.Color.Black
        Me.lblColonne1_ValueSoldeValeur.Location = New System.Drawing.Point(17, 0)
        Me.lblColonne1_ValueSoldeValeur.Name = "lblColonne1_ValueSoldeValeur"
        Me.lblColonne1_ValueSoldeValeur.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 2, 0, 0, 100.0!)
        Me.lblColonne1_ValueSoldeValeur.Size = New System.Drawing.Size(108, 17)
        Me.lblColonne1_ValueSoldeValeur.StylePriority.UseBackColor = False
        Me.lblColonne1_ValueSoldeValeur.StylePriority.UsePadding = False
        Me.lblColonne1_ValueSoldeValeur.StylePriority.UseTextAlignment = False
        Me.lblColonne1_ValueSoldeValeur.Text = "COLONNE 1"
        Me.lblColonne1_ValueSoldeValeur.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblColonne2_ValueSoldeValeur
        '
        Me.lblColonne2_ValueSoldeValeur.BackColor = System.Drawing.Color.Transparent
        Me.lblColonne2_ValueSoldeValeur.BorderColor = System.Drawing.Color.Black
        Me.lblColonne2_ValueSoldeValeur.CanGrow = False
        Me.lblColonne2_ValueSoldeValeur.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblColonne2_ValueSoldeValeur.ForeColor = System.Drawing.Color.Black
        Me.lblColonne2_ValueSoldeValeur.Location = New System.Drawing.Point(133, 0)
        Me.lblColonne2_ValueSoldeValeur.Name = "lblColonne2_ValueSoldeValeur"
        Me.lblColonne2_ValueSoldeValeur.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 2, 0, 0, 100.0!)
        Me.lblColonne2_ValueSoldeValeur.Size = New System.Drawing.Size(108, 17)
        Me.lblColonne2_ValueSoldeValeur.StylePriority.UseBackColor = False
        Me.lblColonne2_ValueSoldeValeur.StylePriority.UsePadding = False
        Me.lblColonne2_ValueSoldeValeur.StylePriority.UseTextAlignment = False
        Me.lblColonne2_ValueSoldeValeur.Text = "COLONNE 2"
        Me.lblColonne2_ValueSoldeValeur.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblColonne3_ValueSoldeValeur
        '
        Me.lblColonne3_ValueSoldeValeur.BackColor = System.Drawing.Color.Transparent
        Me.lblColonne3_ValueSoldeValeur.BorderColor = System.Drawing.Color.Black
        Me.lblColonne3_ValueSoldeValeur.CanGrow = False
        Me.lblColonne3_ValueSoldeValeur.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblColonne3_ValueSoldeValeur.ForeColor = System.Drawing.Color.Black
        Me.lblColonne3_ValueSoldeValeur.Location = New System.Drawing.Point(250, 0)
        Me.lblColonne3_ValueSoldeValeur.Name = "lblColonne3_ValueSoldeValeur"
        Me.lblColonne3_ValueSoldeValeur.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 2, 0, 0, 100.0!)
        Me.lblColonne3_ValueSoldeValeur.Size = New System.Drawing.Size(107, 17)
        Me.lblColonne3_ValueSoldeValeur.StylePriority.UseBackColor = False
        Me.lblColonne3_ValueSoldeValeur.StylePriority.UsePadding = False
        Me.lblColonne3_ValueSoldeValeur.StylePriority.UseTextAlignment = False
        Me.lblColonne3_ValueSoldeValeur.Text = "COLONNE 3"
        Me.lblColonne3_ValueSoldeValeur.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblColonne4_ValueSoldeValeur
        '
        Me.lblColonne4_ValueSoldeValeur.BackColor = System.Drawing.Color.Transparent
        Me.lblColonne4_ValueSoldeValeur.BorderColor = System.Drawing.Color.Black
        Me.lblColonne4_ValueSoldeValeur.CanGrow = False
        Me.lblColonne4_ValueSoldeValeur.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblColonne4_ValueSoldeValeur.ForeColor = System.Drawing.Color.Black
        Me.lblColonne4_ValueSoldeValeur.Location = New System.Drawing.Point(367, 0)
        Me.lblColonne4_ValueSoldeValeur.Name = "lblColonne4_ValueSoldeValeur"
        Me.lblColonne4_ValueSoldeValeur.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 2, 0, 0, 100.0!)
        Me.lblColonne4_ValueSoldeValeur.Size = New System.Drawing.Size(108, 17)
        Me.lblColonne4_ValueSoldeValeur.StylePriority.UseBackColor = False
        Me.lblColonne4_ValueSoldeValeur.StylePriority.UsePadding = False
        Me.lblColonne4_ValueSoldeValeur.StylePriority.UseTextAlignment = False
        Me.lblColonne4_ValueSoldeValeur.Text = "COLONNE 4"
        Me.lblColonne4_ValueSoldeValeur.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblColonne5_ValueSoldeValeur
        '
        Me.lblColonne5_ValueSoldeValeur.BackColor = System.Drawing.Color.Transparent
        Me.lblColonne5_ValueSoldeValeur.BorderColor = System.Drawing.Color.Black
        Me.lblColonne5_ValueSoldeValeur.CanGrow = False
        Me.lblColonne5_ValueSoldeValeur.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblColonne5_ValueSoldeValeur.ForeColor = System.Drawing.Color.Black
        Me.lblColonne5_ValueSoldeValeur.Location = New System.Drawing.Point(483, 0)
        Me.lblColonne5_ValueSoldeValeur.Name = "lblColonne5_ValueSoldeValeur"
        Me.lblColonne5_ValueSoldeValeur.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 2, 0, 0, 100.0!)
        Me.lblColonne5_ValueSoldeValeur.Size = New System.Drawing.Size(108, 17)
        Me.lblColonne5_ValueSoldeValeur.StylePriority.UseBackColor = False
        Me.lblColonne5_ValueSoldeValeur.StylePriority.UsePadding = False
        Me.lblColonne5_ValueSoldeValeur.StylePriority.UseTextAlignment = False
        Me.lblColonne5_ValueSoldeValeur.Text = "COLONNE 5"
        Me.lblColonne5_ValueSoldeValeur.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblColonne6_ValueSoldeValeur
        '
        Me.lblColonne6_ValueSoldeValeur.BackColor = System.Drawing.Color.Transparent
        Me.lblColonne6_ValueSoldeValeur.BorderColor = System.Drawing.Color.Black
        Me.lblColonne6_ValueSoldeValeur.CanGrow = False
        Me.lblColonne6_ValueSoldeValeur.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblColonne6_ValueSoldeValeur.ForeColor = System.Drawing.Color.Black
        Me.lblColonne6_ValueSoldeValeur.Location = New System.Drawing.Point(600, 0)
        Me.lblColonne6_ValueSoldeValeur.Name = "lblColonne6_ValueSoldeValeur"
        Me.lblColonne6_ValueSoldeValeur.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 2, 0, 0, 100.0!)
        Me.lblColonne6_ValueSoldeValeur.Size = New System.Drawing.Size(108, 17)
        Me.lblColonne6_ValueSoldeValeur.StylePriority.UseBackColor = False
        Me.lblColonne6_ValueSoldeValeur.StylePriority.UsePadding = False
        Me.lblColonne6_ValueSoldeValeur.StylePriority.UseTextAlignment = False
        Me.lblColonne6_ValueSoldeValeur.Text = "COLONNE 6"
        Me.lblColonne6_ValueSoldeValeur.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblColonne7_ValueSoldeValeur
        '
        Me.lblColonne7_ValueSoldeValeur.BackColor = System.Drawing.Color.Transparent
        Me.lblColonne7_ValueSoldeValeur.BorderColor = System.Drawing.Color.Black
        Me.lblColonne7_ValueSoldeValeur.CanGrow = False
        Me.lblColonne7_ValueSoldeValeur.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblColonne7_ValueSoldeValeur.ForeColor = System.Drawing.Color.Black
        Me.lblColonne7_ValueSoldeValeur.Location = New System.Drawing.Point(717, 0)
        Me.lblColonne7_ValueSoldeValeur.Name = "lblColonne7_ValueSoldeValeur"
        Me.lblColonne7_ValueSoldeValeur.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 2, 0, 0, 100.0!)
        Me.lblColonne7_ValueSoldeValeur.Size = New System.Drawing.Size(107, 17)
        Me.lblColonne7_ValueSoldeValeur.StylePriority.UseBackColor = False
        Me.lblColonne7_ValueSoldeValeur.StylePriority.UsePadding = False
        Me.lblColonne7_ValueSoldeValeur.StylePriority.UseTextAlignment = False
        Me.lblColonne7_ValueSoldeValeur.Text = "COLONNE 7"
        Me.lblColonne7_ValueSoldeValeur.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblDetailTypeValeur
        '
        Me.lblDetailTypeValeur.Borders = DevExpress.XtraPrinting.BorderSide.Right
        Me.lblDetailTypeValeur.Font = New System.Drawing.Font("Times New Roman", 6.0!)
        Me.lblDetailTypeValeur.Location = New System.Drawing.Point(0, 0)
        Me.lblDetailTypeValeur.Name = "lblDetailTypeValeur"
        Me.lblDetailTypeValeur.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 3, 0, 100.0!)
        Me.lblDetailTypeValeur.Size = New System.Drawing.Size(17, 21)
        Me.lblDetailTypeValeur.StylePriority.UseBorders = False
        Me.lblDetailTypeValeur.StylePriority.UseFont = False
        Me.lblDetailTypeValeur.StylePriority.UsePadding = False
        Me.lblDetailTypeValeur.StylePriority.UseTextAlignment = False
        Me.lblDetailTypeValeur.Text = "SVP"
        Me.lblDetailTypeValeur.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'XrTableRowDetailSoldeComptable
        '
        Me.XrTableRowDetailSoldeComptable.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCellDetailSoldeComptable})
        Me.XrTableRowDetailSoldeComptable.Name = "XrTableRowDetailSoldeComptable"
        Me.XrTableRowDetailSoldeComptable.Weight = 1
        '
        'XrTableCellDetailSoldeComptable
        '
        Me.XrTableCellDetailSoldeComptable.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblColonne1_ValueSoldeComptable, Me.lblColonne2_ValueSoldeComptable, Me.lblColonne3_ValueSoldeComptable, Me.lblColonne4_ValueSoldeComptable, Me.lblColonne5_ValueSoldeComptable, Me.lblColonne6_ValueSoldeComptable, Me.lblColonne7_ValueSoldeComptable, Me.lblDetailTypeComptable})
        Me.XrTableCellDetailSoldeComptable.Name = "XrTableCellDetailSoldeComptable"
        Me.XrTableCellDetailSoldeComptable.Text = "XrTableCell1"
        Me.XrTableCellDetailSoldeComptable.Weight = 3
        '
        'lblColonne1_ValueSoldeComptable
        '
        Me.lblColonne1_ValueSoldeComptable.BackColor = System.Drawing.Color.Transparent
        Me.lblColonne1_ValueSoldeComptable.BorderColor = System.Drawing.Color.Black
        Me.lblColonne1_ValueSoldeComptable.CanGrow = False
        Me.lblColonne1_ValueSoldeComptable.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblColonne1_ValueSoldeComptable.ForeColor = System.Drawing.Color.Black
        Me.lblColonne1_ValueSoldeComptable.Location = New System.Drawing.Point(17, 0)
        Me.lblColonne1_ValueSoldeComptable.Name = "lblColonne1_ValueSoldeComptable"
        Me.lblColonne1_ValueSoldeComptable.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 2, 0, 0, 100.0!)
        Me.lblColonne1_ValueSoldeComptable.Size = New System.Drawing.Size(108, 17)
        Me.lblColonne1_ValueSoldeComptable.StylePriority.UseBackColor = False
        Me.lblColonne1_ValueSoldeComptable.StylePriority.UsePadding = False
        Me.lblColonne1_ValueSoldeComptable.StylePriority.UseTextAlignment = False
        Me.lblColonne1_ValueSoldeComptable.Text = "COLONNE 1"
        Me.lblColonne1_ValueSoldeComptable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblColonne2_ValueSoldeComptable
        '
        Me.lblColonne2_ValueSoldeComptable.BackColor = System.Drawing.Color.Transparent
        Me.lblColonne2_ValueSoldeComptable.BorderColor = System.Drawing.Color.Black
        Me.lblColonne2_ValueSoldeComptable.CanGrow = False
        Me.lblColonne2_ValueSoldeComptable.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblColonne2_ValueSoldeComptable.ForeColor = System.Drawing.Color.Black
        Me.lblColonne2_ValueSoldeComptable.Location = New System.Drawing.Point(133, 0)
        Me.lblColonne2_ValueSoldeComptable.Name = "lblColonne2_ValueSoldeComptable"
        Me.lblColonne2_ValueSoldeComptable.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 2, 0, 0, 100.0!)
        Me.lblColonne2_ValueSoldeComptable.Size = New System.Drawing.Size(108, 17)
        Me.lblColonne2_ValueSoldeComptable.StylePriority.UseBackColor = False
        Me.lblColonne2_ValueSoldeComptable.StylePriority.UsePadding = False
        Me.lblColonne2_ValueSoldeComptable.StylePriority.UseTextAlignment = False
        Me.lblColonne2_ValueSoldeComptable.Text = "COLONNE 2"
        Me.lblColonne2_ValueSoldeComptable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblColonne3_ValueSoldeComptable
        '
        Me.lblColonne3_ValueSoldeComptable.BackColor = System.Drawing.Color.Transparent
        Me.lblColonne3_ValueSoldeComptable.BorderColor = System.Drawing.Color.Black
        Me.lblColonne3_ValueSoldeComptable.CanGrow = False
        Me.lblColonne3_ValueSoldeComptable.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblColonne3_ValueSoldeComptable.ForeColor = System.Drawing.Color.Black
        Me.lblColonne3_ValueSoldeComptable.Location = New System.Drawing.Point(250, 0)
        Me.lblColonne3_ValueSoldeComptable.Name = "lblColonne3_ValueSoldeComptable"
        Me.lblColonne3_ValueSoldeComptable.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 2, 0, 0, 100.0!)
        Me.lblColonne3_ValueSoldeComptable.Size = New System.Drawing.Size(107, 17)
        Me.lblColonne3_ValueSoldeComptable.StylePriority.UseBackColor = False
        Me.lblColonne3_ValueSoldeComptable.StylePriority.UsePadding = False
        Me.lblColonne3_ValueSoldeComptable.StylePriority.UseTextAlignment = False
        Me.lblColonne3_ValueSoldeComptable.Text = "COLONNE 3"
        Me.lblColonne3_ValueSoldeComptable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblColonne4_ValueSoldeComptable
        '
        Me.lblColonne4_ValueSoldeComptable.BackColor = System.Drawing.Color.Transparent
        Me.lblColonne4_ValueSoldeComptable.BorderColor = System.Drawing.Color.Black
        Me.lblColonne4_ValueSoldeComptable.CanGrow = False
        Me.lblColonne4_ValueSoldeComptable.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblColonne4_ValueSoldeComptable.ForeColor = System.Drawing.Color.Black
        Me.lblColonne4_ValueSoldeComptable.Location = New System.Drawing.Point(367, 0)
        Me.lblColonne4_ValueSoldeComptable.Name = "lblColonne4_ValueSoldeComptable"
        Me.lblColonne4_ValueSoldeComptable.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 2, 0, 0, 100.0!)
        Me.lblColonne4_ValueSoldeComptable.Size = New System.Drawing.Size(108, 17)
        Me.lblColonne4_ValueSoldeComptable.StylePriority.UseBackColor = False
        Me.lblColonne4_ValueSoldeComptable.StylePriority.UsePadding = False
        Me.lblColonne4_ValueSoldeComptable.StylePriority.UseTextAlignment = False
        Me.lblColonne4_ValueSoldeComptable.Text = "COLONNE 4"
        Me.lblColonne4_ValueSoldeComptable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblColonne5_ValueSoldeComptable
        '
        Me.lblColonne5_ValueSoldeComptable.BackColor = System.Drawing.Color.Transparent
        Me.lblColonne5_ValueSoldeComptable.BorderColor = System.Drawing.Color.Black
        Me.lblColonne5_ValueSoldeComptable.CanGrow = False
        Me.lblColonne5_ValueSoldeComptable.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblColonne5_ValueSoldeComptable.ForeColor = System.Drawing.Color.Black
        Me.lblColonne5_ValueSoldeComptable.Location = New System.Drawing.Point(483, 0)
        Me.lblColonne5_ValueSoldeComptable.Name = "lblColonne5_ValueSoldeComptable"
        Me.lblColonne5_ValueSoldeComptable.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 2, 0, 0, 100.0!)
        Me.lblColonne5_ValueSoldeComptable.Size = New System.Drawing.Size(108, 17)
        Me.lblColonne5_ValueSoldeComptable.StylePriority.UseBackColor = False
        Me.lblColonne5_ValueSoldeComptable.StylePriority.UsePadding = False
        Me.lblColonne5_ValueSoldeComptable.StylePriority.UseTextAlignment = False
        Me.lblColonne5_ValueSoldeComptable.Text = "COLONNE 5"
        Me.lblColonne5_ValueSoldeComptable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblColonne6_ValueSoldeComptable
        '
        Me.lblColonne6_ValueSoldeComptable.BackColor = System.Drawing.Color.Transparent
        Me.lblColonne6_ValueSoldeComptable.BorderColor = System.Drawing.Color.Black
        Me.lblColonne6_ValueSoldeComptable.CanGrow = False
        Me.lblColonne6_ValueSoldeComptable.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblColonne6_ValueSoldeComptable.ForeColor = System.Drawing.Color.Black
        Me.lblColonne6_ValueSoldeComptable.Location = New System.Drawing.Point(600, 0)
        Me.lblColonne6_ValueSoldeComptable.Name = "lblColonne6_ValueSoldeComptable"
        Me.lblColonne6_ValueSoldeComptable.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 2, 0, 0, 100.0!)
        Me.lblColonne6_ValueSoldeComptable.Size = New System.Drawing.Size(108, 17)
        Me.lblColonne6_ValueSoldeComptable.StylePriority.UseBackColor = False
        Me.lblColonne6_ValueSoldeComptable.StylePriority.UsePadding = False
        Me.lblColonne6_ValueSoldeComptable.StylePriority.UseTextAlignment = False
        Me.lblColonne6_ValueSoldeComptable.Text = "COLONNE 6"
        Me.lblColonne6_ValueSoldeComptable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblColonne7_ValueSoldeComptable
        '
        Me.lblColonne7_ValueSoldeComptable.BackColor = System.Drawing.Color.Transparent
        Me.lblColonne7_ValueSoldeComptable.BorderColor = System.Drawing.Color.Black
        Me.lblColonne7_ValueSoldeComptable.CanGrow = False
        Me.lblColonne7_ValueSoldeComptable.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblColonne7_ValueSoldeComptable.ForeColor = System.Drawing.Color.Black
        Me.lblColonne7_ValueSoldeComptable.Location = New System.Drawing.Point(717, 0)
        Me.lblColonne7_ValueSoldeComptable.Name = "lblColonne7_ValueSoldeComptable"
        Me.lblColonne7_ValueSoldeComptable.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 2, 0, 0, 100.0!)
        Me.lblColonne7_ValueSoldeComptable.Size = New System.Drawing.Size(107, 17)
        Me.lblColonne7_ValueSoldeComptable.StylePriority.UseBackColor = False
        Me.lblColonne7_ValueSoldeComptable.StylePriority.UsePadding = False
        Me.lblColonne7_ValueSoldeComptable.StylePriority.UseTextAlignment = False
        Me.lblColonne7_ValueSoldeComptable.Text = "COLONNE 7"
        Me.lblColonne7_ValueSoldeComptable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblDetailTypeComptable
        '
        Me.lblDetailTypeComptable.Borders = DevExpress.XtraPrinting.BorderSide.Right
        Me.lblDetailTypeComptable.Font = New System.Drawing.Font("Times New Roman", 6.0!)
        Me.lblDetailTypeComptable.Location = New System.Drawing.Point(0, 0)
        Me.lblDetailTypeComptable.Name = "lblDetailTypeComptable"
        Me.lblDetailTypeComptable.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 4, 0, 100.0!)
        Me.lblDetailTypeComptable.Size = New System.Drawing.Size(17, 21)
        Me.lblDetailTypeComptable.StylePriority.UseBorders = False
        Me.lblDetailTypeComptable.StylePriority.UseFont = False
        Me.lblDetailTypeComptable.StylePriority.UsePadding = False
        Me.lblDetailTypeComptable.StylePriority.UseTextAlignment = False
        Me.lblDetailTypeComptable.Text = "SCP"
        Me.lblDetailTypeComptable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'XrTableSociete
        '
        Me.XrTableSociete.Location = New System.Drawing.Point(1, 0)
        Me.XrTableSociete.Name = "XrTableSociete"
        Me.XrTableSociete.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRowSociete})
        Me.XrTableSociete.Size = New System.Drawing.Size(272, 21)
        '
        'XrTableRowSociete
        '
        Me.XrTableRowSociete.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCellSociete})
        Me.XrTableRowSociete.Name = "XrTableRowSociete"
        Me.XrTableRowSociete.Weight = 1
        '
        'XrTableCellSociete
        '
        Me.XrTableCellSociete.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblSociete_Value})
        Me.XrTableCellSociete.Name = "XrTableCellSociete"
        Me.XrTableCellSociete.Weight = 3
        '
        'lblSociete_Value
        '
        Me.lblSociete_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblSociete_Value.BorderColor = System.Drawing.Color.Black
        Me.lblSociete_Value.CanGrow = False
        Me.lblSociete_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblSociete_Value.ForeColor = System.Drawing.Color.Black
        Me.lblSociete_Value.Location = New System.Drawing.Point(7, 0)
        Me.lblSociete_Value.Name = "lblSociete_Value"
        Me.lblSociete_Value.Size = New System.Drawing.Size(258, 17)
        Me.lblSociete_Value.StylePriority.UseBackColor = False
        Me.lblSociete_Value.Text = "SOCIETE"
        Me.lblSociete_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderBanque
        '
        Me.GroupHeaderBanque.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrTableWhiteSpace, Me.XrTableBanque})
        Me.GroupHeaderBanque.Height = 18
        Me.GroupHeaderBanque.Name = "GroupHeaderBanque"
        '
        'XrTableWhiteSpace
        '
        Me.XrTableWhiteSpace.Location = New System.Drawing.Point(275, 0)
        Me.XrTableWhiteSpace.Name = "XrTableWhiteSpace"
        Me.XrTableWhiteSpace.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRowWhiteSpace})
        Me.XrTableWhiteSpace.Size = New System.Drawing.Size(824, 18)
        '
        'XrTableRowWhiteSpace
        '
        Me.XrTableRowWhiteSpace.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCellWhiteSpace})
        Me.XrTableRowWhiteSpace.Name = "XrTableRowWhiteSpace"
        Me.XrTableRowWhiteSpace.Weight = 1
        '
        'XrTableCellWhiteSpace
        '
        Me.XrTableCellWhiteSpace.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel8})
        Me.XrTableCellWhiteSpace.Name = "XrTableCellWhiteSpace"
        Me.XrTableCellWhiteSpace.Weight = 3
        '
        'XrLabel8
        '
        Me.XrLabel8.Borders = DevExpress.XtraPrinting.BorderSide.Right
        Me.XrLabel8.Font = New System.Drawing.Font("Times New Roman", 6.0!)
        Me.XrLabel8.Location = New System.Drawing.Point(0, 0)
        Me.XrLabel8.Name = "XrLabel8"
        Me.XrLabel8.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 4, 0, 100.0!)
        Me.XrLabel8.Size = New System.Drawing.Size(17, 18)
        Me.XrLabel8.StylePriority.UseBorders = False
        Me.XrLabel8.StylePriority.UseFont = False
        Me.XrLabel8.StylePriority.UsePadding = False
        Me.XrLabel8.StylePriority.UseTextAlignment = False
        Me.XrLabel8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'XrTableBanque
        '
        Me.XrTableBanque.Location = New System.Drawing.Point(1, 0)
        Me.XrTableBanque.Name = "XrTableBanque"
        Me.XrTableBanque.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRowBanque})
        Me.XrTableBanque.Size = New System.Drawing.Size(272, 18)
        '
        'XrTableRowBanque
        '
        Me.XrTableRowBanque.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCellBanque})
        Me.XrTableRowBanque.Name = "XrTableRowBanque"
        Me.XrTableRowBanque.Weight = 1
        '
        'XrTableCellBanque
        '
        Me.XrTableCellBanque.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblBanque_Value})
        Me.XrTableCellBanque.Name = "XrTableCellBanque"
        Me.XrTableCellBanque.Weight = 3
        '
        'lblBanque_Value
        '
        Me.lblBanque_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblBanque_Value.BorderColor = System.Drawing.Color.Black
        Me.lblBanque_Value.CanGrow = False
        Me.lblBanque_Value.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblBanque_Value.ForeColor = System.Drawing.Color.Black
        Me.lblBanque_Value.Location = New System.Drawing.Point(7, 0)
        Me.lblBanque_Value.Name = "lblBanque_Value"
        Me.lblBanque_Value.Size = New System.Drawing.Size(258, 17)
        Me.lblBanque_Value.StylePriority.UseBackColor = False
        Me.lblBanque_Value.StylePriority.UseFont = False
        Me.lblBanque_Value.Text = "BANQUE"
        Me.lblBanque_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupFooterTotal
        '
        Me.GroupFooterTotal.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrTableTotal, Me.XrTableTotallbl})
        Me.GroupFooterTotal.Height = 42
        Me.GroupFooterTotal.Name = "GroupFooterTotal"
        '
        'XrTableTotal
        '
        Me.XrTableTotal.Location = New System.Drawing.Point(275, 0)
        Me.XrTableTotal.Name = "XrTableTotal"
        Me.XrTableTotal.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRowTotalSoldeValeur, Me.XrTableRowTotalSoldeComptable})
        Me.XrTableTotal.Size = New System.Drawing.Size(824, 42)
        '
        'XrTableRowTotalSoldeValeur
        '
        Me.XrTableRowTotalSoldeValeur.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCellTotalSoldeValeur})
        Me.XrTableRowTotalSoldeValeur.Name = "XrTableRowTotalSoldeValeur"
        Me.XrTableRowTotalSoldeValeur.Weight = 1
        '
        'XrTableCellTotalSoldeValeur
        '
        Me.XrTableCellTotalSoldeValeur.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTotalColonne7_ValueSoldeValeur, Me.lblTotalColonne6_ValueSoldeValeur, Me.lblTotalColonne5_ValueSoldeValeur, Me.lblTotalColonne4_ValueSoldeValeur, Me.lblTotalColonne2_ValueSoldeValeur, Me.lblTotalColonne3_ValueSoldeValeur, Me.lblTotalColonne1_ValueSoldeValeur, Me.lblTotalTypeValeur})
        Me.XrTableCellTotalSoldeValeur.Name = "XrTableCellTotalSoldeValeur"
        Me.XrTableCellTotalSoldeValeur.Text = "XrTableCell1"
        Me.XrTableCellTotalSoldeValeur.Weight = 3
        '
        'lblTotalColonne7_ValueSoldeValeur
        '
        Me.lblTotalColonne7_ValueSoldeValeur.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalColonne7_ValueSoldeValeur.BorderColor = System.Drawing.Color.Black
        Me.lblTotalColonne7_ValueSoldeValeur.CanGrow = False
        Me.lblTotalColonne7_ValueSoldeValeur.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.lblTotalColonne7_ValueSoldeValeur.ForeColor = System.Drawing.Color.Black
        Me.lblTotalColonne7_ValueSoldeValeur.Location = New System.Drawing.Point(717, 0)
        Me.lblTotalColonne7_ValueSoldeValeur.Name = "lblTotalColonne7_ValueSoldeValeur"
        Me.lblTotalColonne7_ValueSoldeValeur.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 2, 0, 0, 100.0!)
        Me.lblTotalColonne7_ValueSoldeValeur.Size = New System.Drawing.Size(107, 17)
        Me.lblTotalColonne7_ValueSoldeValeur.StylePriority.UseBackColor = False
        Me.lblTotalColonne7_ValueSoldeValeur.StylePriority.UseFont = False
        Me.lblTotalColonne7_ValueSoldeValeur.StylePriority.UsePadding = False
        Me.lblTotalColonne7_ValueSoldeValeur.StylePriority.UseTextAlignment = False
        Me.lblTotalColonne7_ValueSoldeValeur.Text = "TOTAL COLONNE 7"
        Me.lblTotalColonne7_ValueSoldeValeur.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblTotalColonne6_ValueSoldeValeur
        '
        Me.lblTotalColonne6_ValueSoldeValeur.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalColonne6_ValueSoldeValeur.BorderColor = System.Drawing.Color.Black
        Me.lblTotalColonne6_ValueSoldeValeur.CanGrow = False
        Me.lblTotalColonne6_ValueSoldeValeur.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.lblTotalColonne6_ValueSoldeValeur.ForeColor = System.Drawing.Color.Black
        Me.lblTotalColonne6_ValueSoldeValeur.Location = New System.Drawing.Point(600, 0)
        Me.lblTotalColonne6_ValueSoldeValeur.Name = "lblTotalColonne6_ValueSoldeValeur"
        Me.lblTotalColonne6_ValueSoldeValeur.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 2, 0, 0, 100.0!)
        Me.lblTotalColonne6_ValueSoldeValeur.Size = New System.Drawing.Size(107, 17)
        Me.lblTotalColonne6_ValueSoldeValeur.StylePriority.UseBackColor = False
        Me.lblTotalColonne6_ValueSoldeValeur.StylePriority.UseFont = False
        Me.lblTotalColonne6_ValueSoldeValeur.StylePriority.UsePadding = False
        Me.lblTotalColonne6_ValueSoldeValeur.StylePriority.UseTextAlignment = False
        Me.lblTotalColonne6_ValueSoldeValeur.Text = "TOTAL COLONNE 6"
        Me.lblTotalColonne6_ValueSoldeValeur.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblTotalColonne5_ValueSoldeValeur
        '
        Me.lblTotalColonne5_ValueSoldeValeur.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalColonne5_ValueSoldeValeur.BorderColor = System.Drawing.Color.Black
        Me.lblTotalColonne5_ValueSoldeValeur.CanGrow = False
        Me.lblTotalColonne5_ValueSoldeValeur.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.lblTotalColonne5_ValueSoldeValeur.ForeColor = System.Drawing.Color.Black
        Me.lblTotalColonne5_ValueSoldeValeur.Location = New System.Drawing.Point(483, 0)
        Me.lblTotalColonne5_ValueSoldeValeur.Name = "lblTotalColonne5_ValueSoldeValeur"
        Me.lblTotalColonne5_ValueSoldeValeur.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 2, 0, 0, 100.0!)
        Me.lblTotalColonne5_ValueSoldeValeur.Size = New System.Drawing.Size(107, 17)
        Me.lblTotalColonne5_ValueSoldeValeur.StylePriority.UseBackColor = False
        Me.lblTotalColonne5_ValueSoldeValeur.StylePriority.UseFont = False
        Me.lblTotalColonne5_ValueSoldeValeur.StylePriority.UsePadding = False
        Me.lblTotalColonne5_ValueSoldeValeur.StylePriority.UseTextAlignment = False
        Me.lblTotalColonne5_ValueSoldeValeur.Text = "TOTAL COLONNE 5"
        Me.lblTotalColonne5_ValueSoldeValeur.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblTotalColonne4_ValueSoldeValeur
        '
        Me.lblTotalColonne4_ValueSoldeValeur.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalColonne4_ValueSoldeValeur.BorderColor = System.Drawing.Color.Black
        Me.lblTotalColonne4_ValueSoldeValeur.CanGrow = False
        Me.lblTotalColonne4_ValueSoldeValeur.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.lblTotalColonne4_ValueSoldeValeur.ForeColor = System.Drawing.Color.Black
        Me.lblTotalColonne4_ValueSoldeValeur.Location = New System.Drawing.Point(367, 0)
        Me.lblTotalColonne4_ValueSoldeValeur.Name = "lblTotalColonne4_ValueSoldeValeur"
        Me.lblTotalColonne4_ValueSoldeValeur.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 2, 0, 0, 100.0!)
        Me.lblTotalColonne4_ValueSoldeValeur.Size = New System.Drawing.Size(107, 17)
        Me.lblTotalColonne4_ValueSoldeValeur.StylePriority.UseBackColor = False
        Me.lblTotalColonne4_ValueSoldeValeur.StylePriority.UseFont = False
        Me.lblTotalColonne4_ValueSoldeValeur.StylePriority.UsePadding = False
        Me.lblTotalColonne4_ValueSoldeValeur.StylePriority.UseTextAlignment = False
        Me.lblTotalColonne4_ValueSoldeValeur.Text = "TOTAL COLONNE 4"
        Me.lblTotalColonne4_ValueSoldeValeur.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblTotalColonne2_ValueSoldeValeur
        '
        Me.lblTotalColonne2_ValueSoldeValeur.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalColonne2_ValueSoldeValeur.BorderColor = System.Drawing.Color.Black
        Me.lblTotalColonne2_ValueSoldeValeur.CanGrow = False
        Me.lblTotalColonne2_ValueSoldeValeur.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.lblTotalColonne2_ValueSoldeValeur.ForeColor = System.Drawing.Color.Black
        Me.lblTotalColonne2_ValueSoldeValeur.Location = New System.Drawing.Point(133, 0)
        Me.lblTotalColonne2_ValueSoldeValeur.Name = "lblTotalColonne2_ValueSoldeValeur"
        Me.lblTotalColonne2_ValueSoldeValeur.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 2, 0, 0, 100.0!)
        Me.lblTotalColonne2_ValueSoldeValeur.Size = New System.Drawing.Size(107, 17)
        Me.lblTotalColonne2_ValueSoldeValeur.StylePriority.UseBackColor = False
        Me.lblTotalColonne2_ValueSoldeValeur.StylePriority.UseFont = False
        Me.lblTotalColonne2_ValueSoldeValeur.StylePriority.UsePadding = False
        Me.lblTotalColonne2_ValueSoldeValeur.StylePriority.UseTextAlignment = False
        Me.lblTotalColonne2_ValueSoldeValeur.Text = "TOTAL COLONNE 2"
        Me.lblTotalColonne2_ValueSoldeValeur.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblTotalColonne3_ValueSoldeValeur
        '
        Me.lblTotalColonne3_ValueSoldeValeur.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalColonne3_ValueSoldeValeur.BorderColor = System.Drawing.Color.Black
        Me.lblTotalColonne3_ValueSoldeValeur.CanGrow = False
        Me.lblTotalColonne3_ValueSoldeValeur.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.lblTotalColonne3_ValueSoldeValeur.ForeColor = System.Drawing.Color.Black
        Me.lblTotalColonne3_ValueSoldeValeur.Location = New System.Drawing.Point(250, 0)
        Me.lblTotalColonne3_ValueSoldeValeur.Name = "lblTotalColonne3_ValueSoldeValeur"
        Me.lblTotalColonne3_ValueSoldeValeur.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 2, 0, 0, 100.0!)
        Me.lblTotalColonne3_ValueSoldeValeur.Size = New System.Drawing.Size(107, 17)
        Me.lblTotalColonne3_ValueSoldeValeur.StylePriority.UseBackColor = False
        Me.lblTotalColonne3_ValueSoldeValeur.StylePriority.UseFont = False
        Me.lblTotalColonne3_ValueSoldeValeur.StylePriority.UsePadding = False
        Me.lblTotalColonne3_ValueSoldeValeur.StylePriority.UseTextAlignment = False
        Me.lblTotalColonne3_ValueSoldeValeur.Text = "TOTAL COLONNE 3"
        Me.lblTotalColonne3_ValueSoldeValeur.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblTotalColonne1_ValueSoldeValeur
        '
        Me.lblTotalColonne1_ValueSoldeValeur.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalColonne1_ValueSoldeValeur.BorderColor = System.Drawing.Color.Black
        Me.lblTotalColonne1_ValueSoldeValeur.CanGrow = False
        Me.lblTotalColonne1_ValueSoldeValeur.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.lblTotalColonne1_ValueSoldeValeur.ForeColor = System.Drawing.Color.Black
        Me.lblTotalColonne1_ValueSoldeValeur.Location = New System.Drawing.Point(17, 0)
        Me.lblTotalColonne1_ValueSoldeValeur.Name = "lblTotalColonne1_ValueSoldeValeur"
        Me.lblTotalColonne1_ValueSoldeValeur.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 2, 0, 0, 100.0!)
        Me.lblTotalColonne1_ValueSoldeValeur.Size = New System.Drawing.Size(107, 17)
        Me.lblTotalColonne1_ValueSoldeValeur.StylePriority.UseBackColor = False
        Me.lblTotalColonne1_ValueSoldeValeur.StylePriority.UseFont = False
        Me.lblTotalColonne1_ValueSoldeValeur.StylePriority.UsePadding = False
        Me.lblTotalColonne1_ValueSoldeValeur.StylePriority.UseTextAlignment = False
        Me.lblTotalColonne1_ValueSoldeValeur.Text = "TOTAL COLONNE 1"
        Me.lblTotalColonne1_ValueSoldeValeur.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblTotalTypeValeur
        '
        Me.lblTotalTypeValeur.Borders = DevExpress.XtraPrinting.BorderSide.Right
        Me.lblTotalTypeValeur.Font = New System.Drawing.Font("Times New Roman", 6.0!)
        Me.lblTotalTypeValeur.Location = New System.Drawing.Point(0, 0)
        Me.lblTotalTypeValeur.Name = "lblTotalTypeValeur"
        Me.lblTotalTypeValeur.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 4, 0, 100.0!)
        Me.lblTotalTypeValeur.Size = New System.Drawing.Size(17, 21)
        Me.lblTotalTypeValeur.StylePriority.UseBorders = False
        Me.lblTotalTypeValeur.StylePriority.UseFont = False
        Me.lblTotalTypeValeur.StylePriority.UsePadding = False
        Me.lblTotalTypeValeur.StylePriority.UseTextAlignment = False
        Me.lblTotalTypeValeur.Text = "SVP"
        Me.lblTotalTypeValeur.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'XrTableRowTotalSoldeComptable
        '
        Me.XrTableRowTotalSoldeComptable.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCellTotalSoldeComptable})
        Me.XrTableRowTotalSoldeComptable.Name = "XrTableRowTotalSoldeComptable"
        Me.XrTableRowTotalSoldeComptable.Weight = 1
        '
        'XrTableCellTotalSoldeComptable
        '
        Me.XrTableCellTotalSoldeComptable.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTotalColonne7_ValueSoldeComptable, Me.lblTotalColonne6_ValueSoldeComptable, Me.lblTotalColonne5_ValueSoldeComptable, Me.lblTotalColonne4_ValueSoldeComptable, Me.lblTotalColonne2_ValueSoldeComptable, Me.lblTotalColonne3_ValueSoldeComptable, Me.lblTotalColonne1_ValueSoldeComptable, Me.lblTotalTypeComptable})
        Me.XrTableCellTotalSoldeComptable.Name = "XrTableCellTotalSoldeComptable"
        Me.XrTableCellTotalSoldeComptable.Text = "XrTableCell1"
        Me.XrTableCellTotalSoldeComptable.Weight = 3
        '
        'lblTotalColonne7_ValueSoldeComptable
        '
        Me.lblTotalColonne7_ValueSoldeComptable.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalColonne7_ValueSoldeComptable.BorderColor = System.Drawing.Color.Black
        Me.lblTotalColonne7_ValueSoldeComptable.CanGrow = False
        Me.lblTotalColonne7_ValueSoldeComptable.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.lblTotalColonne7_ValueSoldeComptable.ForeColor = System.Drawing.Color.Black
        Me.lblTotalColonne7_ValueSoldeComptable.Location = New System.Drawing.Point(717, 0)
        Me.lblTotalColonne7_ValueSoldeComptable.Name = "lblTotalColonne7_ValueSoldeComptable"
        Me.lblTotalColonne7_ValueSoldeComptable.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 2, 0, 0, 100.0!)
        Me.lblTotalColonne7_ValueSoldeComptable.Size = New System.Drawing.Size(107, 17)
        Me.lblTotalColonne7_ValueSoldeComptable.StylePriority.UseBackColor = False
        Me.lblTotalColonne7_ValueSoldeComptable.StylePriority.UseFont = False
        Me.lblTotalColonne7_ValueSoldeComptable.StylePriority.UsePadding = False
        Me.lblTotalColonne7_ValueSoldeComptable.StylePriority.UseTextAlignment = False
        Me.lblTotalColonne7_ValueSoldeComptable.Text = "TOTAL COLONNE 7"
        Me.lblTotalColonne7_ValueSoldeComptable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblTotalColonne6_ValueSoldeComptable
        '
        Me.lblTotalColonne6_ValueSoldeComptable.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalColonne6_ValueSoldeComptable.BorderColor = System.Drawing.Color.Black
        Me.lblTotalColonne6_ValueSoldeComptable.CanGrow = False
        Me.lblTotalColonne6_ValueSoldeComptable.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.lblTotalColonne6_ValueSoldeComptable.ForeColor = System.Drawing.Color.Black
        Me.lblTotalColonne6_ValueSoldeComptable.Location = New System.Drawing.Point(600, 0)
        Me.lblTotalColonne6_ValueSoldeComptable.Name = "lblTotalColonne6_ValueSoldeComptable"
        Me.lblTotalColonne6_ValueSoldeComptable.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 2, 0, 0, 100.0!)
        Me.lblTotalColonne6_ValueSoldeComptable.Size = New System.Drawing.Size(107, 17)
        Me.lblTotalColonne6_ValueSoldeComptable.StylePriority.UseBackColor = False
        Me.lblTotalColonne6_ValueSoldeComptable.StylePriority.UseFont = False
        Me.lblTotalColonne6_ValueSoldeComptable.StylePriority.UsePadding = False
        Me.lblTotalColonne6_ValueSoldeComptable.StylePriority.UseTextAlignment = False
        Me.lblTotalColonne6_ValueSoldeComptable.Text = "TOTAL COLONNE 6"
        Me.lblTotalColonne6_ValueSoldeComptable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblTotalColonne5_ValueSoldeComptable
        '
        Me.lblTotalColonne5_ValueSoldeComptable.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalColonne5_ValueSoldeComptable.BorderColor = System.Drawing.Color.Black
        Me.lblTotalColonne5_ValueSoldeComptable.CanGrow = False
        Me.lblTotalColonne5_ValueSoldeComptable.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.lblTotalColonne5_ValueSoldeComptable.ForeColor = System.Drawing.Color.Black
        Me.lblTotalColonne5_ValueSoldeComptable.Location = New System.Drawing.Point(483, 0)
        Me.lblTotalColonne5_ValueSoldeComptable.Name = "lblTotalColonne5_ValueSoldeComptable"
        Me.lblTotalColonne5_ValueSoldeComptable.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 2, 0, 0, 100.0!)
        Me.lblTotalColonne5_ValueSoldeComptable.Size = New System.Drawing.Size(107, 17)
        Me.lblTotalColonne5_ValueSoldeComptable.StylePriority.UseBackColor = False
        Me.lblTotalColonne5_ValueSoldeComptable.StylePriority.UseFont = False
        Me.lblTotalColonne5_ValueSoldeComptable.StylePriority.UsePadding = False
        Me.lblTotalColonne5_ValueSoldeComptable.StylePriority.UseTextAlignment = False
        Me.lblTotalColonne5_ValueSoldeComptable.Text = "TOTAL COLONNE 5"
        Me.lblTotalColonne5_ValueSoldeComptable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblTotalColonne4_ValueSoldeComptable
        '
        Me.lblTotalColonne4_ValueSoldeComptable.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalColonne4_ValueSoldeComptable.BorderColor = System.Drawing.Color.Black
        Me.lblTotalColonne4_ValueSoldeComptable.CanGrow = False
        Me.lblTotalColonne4_ValueSoldeComptable.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.lblTotalColonne4_ValueSoldeComptable.ForeColor = System.Drawing.Color.Black
        Me.lblTotalColonne4_ValueSoldeComptable.Location = New System.Drawing.Point(367, 0)
        Me.lblTotalColonne4_ValueSoldeComptable.Name = "lblTotalColonne4_ValueSoldeComptable"
        Me.lblTotalColonne4_ValueSoldeComptable.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 2, 0, 0, 100.0!)
        Me.lblTotalColonne4_ValueSoldeComptable.Size = New System.Drawing.Size(107, 17)
        Me.lblTotalColonne4_ValueSoldeComptable.StylePriority.UseBackColor = False
        Me.lblTotalColonne4_ValueSoldeComptable.StylePriority.UseFont = False
        Me.lblTotalColonne4_ValueSoldeComptable.StylePriority.UsePadding = False
        Me.lblTotalColonne4_ValueSoldeComptable.StylePriority.UseTextAlignment = False
        Me.lblTotalColonne4_ValueSoldeComptable.Text = "TOTAL COLONNE 4"
        Me.lblTotalColonne4_ValueSoldeComptable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblTotalColonne2_ValueSoldeComptable
        '
        Me.lblTotalColonne2_ValueSoldeComptable.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalColonne2_ValueSoldeComptable.BorderColor = System.Drawing.Color.Black
        Me.lblTotalColonne2_ValueSoldeComptable.CanGrow = False
        Me.lblTotalColonne2_ValueSoldeComptable.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.lblTotalColonne2_ValueSoldeComptable.ForeColor = System.Drawing.Color.Black
        Me.lblTotalColonne2_ValueSoldeComptable.Location = New System.Drawing.Point(133, 0)
        Me.lblTotalColonne2_ValueSoldeComptable.Name = "lblTotalColonne2_ValueSoldeComptable"
        Me.lblTotalColonne2_ValueSoldeComptable.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 2, 0, 0, 100.0!)
        Me.lblTotalColonne2_ValueSoldeComptable.Size = New System.Drawing.Size(107, 17)
        Me.lblTotalColonne2_ValueSoldeComptable.StylePriority.UseBackColor = False
        Me.lblTotalColonne2_ValueSoldeComptable.StylePriority.UseFont = False
        Me.lblTotalColonne2_ValueSoldeComptable.StylePriority.UsePadding = False
        Me.lblTotalColonne2_ValueSoldeComptable.StylePriority.UseTextAlignment = False
        Me.lblTotalColonne2_ValueSoldeComptable.Text = "TOTAL COLONNE 2"
        Me.lblTotalColonne2_ValueSoldeComptable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblTotalColonne3_ValueSoldeComptable
        '
        Me.lblTotalColonne3_ValueSoldeComptable.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalColonne3_ValueSoldeComptable.BorderColor = System.Drawing.Color.Black
        Me.lblTotalColonne3_ValueSoldeComptable.CanGrow = False
        Me.lblTotalColonne3_ValueSoldeComptable.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.lblTotalColonne3_ValueSoldeComptable.ForeColor = System.Drawing.Color.Black
        Me.lblTotalColonne3_ValueSoldeComptable.Location = New System.Drawing.Point(250, 0)
        Me.lblTotalColonne3_ValueSoldeComptable.Name = "lblTotalColonne3_ValueSoldeComptable"
        Me.lblTotalColonne3_ValueSoldeComptable.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 2, 0, 0, 100.0!)
        Me.lblTotalColonne3_ValueSoldeComptable.Size = New System.Drawing.Size(107, 17)
        Me.lblTotalColonne3_ValueSoldeComptable.StylePriority.UseBackColor = False
        Me.lblTotalColonne3_ValueSoldeComptable.StylePriority.UseFont = False
        Me.lblTotalColonne3_ValueSoldeComptable.StylePriority.UsePadding = False
        Me.lblTotalColonne3_ValueSoldeComptable.StylePriority.UseTextAlignment = False
        Me.lblTotalColonne3_ValueSoldeComptable.Text = "TOTAL COLONNE 3"
        Me.lblTotalColonne3_ValueSoldeComptable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblTotalColonne1_ValueSoldeComptable
        '
        Me.lblTotalColonne1_ValueSoldeComptable.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalColonne1_ValueSoldeComptable.BorderColor = System.Drawing.Color.Black
        Me.lblTotalColonne1_ValueSoldeComptable.CanGrow = False
        Me.lblTotalColonne1_ValueSoldeComptable.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.lblTotalColonne1_ValueSoldeComptable.ForeColor = System.Drawing.Color.Black
        Me.lblTotalColonne1_ValueSoldeComptable.Location = New System.Drawing.Point(17, 0)
        Me.lblTotalColonne1_ValueSoldeComptable.Name = "lblTotalColonne1_ValueSoldeComptable"
        Me.lblTotalColonne1_ValueSoldeComptable.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 2, 0, 0, 100.0!)
        Me.lblTotalColonne1_ValueSoldeComptable.Size = New System.Drawing.Size(107, 17)
        Me.lblTotalColonne1_ValueSoldeComptable.StylePriority.UseBackColor = False
        Me.lblTotalColonne1_ValueSoldeComptable.StylePriority.UseFont = False
        Me.lblTotalColonne1_ValueSoldeComptable.StylePriority.UsePadding = False
        Me.lblTotalColonne1_ValueSoldeComptable.StylePriority.UseTextAlignment = False
        Me.lblTotalColonne1_ValueSoldeComptable.Text = "TOTAL COLONNE 1"
        Me.lblTotalColonne1_ValueSoldeComptable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblTotalTypeComptable
        '
        Me.lblTotalTypeComptable.Borders = DevExpress.XtraPrinting.BorderSide.Right
        Me.lblTotalTypeComptable.Font = New System.Drawing.Font("Times New Roman", 6.0!)
        Me.lblTotalTypeComptable.Location = New System.Drawing.Point(0, 0)
        Me.lblTotalTypeComptable.Name = "lblTotalTypeComptable"
        Me.lblTotalTypeComptable.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 4, 0, 100.0!)
        Me.lblTotalTypeComptable.Size = New System.Drawing.Size(17, 21)
        Me.lblTotalTypeComptable.StylePriority.UseBorders = False
        Me.lblTotalTypeComptable.StylePriority.UseFont = False
        Me.lblTotalTypeComptable.StylePriority.UsePadding = False
        Me.lblTotalTypeComptable.StylePriority.UseTextAlignment = False
        Me.lblTotalTypeComptable.Text = "SCP"
        Me.lblTotalTypeComptable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'XrTableTotallbl
        '
        Me.XrTableTotallbl.Location = New System.Drawing.Point(1, 0)
        Me.XrTableTotallbl.Name = "XrTableTotallbl"
        Me.XrTableTotallbl.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRowTotal})
        Me.XrTableTotallbl.Size = New System.Drawing.Size(272, 21)
        '
        'XrTableRowTotal
        '
        Me.XrTableRowTotal.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCellTotal})
        Me.XrTableRowTotal.Name = "XrTableRowTotal"
        Me.XrTableRowTotal.Weight = 1
        '
        'XrTableCellTotal
        '
        Me.XrTableCellTotal.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTotal})
        Me.XrTableCellTotal.Name = "XrTableCellTotal"
        Me.XrTableCellTotal.Weight = 3
        '
        'lblTotal
        '
        Me.lblTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblTotal.BorderColor = System.Drawing.Color.Black
        Me.lblTotal.CanGrow = False
        Me.lblTotal.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.lblTotal.ForeColor = System.Drawing.Color.Black
        Me.lblTotal.Location = New System.Drawing.Point(7, 0)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(258, 17)
        Me.lblTotal.StylePriority.UseBackColor = False
        Me.lblTotal.StylePriority.UseFont = False
        Me.lblTotal.Text = "TOTAL :"
        Me.lblTotal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrCrossBandBox2
        '
        Me.XrCrossBandBox2.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox2.BorderColor = System.Drawing.Color.Black
        Me.XrCrossBandBox2.BorderWidth = 1
        Me.XrCrossBandBox2.EndBand = Me.GroupHeader
        Me.XrCrossBandBox2.EndPoint = New System.Drawing.Point(0, 34)
        Me.XrCrossBandBox2.Name = "XrCrossBandBox2"
        Me.XrCrossBandBox2.StartBand = Me.GroupHeader
        Me.XrCrossBandBox2.StartPoint = New System.Drawing.Point(0, 0)
        Me.XrCrossBandBox2.Width = 1100
        '
        'XrCrossBandLineSeparateur
        '
        Me.XrCrossBandLineSeparateur.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandLineSeparateur.EndBand = Me.GroupFooter
        Me.XrCrossBandLineSeparateur.EndPoint = New System.Drawing.Point(273, 4)
        Me.XrCrossBandLineSeparateur.Name = "XrCrossBandLineSeparateur"
        Me.XrCrossBandLineSeparateur.StartBand = Me.GroupHeader
        Me.XrCrossBandLineSeparateur.StartPoint = New System.Drawing.Point(273, 44)
        Me.XrCrossBandLineSeparateur.Width = 1
        '
        'XrCrossBandLineSeparateurHeader
        '
        Me.XrCrossBandLineSeparateurHeader.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandLineSeparateurHeader.EndBand = Me.GroupHeader
        Me.XrCrossBandLineSeparateurHeader.EndPoint = New System.Drawing.Point(275, 32)
        Me.XrCrossBandLineSeparateurHeader.Name = "XrCrossBandLineSeparateurHeader"
        Me.XrCrossBandLineSeparateurHeader.StartBand = Me.GroupHeader
        Me.XrCrossBandLineSeparateurHeader.StartPoint = New System.Drawing.Point(275, 1)
        Me.XrCrossBandLineSeparateurHeader.Width = 1
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblConversion_Value, Me.lblSoldeDeduit, Me.XrTableTotalTotal, Me.lblTotalTotal, Me.XrLine1})
        Me.ReportFooter.Height = 118
        Me.ReportFooter.KeepTogether = True
        Me.ReportFooter.Name = "ReportFooter"
        '
        'lblConversion_Value
        '
        Me.lblConversion_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblConversion_Value.BorderColor = System.Drawing.Color.Black
        Me.lblConversion_Value.CanGrow = False
        Me.lblConversion_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblConversion_Value.ForeColor = System.Drawing.Color.Black
        Me.lblConversion_Value.Location = New System.Drawing.Point(8, 100)
        Me.lblConversion_Value.Name = "lblConversion_Value"
        Me.lblConversion_Value.Size = New System.Drawing.Size(1083, 17)
        Me.lblConversion_Value.StylePriority.UseBackColor = False
        Me.lblConversion_Value.Text = "* Le solde de ce compte à été converti en euro"
        Me.lblConversion_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.lblConversion_Value.Visible = False
        '
        'lblSoldeDeduit
        '
        Me.lblSoldeDeduit.BackColor = System.Drawing.Color.Transparent
        Me.lblSoldeDeduit.BorderColor = System.Drawing.Color.Black
        Me.lblSoldeDeduit.CanGrow = False
        Me.lblSoldeDeduit.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblSoldeDeduit.ForeColor = System.Drawing.Color.Black
        Me.lblSoldeDeduit.Location = New System.Drawing.Point(8, 83)
        Me.lblSoldeDeduit.Name = "lblSoldeDeduit"
        Me.lblSoldeDeduit.Size = New System.Drawing.Size(1083, 16)
        Me.lblSoldeDeduit.StylePriority.UseBackColor = False
        Me.lblSoldeDeduit.Text = "Les soldes en italique sont extrapolés à partir des derniers soldes connus"
        Me.lblSoldeDeduit.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.lblSoldeDeduit.Visible = False
        '
        'XrTableTotalTotal
        '
        Me.XrTableTotalTotal.Location = New System.Drawing.Point(275, 17)
        Me.XrTableTotalTotal.Name = "XrTableTotalTotal"
        Me.XrTableTotalTotal.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRowTotalTotalSoldeValeur, Me.XrTableRowTotalTotalSoldeComptable})
        Me.XrTableTotalTotal.Size = New System.Drawing.Size(824, 42)
        '
        'XrTableRowTotalTotalSoldeValeur
        '
        Me.XrTableRowTotalTotalSoldeValeur.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCellTotalTotalSoldeValeur})
        Me.XrTableRowTotalTotalSoldeValeur.Name = "XrTableRowTotalTotalSoldeValeur"
        Me.XrTableRowTotalTotalSoldeValeur.Weight = 1
        '
        'XrTableCellTotalTotalSoldeValeur
        '
        Me.XrTableCellTotalTotalSoldeValeur.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTotalTotalColonne7_ValueSoldeValeur, Me.lblTotalTotalColonne6_ValueSoldeValeur, Me.lblTotalTotalColonne5_ValueSoldeValeur, Me.lblTotalTotalColonne4_ValueSoldeValeur, Me.lblTotalTotalColonne2_ValueSoldeValeur, Me.lblTotalTotalColonne3_ValueSoldeValeur, Me.lblTotalTotalColonne1_ValueSoldeValeur, Me.XrLabel19})
        Me.XrTableCellTotalTotalSoldeValeur.Name = "XrTableCellTotalTotalSoldeValeur"
        Me.XrTableCellTotalTotalSoldeValeur.Text = "XrTableCellTotalTotalSoldeValeur"
        Me.XrTableCellTotalTotalSoldeValeur.Weight = 3
        '
        'lblTotalTotalColonne7_ValueSoldeValeur
        '
        Me.lblTotalTotalColonne7_ValueSoldeValeur.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalTotalColonne7_ValueSoldeValeur.BorderColor = System.Drawing.Color.Black
        Me.lblTotalTotalColonne7_ValueSoldeValeur.CanGrow = False
        Me.lblTotalTotalColonne7_ValueSoldeValeur.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.lblTotalTotalColonne7_ValueSoldeValeur.ForeColor = System.Drawing.Color.Black
        Me.lblTotalTotalColonne7_ValueSoldeValeur.Location = New System.Drawing.Point(717, 0)
        Me.lblTotalTotalColonne7_ValueSoldeValeur.Name = "lblTotalTotalColonne7_ValueSoldeValeur"
        Me.lblTotalTotalColonne7_ValueSoldeValeur.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 2, 0, 0, 100.0!)
        Me.lblTotalTotalColonne7_ValueSoldeValeur.Size = New System.Drawing.Size(107, 17)
        Me.lblTotalTotalColonne7_ValueSoldeValeur.StylePriority.UseBackColor = False
        Me.lblTotalTotalColonne7_ValueSoldeValeur.StylePriority.UseFont = False
        Me.lblTotalTotalColonne7_ValueSoldeValeur.StylePriority.UsePadding = False
        Me.lblTotalTotalColonne7_ValueSoldeValeur.StylePriority.UseTextAlignment = False
        Me.lblTotalTotalColonne7_ValueSoldeValeur.Text = "TOTAL COLONNE 7"
        Me.lblTotalTotalColonne7_ValueSoldeValeur.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblTotalTotalColonne6_ValueSoldeValeur
        '
        Me.lblTotalTotalColonne6_ValueSoldeValeur.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalTotalColonne6_ValueSoldeValeur.BorderColor = System.Drawing.Color.Black
        Me.lblTotalTotalColonne6_ValueSoldeValeur.CanGrow = False
        Me.lblTotalTotalColonne6_ValueSoldeValeur.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.lblTotalTotalColonne6_ValueSoldeValeur.ForeColor = System.Drawing.Color.Black
        Me.lblTotalTotalColonne6_ValueSoldeValeur.Location = New System.Drawing.Point(600, 0)
        Me.lblTotalTotalColonne6_ValueSoldeValeur.Name = "lblTotalTotalColonne6_ValueSoldeValeur"
        Me.lblTotalTotalColonne6_ValueSoldeValeur.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 2, 0, 0, 100.0!)
        Me.lblTotalTotalColonne6_ValueSoldeValeur.Size = New System.Drawing.Size(107, 17)
        Me.lblTotalTotalColonne6_ValueSoldeValeur.StylePriority.UseBackColor = False
        Me.lblTotalTotalColonne6_ValueSoldeValeur.StylePriority.UseFont = False
        Me.lblTotalTotalColonne6_ValueSoldeValeur.StylePriority.UsePadding = False
        Me.lblTotalTotalColonne6_ValueSoldeValeur.StylePriority.UseTextAlignment = False
        Me.lblTotalTotalColonne6_ValueSoldeValeur.Text = "TOTAL COLONNE 6"
        Me.lblTotalTotalColonne6_ValueSoldeValeur.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblTotalTotalColonne5_ValueSoldeValeur
        '
        Me.lblTotalTotalColonne5_ValueSoldeValeur.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalTotalColonne5_ValueSoldeValeur.BorderColor = System.Drawing.Color.Black
        Me.lblTotalTotalColonne5_ValueSoldeValeur.CanGrow = False
        Me.lblTotalTotalColonne5_ValueSoldeValeur.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.lblTotalTotalColonne5_ValueSoldeValeur.ForeColor = System.Drawing.Color.Black
        Me.lblTotalTotalColonne5_ValueSoldeValeur.Location = New System.Drawing.Point(483, 0)
        Me.lblTotalTotalColonne5_ValueSoldeValeur.Name = "lblTotalTotalColonne5_ValueSoldeValeur"
        Me.lblTotalTotalColonne5_ValueSoldeValeur.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 2, 0, 0, 100.0!)
        Me.lblTotalTotalColonne5_ValueSoldeValeur.Size = New System.Drawing.Size(107, 17)
        Me.lblTotalTotalColonne5_ValueSoldeValeur.StylePriority.UseBackColor = False
        Me.lblTotalTotalColonne5_ValueSoldeValeur.StylePriority.UseFont = False
        Me.lblTotalTotalColonne5_ValueSoldeValeur.StylePriority.UsePadding = False
        Me.lblTotalTotalColonne5_ValueSoldeValeur.StylePriority.UseTextAlignment = False
        Me.lblTotalTotalColonne5_ValueSoldeValeur.Text = "TOTAL COLONNE 5"
        Me.lblTotalTotalColonne5_ValueSoldeValeur.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblTotalTotalColonne4_ValueSoldeValeur
        '
        Me.lblTotalTotalColonne4_ValueSoldeValeur.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalTotalColonne4_ValueSoldeValeur.BorderColor = System.Drawing.Color.Black
        Me.lblTotalTotalColonne4_ValueSoldeValeur.CanGrow = False
        Me.lblTotalTotalColonne4_ValueSoldeValeur.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.lblTotalTotalColonne4_ValueSoldeValeur.ForeColor = System.Drawing.Color.Black
        Me.lblTotalTotalColonne4_ValueSoldeValeur.Location = New System.Drawing.Point(367, 0)
        Me.lblTotalTotalColonne4_ValueSoldeValeur.Name = "lblTotalTotalColonne4_ValueSoldeValeur"
        Me.lblTotalTotalColonne4_ValueSoldeValeur.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 2, 0, 0, 100.0!)
        Me.lblTotalTotalColonne4_ValueSoldeValeur.Size = New System.Drawing.Size(107, 17)
        Me.lblTotalTotalColonne4_ValueSoldeValeur.StylePriority.UseBackColor = False
        Me.lblTotalTotalColonne4_ValueSoldeValeur.StylePriority.UseFont = False
        Me.lblTotalTotalColonne4_ValueSoldeValeur.StylePriority.UsePadding = False
        Me.lblTotalTotalColonne4_ValueSoldeValeur.StylePriority.UseTextAlignment = False
        Me.lblTotalTotalColonne4_ValueSoldeValeur.Text = "TOTAL COLONNE 4"
        Me.lblTotalTotalColonne4_ValueSoldeValeur.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblTotalTotalColonne2_ValueSoldeValeur
        '
        Me.lblTotalTotalColonne2_ValueSoldeValeur.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalTotalColonne2_ValueSoldeValeur.BorderColor = System.Drawing.Color.Black
        Me.lblTotalTotalColonne2_ValueSoldeValeur.CanGrow = False
        Me.lblTotalTotalColonne2_ValueSoldeValeur.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.lblTotalTotalColonne2_ValueSoldeValeur.ForeColor = System.Drawing.Color.Black
        Me.lblTotalTotalColonne2_ValueSoldeValeur.Location = New System.Drawing.Point(133, 0)
        Me.lblTotalTotalColonne2_ValueSoldeValeur.Name = "lblTotalTotalColonne2_ValueSoldeValeur"
        Me.lblTotalTotalColonne2_ValueSoldeValeur.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 2, 0, 0, 100.0!)
        Me.lblTotalTotalColonne2_ValueSoldeValeur.Size = New System.Drawing.Size(107, 17)
        Me.lblTotalTotalColonne2_ValueSoldeValeur.StylePriority.UseBackColor = False
        Me.lblTotalTotalColonne2_ValueSoldeValeur.StylePriority.UseFont = False
        Me.lblTotalTotalColonne2_ValueSoldeValeur.StylePriority.UsePadding = False
        Me.lblTotalTotalColonne2_ValueSoldeValeur.StylePriority.UseTextAlignment = False
        Me.lblTotalTotalColonne2_ValueSoldeValeur.Text = "TOTAL COLONNE 2"
        Me.lblTotalTotalColonne2_ValueSoldeValeur.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblTotalTotalColonne3_ValueSoldeValeur
        '
        Me.lblTotalTotalColonne3_ValueSoldeValeur.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalTotalColonne3_ValueSoldeValeur.BorderColor = System.Drawing.Color.Black
        Me.lblTotalTotalColonne3_ValueSoldeValeur.CanGrow = False
        Me.lblTotalTotalColonne3_ValueSoldeValeur.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.lblTotalTotalColonne3_ValueSoldeValeur.ForeColor = System.Drawing.Color.Black
        Me.lblTotalTotalColonne3_ValueSoldeValeur.Location = New System.Drawing.Point(250, 0)
        Me.lblTotalTotalColonne3_ValueSoldeValeur.Name = "lblTotalTotalColonne3_ValueSoldeValeur"
        Me.lblTotalTotalColonne3_ValueSoldeValeur.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 2, 0, 0, 100.0!)
        Me.lblTotalTotalColonne3_ValueSoldeValeur.Size = New System.Drawing.Size(107, 17)
        Me.lblTotalTotalColonne3_ValueSoldeValeur.StylePriority.UseBackColor = False
        Me.lblTotalTotalColonne3_ValueSoldeValeur.StylePriority.UseFont = False
        Me.lblTotalTotalColonne3_ValueSoldeValeur.StylePriority.UsePadding = False
        Me.lblTotalTotalColonne3_ValueSoldeValeur.StylePriority.UseTextAlignment = False
        Me.lblTotalTotalColonne3_ValueSoldeValeur.Text = "TOTAL COLONNE 3"
        Me.lblTotalTotalColonne3_ValueSoldeValeur.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblTotalTotalColonne1_ValueSoldeValeur
        '
        Me.lblTotalTotalColonne1_ValueSoldeValeur.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalTotalColonne1_ValueSoldeValeur.BorderColor = System.Drawing.Color.Black
        Me.lblTotalTotalColonne1_ValueSoldeValeur.CanGrow = False
        Me.lblTotalTotalColonne1_ValueSoldeValeur.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.lblTotalTotalColonne1_ValueSoldeValeur.ForeColor = System.Drawing.Color.Black
        Me.lblTotalTotalColonne1_ValueSoldeValeur.Location = New System.Drawing.Point(17, 0)
        Me.lblTotalTotalColonne1_ValueSoldeValeur.Name = "lblTotalTotalColonne1_ValueSoldeValeur"
        Me.lblTotalTotalColonne1_ValueSoldeValeur.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 2, 0, 0, 100.0!)
        Me.lblTotalTotalColonne1_ValueSoldeValeur.Size = New System.Drawing.Size(107, 17)
        Me.lblTotalTotalColonne1_ValueSoldeValeur.StylePriority.UseBackColor = False
        Me.lblTotalTotalColonne1_ValueSoldeValeur.StylePriority.UseFont = False
        Me.lblTotalTotalColonne1_ValueSoldeValeur.StylePriority.UsePadding = False
        Me.lblTotalTotalColonne1_ValueSoldeValeur.StylePriority.UseTextAlignment = False
        Me.lblTotalTotalColonne1_ValueSoldeValeur.Text = "TOTAL COLONNE 1"
        Me.lblTotalTotalColonne1_ValueSoldeValeur.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel19
        '
        Me.XrLabel19.Borders = DevExpress.XtraPrinting.BorderSide.Right
        Me.XrLabel19.Font = New System.Drawing.Font("Times New Roman", 6.0!)
        Me.XrLabel19.Location = New System.Drawing.Point(0, 0)
        Me.XrLabel19.Name = "XrLabel19"
        Me.XrLabel19.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 4, 0, 100.0!)
        Me.XrLabel19.Size = New System.Drawing.Size(17, 21)
        Me.XrLabel19.StylePriority.UseBorders = False
        Me.XrLabel19.StylePriority.UseFont = False
        Me.XrLabel19.StylePriority.UsePadding = False
        Me.XrLabel19.StylePriority.UseTextAlignment = False
        Me.XrLabel19.Text = "SVP"
        Me.XrLabel19.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'XrTableRowTotalTotalSoldeComptable
        '
        Me.XrTableRowTotalTotalSoldeComptable.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCellTotalTotalSoldeComptable})
        Me.XrTableRowTotalTotalSoldeComptable.Name = "XrTableRowTotalTotalSoldeComptable"
        Me.XrTableRowTotalTotalSoldeComptable.Weight = 1
        '
        'XrTableCellTotalTotalSoldeComptable
        '
        Me.XrTableCellTotalTotalSoldeComptable.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTotalTotalColonne7_ValueSoldeComptable, Me.lblTotalTotalColonne6_ValueSoldeComptable, Me.lblTotalTotalColonne5_ValueSoldeComptable, Me.lblTotalTotalColonne4_ValueSoldeComptable, Me.lblTotalTotalColonne2_ValueSoldeComptable, Me.lblTotalTotalColonne3_ValueSoldeComptable, Me.lblTotalTotalColonne1_ValueSoldeComptable, Me.XrLabel27})
        Me.XrTableCellTotalTotalSoldeComptable.Name = "XrTableCellTotalTotalSoldeComptable"
        Me.XrTableCellTotalTotalSoldeComptable.Text = "XrTableCell1"
        Me.XrTableCellTotalTotalSoldeComptable.Weight = 3
        '
        'lblTotalTotalColonne7_ValueSoldeComptable
        '
        Me.lblTotalTotalColonne7_ValueSoldeComptable.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalTotalColonne7_ValueSoldeComptable.BorderColor = System.Drawing.Color.Black
        Me.lblTotalTotalColonne7_ValueSoldeComptable.CanGrow = False
        Me.lblTotalTotalColonne7_ValueSoldeComptable.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.lblTotalTotalColonne7_ValueSoldeComptable.ForeColor = System.Drawing.Color.Black
        Me.lblTotalTotalColonne7_ValueSoldeComptable.Location = New System.Drawing.Point(717, 0)
        Me.lblTotalTotalColonne7_ValueSoldeComptable.Name = "lblTotalTotalColonne7_ValueSoldeComptable"
        Me.lblTotalTotalColonne7_ValueSoldeComptable.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 2, 0, 0, 100.0!)
        Me.lblTotalTotalColonne7_ValueSoldeComptable.Size = New System.Drawing.Size(107, 17)
        Me.lblTotalTotalColonne7_ValueSoldeComptable.StylePriority.UseBackColor = False
        Me.lblTotalTotalColonne7_ValueSoldeComptable.StylePriority.UseFont = False
        Me.lblTotalTotalColonne7_ValueSoldeComptable.StylePriority.UsePadding = False
        Me.lblTotalTotalColonne7_ValueSoldeComptable.StylePriority.UseTextAlignment = False
        Me.lblTotalTotalColonne7_ValueSoldeComptable.Text = "TOTAL COLONNE 7"
        Me.lblTotalTotalColonne7_ValueSoldeComptable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblTotalTotalColonne6_ValueSoldeComptable
        '
        Me.lblTotalTotalColonne6_ValueSoldeComptable.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalTotalColonne6_ValueSoldeComptable.BorderColor = System.Drawing.Color.Black
        Me.lblTotalTotalColonne6_ValueSoldeComptable.CanGrow = False
        Me.lblTotalTotalColonne6_ValueSoldeComptable.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.lblTotalTotalColonne6_ValueSoldeComptable.ForeColor = System.Drawing.Color.Black
        Me.lblTotalTotalColonne6_ValueSoldeComptable.Location = New System.Drawing.Point(600, 0)
        Me.lblTotalTotalColonne6_ValueSoldeComptable.Name = "lblTotalTotalColonne6_ValueSoldeComptable"
        Me.lblTotalTotalColonne6_ValueSoldeComptable.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 2, 0, 0, 100.0!)
        Me.lblTotalTotalColonne6_ValueSoldeComptable.Size = New System.Drawing.Size(107, 17)
        Me.lblTotalTotalColonne6_ValueSoldeComptable.StylePriority.UseBackColor = False
        Me.lblTotalTotalColonne6_ValueSoldeComptable.StylePriority.UseFont = False
        Me.lblTotalTotalColonne6_ValueSoldeComptable.StylePriority.UsePadding = False
        Me.lblTotalTotalColonne6_ValueSoldeComptable.StylePriority.UseTextAlignment = False
        Me.lblTotalTotalColonne6_ValueSoldeComptable.Text = "TOTAL COLONNE 6"
        Me.lblTotalTotalColonne6_ValueSoldeComptable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblTotalTotalColonne5_ValueSoldeComptable
        '
        Me.lblTotalTotalColonne5_ValueSoldeComptable.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalTotalColonne5_ValueSoldeComptable.BorderColor = System.Drawing.Color.Black
        Me.lblTotalTotalColonne5_ValueSoldeComptable.CanGrow = False
        Me.lblTotalTotalColonne5_ValueSoldeComptable.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.lblTotalTotalColonne5_ValueSoldeComptable.ForeColor = System.Drawing.Color.Black
        Me.lblTotalTotalColonne5_ValueSoldeComptable.Location = New System.Drawing.Point(483, 0)
        Me.lblTotalTotalColonne5_ValueSoldeComptable.Name = "lblTotalTotalColonne5_ValueSoldeComptable"
        Me.lblTotalTotalColonne5_ValueSoldeComptable.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 2, 0, 0, 100.0!)
        Me.lblTotalTotalColonne5_ValueSoldeComptable.Size = New System.Drawing.Size(107, 17)
        Me.lblTotalTotalColonne5_ValueSoldeComptable.StylePriority.UseBackColor = False
        Me.lblTotalTotalColonne5_ValueSoldeComptable.StylePriority.UseFont = False
        Me.lblTotalTotalColonne5_ValueSoldeComptable.StylePriority.UsePadding = False
        Me.lblTotalTotalColonne5_ValueSoldeComptable.StylePriority.UseTextAlignment = False
        Me.lblTotalTotalColonne5_ValueSoldeComptable.Text = "TOTAL COLONNE 5"
        Me.lblTotalTotalColonne5_ValueSoldeComptable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblTotalTotalColonne4_ValueSoldeComptable
        '
        Me.lblTotalTotalColonne4_ValueSoldeComptable.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalTotalColonne4_ValueSoldeComptable.BorderColor = System.Drawing.Color.Black
        Me.lblTotalTotalColonne4_ValueSoldeComptable.CanGrow = False
        Me.lblTotalTotalColonne4_ValueSoldeComptable.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.lblTotalTotalColonne4_ValueSoldeComptable.ForeColor = System.Drawing.Color.Black
        Me.lblTotalTotalColonne4_ValueSoldeComptable.Location = New System.Drawing.Point(367, 0)
        Me.lblTotalTotalColonne4_ValueSoldeComptable.Name = "lblTotalTotalColonne4_ValueSoldeComptable"
        Me.lblTotalTotalColonne4_ValueSoldeComptable.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 2, 0, 0, 100.0!)
        Me.lblTotalTotalColonne4_ValueSoldeComptable.Size = New System.Drawing.Size(107, 17)
        Me.lblTotalTotalColonne4_ValueSoldeComptable.StylePriority.UseBackColor = False
        Me.lblTotalTotalColonne4_ValueSoldeComptable.StylePriority.UseFont = False
        Me.lblTotalTotalColonne4_ValueSoldeComptable.StylePriority.UsePadding = False
        Me.lblTotalTotalColonne4_ValueSoldeComptable.StylePriority.UseTextAlignment = False
        Me.lblTotalTotalColonne4_ValueSoldeComptable.Text = "TOTAL COLONNE 4"
        Me.lblTotalTotalColonne4_ValueSoldeComptable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblTotalTotalColonne2_ValueSoldeComptable
        '
        Me.lblTotalTotalColonne2_ValueSoldeComptable.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalTotalColonne2_ValueSoldeComptable.BorderColor = System.Drawing.Color.Black
        Me.lblTotalTotalColonne2_ValueSoldeComptable.CanGrow = False
        Me.lblTotalTotalColonne2_ValueSoldeComptable.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.lblTotalTotalColonne2_ValueSoldeComptable.ForeColor = System.Drawing.Color.Black
        Me.lblTotalTotalColonne2_ValueSoldeComptable.Location = New System.Drawing.Point(133, 0)
        Me.lblTotalTotalColonne2_ValueSoldeComptable.Name = "lblTotalTotalColonne2_ValueSoldeComptable"
        Me.lblTotalTotalColonne2_ValueSoldeComptable.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 2, 0, 0, 100.0!)
        Me.lblTotalTotalColonne2_ValueSoldeComptable.Size = New System.Drawing.Size(107, 17)
        Me.lblTotalTotalColonne2_ValueSoldeComptable.StylePriority.UseBackColor = False
        Me.lblTotalTotalColonne2_ValueSoldeComptable.StylePriority.UseFont = False
        Me.lblTotalTotalColonne2_ValueSoldeComptable.StylePriority.UsePadding = False
        Me.lblTotalTotalColonne2_ValueSoldeComptable.StylePriority.UseTextAlignment = False
        Me.lblTotalTotalColonne2_ValueSoldeComptable.Text = "TOTAL COLONNE 2"
        Me.lblTotalTotalColonne2_ValueSoldeComptable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblTotalTotalColonne3_ValueSoldeComptable
        '
        Me.lblTotalTotalColonne3_ValueSoldeComptable.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalTotalColonne3_ValueSoldeComptable.BorderColor = System.Drawing.Color.Black
        Me.lblTotalTotalColonne3_ValueSoldeComptable.CanGrow = False
        Me.lblTotalTotalColonne3_ValueSoldeComptable.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.lblTotalTotalColonne3_ValueSoldeComptable.ForeColor = System.Drawing.Color.Black
        Me.lblTotalTotalColonne3_ValueSoldeComptable.Location = New System.Drawing.Point(250, 0)
        Me.lblTotalTotalColonne3_ValueSoldeComptable.Name = "lblTotalTotalColonne3_ValueSoldeComptable"
        Me.lblTotalTotalColonne3_ValueSoldeComptable.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 2, 0, 0, 100.0!)
        Me.lblTotalTotalColonne3_ValueSoldeComptable.Size = New System.Drawing.Size(107, 17)
        Me.lblTotalTotalColonne3_ValueSoldeComptable.StylePriority.UseBackColor = False
        Me.lblTotalTotalColonne3_ValueSoldeComptable.StylePriority.UseFont = False
        Me.lblTotalTotalColonne3_ValueSoldeComptable.StylePriority.UsePadding = False
        Me.lblTotalTotalColonne3_ValueSoldeComptable.StylePriority.UseTextAlignment = False
        Me.lblTotalTotalColonne3_ValueSoldeComptable.Text = "TOTAL COLONNE 3"
        Me.lblTotalTotalColonne3_ValueSoldeComptable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblTotalTotalColonne1_ValueSoldeComptable
        '
        Me.lblTotalTotalColonne1_ValueSoldeComptable.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalTotalColonne1_ValueSoldeComptable.BorderColor = System.Drawing.Color.Black
        Me.lblTotalTotalColonne1_ValueSoldeComptable.CanGrow = False
        Me.lblTotalTotalColonne1_ValueSoldeComptable.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.lblTotalTotalColonne1_ValueSoldeComptable.ForeColor = System.Drawing.Color.Black
        Me.lblTotalTotalColonne1_ValueSoldeComptable.Location = New System.Drawing.Point(17, 0)
        Me.lblTotalTotalColonne1_ValueSoldeComptable.Name = "lblTotalTotalColonne1_ValueSoldeComptable"
        Me.lblTotalTotalColonne1_ValueSoldeComptable.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 2, 0, 0, 100.0!)
        Me.lblTotalTotalColonne1_ValueSoldeComptable.Size = New System.Drawing.Size(107, 17)
        Me.lblTotalTotalColonne1_ValueSoldeComptable.StylePriority.UseBackColor = False
        Me.lblTotalTotalColonne1_ValueSoldeComptable.StylePriority.UseFont = False
        Me.lblTotalTotalColonne1_ValueSoldeComptable.StylePriority.UsePadding = False
        Me.lblTotalTotalColonne1_ValueSoldeComptable.StylePriority.UseTextAlignment = False
        Me.lblTotalTotalColonne1_ValueSoldeComptable.Text = "TOTAL COLONNE 1"
        Me.lblTotalTotalColonne1_ValueSoldeComptable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel27
        '
        Me.XrLabel27.Borders = DevExpress.XtraPrinting.BorderSide.Right
        Me.XrLabel27.Font = New System.Drawing.Font("Times New Roman", 6.0!)
        Me.XrLabel27.Location = New System.Drawing.Point(0, 0)
        Me.XrLabel27.Name = "XrLabel27"
        Me.XrLabel27.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 4, 0, 100.0!)
        Me.XrLabel27.Size = New System.Drawing.Size(17, 21)
        Me.XrLabel27.StylePriority.UseBorders = False
        Me.XrLabel27.StylePriority.UseFont = False
        Me.XrLabel27.StylePriority.UsePadding = False
        Me.XrLabel27.StylePriority.UseTextAlignment = False
        Me.XrLabel27.Text = "SCP"
        Me.XrLabel27.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'lblTotalTotal
        '
        Me.lblTotalTotal.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTotalTotal.Location = New System.Drawing.Point(158, 17)
        Me.lblTotalTotal.Name = "lblTotalTotal"
        Me.lblTotalTotal.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblTotalTotal.Size = New System.Drawing.Size(100, 42)
        Me.lblTotalTotal.StylePriority.UseFont = False
        Me.lblTotalTotal.StylePriority.UseTextAlignment = False
        Me.lblTotalTotal.Text = "Total :"
        Me.lblTotalTotal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLine1
        '
        Me.XrLine1.LineDirection = DevExpress.XtraReports.UI.LineDirection.BackSlant
        Me.XrLine1.Location = New System.Drawing.Point(273, 9)
        Me.XrLine1.Name = "XrLine1"
        Me.XrLine1.Size = New System.Drawing.Size(2, 56)
        '
        'XrLabel1
        '
        Me.XrLabel1.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel1.BorderColor = System.Drawing.Color.Black
        Me.XrLabel1.CanGrow = False
        Me.XrLabel1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel1.ForeColor = System.Drawing.Color.Black
        Me.XrLabel1.Location = New System.Drawing.Point(17, 0)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Size = New System.Drawing.Size(125, 17)
        Me.XrLabel1.StylePriority.UseBackColor = False
        Me.XrLabel1.Text = "COLONNE 1"
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel2
        '
        Me.XrLabel2.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel2.BorderColor = System.Drawing.Color.Black
        Me.XrLabel2.CanGrow = False
        Me.XrLabel2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel2.ForeColor = System.Drawing.Color.Black
        Me.XrLabel2.Location = New System.Drawing.Point(142, 0)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Size = New System.Drawing.Size(125, 17)
        Me.XrLabel2.StylePriority.UseBackColor = False
        Me.XrLabel2.Text = "COLONNE 2"
        Me.XrLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel3
        '
        Me.XrLabel3.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel3.BorderColor = System.Drawing.Color.Black
        Me.XrLabel3.CanGrow = False
        Me.XrLabel3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel3.ForeColor = System.Drawing.Color.Black
        Me.XrLabel3.Location = New System.Drawing.Point(275, 0)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Size = New System.Drawing.Size(125, 17)
        Me.XrLabel3.StylePriority.UseBackColor = False
        Me.XrLabel3.Text = "COLONNE 3"
        Me.XrLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel4
        '
        Me.XrLabel4.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel4.BorderColor = System.Drawing.Color.Black
        Me.XrLabel4.CanGrow = False
        Me.XrLabel4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel4.ForeColor = System.Drawing.Color.Black
        Me.XrLabel4.Location = New System.Drawing.Point(408, 0)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Size = New System.Drawing.Size(125, 17)
        Me.XrLabel4.StylePriority.UseBackColor = False
        Me.XrLabel4.Text = "COLONNE 4"
        Me.XrLabel4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel5
        '
        Me.XrLabel5.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel5.BorderColor = System.Drawing.Color.Black
        Me.XrLabel5.CanGrow = False
        Me.XrLabel5.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel5.ForeColor = System.Drawing.Color.Black
        Me.XrLabel5.Location = New System.Drawing.Point(542, 0)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.Size = New System.Drawing.Size(125, 17)
        Me.XrLabel5.StylePriority.UseBackColor = False
        Me.XrLabel5.Text = "COLONNE 5"
        Me.XrLabel5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel6
        '
        Me.XrLabel6.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel6.BorderColor = System.Drawing.Color.Black
        Me.XrLabel6.CanGrow = False
        Me.XrLabel6.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel6.ForeColor = System.Drawing.Color.Black
        Me.XrLabel6.Location = New System.Drawing.Point(675, 0)
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.Size = New System.Drawing.Size(125, 17)
        Me.XrLabel6.StylePriority.UseBackColor = False
        Me.XrLabel6.Text = "COLONNE 6"
        Me.XrLabel6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel7
        '
        Me.XrLabel7.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel7.BorderColor = System.Drawing.Color.Black
        Me.XrLabel7.CanGrow = False
        Me.XrLabel7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel7.ForeColor = System.Drawing.Color.Black
        Me.XrLabel7.Location = New System.Drawing.Point(808, 0)
        Me.XrLabel7.Name = "XrLabel7"
        Me.XrLabel7.Size = New System.Drawing.Size(125, 17)
        Me.XrLabel7.StylePriority.UseBackColor = False
        Me.XrLabel7.Text = "COLONNE 7"
        Me.XrLabel7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrCrossBandBox3
        '
        Me.XrCrossBandBox3.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox3.BorderWidth = 1
        Me.XrCrossBandBox3.EndBand = Me.ReportFooter
        Me.XrCrossBandBox3.EndPoint = New System.Drawing.Point(150, 68)
        Me.XrCrossBandBox3.Name = "XrCrossBandBox3"
        Me.XrCrossBandBox3.StartBand = Me.ReportFooter
        Me.XrCrossBandBox3.StartPoint = New System.Drawing.Point(150, 8)
        Me.XrCrossBandBox3.Width = 950
        '
        'XR_REL_SituationFinanciere
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.PageFooter, Me.GroupFooter, Me.GroupHeader, Me.DetailReport, Me.ReportFooter})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1, Me.XrCrossBandBox2, Me.XrCrossBandLineSeparateur, Me.XrCrossBandLineSeparateurHeader, Me.XrCrossBandBox3})
        Me.Landscape = True
        Me.Margins = New System.Drawing.Printing.Margins(35, 34, 80, 40)
        Me.PageHeight = 827
        Me.PageWidth = 1169
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me.XrTableDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTableSociete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTableWhiteSpace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTableBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTableTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTableTotallbl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTableTotalTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
#End Region
End Class
