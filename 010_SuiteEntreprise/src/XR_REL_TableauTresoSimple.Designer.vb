Partial Class XR_REL_TableauTresoSimple
    Inherits DevExpress.XtraReports.UI.XtraReport

    '
    'NOTE: The following procedure is required by the Designer
    'It can be modified using the Designer.  Do not modify it
    'using the code editor.
    '
    <System.Diagnostics.DebuggerStepThrough()> _
     Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.lblIntitule1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTYPE_SOLDE = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDATE1_IMP = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDATE2_IMP = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDATE3_IMP = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDATE4_IMP = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDATE5_IMP = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDATE6_IMP = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDATE7_IMP = New DevExpress.XtraReports.UI.XRLabel
        Me.lblIntitule2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblIntitule3 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblColonne1_ = New DevExpress.XtraReports.UI.XRLabel
        Me.lblColonne2_ = New DevExpress.XtraReports.UI.XRLabel
        Me.lblColonne3_ = New DevExpress.XtraReports.UI.XRLabel
        Me.lblColonne4_ = New DevExpress.XtraReports.UI.XRLabel
        Me.lblColonne5_ = New DevExpress.XtraReports.UI.XRLabel
        Me.lblColonne6_ = New DevExpress.XtraReports.UI.XRLabel
        Me.lblColonne7_ = New DevExpress.XtraReports.UI.XRLabel
        Me.lblConsoTotale = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTYPE_SOLDE_ = New DevExpress.XtraReports.UI.XRLabel
        Me.lblIntitule4 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDATE6_IMP_ = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDATE7_IMP_ = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDATE1_IMP_ = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDATE2_IMP_ = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDATE3_IMP_ = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDATE4_IMP_ = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDATE5_IMP_ = New DevExpress.XtraReports.UI.XRLabel
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.lblTitre = New DevExpress.XtraReports.UI.XRLabel
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.Text3 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblComptes_text = New DevExpress.XtraReports.UI.XRLabel
        Me.Text5 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBanque = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDevise = New DevExpress.XtraReports.UI.XRLabel
        Me.lblComptes = New DevExpress.XtraReports.UI.XRLabel
        Me.Text1 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNomSociete = New DevExpress.XtraReports.UI.XRLabel
        Me.Text35 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text34 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text33 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblColonne1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblColonne2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblColonne3 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblColonne4 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblColonne5 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblColonne6 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblColonne7 = New DevExpress.XtraReports.UI.XRLabel
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand
        Me.Text18 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCours = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderTitre = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderSelection = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XrControl6 = New DevExpress.XtraReports.UI.XRControl
        Me.XrControl7 = New DevExpress.XtraReports.UI.XRControl
        Me.GroupHeaderDebutDetails = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupFooterConsoTotal = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.DetailReportB = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail_ = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReport2 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailB = New DevExpress.XtraReports.UI.DetailBand
        Me.XrTable4 = New DevExpress.XtraReports.UI.XRTable
        Me.XrTableRow4 = New DevExpress.XtraReports.UI.XRTableRow
        Me.XrTableCell4 = New DevExpress.XtraReports.UI.XRTableCell
        Me.GroupHeaderConsoTotal = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XrControl2 = New DevExpress.XtraReports.UI.XRControl
        Me.GroupHeaderFinDetails = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XrControl1 = New DevExpress.XtraReports.UI.XRControl
        Me.GroupHeaderSautDePage = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XrPageBreak2 = New DevExpress.XtraReports.UI.XRPageBreak
        Me.DetailReportA = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailA = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReport3 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail1 = New DevExpress.XtraReports.UI.DetailBand
        Me.XrTable3 = New DevExpress.XtraReports.UI.XRTable
        Me.XrTableRow3 = New DevExpress.XtraReports.UI.XRTableRow
        Me.XrTableCell3 = New DevExpress.XtraReports.UI.XRTableCell
        Me.DetailReport5 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail2 = New DevExpress.XtraReports.UI.DetailBand
        Me.XrTable1 = New DevExpress.XtraReports.UI.XRTable
        Me.XrTableRow1 = New DevExpress.XtraReports.UI.XRTableRow
        Me.XrTableCell1 = New DevExpress.XtraReports.UI.XRTableCell
        Me.DetailReport9 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail3 = New DevExpress.XtraReports.UI.DetailBand
        Me.XrTable2 = New DevExpress.XtraReports.UI.XRTable
        Me.XrTableRow2 = New DevExpress.XtraReports.UI.XRTableRow
        Me.XrTableCell2 = New DevExpress.XtraReports.UI.XRTableCell
        Me.DetailReport = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailSautDePage = New DevExpress.XtraReports.UI.DetailBand
        Me.XrPageBreak1 = New DevExpress.XtraReports.UI.XRPageBreak
        Me.DetailReportIntervalEntreDeuxGroupes = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailIntervalEntreDeuxGroupes = New DevExpress.XtraReports.UI.DetailBand
        Me.XrControl10 = New DevExpress.XtraReports.UI.XRControl
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox2 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel
        CType(Me.XrTable4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTable3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTable1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTable2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.BackColor = System.Drawing.Color.Transparent
        Me.Detail.Height = 0
        Me.Detail.Name = "Detail"
        Me.Detail.StylePriority.UseBackColor = False
        '
        'lblIntitule1
        '
        Me.lblIntitule1.BackColor = System.Drawing.Color.Transparent
        Me.lblIntitule1.BorderColor = System.Drawing.Color.Black
        Me.lblIntitule1.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblIntitule1.CanGrow = False
        Me.lblIntitule1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblIntitule1.ForeColor = System.Drawing.Color.Black
        Me.lblIntitule1.Location = New System.Drawing.Point(2, 2)
        Me.lblIntitule1.Name = "lblIntitule1"
        Me.lblIntitule1.Size = New System.Drawing.Size(206, 12)
        Me.lblIntitule1.StylePriority.UseBackColor = False
        Me.lblIntitule1.StylePriority.UseBorders = False
        Me.lblIntitule1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblTYPE_SOLDE
        '
        Me.lblTYPE_SOLDE.BackColor = System.Drawing.Color.Transparent
        Me.lblTYPE_SOLDE.BorderColor = System.Drawing.Color.Black
        Me.lblTYPE_SOLDE.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblTYPE_SOLDE.CanGrow = False
        Me.lblTYPE_SOLDE.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblTYPE_SOLDE.ForeColor = System.Drawing.Color.Black
        Me.lblTYPE_SOLDE.Location = New System.Drawing.Point(208, 2)
        Me.lblTYPE_SOLDE.Name = "lblTYPE_SOLDE"
        Me.lblTYPE_SOLDE.Size = New System.Drawing.Size(42, 13)
        Me.lblTYPE_SOLDE.StylePriority.UseBackColor = False
        Me.lblTYPE_SOLDE.StylePriority.UseBorders = False
        Me.lblTYPE_SOLDE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDATE1_IMP
        '
        Me.lblDATE1_IMP.BackColor = System.Drawing.Color.Transparent
        Me.lblDATE1_IMP.BorderColor = System.Drawing.Color.Black
        Me.lblDATE1_IMP.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblDATE1_IMP.CanGrow = False
        Me.lblDATE1_IMP.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDATE1_IMP.ForeColor = System.Drawing.Color.Black
        Me.lblDATE1_IMP.Location = New System.Drawing.Point(250, 2)
        Me.lblDATE1_IMP.Name = "lblDATE1_IMP"
        Me.lblDATE1_IMP.Size = New System.Drawing.Size(108, 13)
        Me.lblDATE1_IMP.StylePriority.UseBackColor = False
        Me.lblDATE1_IMP.StylePriority.UseBorders = False
        Me.lblDATE1_IMP.StylePriority.UseTextAlignment = False
        Me.lblDATE1_IMP.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblDATE2_IMP
        '
        Me.lblDATE2_IMP.BackColor = System.Drawing.Color.Transparent
        Me.lblDATE2_IMP.BorderColor = System.Drawing.Color.Black
        Me.lblDATE2_IMP.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblDATE2_IMP.CanGrow = False
        Me.lblDATE2_IMP.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDATE2_IMP.ForeColor = System.Drawing.Color.Black
        Me.lblDATE2_IMP.Location = New System.Drawing.Point(358, 2)
        Me.lblDATE2_IMP.Name = "lblDATE2_IMP"
        Me.lblDATE2_IMP.Size = New System.Drawing.Size(108, 13)
        Me.lblDATE2_IMP.StylePriority.UseBackColor = False
        Me.lblDATE2_IMP.StylePriority.UseBorders = False
        Me.lblDATE2_IMP.StylePriority.UseTextAlignment = False
        Me.lblDATE2_IMP.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblDATE3_IMP
        '
        Me.lblDATE3_IMP.BackColor = System.Drawing.Color.Transparent
        Me.lblDATE3_IMP.BorderColor = System.Drawing.Color.Black
        Me.lblDATE3_IMP.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblDATE3_IMP.CanGrow = False
        Me.lblDATE3_IMP.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDATE3_IMP.ForeColor = System.Drawing.Color.Black
        Me.lblDATE3_IMP.Location = New System.Drawing.Point(467, 2)
        Me.lblDATE3_IMP.Name = "lblDATE3_IMP"
        Me.lblDATE3_IMP.Size = New System.Drawing.Size(108, 13)
        Me.lblDATE3_IMP.StylePriority.UseBackColor = False
        Me.lblDATE3_IMP.StylePriority.UseBorders = False
        Me.lblDATE3_IMP.StylePriority.UseTextAlignment = False
        Me.lblDATE3_IMP.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblDATE4_IMP
        '
        Me.lblDATE4_IMP.BackColor = System.Drawing.Color.Transparent
        Me.lblDATE4_IMP.BorderColor = System.Drawing.Color.Black
        Me.lblDATE4_IMP.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblDATE4_IMP.CanGrow = False
        Me.lblDATE4_IMP.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDATE4_IMP.ForeColor = System.Drawing.Color.Black
        Me.lblDATE4_IMP.Location = New System.Drawing.Point(575, 2)
        Me.lblDATE4_IMP.Name = "lblDATE4_IMP"
        Me.lblDATE4_IMP.Size = New System.Drawing.Size(108, 13)
        Me.lblDATE4_IMP.StylePriority.UseBackColor = False
        Me.lblDATE4_IMP.StylePriority.UseBorders = False
        Me.lblDATE4_IMP.StylePriority.UseTextAlignment = False
        Me.lblDATE4_IMP.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblDATE5_IMP
        '
        Me.lblDATE5_IMP.BackColor = System.Drawing.Color.Transparent
        Me.lblDATE5_IMP.BorderColor = System.Drawing.Color.Black
        Me.lblDATE5_IMP.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblDATE5_IMP.CanGrow = False
        Me.lblDATE5_IMP.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDATE5_IMP.ForeColor = System.Drawing.Color.Black
        Me.lblDATE5_IMP.Location = New System.Drawing.Point(683, 2)
        Me.lblDATE5_IMP.Name = "lblDATE5_IMP"
        Me.lblDATE5_IMP.Size = New System.Drawing.Size(108, 13)
        Me.lblDATE5_IMP.StylePriority.UseBackColor = False
        Me.lblDATE5_IMP.StylePriority.UseBorders = False
        Me.lblDATE5_IMP.StylePriority.UseTextAlignment = False
        Me.lblDATE5_IMP.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblDATE6_IMP
        '
        Me.lblDATE6_IMP.BackColor = System.Drawing.Color.Transparent
        Me.lblDATE6_IMP.BorderColor = System.Drawing.Color.Black
        Me.lblDATE6_IMP.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblDATE6_IMP.CanGrow = False
        Me.lblDATE6_IMP.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDATE6_IMP.ForeColor = System.Drawing.Color.Black
        Me.lblDATE6_IMP.Location = New System.Drawing.Point(792, 2)
        Me.lblDATE6_IMP.Name = "lblDATE6_IMP"
        Me.lblDATE6_IMP.Size = New System.Drawing.Size(108, 13)
        Me.lblDATE6_IMP.StylePriority.UseBackColor = False
        Me.lblDATE6_IMP.StylePriority.UseBorders = False
        Me.lblDATE6_IMP.StylePriority.UseTextAlignment = False
        Me.lblDATE6_IMP.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblDATE7_IMP
        '
        Me.lblDATE7_IMP.BackColor = System.Drawing.Color.Transparent
        Me.lblDATE7_IMP.BorderColor = System.Drawing.Color.Black
        Me.lblDATE7_IMP.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblDATE7_IMP.CanGrow = False
        Me.lblDATE7_IMP.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDATE7_IMP.ForeColor = System.Drawing.Color.Black
        Me.lblDATE7_IMP.Location = New System.Drawing.Point(900, 2)
        Me.lblDATE7_IMP.Name = "lblDATE7_IMP"
        Me.lblDATE7_IMP.Size = New System.Drawing.Size(106, 13)
        Me.lblDATE7_IMP.StylePriority.UseBackColor = False
        Me.lblDATE7_IMP.StylePriority.UseBorders = False
        Me.lblDATE7_IMP.StylePriority.UseTextAlignment = False
        Me.lblDATE7_IMP.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblIntitule2
        '
        Me.lblIntitule2.BackColor = System.Drawing.Color.Transparent
        Me.lblIntitule2.BorderColor = System.Drawing.Color.Black
        Me.lblIntitule2.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblIntitule2.CanGrow = False
        Me.lblIntitule2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblIntitule2.ForeColor = System.Drawing.Color.Black
        Me.lblIntitule2.Location = New System.Drawing.Point(2, 1)
        Me.lblIntitule2.Name = "lblIntitule2"
        Me.lblIntitule2.Size = New System.Drawing.Size(206, 12)
        Me.lblIntitule2.StylePriority.UseBackColor = False
        Me.lblIntitule2.StylePriority.UseBorders = False
        Me.lblIntitule2.Text = "lblIntitule2"
        Me.lblIntitule2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblIntitule3
        '
        Me.lblIntitule3.BackColor = System.Drawing.Color.Transparent
        Me.lblIntitule3.BorderColor = System.Drawing.Color.Black
        Me.lblIntitule3.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblIntitule3.CanGrow = False
        Me.lblIntitule3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblIntitule3.ForeColor = System.Drawing.Color.Black
        Me.lblIntitule3.Location = New System.Drawing.Point(2, 1)
        Me.lblIntitule3.Name = "lblIntitule3"
        Me.lblIntitule3.Size = New System.Drawing.Size(206, 13)
        Me.lblIntitule3.StylePriority.UseBackColor = False
        Me.lblIntitule3.StylePriority.UseBorders = False
        Me.lblIntitule3.Text = "lblIntitule3"
        Me.lblIntitule3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblColonne1_
        '
        Me.lblColonne1_.BackColor = System.Drawing.Color.Transparent
        Me.lblColonne1_.BorderColor = System.Drawing.Color.Black
        Me.lblColonne1_.CanGrow = False
        Me.lblColonne1_.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblColonne1_.ForeColor = System.Drawing.Color.Black
        Me.lblColonne1_.Location = New System.Drawing.Point(250, 29)
        Me.lblColonne1_.Name = "lblColonne1_"
        Me.lblColonne1_.Size = New System.Drawing.Size(108, 17)
        Me.lblColonne1_.StylePriority.UseBackColor = False
        Me.lblColonne1_.Text = "lblColonne1"
        Me.lblColonne1_.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblColonne2_
        '
        Me.lblColonne2_.BackColor = System.Drawing.Color.Transparent
        Me.lblColonne2_.BorderColor = System.Drawing.Color.Black
        Me.lblColonne2_.CanGrow = False
        Me.lblColonne2_.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblColonne2_.ForeColor = System.Drawing.Color.Black
        Me.lblColonne2_.Location = New System.Drawing.Point(358, 29)
        Me.lblColonne2_.Name = "lblColonne2_"
        Me.lblColonne2_.Size = New System.Drawing.Size(108, 17)
        Me.lblColonne2_.StylePriority.UseBackColor = False
        Me.lblColonne2_.Text = "lblColonne2"
        Me.lblColonne2_.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblColonne3_
        '
        Me.lblColonne3_.BackColor = System.Drawing.Color.Transparent
        Me.lblColonne3_.BorderColor = System.Drawing.Color.Black
        Me.lblColonne3_.CanGrow = False
        Me.lblColonne3_.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblColonne3_.ForeColor = System.Drawing.Color.Black
        Me.lblColonne3_.Location = New System.Drawing.Point(467, 29)
        Me.lblColonne3_.Name = "lblColonne3_"
        Me.lblColonne3_.Size = New System.Drawing.Size(108, 17)
        Me.lblColonne3_.StylePriority.UseBackColor = False
        Me.lblColonne3_.Text = "lblColonne3"
        Me.lblColonne3_.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblColonne4_
        '
        Me.lblColonne4_.BackColor = System.Drawing.Color.Transparent
        Me.lblColonne4_.BorderColor = System.Drawing.Color.Black
        Me.lblColonne4_.CanGrow = False
        Me.lblColonne4_.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblColonne4_.ForeColor = System.Drawing.Color.Black
        Me.lblColonne4_.Location = New System.Drawing.Point(575, 29)
        Me.lblColonne4_.Name = "lblColonne4_"
        Me.lblColonne4_.Size = New System.Drawing.Size(108, 17)
        Me.lblColonne4_.StylePriority.UseBackColor = False
        Me.lblColonne4_.Text = "lblColonne4"
        Me.lblColonne4_.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblColonne5_
        '
        Me.lblColonne5_.BackColor = System.Drawing.Color.Transparent
        Me.lblColonne5_.BorderColor = System.Drawing.Color.Black
        Me.lblColonne5_.CanGrow = False
        Me.lblColonne5_.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblColonne5_.ForeColor = System.Drawing.Color.Black
        Me.lblColonne5_.Location = New System.Drawing.Point(683, 29)
        Me.lblColonne5_.Name = "lblColonne5_"
        Me.lblColonne5_.Size = New System.Drawing.Size(108, 17)
        Me.lblColonne5_.StylePriority.UseBackColor = False
        Me.lblColonne5_.Text = "lblColonne5"
        Me.lblColonne5_.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblColonne6_
        '
        Me.lblColonne6_.BackColor = System.Drawing.Color.Transparent
        Me.lblColonne6_.BorderColor = System.Drawing.Color.Black
        Me.lblColonne6_.CanGrow = False
        Me.lblColonne6_.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblColonne6_.ForeColor = System.Drawing.Color.Black
        Me.lblColonne6_.Location = New System.Drawing.Point(792, 29)
        Me.lblColonne6_.Name = "lblColonne6_"
        Me.lblColonne6_.Size = New System.Drawing.Size(108, 17)
        Me.lblColonne6_.StylePriority.UseBackColor = False
        Me.lblColonne6_.Text = "lblColonne6"
        Me.lblColonne6_.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblColonne7_
        '
        Me.lblColonne7_.BackColor = System.Drawing.Color.Transparent
        Me.lblColonne7_.BorderColor = System.Drawing.Color.Black
        Me.lblColonne7_.CanGrow = False
        Me.lblColonne7_.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblColonne7_.ForeColor = System.Drawing.Color.Black
        Me.lblColonne7_.Location = New System.Drawing.Point(900, 29)
        Me.lblColonne7_.Name = "lblColonne7_"
        Me.lblColonne7_.Size = New System.Drawing.Size(107, 17)
        Me.lblColonne7_.StylePriority.UseBackColor = False
        Me.lblColonne7_.Text = "lblColonne7"
        Me.lblColonne7_.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblConsoTotale
        '
        Me.lblConsoTotale.BackColor = System.Drawing.Color.Transparent
        Me.lblConsoTotale.BorderColor = System.Drawing.Color.Black
        Me.lblConsoTotale.CanGrow = False
        Me.lblConsoTotale.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblConsoTotale.ForeColor = System.Drawing.Color.Black
        Me.lblConsoTotale.Location = New System.Drawing.Point(0, 8)
        Me.lblConsoTotale.Name = "lblConsoTotale"
        Me.lblConsoTotale.Size = New System.Drawing.Size(1008, 13)
        Me.lblConsoTotale.StylePriority.UseBackColor = False
        Me.lblConsoTotale.Text = "lblConsoTotale"
        Me.lblConsoTotale.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblTYPE_SOLDE_
        '
        Me.lblTYPE_SOLDE_.BackColor = System.Drawing.Color.Transparent
        Me.lblTYPE_SOLDE_.BorderColor = System.Drawing.Color.Black
        Me.lblTYPE_SOLDE_.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblTYPE_SOLDE_.CanGrow = False
        Me.lblTYPE_SOLDE_.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.lblTYPE_SOLDE_.ForeColor = System.Drawing.Color.Black
        Me.lblTYPE_SOLDE_.Location = New System.Drawing.Point(208, 1)
        Me.lblTYPE_SOLDE_.Name = "lblTYPE_SOLDE_"
        Me.lblTYPE_SOLDE_.Size = New System.Drawing.Size(40, 13)
        Me.lblTYPE_SOLDE_.StylePriority.UseBackColor = False
        Me.lblTYPE_SOLDE_.StylePriority.UseBorders = False
        Me.lblTYPE_SOLDE_.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblIntitule4
        '
        Me.lblIntitule4.BackColor = System.Drawing.Color.Transparent
        Me.lblIntitule4.BorderColor = System.Drawing.Color.Black
        Me.lblIntitule4.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblIntitule4.CanGrow = False
        Me.lblIntitule4.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.lblIntitule4.ForeColor = System.Drawing.Color.Black
        Me.lblIntitule4.Location = New System.Drawing.Point(2, 1)
        Me.lblIntitule4.Name = "lblIntitule4"
        Me.lblIntitule4.Size = New System.Drawing.Size(206, 13)
        Me.lblIntitule4.StylePriority.UseBackColor = False
        Me.lblIntitule4.StylePriority.UseBorders = False
        Me.lblIntitule4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDATE6_IMP_
        '
        Me.lblDATE6_IMP_.BackColor = System.Drawing.Color.Transparent
        Me.lblDATE6_IMP_.BorderColor = System.Drawing.Color.Black
        Me.lblDATE6_IMP_.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblDATE6_IMP_.CanGrow = False
        Me.lblDATE6_IMP_.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.lblDATE6_IMP_.ForeColor = System.Drawing.Color.Black
        Me.lblDATE6_IMP_.Location = New System.Drawing.Point(790, 1)
        Me.lblDATE6_IMP_.Name = "lblDATE6_IMP_"
        Me.lblDATE6_IMP_.Size = New System.Drawing.Size(108, 13)
        Me.lblDATE6_IMP_.StylePriority.UseBackColor = False
        Me.lblDATE6_IMP_.StylePriority.UseBorders = False
        Me.lblDATE6_IMP_.StylePriority.UseTextAlignment = False
        Me.lblDATE6_IMP_.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblDATE7_IMP_
        '
        Me.lblDATE7_IMP_.BackColor = System.Drawing.Color.Transparent
        Me.lblDATE7_IMP_.BorderColor = System.Drawing.Color.Black
        Me.lblDATE7_IMP_.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblDATE7_IMP_.CanGrow = False
        Me.lblDATE7_IMP_.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.lblDATE7_IMP_.ForeColor = System.Drawing.Color.Black
        Me.lblDATE7_IMP_.Location = New System.Drawing.Point(898, 1)
        Me.lblDATE7_IMP_.Name = "lblDATE7_IMP_"
        Me.lblDATE7_IMP_.Size = New System.Drawing.Size(108, 13)
        Me.lblDATE7_IMP_.StylePriority.UseBackColor = False
        Me.lblDATE7_IMP_.StylePriority.UseBorders = False
        Me.lblDATE7_IMP_.StylePriority.UseTextAlignment = False
        Me.lblDATE7_IMP_.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblDATE1_IMP_
        '
        Me.lblDATE1_IMP_.BackColor = System.Drawing.Color.Transparent
        Me.lblDATE1_IMP_.BorderColor = System.Drawing.Color.Black
        Me.lblDATE1_IMP_.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblDATE1_IMP_.CanGrow = False
        Me.lblDATE1_IMP_.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.lblDATE1_IMP_.ForeColor = System.Drawing.Color.Black
        Me.lblDATE1_IMP_.Location = New System.Drawing.Point(248, 1)
        Me.lblDATE1_IMP_.Name = "lblDATE1_IMP_"
        Me.lblDATE1_IMP_.Size = New System.Drawing.Size(108, 13)
        Me.lblDATE1_IMP_.StylePriority.UseBackColor = False
        Me.lblDATE1_IMP_.StylePriority.UseBorders = False
        Me.lblDATE1_IMP_.StylePriority.UseTextAlignment = False
        Me.lblDATE1_IMP_.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblDATE2_IMP_
        '
        Me.lblDATE2_IMP_.BackColor = System.Drawing.Color.Transparent
        Me.lblDATE2_IMP_.BorderColor = System.Drawing.Color.Black
        Me.lblDATE2_IMP_.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblDATE2_IMP_.CanGrow = False
        Me.lblDATE2_IMP_.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.lblDATE2_IMP_.ForeColor = System.Drawing.Color.Black
        Me.lblDATE2_IMP_.Location = New System.Drawing.Point(356, 1)
        Me.lblDATE2_IMP_.Name = "lblDATE2_IMP_"
        Me.lblDATE2_IMP_.Size = New System.Drawing.Size(108, 13)
        Me.lblDATE2_IMP_.StylePriority.UseBackColor = False
        Me.lblDATE2_IMP_.StylePriority.UseBorders = False
        Me.lblDATE2_IMP_.StylePriority.UseTextAlignment = False
        Me.lblDATE2_IMP_.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblDATE3_IMP_
        '
        Me.lblDATE3_IMP_.BackColor = System.Drawing.Color.Transparent
        Me.lblDATE3_IMP_.BorderColor = System.Drawing.Color.Black
        Me.lblDATE3_IMP_.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblDATE3_IMP_.CanGrow = False
        Me.lblDATE3_IMP_.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.lblDATE3_IMP_.ForeColor = System.Drawing.Color.Black
        Me.lblDATE3_IMP_.Location = New System.Drawing.Point(465, 1)
        Me.lblDATE3_IMP_.Name = "lblDATE3_IMP_"
        Me.lblDATE3_IMP_.Size = New System.Drawing.Size(108, 13)
        Me.lblDATE3_IMP_.StylePriority.UseBackColor = False
        Me.lblDATE3_IMP_.StylePriority.UseBorders = False
        Me.lblDATE3_IMP_.StylePriority.UseTextAlignment = False
        Me.lblDATE3_IMP_.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblDATE4_IMP_
        '
        Me.lblDATE4_IMP_.BackColor = System.Drawing.Color.Transparent
        Me.lblDATE4_IMP_.BorderColor = System.Drawing.Color.Black
        Me.lblDATE4_IMP_.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblDATE4_IMP_.CanGrow = False
        Me.lblDATE4_IMP_.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.lblDATE4_IMP_.ForeColor = System.Drawing.Color.Black
        Me.lblDATE4_IMP_.Location = New System.Drawing.Point(573, 1)
        Me.lblDATE4_IMP_.Name = "lblDATE4_IMP_"
        Me.lblDATE4_IMP_.Size = New System.Drawing.Size(108, 13)
        Me.lblDATE4_IMP_.StylePriority.UseBackColor = False
        Me.lblDATE4_IMP_.StylePriority.UseBorders = False
        Me.lblDATE4_IMP_.StylePriority.UseTextAlignment = False
        Me.lblDATE4_IMP_.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblDATE5_IMP_
        '
        Me.lblDATE5_IMP_.BackColor = System.Drawing.Color.Transparent
        Me.lblDATE5_IMP_.BorderColor = System.Drawing.Color.Black
        Me.lblDATE5_IMP_.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblDATE5_IMP_.CanGrow = False
        Me.lblDATE5_IMP_.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.lblDATE5_IMP_.ForeColor = System.Drawing.Color.Black
        Me.lblDATE5_IMP_.Location = New System.Drawing.Point(681, 1)
        Me.lblDATE5_IMP_.Name = "lblDATE5_IMP_"
        Me.lblDATE5_IMP_.Size = New System.Drawing.Size(108, 13)
        Me.lblDATE5_IMP_.StylePriority.UseBackColor = False
        Me.lblDATE5_IMP_.StylePriority.UseBorders = False
        Me.lblDATE5_IMP_.StylePriority.UseTextAlignment = False
        Me.lblDATE5_IMP_.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'PageHeader
        '
        Me.PageHeader.BackColor = System.Drawing.Color.Transparent
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTitre, Me.XrPageInfo1, Me.lblDate})
        Me.PageHeader.Height = 58
        Me.PageHeader.Name = "PageHeader"
        Me.PageHeader.StylePriority.UseBackColor = False
        '
        'lblTitre
        '
        Me.lblTitre.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblTitre.BorderColor = System.Drawing.Color.Black
        Me.lblTitre.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.lblTitre.CanGrow = False
        Me.lblTitre.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitre.ForeColor = System.Drawing.Color.Black
        Me.lblTitre.Location = New System.Drawing.Point(0, 25)
        Me.lblTitre.Name = "lblTitre"
        Me.lblTitre.Size = New System.Drawing.Size(1008, 25)
        Me.lblTitre.StylePriority.UseBackColor = False
        Me.lblTitre.StylePriority.UseBorders = False
        Me.lblTitre.Text = "Titre"
        Me.lblTitre.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrPageInfo1
        '
        Me.XrPageInfo1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.XrPageInfo1.Format = "Page {0} / {1}"
        Me.XrPageInfo1.Location = New System.Drawing.Point(508, 0)
        Me.XrPageInfo1.Name = "XrPageInfo1"
        Me.XrPageInfo1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrPageInfo1.Size = New System.Drawing.Size(500, 17)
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
        Me.lblDate.Size = New System.Drawing.Size(508, 17)
        Me.lblDate.StylePriority.UseFont = False
        Me.lblDate.StylePriority.UsePadding = False
        Me.lblDate.StylePriority.UseTextAlignment = False
        Me.lblDate.Text = "Date"
        Me.lblDate.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text3
        '
        Me.Text3.BackColor = System.Drawing.Color.Transparent
        Me.Text3.BorderColor = System.Drawing.Color.Black
        Me.Text3.CanGrow = False
        Me.Text3.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text3.ForeColor = System.Drawing.Color.Black
        Me.Text3.Location = New System.Drawing.Point(67, 12)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(117, 12)
        Me.Text3.StylePriority.UseBackColor = False
        Me.Text3.Text = "Banque :"
        Me.Text3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblComptes_text
        '
        Me.lblComptes_text.BackColor = System.Drawing.Color.Transparent
        Me.lblComptes_text.BorderColor = System.Drawing.Color.Black
        Me.lblComptes_text.CanGrow = False
        Me.lblComptes_text.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblComptes_text.ForeColor = System.Drawing.Color.Black
        Me.lblComptes_text.Location = New System.Drawing.Point(67, 26)
        Me.lblComptes_text.Name = "lblComptes_text"
        Me.lblComptes_text.Size = New System.Drawing.Size(117, 13)
        Me.lblComptes_text.StylePriority.UseBackColor = False
        Me.lblComptes_text.Text = "Comptes bancaires :"
        Me.lblComptes_text.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text5
        '
        Me.Text5.BackColor = System.Drawing.Color.Transparent
        Me.Text5.BorderColor = System.Drawing.Color.Black
        Me.Text5.CanGrow = False
        Me.Text5.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text5.ForeColor = System.Drawing.Color.Black
        Me.Text5.Location = New System.Drawing.Point(67, 39)
        Me.Text5.Name = "Text5"
        Me.Text5.Size = New System.Drawing.Size(117, 12)
        Me.Text5.StylePriority.UseBackColor = False
        Me.Text5.Text = "Devise :"
        Me.Text5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBanque
        '
        Me.lblBanque.BackColor = System.Drawing.Color.Transparent
        Me.lblBanque.BorderColor = System.Drawing.Color.Black
        Me.lblBanque.CanGrow = False
        Me.lblBanque.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblBanque.ForeColor = System.Drawing.Color.Black
        Me.lblBanque.Location = New System.Drawing.Point(192, 12)
        Me.lblBanque.Name = "lblBanque"
        Me.lblBanque.Size = New System.Drawing.Size(817, 12)
        Me.lblBanque.StylePriority.UseBackColor = False
        Me.lblBanque.Text = "lbl_Banque"
        Me.lblBanque.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDevise
        '
        Me.lblDevise.BackColor = System.Drawing.Color.Transparent
        Me.lblDevise.BorderColor = System.Drawing.Color.Black
        Me.lblDevise.CanGrow = False
        Me.lblDevise.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDevise.ForeColor = System.Drawing.Color.Black
        Me.lblDevise.Location = New System.Drawing.Point(192, 39)
        Me.lblDevise.Name = "lblDevise"
        Me.lblDevise.Size = New System.Drawing.Size(817, 12)
        Me.lblDevise.StylePriority.UseBackColor = False
        Me.lblDevise.Text = "lbl_Devise"
        Me.lblDevise.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblComptes
        '
        Me.lblComptes.BackColor = System.Drawing.Color.Transparent
        Me.lblComptes.BorderColor = System.Drawing.Color.Black
        Me.lblComptes.CanGrow = False
        Me.lblComptes.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblComptes.ForeColor = System.Drawing.Color.Black
        Me.lblComptes.Location = New System.Drawing.Point(192, 26)
        Me.lblComptes.Name = "lblComptes"
        Me.lblComptes.Size = New System.Drawing.Size(817, 13)
        Me.lblComptes.StylePriority.UseBackColor = False
        Me.lblComptes.Text = "lbl_Comptes"
        Me.lblComptes.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        Me.Text1.Size = New System.Drawing.Size(58, 12)
        Me.Text1.StylePriority.UseBackColor = False
        Me.Text1.Text = "Sélection :"
        Me.Text1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text2
        '
        Me.Text2.BackColor = System.Drawing.Color.Transparent
        Me.Text2.BorderColor = System.Drawing.Color.Black
        Me.Text2.CanGrow = False
        Me.Text2.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text2.ForeColor = System.Drawing.Color.Black
        Me.Text2.Location = New System.Drawing.Point(67, 0)
        Me.Text2.Name = "Text2"
        Me.Text2.Size = New System.Drawing.Size(117, 12)
        Me.Text2.StylePriority.UseBackColor = False
        Me.Text2.Text = "Société :"
        Me.Text2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNomSociete
        '
        Me.lblNomSociete.BackColor = System.Drawing.Color.Transparent
        Me.lblNomSociete.BorderColor = System.Drawing.Color.Black
        Me.lblNomSociete.CanGrow = False
        Me.lblNomSociete.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNomSociete.ForeColor = System.Drawing.Color.Black
        Me.lblNomSociete.Location = New System.Drawing.Point(192, 0)
        Me.lblNomSociete.Name = "lblNomSociete"
        Me.lblNomSociete.Size = New System.Drawing.Size(817, 12)
        Me.lblNomSociete.StylePriority.UseBackColor = False
        Me.lblNomSociete.Text = "lblNom_Societe"
        Me.lblNomSociete.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text35
        '
        Me.Text35.BackColor = System.Drawing.Color.Transparent
        Me.Text35.BorderColor = System.Drawing.Color.Black
        Me.Text35.CanGrow = False
        Me.Text35.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text35.ForeColor = System.Drawing.Color.Black
        Me.Text35.Location = New System.Drawing.Point(8, 42)
        Me.Text35.Name = "Text35"
        Me.Text35.Size = New System.Drawing.Size(242, 12)
        Me.Text35.StylePriority.UseBackColor = False
        Me.Text35.Text = "RIB"
        Me.Text35.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text34
        '
        Me.Text34.BackColor = System.Drawing.Color.Transparent
        Me.Text34.BorderColor = System.Drawing.Color.Black
        Me.Text34.CanGrow = False
        Me.Text34.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text34.ForeColor = System.Drawing.Color.Black
        Me.Text34.Location = New System.Drawing.Point(8, 25)
        Me.Text34.Name = "Text34"
        Me.Text34.Size = New System.Drawing.Size(242, 12)
        Me.Text34.StylePriority.UseBackColor = False
        Me.Text34.Text = "Compte bancaire"
        Me.Text34.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text33
        '
        Me.Text33.BackColor = System.Drawing.Color.Transparent
        Me.Text33.BorderColor = System.Drawing.Color.Black
        Me.Text33.CanGrow = False
        Me.Text33.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text33.ForeColor = System.Drawing.Color.Black
        Me.Text33.Location = New System.Drawing.Point(8, 8)
        Me.Text33.Name = "Text33"
        Me.Text33.Size = New System.Drawing.Size(242, 13)
        Me.Text33.StylePriority.UseBackColor = False
        Me.Text33.Text = "Société"
        Me.Text33.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblColonne1
        '
        Me.lblColonne1.BackColor = System.Drawing.Color.Transparent
        Me.lblColonne1.BorderColor = System.Drawing.Color.Black
        Me.lblColonne1.CanGrow = False
        Me.lblColonne1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblColonne1.ForeColor = System.Drawing.Color.Black
        Me.lblColonne1.Location = New System.Drawing.Point(250, 8)
        Me.lblColonne1.Name = "lblColonne1"
        Me.lblColonne1.Size = New System.Drawing.Size(108, 13)
        Me.lblColonne1.StylePriority.UseBackColor = False
        Me.lblColonne1.Text = "Colonne1"
        Me.lblColonne1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblColonne2
        '
        Me.lblColonne2.BackColor = System.Drawing.Color.Transparent
        Me.lblColonne2.BorderColor = System.Drawing.Color.Black
        Me.lblColonne2.CanGrow = False
        Me.lblColonne2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblColonne2.ForeColor = System.Drawing.Color.Black
        Me.lblColonne2.Location = New System.Drawing.Point(358, 8)
        Me.lblColonne2.Name = "lblColonne2"
        Me.lblColonne2.Size = New System.Drawing.Size(108, 13)
        Me.lblColonne2.StylePriority.UseBackColor = False
        Me.lblColonne2.Text = "Colonne_2"
        Me.lblColonne2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblColonne3
        '
        Me.lblColonne3.BackColor = System.Drawing.Color.Transparent
        Me.lblColonne3.BorderColor = System.Drawing.Color.Black
        Me.lblColonne3.CanGrow = False
        Me.lblColonne3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblColonne3.ForeColor = System.Drawing.Color.Black
        Me.lblColonne3.Location = New System.Drawing.Point(467, 8)
        Me.lblColonne3.Name = "lblColonne3"
        Me.lblColonne3.Size = New System.Drawing.Size(108, 13)
        Me.lblColonne3.StylePriority.UseBackColor = False
        Me.lblColonne3.Text = "Colonne_3"
        Me.lblColonne3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblColonne4
        '
        Me.lblColonne4.BackColor = System.Drawing.Color.Transparent
        Me.lblColonne4.BorderColor = System.Drawing.Color.Black
        Me.lblColonne4.CanGrow = False
        Me.lblColonne4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblColonne4.ForeColor = System.Drawing.Color.Black
        Me.lblColonne4.Location = New System.Drawing.Point(575, 8)
        Me.lblColonne4.Name = "lblColonne4"
        Me.lblColonne4.Size = New System.Drawing.Size(108, 13)
        Me.lblColonne4.StylePriority.UseBackColor = False
        Me.lblColonne4.Text = "Colonne_4"
        Me.lblColonne4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblColonne5
        '
        Me.lblColonne5.BackColor = System.Drawing.Color.Transparent
        Me.lblColonne5.BorderColor = System.Drawing.Color.Black
        Me.lblColonne5.CanGrow = False
        Me.lblColonne5.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblColonne5.ForeColor = System.Drawing.Color.Black
        Me.lblColonne5.Location = New System.Drawing.Point(683, 8)
        Me.lblColonne5.Name = "lblColonne5"
        Me.lblColonne5.Size = New System.Drawing.Size(108, 13)
        Me.lblColonne5.StylePriority.UseBackColor = False
        Me.lblColonne5.Text = "Colonne_5"
        Me.lblColonne5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblColonne6
        '
        Me.lblColonne6.BackColor = System.Drawing.Color.Transparent
        Me.lblColonne6.BorderColor = System.Drawing.Color.Black
        Me.lblColonne6.CanGrow = False
        Me.lblColonne6.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblColonne6.ForeColor = System.Drawing.Color.Black
        Me.lblColonne6.Location = New System.Drawing.Point(792, 8)
        Me.lblColonne6.Name = "lblColonne6"
        Me.lblColonne6.Size = New System.Drawing.Size(108, 13)
        Me.lblColonne6.StylePriority.UseBackColor = False
        Me.lblColonne6.Text = "Colonne_6"
        Me.lblColonne6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblColonne7
        '
        Me.lblColonne7.BackColor = System.Drawing.Color.Transparent
        Me.lblColonne7.BorderColor = System.Drawing.Color.Black
        Me.lblColonne7.CanGrow = False
        Me.lblColonne7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblColonne7.ForeColor = System.Drawing.Color.Black
        Me.lblColonne7.Location = New System.Drawing.Point(900, 8)
        Me.lblColonne7.Name = "lblColonne7"
        Me.lblColonne7.Size = New System.Drawing.Size(106, 13)
        Me.lblColonne7.StylePriority.UseBackColor = False
        Me.lblColonne7.Text = "Colonne_7"
        Me.lblColonne7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'ReportFooter
        '
        Me.ReportFooter.BackColor = System.Drawing.Color.Transparent
        Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text18, Me.lblCours})
        Me.ReportFooter.Height = 30
        Me.ReportFooter.Name = "ReportFooter"
        Me.ReportFooter.StylePriority.UseBackColor = False
        '
        'Text18
        '
        Me.Text18.BackColor = System.Drawing.Color.Transparent
        Me.Text18.BorderColor = System.Drawing.Color.Black
        Me.Text18.CanGrow = False
        Me.Text18.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Italic)
        Me.Text18.ForeColor = System.Drawing.Color.Black
        Me.Text18.Location = New System.Drawing.Point(0, 0)
        Me.Text18.Name = "Text18"
        Me.Text18.Size = New System.Drawing.Size(1008, 13)
        Me.Text18.StylePriority.UseBackColor = False
        Me.Text18.Text = "Les soldes en italique ne sont pas recalculés et correspondent au dernier solde c" & _
            "onnu."
        Me.Text18.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCours
        '
        Me.lblCours.BackColor = System.Drawing.Color.Transparent
        Me.lblCours.BorderColor = System.Drawing.Color.Black
        Me.lblCours.CanGrow = False
        Me.lblCours.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblCours.ForeColor = System.Drawing.Color.Black
        Me.lblCours.Location = New System.Drawing.Point(0, 13)
        Me.lblCours.Name = "lblCours"
        Me.lblCours.Size = New System.Drawing.Size(1008, 13)
        Me.lblCours.StylePriority.UseBackColor = False
        Me.lblCours.Text = "Cours"
        Me.lblCours.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageFooter
        '
        Me.PageFooter.BackColor = System.Drawing.Color.Transparent
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel1})
        Me.PageFooter.Height = 15
        Me.PageFooter.Name = "PageFooter"
        Me.PageFooter.StylePriority.UseBackColor = False
        '
        'XrLabel1
        '
        Me.XrLabel1.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel1.BorderColor = System.Drawing.Color.Black
        Me.XrLabel1.CanGrow = False
        Me.XrLabel1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel1.ForeColor = System.Drawing.Color.Black
        Me.XrLabel1.Location = New System.Drawing.Point(0, 0)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Size = New System.Drawing.Size(1008, 15)
        Me.XrLabel1.StylePriority.UseBackColor = False
        Me.XrLabel1.Text = "TURBO Suite Entreprise v2"
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'GroupHeaderTitre
        '
        Me.GroupHeaderTitre.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblColonne7, Me.lblColonne6, Me.lblColonne5, Me.lblColonne4, Me.lblColonne3, Me.lblColonne2, Me.lblColonne1, Me.Text33, Me.Text34, Me.Text35})
        Me.GroupHeaderTitre.Height = 64
        Me.GroupHeaderTitre.Level = 1
        Me.GroupHeaderTitre.Name = "GroupHeaderTitre"
        Me.GroupHeaderTitre.RepeatEveryPage = True
        '
        'GroupHeaderSelection
        '
        Me.GroupHeaderSelection.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text1, Me.lblNomSociete, Me.Text2, Me.lblComptes, Me.lblDevise, Me.lblBanque, Me.Text5, Me.lblComptes_text, Me.Text3})
        Me.GroupHeaderSelection.Height = 60
        Me.GroupHeaderSelection.Level = 2
        Me.GroupHeaderSelection.Name = "GroupHeaderSelection"
        '
        'XrControl6
        '
        Me.XrControl6.BackColor = System.Drawing.Color.Transparent
        Me.XrControl6.BorderColor = System.Drawing.Color.Black
        Me.XrControl6.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrControl6.Location = New System.Drawing.Point(0, 0)
        Me.XrControl6.Name = "XrControl6"
        Me.XrControl6.Size = New System.Drawing.Size(1008, 4)
        Me.XrControl6.StylePriority.UseBackColor = False
        Me.XrControl6.StylePriority.UseBorders = False
        Me.XrControl6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrControl7
        '
        Me.XrControl7.BackColor = System.Drawing.Color.Transparent
        Me.XrControl7.BorderColor = System.Drawing.Color.Black
        Me.XrControl7.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrControl7.Location = New System.Drawing.Point(0, 0)
        Me.XrControl7.Name = "XrControl7"
        Me.XrControl7.Size = New System.Drawing.Size(1008, 4)
        Me.XrControl7.StylePriority.UseBackColor = False
        Me.XrControl7.StylePriority.UseBorders = False
        Me.XrControl7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderDebutDetails
        '
        Me.GroupHeaderDebutDetails.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrControl6})
        Me.GroupHeaderDebutDetails.Height = 4
        Me.GroupHeaderDebutDetails.Name = "GroupHeaderDebutDetails"
        Me.GroupHeaderDebutDetails.RepeatEveryPage = True
        '
        'GroupFooterConsoTotal
        '
        Me.GroupFooterConsoTotal.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrControl7})
        Me.GroupFooterConsoTotal.Height = 17
        Me.GroupFooterConsoTotal.Name = "GroupFooterConsoTotal"
        Me.GroupFooterConsoTotal.RepeatEveryPage = True
        '
        'DetailReportB
        '
        Me.DetailReportB.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail_, Me.DetailReport2})
        Me.DetailReportB.Level = 1
        Me.DetailReportB.Name = "DetailReportB"
        '
        'Detail_
        '
        Me.Detail_.Height = 0
        Me.Detail_.Name = "Detail_"
        '
        'DetailReport2
        '
        Me.DetailReport2.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailB, Me.GroupHeaderConsoTotal, Me.GroupHeaderFinDetails, Me.GroupHeaderSautDePage})
        Me.DetailReport2.Level = 0
        Me.DetailReport2.Name = "DetailReport2"
        '
        'DetailB
        '
        Me.DetailB.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrTable4})
        Me.DetailB.Height = 17
        Me.DetailB.Name = "DetailB"
        '
        'XrTable4
        '
        Me.XrTable4.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrTable4.Location = New System.Drawing.Point(0, 0)
        Me.XrTable4.Name = "XrTable4"
        Me.XrTable4.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow4})
        Me.XrTable4.Size = New System.Drawing.Size(1008, 17)
        Me.XrTable4.StylePriority.UseBorders = False
        '
        'XrTableRow4
        '
        Me.XrTableRow4.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell4})
        Me.XrTableRow4.Name = "XrTableRow4"
        Me.XrTableRow4.Weight = 1.0R
        '
        'XrTableCell4
        '
        Me.XrTableCell4.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblIntitule4, Me.lblTYPE_SOLDE_, Me.lblDATE1_IMP_, Me.lblDATE7_IMP_, Me.lblDATE6_IMP_, Me.lblDATE2_IMP_, Me.lblDATE3_IMP_, Me.lblDATE4_IMP_, Me.lblDATE5_IMP_})
        Me.XrTableCell4.Name = "XrTableCell4"
        Me.XrTableCell4.Weight = 1.0R
        '
        'GroupHeaderConsoTotal
        '
        Me.GroupHeaderConsoTotal.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrControl2, Me.lblColonne1_, Me.lblColonne2_, Me.lblColonne3_, Me.lblColonne4_, Me.lblColonne5_, Me.lblColonne6_, Me.lblColonne7_, Me.lblConsoTotale})
        Me.GroupHeaderConsoTotal.Height = 62
        Me.GroupHeaderConsoTotal.Name = "GroupHeaderConsoTotal"
        '
        'XrControl2
        '
        Me.XrControl2.BackColor = System.Drawing.Color.Transparent
        Me.XrControl2.BorderColor = System.Drawing.Color.Black
        Me.XrControl2.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrControl2.Location = New System.Drawing.Point(0, 58)
        Me.XrControl2.Name = "XrControl2"
        Me.XrControl2.Size = New System.Drawing.Size(1008, 4)
        Me.XrControl2.StylePriority.UseBackColor = False
        Me.XrControl2.StylePriority.UseBorders = False
        Me.XrControl2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderFinDetails
        '
        Me.GroupHeaderFinDetails.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrControl1})
        Me.GroupHeaderFinDetails.Height = 5
        Me.GroupHeaderFinDetails.Level = 2
        Me.GroupHeaderFinDetails.Name = "GroupHeaderFinDetails"
        '
        'XrControl1
        '
        Me.XrControl1.BackColor = System.Drawing.Color.Transparent
        Me.XrControl1.BorderColor = System.Drawing.Color.Black
        Me.XrControl1.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrControl1.Location = New System.Drawing.Point(0, 0)
        Me.XrControl1.Name = "XrControl1"
        Me.XrControl1.Size = New System.Drawing.Size(1008, 4)
        Me.XrControl1.StylePriority.UseBackColor = False
        Me.XrControl1.StylePriority.UseBorders = False
        Me.XrControl1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderSautDePage
        '
        Me.GroupHeaderSautDePage.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageBreak2})
        Me.GroupHeaderSautDePage.Height = 2
        Me.GroupHeaderSautDePage.Level = 1
        Me.GroupHeaderSautDePage.Name = "GroupHeaderSautDePage"
        Me.GroupHeaderSautDePage.Visible = False
        '
        'XrPageBreak2
        '
        Me.XrPageBreak2.Location = New System.Drawing.Point(0, 0)
        Me.XrPageBreak2.Name = "XrPageBreak2"
        '
        'DetailReportA
        '
        Me.DetailReportA.BackColor = System.Drawing.Color.Transparent
        Me.DetailReportA.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailA, Me.DetailReport3, Me.DetailReport5, Me.DetailReport9, Me.DetailReportIntervalEntreDeuxGroupes})
        Me.DetailReportA.Level = 0
        Me.DetailReportA.Name = "DetailReportA"
        '
        'DetailA
        '
        Me.DetailA.BackColor = System.Drawing.Color.Transparent
        Me.DetailA.Height = 0
        Me.DetailA.Name = "DetailA"
        Me.DetailA.StylePriority.UseBackColor = False
        '
        'DetailReport3
        '
        Me.DetailReport3.BackColor = System.Drawing.Color.Transparent
        Me.DetailReport3.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail1})
        Me.DetailReport3.Level = 0
        Me.DetailReport3.Name = "DetailReport3"
        '
        'Detail1
        '
        Me.Detail1.BackColor = System.Drawing.Color.Transparent
        Me.Detail1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrTable3})
        Me.Detail1.Height = 17
        Me.Detail1.Name = "Detail1"
        Me.Detail1.StylePriority.UseBackColor = False
        '
        'XrTable3
        '
        Me.XrTable3.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrTable3.Location = New System.Drawing.Point(0, 0)
        Me.XrTable3.Name = "XrTable3"
        Me.XrTable3.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow3})
        Me.XrTable3.Size = New System.Drawing.Size(1008, 17)
        Me.XrTable3.StylePriority.UseBorders = False
        '
        'XrTableRow3
        '
        Me.XrTableRow3.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell3})
        Me.XrTableRow3.Name = "XrTableRow3"
        Me.XrTableRow3.Weight = 1.0R
        '
        'XrTableCell3
        '
        Me.XrTableCell3.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblIntitule1, Me.lblDATE6_IMP, Me.lblDATE5_IMP, Me.lblDATE4_IMP, Me.lblDATE3_IMP, Me.lblDATE2_IMP, Me.lblDATE1_IMP, Me.lblTYPE_SOLDE, Me.lblDATE7_IMP})
        Me.XrTableCell3.Name = "XrTableCell3"
        Me.XrTableCell3.Weight = 1.0R
        '
        'DetailReport5
        '
        Me.DetailReport5.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail2})
        Me.DetailReport5.Level = 1
        Me.DetailReport5.Name = "DetailReport5"
        '
        'Detail2
        '
        Me.Detail2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrTable1})
        Me.Detail2.Height = 17
        Me.Detail2.Name = "Detail2"
        '
        'XrTable1
        '
        Me.XrTable1.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrTable1.Location = New System.Drawing.Point(0, 0)
        Me.XrTable1.Name = "XrTable1"
        Me.XrTable1.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow1})
        Me.XrTable1.Size = New System.Drawing.Size(1008, 17)
        Me.XrTable1.StylePriority.UseBorders = False
        '
        'XrTableRow1
        '
        Me.XrTableRow1.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell1})
        Me.XrTableRow1.Name = "XrTableRow1"
        Me.XrTableRow1.Weight = 1.0R
        '
        'XrTableCell1
        '
        Me.XrTableCell1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblIntitule2})
        Me.XrTableCell1.Name = "XrTableCell1"
        Me.XrTableCell1.Weight = 1.0R
        '
        'DetailReport9
        '
        Me.DetailReport9.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail3, Me.DetailReport})
        Me.DetailReport9.Level = 2
        Me.DetailReport9.Name = "DetailReport9"
        '
        'Detail3
        '
        Me.Detail3.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrTable2})
        Me.Detail3.Height = 17
        Me.Detail3.Name = "Detail3"
        '
        'XrTable2
        '
        Me.XrTable2.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrTable2.Location = New System.Drawing.Point(0, 0)
        Me.XrTable2.Name = "XrTable2"
        Me.XrTable2.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow2})
        Me.XrTable2.Size = New System.Drawing.Size(1008, 17)
        Me.XrTable2.StylePriority.UseBorders = False
        '
        'XrTableRow2
        '
        Me.XrTableRow2.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell2})
        Me.XrTableRow2.Name = "XrTableRow2"
        Me.XrTableRow2.Weight = 1.0R
        '
        'XrTableCell2
        '
        Me.XrTableCell2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblIntitule3})
        Me.XrTableCell2.Name = "XrTableCell2"
        Me.XrTableCell2.Weight = 1.0R
        '
        'DetailReport
        '
        Me.DetailReport.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailSautDePage})
        Me.DetailReport.Level = 0
        Me.DetailReport.Name = "DetailReport"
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
        'DetailReportIntervalEntreDeuxGroupes
        '
        Me.DetailReportIntervalEntreDeuxGroupes.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailIntervalEntreDeuxGroupes})
        Me.DetailReportIntervalEntreDeuxGroupes.Level = 3
        Me.DetailReportIntervalEntreDeuxGroupes.Name = "DetailReportIntervalEntreDeuxGroupes"
        '
        'DetailIntervalEntreDeuxGroupes
        '
        Me.DetailIntervalEntreDeuxGroupes.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrControl10})
        Me.DetailIntervalEntreDeuxGroupes.Height = 15
        Me.DetailIntervalEntreDeuxGroupes.Name = "DetailIntervalEntreDeuxGroupes"
        '
        'XrControl10
        '
        Me.XrControl10.BackColor = System.Drawing.Color.Transparent
        Me.XrControl10.BorderColor = System.Drawing.Color.Black
        Me.XrControl10.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrControl10.Location = New System.Drawing.Point(0, 0)
        Me.XrControl10.Name = "XrControl10"
        Me.XrControl10.Size = New System.Drawing.Size(1008, 15)
        Me.XrControl10.StylePriority.UseBackColor = False
        Me.XrControl10.StylePriority.UseBorders = False
        Me.XrControl10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.GroupHeaderTitre
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 62)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.GroupHeaderTitre
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 0)
        Me.XrCrossBandBox1.Width = 1008
        '
        'XrCrossBandBox2
        '
        Me.XrCrossBandBox2.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox2.BorderWidth = 1
        Me.XrCrossBandBox2.EndBand = Me.GroupHeaderConsoTotal
        Me.XrCrossBandBox2.EndPoint = New System.Drawing.Point(0, 51)
        Me.XrCrossBandBox2.Name = "XrCrossBandBox2"
        Me.XrCrossBandBox2.StartBand = Me.GroupHeaderConsoTotal
        Me.XrCrossBandBox2.StartPoint = New System.Drawing.Point(0, 25)
        Me.XrCrossBandBox2.Width = 1008
        '
        'XrLabel2
        '
        Me.XrLabel2.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel2.BorderColor = System.Drawing.Color.Black
        Me.XrLabel2.CanGrow = False
        Me.XrLabel2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel2.ForeColor = System.Drawing.Color.Black
        Me.XrLabel2.Location = New System.Drawing.Point(0, 0)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Size = New System.Drawing.Size(206, 12)
        Me.XrLabel2.StylePriority.UseBackColor = False
        Me.XrLabel2.Text = "lbl_Intitule2"
        Me.XrLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel3
        '
        Me.XrLabel3.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel3.BorderColor = System.Drawing.Color.Black
        Me.XrLabel3.CanGrow = False
        Me.XrLabel3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel3.ForeColor = System.Drawing.Color.Black
        Me.XrLabel3.Location = New System.Drawing.Point(0, 0)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Size = New System.Drawing.Size(206, 13)
        Me.XrLabel3.StylePriority.UseBackColor = False
        Me.XrLabel3.Text = "lbl_Intitule3"
        Me.XrLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel4
        '
        Me.XrLabel4.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel4.BorderColor = System.Drawing.Color.Black
        Me.XrLabel4.CanGrow = False
        Me.XrLabel4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel4.ForeColor = System.Drawing.Color.Black
        Me.XrLabel4.Location = New System.Drawing.Point(0, 0)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Size = New System.Drawing.Size(206, 13)
        Me.XrLabel4.StylePriority.UseBackColor = False
        Me.XrLabel4.Text = "lbl_Intitule3"
        Me.XrLabel4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XR_REL_TableauTresoSimple
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.ReportFooter, Me.PageFooter, Me.GroupHeaderTitre, Me.GroupHeaderSelection, Me.GroupHeaderDebutDetails, Me.GroupFooterConsoTotal, Me.DetailReportB, Me.DetailReportA})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1, Me.XrCrossBandBox2})
        Me.Landscape = True
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
        Me.PageHeight = 827
        Me.PageWidth = 1169
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me.XrTable4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
End Class
