Partial Class XR_REL_Quota
    Inherits DevExpress.XtraReports.UI.XtraReport

    'REMARQUE : la procédure suivante est requise par le Concepteur de documents XtraReport
    'Elle peut être modifiée à l'aide du Concepteur de documents XtraReport.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.Text8 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text7 = New DevExpress.XtraReports.UI.XRLabel
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.Text3 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text12 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text13 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDevise = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDates = New DevExpress.XtraReports.UI.XRLabel
        Me.Text11 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text4 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSociete = New DevExpress.XtraReports.UI.XRLabel
        Me.Text17 = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.Text14 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderEspace = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderPrevisionnel = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderSelection = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.DetailReport_Depenses = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail_Depenses = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReport_Depenses_Montant_Only = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail_Depenses_Montant_Only = New DevExpress.XtraReports.UI.DetailBand
        Me.xrtMODepenses = New DevExpress.XtraReports.UI.XRTable
        Me.XrTableRow7 = New DevExpress.XtraReports.UI.XRTableRow
        Me.tcDepenses_MO_Banque = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcDepenses_MO_Montant1 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcDepenses_MO_Montant2 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcDepenses_MO_Montant3 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcDepenses_MO_Montant4 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcDepenses_MO_Montant5 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcDepenses_MO_Montant6 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcDepenses_MO_Montant7 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcDepenses_MO_Montant8 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcDepenses_MO_MontantTOTAL = New DevExpress.XtraReports.UI.XRTableCell
        Me.GroupHeaderDepenses = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.xrtLibDepenses = New DevExpress.XtraReports.UI.XRTable
        Me.XrTableRow5 = New DevExpress.XtraReports.UI.XRTableRow
        Me.tcLIB_GROUPE_OPE_DEBIT_Banque = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcLIB_GROUPE_OPE_DEBIT_1 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcLIB_GROUPE_OPE_DEBIT_2 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcLIB_GROUPE_OPE_DEBIT_3 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcLIB_GROUPE_OPE_DEBIT_4 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcLIB_GROUPE_OPE_DEBIT_5 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcLIB_GROUPE_OPE_DEBIT_6 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcLIB_GROUPE_OPE_DEBIT_7 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcLIB_GROUPE_OPE_DEBIT_8 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcLIB_GROUPE_OPE_DEBIT_TOTAL = New DevExpress.XtraReports.UI.XRTableCell
        Me.GroupFooterDepenses = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.xrtTotalDepenses = New DevExpress.XtraReports.UI.XRTable
        Me.XrTableRow8 = New DevExpress.XtraReports.UI.XRTableRow
        Me.tcDepenses_Montant_Total = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcDepenses_Montant_Total1 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcDepenses_Montant_Total2 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcDepenses_Montant_Total3 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcDepenses_Montant_Total4 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcDepenses_Montant_Total5 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcDepenses_Montant_Total6 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcDepenses_Montant_Total7 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcDepenses_Montant_Total8 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcDepenses_Montant_TotalTotal = New DevExpress.XtraReports.UI.XRTableCell
        Me.DetailReport_Depenses_Montant_Et_Pourcentage = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail_Depenses_Montant_Et_Pourcentage = New DevExpress.XtraReports.UI.DetailBand
        Me.xrtMPDepenses = New DevExpress.XtraReports.UI.XRTable
        Me.XrTableRow6 = New DevExpress.XtraReports.UI.XRTableRow
        Me.tcDepences_MP_Banque = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcDepences_MP_Pourcentage1 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcDepenses_MP_Montant1 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcDepences_MP_Pourcentage2 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcDepenses_MP_Montant2 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcDepences_MP_Pourcentage3 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcDepenses_MP_Montant3 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcDepences_MP_Pourcentage4 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcDepenses_MP_Montant4 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcDepences_MP_Pourcentage5 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcDepenses_MP_Montant5 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcDepences_MP_Pourcentage6 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcDepenses_MP_Montant6 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcDepences_MP_Pourcentage7 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcDepenses_MP_Montant7 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcDepences_MP_Pourcentage8 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcDepenses_MP_Montant8 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcDepences_MP_PourcentageTOTAL = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcDepenses_MP_MontantTOTAL = New DevExpress.XtraReports.UI.XRTableCell
        Me.DetailReport_Depenses_Pourcentage_Only = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail_Depenses_Pourcentage_Only = New DevExpress.XtraReports.UI.DetailBand
        Me.xrtPODepenses = New DevExpress.XtraReports.UI.XRTable
        Me.XrTableRow9 = New DevExpress.XtraReports.UI.XRTableRow
        Me.tcDepenses_PO_Banque = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcDepenses_PO_Pourcentage1 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcDepenses_PO_Pourcentage2 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcDepenses_PO_Pourcentage3 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcDepenses_PO_Pourcentage4 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcDepenses_PO_Pourcentage5 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcDepenses_PO_Pourcentage6 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcDepenses_PO_Pourcentage7 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcDepenses_PO_Pourcentage8 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcDepenses_PO_PourcentageTOTAL = New DevExpress.XtraReports.UI.XRTableCell
        Me.DetailReport_Recettes = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail_Recettes = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReport_Recettes_Pourcentage_Only = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail_Recettes_Pourcentage_Only = New DevExpress.XtraReports.UI.DetailBand
        Me.xrtPORecettes = New DevExpress.XtraReports.UI.XRTable
        Me.XrTableRow10 = New DevExpress.XtraReports.UI.XRTableRow
        Me.tcRecettes_PO_Banque = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcRecettes_PO_Pourcentage1 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcRecettes_PO_Pourcentage2 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcRecettes_PO_Pourcentage3 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcRecettes_PO_Pourcentage4 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcRecettes_PO_Pourcentage5 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcRecettes_PO_Pourcentage6 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcRecettes_PO_Pourcentage7 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcRecettes_PO_Pourcentage8 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcRecettes_PO_PourcentageTOTAL = New DevExpress.XtraReports.UI.XRTableCell
        Me.DetailReport_Recettes_Montant_Et_Pourcentage = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail_Recettes_Montant_Et_Pourcentage = New DevExpress.XtraReports.UI.DetailBand
        Me.xrtMPRecettes = New DevExpress.XtraReports.UI.XRTable
        Me.XrTableRow1 = New DevExpress.XtraReports.UI.XRTableRow
        Me.tcRecettes_MP_Banque = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcRecettes_MP_Pourcentage1 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcRecettes_MP_Montant1 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcRecettes_MP_Pourcentage2 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcRecettes_MP_Montant2 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcRecettes_MP_Pourcentage3 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcRecettes_MP_Montant3 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcRecettes_MP_Pourcentage4 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcRecettes_MP_Montant4 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcRecettes_MP_Pourcentage5 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcRecettes_MP_Montant5 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcRecettes_MP_Pourcentage6 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcRecettes_MP_Montant6 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcRecettes_MP_Pourcentage7 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcRecettes_MP_Montant7 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcRecettes_MP_Pourcentage8 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcRecettes_MP_Montant8 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcRecettes_MP_PourcentageTOTAL = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcRecettes_MP_MontantTOTAL = New DevExpress.XtraReports.UI.XRTableCell
        Me.DetailReport_Recettes_Montant_Only = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail_Recettes_Montant_Only = New DevExpress.XtraReports.UI.DetailBand
        Me.xrtMORecettes = New DevExpress.XtraReports.UI.XRTable
        Me.XrTableRow2 = New DevExpress.XtraReports.UI.XRTableRow
        Me.tcRecettes_MO_Banque = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcRecettes_MO_Montant1 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcRecettes_MO_Montant2 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcRecettes_MO_Montant3 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcRecettes_MO_Montant4 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcRecettes_MO_Montant5 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcRecettes_MO_Montant6 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcRecettes_MO_Montant7 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcRecettes_MO_Montant8 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcRecettes_MO_MontantTOTAL = New DevExpress.XtraReports.UI.XRTableCell
        Me.GroupHeaderRecettes = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.xrtLibRecettes = New DevExpress.XtraReports.UI.XRTable
        Me.XrTableRow3 = New DevExpress.XtraReports.UI.XRTableRow
        Me.tcLIB_GROUPE_OPE_CREDIT_Banque = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcLIB_GROUPE_OPE_CREDIT_1 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcLIB_GROUPE_OPE_CREDIT_2 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcLIB_GROUPE_OPE_CREDIT_3 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcLIB_GROUPE_OPE_CREDIT_4 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcLIB_GROUPE_OPE_CREDIT_5 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcLIB_GROUPE_OPE_CREDIT_6 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcLIB_GROUPE_OPE_CREDIT_7 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcLIB_GROUPE_OPE_CREDIT_8 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcLIB_GROUPE_OPE_CREDIT_TOTAL = New DevExpress.XtraReports.UI.XRTableCell
        Me.GroupFooterRecettes = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.xrtTotalRecettes = New DevExpress.XtraReports.UI.XRTable
        Me.XrTableRow4 = New DevExpress.XtraReports.UI.XRTableRow
        Me.tcRecettes_Montant_Total = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcRecettes_Montant_Total1 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcRecettes_Montant_Total2 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcRecettes_Montant_Total3 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcRecettes_Montant_Total4 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcRecettes_Montant_Total5 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcRecettes_Montant_Total6 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcRecettes_Montant_Total7 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcRecettes_Montant_Total8 = New DevExpress.XtraReports.UI.XRTableCell
        Me.tcRecettes_Montant_TotalTotal = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrCrossBandBox2 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox
        CType(Me.xrtMODepenses, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xrtLibDepenses, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xrtTotalDepenses, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xrtMPDepenses, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xrtPODepenses, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xrtPORecettes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xrtMPRecettes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xrtMORecettes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xrtLibRecettes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xrtTotalRecettes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.BackColor = System.Drawing.Color.Transparent
        Me.Detail.Height = 0
        Me.Detail.Name = "Detail"
        Me.Detail.StylePriority.UseBackColor = False
        '
        'Text8
        '
        Me.Text8.BackColor = System.Drawing.Color.Transparent
        Me.Text8.BorderColor = System.Drawing.Color.Black
        Me.Text8.CanGrow = False
        Me.Text8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Text8.ForeColor = System.Drawing.Color.Black
        Me.Text8.Location = New System.Drawing.Point(0, 0)
        Me.Text8.Name = "Text8"
        Me.Text8.Size = New System.Drawing.Size(100, 17)
        Me.Text8.StylePriority.UseBackColor = False
        Me.Text8.StylePriority.UseTextAlignment = False
        Me.Text8.Text = "RECETTES"
        Me.Text8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text7
        '
        Me.Text7.BackColor = System.Drawing.Color.Transparent
        Me.Text7.BorderColor = System.Drawing.Color.Black
        Me.Text7.CanGrow = False
        Me.Text7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Text7.ForeColor = System.Drawing.Color.Black
        Me.Text7.Location = New System.Drawing.Point(0, 0)
        Me.Text7.Name = "Text7"
        Me.Text7.Size = New System.Drawing.Size(100, 17)
        Me.Text7.StylePriority.UseBackColor = False
        Me.Text7.StylePriority.UseTextAlignment = False
        Me.Text7.Text = "DEPENSES"
        Me.Text7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageHeader
        '
        Me.PageHeader.BackColor = System.Drawing.Color.Transparent
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageInfo1, Me.lblDate, Me.Text3})
        Me.PageHeader.Height = 66
        Me.PageHeader.Name = "PageHeader"
        Me.PageHeader.StylePriority.UseBackColor = False
        '
        'XrPageInfo1
        '
        Me.XrPageInfo1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.XrPageInfo1.Format = "Page {0} / {1}"
        Me.XrPageInfo1.Location = New System.Drawing.Point(550, 0)
        Me.XrPageInfo1.Name = "XrPageInfo1"
        Me.XrPageInfo1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrPageInfo1.Size = New System.Drawing.Size(542, 17)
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
        Me.lblDate.Size = New System.Drawing.Size(550, 17)
        Me.lblDate.StylePriority.UseFont = False
        Me.lblDate.StylePriority.UsePadding = False
        Me.lblDate.StylePriority.UseTextAlignment = False
        Me.lblDate.Text = "Date"
        Me.lblDate.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text3
        '
        Me.Text3.BackColor = System.Drawing.Color.LightGray
        Me.Text3.BorderColor = System.Drawing.Color.Black
        Me.Text3.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Text3.CanGrow = False
        Me.Text3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Text3.ForeColor = System.Drawing.Color.Black
        Me.Text3.Location = New System.Drawing.Point(0, 25)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(1092, 33)
        Me.Text3.StylePriority.UseBackColor = False
        Me.Text3.StylePriority.UseBorders = False
        Me.Text3.StylePriority.UseTextAlignment = False
        Me.Text3.Text = "Quotas Dépenses/Recettes par Banque"
        Me.Text3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Text12
        '
        Me.Text12.BackColor = System.Drawing.Color.Transparent
        Me.Text12.BorderColor = System.Drawing.Color.Black
        Me.Text12.CanGrow = False
        Me.Text12.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text12.ForeColor = System.Drawing.Color.Black
        Me.Text12.Location = New System.Drawing.Point(100, 13)
        Me.Text12.Name = "Text12"
        Me.Text12.Size = New System.Drawing.Size(100, 13)
        Me.Text12.StylePriority.UseBackColor = False
        Me.Text12.Text = "Devise :"
        Me.Text12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text13
        '
        Me.Text13.BackColor = System.Drawing.Color.Transparent
        Me.Text13.BorderColor = System.Drawing.Color.Black
        Me.Text13.CanGrow = False
        Me.Text13.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text13.ForeColor = System.Drawing.Color.Black
        Me.Text13.Location = New System.Drawing.Point(100, 26)
        Me.Text13.Name = "Text13"
        Me.Text13.Size = New System.Drawing.Size(100, 13)
        Me.Text13.StylePriority.UseBackColor = False
        Me.Text13.Text = "Dates :"
        Me.Text13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDevise
        '
        Me.lblDevise.BackColor = System.Drawing.Color.Transparent
        Me.lblDevise.BorderColor = System.Drawing.Color.Black
        Me.lblDevise.CanGrow = False
        Me.lblDevise.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDevise.ForeColor = System.Drawing.Color.Black
        Me.lblDevise.Location = New System.Drawing.Point(200, 12)
        Me.lblDevise.Name = "lblDevise"
        Me.lblDevise.Size = New System.Drawing.Size(892, 12)
        Me.lblDevise.StylePriority.UseBackColor = False
        Me.lblDevise.Text = "str_Devise"
        Me.lblDevise.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDates
        '
        Me.lblDates.BackColor = System.Drawing.Color.Transparent
        Me.lblDates.BorderColor = System.Drawing.Color.Black
        Me.lblDates.CanGrow = False
        Me.lblDates.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDates.ForeColor = System.Drawing.Color.Black
        Me.lblDates.Location = New System.Drawing.Point(200, 26)
        Me.lblDates.Name = "lblDates"
        Me.lblDates.Size = New System.Drawing.Size(892, 13)
        Me.lblDates.StylePriority.UseBackColor = False
        Me.lblDates.Text = "str_Dates"
        Me.lblDates.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text11
        '
        Me.Text11.BackColor = System.Drawing.Color.Transparent
        Me.Text11.BorderColor = System.Drawing.Color.Black
        Me.Text11.CanGrow = False
        Me.Text11.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text11.ForeColor = System.Drawing.Color.Black
        Me.Text11.Location = New System.Drawing.Point(0, 0)
        Me.Text11.Name = "Text11"
        Me.Text11.Size = New System.Drawing.Size(100, 13)
        Me.Text11.StylePriority.UseBackColor = False
        Me.Text11.Text = "Sélection :"
        Me.Text11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text4
        '
        Me.Text4.BackColor = System.Drawing.Color.Transparent
        Me.Text4.BorderColor = System.Drawing.Color.Black
        Me.Text4.CanGrow = False
        Me.Text4.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text4.ForeColor = System.Drawing.Color.Black
        Me.Text4.Location = New System.Drawing.Point(100, 0)
        Me.Text4.Name = "Text4"
        Me.Text4.Size = New System.Drawing.Size(100, 13)
        Me.Text4.StylePriority.UseBackColor = False
        Me.Text4.Text = "Société :"
        Me.Text4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSociete
        '
        Me.lblSociete.BackColor = System.Drawing.Color.Transparent
        Me.lblSociete.BorderColor = System.Drawing.Color.Black
        Me.lblSociete.CanGrow = False
        Me.lblSociete.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSociete.ForeColor = System.Drawing.Color.Black
        Me.lblSociete.Location = New System.Drawing.Point(200, 0)
        Me.lblSociete.Name = "lblSociete"
        Me.lblSociete.Size = New System.Drawing.Size(892, 12)
        Me.lblSociete.StylePriority.UseBackColor = False
        Me.lblSociete.Text = "str_Societe"
        Me.lblSociete.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text17
        '
        Me.Text17.BackColor = System.Drawing.Color.Transparent
        Me.Text17.BorderColor = System.Drawing.Color.Black
        Me.Text17.CanGrow = False
        Me.Text17.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Italic)
        Me.Text17.ForeColor = System.Drawing.Color.Black
        Me.Text17.Location = New System.Drawing.Point(100, 0)
        Me.Text17.Name = "Text17"
        Me.Text17.Size = New System.Drawing.Size(100, 13)
        Me.Text17.StylePriority.UseBackColor = False
        Me.Text17.Text = "Prévisionnel inclus"
        Me.Text17.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageFooter
        '
        Me.PageFooter.BackColor = System.Drawing.Color.Transparent
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text14})
        Me.PageFooter.Height = 11
        Me.PageFooter.Name = "PageFooter"
        Me.PageFooter.StylePriority.UseBackColor = False
        '
        'Text14
        '
        Me.Text14.BackColor = System.Drawing.Color.Transparent
        Me.Text14.BorderColor = System.Drawing.Color.Black
        Me.Text14.CanGrow = False
        Me.Text14.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text14.ForeColor = System.Drawing.Color.Black
        Me.Text14.Location = New System.Drawing.Point(0, 0)
        Me.Text14.Name = "Text14"
        Me.Text14.Size = New System.Drawing.Size(1092, 11)
        Me.Text14.StylePriority.UseBackColor = False
        Me.Text14.StylePriority.UseTextAlignment = False
        Me.Text14.Text = "TURBO Suite Entreprise v2"
        Me.Text14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'GroupHeaderEspace
        '
        Me.GroupHeaderEspace.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel1})
        Me.GroupHeaderEspace.Height = 13
        Me.GroupHeaderEspace.Name = "GroupHeaderEspace"
        '
        'XrLabel1
        '
        Me.XrLabel1.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel1.BorderColor = System.Drawing.Color.Black
        Me.XrLabel1.CanGrow = False
        Me.XrLabel1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Italic)
        Me.XrLabel1.ForeColor = System.Drawing.Color.Black
        Me.XrLabel1.Location = New System.Drawing.Point(100, 0)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Size = New System.Drawing.Size(100, 13)
        Me.XrLabel1.StylePriority.UseBackColor = False
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderPrevisionnel
        '
        Me.GroupHeaderPrevisionnel.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text17})
        Me.GroupHeaderPrevisionnel.Height = 13
        Me.GroupHeaderPrevisionnel.Level = 1
        Me.GroupHeaderPrevisionnel.Name = "GroupHeaderPrevisionnel"
        '
        'GroupHeaderSelection
        '
        Me.GroupHeaderSelection.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text11, Me.lblSociete, Me.Text4, Me.lblDates, Me.lblDevise, Me.Text13, Me.Text12})
        Me.GroupHeaderSelection.Height = 39
        Me.GroupHeaderSelection.Level = 2
        Me.GroupHeaderSelection.Name = "GroupHeaderSelection"
        '
        'DetailReport_Depenses
        '
        Me.DetailReport_Depenses.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail_Depenses, Me.DetailReport_Depenses_Montant_Only, Me.GroupHeaderDepenses, Me.GroupFooterDepenses, Me.DetailReport_Depenses_Montant_Et_Pourcentage, Me.DetailReport_Depenses_Pourcentage_Only})
        Me.DetailReport_Depenses.Level = 0
        Me.DetailReport_Depenses.Name = "DetailReport_Depenses"
        '
        'Detail_Depenses
        '
        Me.Detail_Depenses.Height = 0
        Me.Detail_Depenses.Name = "Detail_Depenses"
        '
        'DetailReport_Depenses_Montant_Only
        '
        Me.DetailReport_Depenses_Montant_Only.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail_Depenses_Montant_Only})
        Me.DetailReport_Depenses_Montant_Only.Level = 1
        Me.DetailReport_Depenses_Montant_Only.Name = "DetailReport_Depenses_Montant_Only"
        '
        'Detail_Depenses_Montant_Only
        '
        Me.Detail_Depenses_Montant_Only.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.xrtMODepenses})
        Me.Detail_Depenses_Montant_Only.Height = 25
        Me.Detail_Depenses_Montant_Only.Name = "Detail_Depenses_Montant_Only"
        '
        'xrtMODepenses
        '
        Me.xrtMODepenses.Location = New System.Drawing.Point(4, 0)
        Me.xrtMODepenses.Name = "xrtMODepenses"
        Me.xrtMODepenses.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow7})
        Me.xrtMODepenses.Size = New System.Drawing.Size(1085, 25)
        '
        'XrTableRow7
        '
        Me.XrTableRow7.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.tcDepenses_MO_Banque, Me.tcDepenses_MO_Montant1, Me.tcDepenses_MO_Montant2, Me.tcDepenses_MO_Montant3, Me.tcDepenses_MO_Montant4, Me.tcDepenses_MO_Montant5, Me.tcDepenses_MO_Montant6, Me.tcDepenses_MO_Montant7, Me.tcDepenses_MO_Montant8, Me.tcDepenses_MO_MontantTOTAL})
        Me.XrTableRow7.Name = "XrTableRow7"
        Me.XrTableRow7.Weight = 1.0R
        '
        'tcDepenses_MO_Banque
        '
        Me.tcDepenses_MO_Banque.CanGrow = False
        Me.tcDepenses_MO_Banque.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcDepenses_MO_Banque.Name = "tcDepenses_MO_Banque"
        Me.tcDepenses_MO_Banque.StylePriority.UseFont = False
        Me.tcDepenses_MO_Banque.StylePriority.UseTextAlignment = False
        Me.tcDepenses_MO_Banque.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.tcDepenses_MO_Banque.Weight = 0.3324454009891798R
        '
        'tcDepenses_MO_Montant1
        '
        Me.tcDepenses_MO_Montant1.BackColor = System.Drawing.Color.LightGray
        Me.tcDepenses_MO_Montant1.CanGrow = False
        Me.tcDepenses_MO_Montant1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcDepenses_MO_Montant1.Name = "tcDepenses_MO_Montant1"
        Me.tcDepenses_MO_Montant1.StylePriority.UseBackColor = False
        Me.tcDepenses_MO_Montant1.StylePriority.UseFont = False
        Me.tcDepenses_MO_Montant1.StylePriority.UseTextAlignment = False
        Me.tcDepenses_MO_Montant1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcDepenses_MO_Montant1.Weight = 0.30467470164244365R
        '
        'tcDepenses_MO_Montant2
        '
        Me.tcDepenses_MO_Montant2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcDepenses_MO_Montant2.Name = "tcDepenses_MO_Montant2"
        Me.tcDepenses_MO_Montant2.StylePriority.UseFont = False
        Me.tcDepenses_MO_Montant2.StylePriority.UseTextAlignment = False
        Me.tcDepenses_MO_Montant2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcDepenses_MO_Montant2.Weight = 0.3039604159281578R
        '
        'tcDepenses_MO_Montant3
        '
        Me.tcDepenses_MO_Montant3.BackColor = System.Drawing.Color.LightGray
        Me.tcDepenses_MO_Montant3.CanGrow = False
        Me.tcDepenses_MO_Montant3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcDepenses_MO_Montant3.Name = "tcDepenses_MO_Montant3"
        Me.tcDepenses_MO_Montant3.StylePriority.UseBackColor = False
        Me.tcDepenses_MO_Montant3.StylePriority.UseFont = False
        Me.tcDepenses_MO_Montant3.StylePriority.UseTextAlignment = False
        Me.tcDepenses_MO_Montant3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcDepenses_MO_Montant3.Weight = 0.3046747016424436R
        '
        'tcDepenses_MO_Montant4
        '
        Me.tcDepenses_MO_Montant4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcDepenses_MO_Montant4.Name = "tcDepenses_MO_Montant4"
        Me.tcDepenses_MO_Montant4.StylePriority.UseFont = False
        Me.tcDepenses_MO_Montant4.StylePriority.UseTextAlignment = False
        Me.tcDepenses_MO_Montant4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcDepenses_MO_Montant4.Weight = 0.3039604159281578R
        '
        'tcDepenses_MO_Montant5
        '
        Me.tcDepenses_MO_Montant5.BackColor = System.Drawing.Color.LightGray
        Me.tcDepenses_MO_Montant5.CanGrow = False
        Me.tcDepenses_MO_Montant5.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcDepenses_MO_Montant5.Name = "tcDepenses_MO_Montant5"
        Me.tcDepenses_MO_Montant5.StylePriority.UseBackColor = False
        Me.tcDepenses_MO_Montant5.StylePriority.UseFont = False
        Me.tcDepenses_MO_Montant5.StylePriority.UseTextAlignment = False
        Me.tcDepenses_MO_Montant5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcDepenses_MO_Montant5.Weight = 0.3046747016424435R
        '
        'tcDepenses_MO_Montant6
        '
        Me.tcDepenses_MO_Montant6.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcDepenses_MO_Montant6.Name = "tcDepenses_MO_Montant6"
        Me.tcDepenses_MO_Montant6.StylePriority.UseFont = False
        Me.tcDepenses_MO_Montant6.StylePriority.UseTextAlignment = False
        Me.tcDepenses_MO_Montant6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcDepenses_MO_Montant6.Weight = 0.3039604159281578R
        '
        'tcDepenses_MO_Montant7
        '
        Me.tcDepenses_MO_Montant7.BackColor = System.Drawing.Color.LightGray
        Me.tcDepenses_MO_Montant7.CanGrow = False
        Me.tcDepenses_MO_Montant7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcDepenses_MO_Montant7.Name = "tcDepenses_MO_Montant7"
        Me.tcDepenses_MO_Montant7.StylePriority.UseBackColor = False
        Me.tcDepenses_MO_Montant7.StylePriority.UseFont = False
        Me.tcDepenses_MO_Montant7.StylePriority.UseTextAlignment = False
        Me.tcDepenses_MO_Montant7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcDepenses_MO_Montant7.Weight = 0.30467470164244337R
        '
        'tcDepenses_MO_Montant8
        '
        Me.tcDepenses_MO_Montant8.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcDepenses_MO_Montant8.Name = "tcDepenses_MO_Montant8"
        Me.tcDepenses_MO_Montant8.StylePriority.UseFont = False
        Me.tcDepenses_MO_Montant8.StylePriority.UseTextAlignment = False
        Me.tcDepenses_MO_Montant8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcDepenses_MO_Montant8.Weight = 0.3039604159281579R
        '
        'tcDepenses_MO_MontantTOTAL
        '
        Me.tcDepenses_MO_MontantTOTAL.BackColor = System.Drawing.Color.LightGray
        Me.tcDepenses_MO_MontantTOTAL.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcDepenses_MO_MontantTOTAL.Name = "tcDepenses_MO_MontantTOTAL"
        Me.tcDepenses_MO_MontantTOTAL.StylePriority.UseBackColor = False
        Me.tcDepenses_MO_MontantTOTAL.StylePriority.UseFont = False
        Me.tcDepenses_MO_MontantTOTAL.StylePriority.UseTextAlignment = False
        Me.tcDepenses_MO_MontantTOTAL.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcDepenses_MO_MontantTOTAL.Weight = 0.3244427001569858R
        '
        'GroupHeaderDepenses
        '
        Me.GroupHeaderDepenses.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text7, Me.xrtLibDepenses})
        Me.GroupHeaderDepenses.Height = 54
        Me.GroupHeaderDepenses.Name = "GroupHeaderDepenses"
        Me.GroupHeaderDepenses.StylePriority.UseBackColor = False
        '
        'xrtLibDepenses
        '
        Me.xrtLibDepenses.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.xrtLibDepenses.Location = New System.Drawing.Point(0, 17)
        Me.xrtLibDepenses.Name = "xrtLibDepenses"
        Me.xrtLibDepenses.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow5})
        Me.xrtLibDepenses.Size = New System.Drawing.Size(1092, 25)
        Me.xrtLibDepenses.StylePriority.UseBorders = False
        '
        'XrTableRow5
        '
        Me.XrTableRow5.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.tcLIB_GROUPE_OPE_DEBIT_Banque, Me.tcLIB_GROUPE_OPE_DEBIT_1, Me.tcLIB_GROUPE_OPE_DEBIT_2, Me.tcLIB_GROUPE_OPE_DEBIT_3, Me.tcLIB_GROUPE_OPE_DEBIT_4, Me.tcLIB_GROUPE_OPE_DEBIT_5, Me.tcLIB_GROUPE_OPE_DEBIT_6, Me.tcLIB_GROUPE_OPE_DEBIT_7, Me.tcLIB_GROUPE_OPE_DEBIT_8, Me.tcLIB_GROUPE_OPE_DEBIT_TOTAL})
        Me.XrTableRow5.Name = "XrTableRow5"
        Me.XrTableRow5.Weight = 1.0R
        '
        'tcLIB_GROUPE_OPE_DEBIT_Banque
        '
        Me.tcLIB_GROUPE_OPE_DEBIT_Banque.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.tcLIB_GROUPE_OPE_DEBIT_Banque.CanGrow = False
        Me.tcLIB_GROUPE_OPE_DEBIT_Banque.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.tcLIB_GROUPE_OPE_DEBIT_Banque.Name = "tcLIB_GROUPE_OPE_DEBIT_Banque"
        Me.tcLIB_GROUPE_OPE_DEBIT_Banque.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.tcLIB_GROUPE_OPE_DEBIT_Banque.StylePriority.UseBorders = False
        Me.tcLIB_GROUPE_OPE_DEBIT_Banque.StylePriority.UseFont = False
        Me.tcLIB_GROUPE_OPE_DEBIT_Banque.StylePriority.UsePadding = False
        Me.tcLIB_GROUPE_OPE_DEBIT_Banque.StylePriority.UseTextAlignment = False
        Me.tcLIB_GROUPE_OPE_DEBIT_Banque.Text = "Banque"
        Me.tcLIB_GROUPE_OPE_DEBIT_Banque.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.tcLIB_GROUPE_OPE_DEBIT_Banque.Weight = 0.34342229199372054R
        '
        'tcLIB_GROUPE_OPE_DEBIT_1
        '
        Me.tcLIB_GROUPE_OPE_DEBIT_1.BackColor = System.Drawing.Color.LightGray
        Me.tcLIB_GROUPE_OPE_DEBIT_1.CanGrow = False
        Me.tcLIB_GROUPE_OPE_DEBIT_1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.tcLIB_GROUPE_OPE_DEBIT_1.Name = "tcLIB_GROUPE_OPE_DEBIT_1"
        Me.tcLIB_GROUPE_OPE_DEBIT_1.StylePriority.UseBackColor = False
        Me.tcLIB_GROUPE_OPE_DEBIT_1.StylePriority.UseFont = False
        Me.tcLIB_GROUPE_OPE_DEBIT_1.StylePriority.UseTextAlignment = False
        Me.tcLIB_GROUPE_OPE_DEBIT_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcLIB_GROUPE_OPE_DEBIT_1.Weight = 0.3015332286760859R
        '
        'tcLIB_GROUPE_OPE_DEBIT_2
        '
        Me.tcLIB_GROUPE_OPE_DEBIT_2.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.tcLIB_GROUPE_OPE_DEBIT_2.Name = "tcLIB_GROUPE_OPE_DEBIT_2"
        Me.tcLIB_GROUPE_OPE_DEBIT_2.StylePriority.UseFont = False
        Me.tcLIB_GROUPE_OPE_DEBIT_2.StylePriority.UseTextAlignment = False
        Me.tcLIB_GROUPE_OPE_DEBIT_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcLIB_GROUPE_OPE_DEBIT_2.Weight = 0.3036499215070644R
        '
        'tcLIB_GROUPE_OPE_DEBIT_3
        '
        Me.tcLIB_GROUPE_OPE_DEBIT_3.BackColor = System.Drawing.Color.LightGray
        Me.tcLIB_GROUPE_OPE_DEBIT_3.CanGrow = False
        Me.tcLIB_GROUPE_OPE_DEBIT_3.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.tcLIB_GROUPE_OPE_DEBIT_3.Name = "tcLIB_GROUPE_OPE_DEBIT_3"
        Me.tcLIB_GROUPE_OPE_DEBIT_3.StylePriority.UseBackColor = False
        Me.tcLIB_GROUPE_OPE_DEBIT_3.StylePriority.UseFont = False
        Me.tcLIB_GROUPE_OPE_DEBIT_3.StylePriority.UseTextAlignment = False
        Me.tcLIB_GROUPE_OPE_DEBIT_3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcLIB_GROUPE_OPE_DEBIT_3.Weight = 0.30153322867608584R
        '
        'tcLIB_GROUPE_OPE_DEBIT_4
        '
        Me.tcLIB_GROUPE_OPE_DEBIT_4.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.tcLIB_GROUPE_OPE_DEBIT_4.Name = "tcLIB_GROUPE_OPE_DEBIT_4"
        Me.tcLIB_GROUPE_OPE_DEBIT_4.StylePriority.UseFont = False
        Me.tcLIB_GROUPE_OPE_DEBIT_4.StylePriority.UseTextAlignment = False
        Me.tcLIB_GROUPE_OPE_DEBIT_4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcLIB_GROUPE_OPE_DEBIT_4.Weight = 0.3036499215070644R
        '
        'tcLIB_GROUPE_OPE_DEBIT_5
        '
        Me.tcLIB_GROUPE_OPE_DEBIT_5.BackColor = System.Drawing.Color.LightGray
        Me.tcLIB_GROUPE_OPE_DEBIT_5.CanGrow = False
        Me.tcLIB_GROUPE_OPE_DEBIT_5.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.tcLIB_GROUPE_OPE_DEBIT_5.Name = "tcLIB_GROUPE_OPE_DEBIT_5"
        Me.tcLIB_GROUPE_OPE_DEBIT_5.StylePriority.UseBackColor = False
        Me.tcLIB_GROUPE_OPE_DEBIT_5.StylePriority.UseFont = False
        Me.tcLIB_GROUPE_OPE_DEBIT_5.StylePriority.UseTextAlignment = False
        Me.tcLIB_GROUPE_OPE_DEBIT_5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcLIB_GROUPE_OPE_DEBIT_5.Weight = 0.3015332286760858R
        '
        'tcLIB_GROUPE_OPE_DEBIT_6
        '
        Me.tcLIB_GROUPE_OPE_DEBIT_6.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.tcLIB_GROUPE_OPE_DEBIT_6.Name = "tcLIB_GROUPE_OPE_DEBIT_6"
        Me.tcLIB_GROUPE_OPE_DEBIT_6.StylePriority.UseFont = False
        Me.tcLIB_GROUPE_OPE_DEBIT_6.StylePriority.UseTextAlignment = False
        Me.tcLIB_GROUPE_OPE_DEBIT_6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcLIB_GROUPE_OPE_DEBIT_6.Weight = 0.3036499215070644R
        '
        'tcLIB_GROUPE_OPE_DEBIT_7
        '
        Me.tcLIB_GROUPE_OPE_DEBIT_7.BackColor = System.Drawing.Color.LightGray
        Me.tcLIB_GROUPE_OPE_DEBIT_7.CanGrow = False
        Me.tcLIB_GROUPE_OPE_DEBIT_7.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.tcLIB_GROUPE_OPE_DEBIT_7.Name = "tcLIB_GROUPE_OPE_DEBIT_7"
        Me.tcLIB_GROUPE_OPE_DEBIT_7.StylePriority.UseBackColor = False
        Me.tcLIB_GROUPE_OPE_DEBIT_7.StylePriority.UseFont = False
        Me.tcLIB_GROUPE_OPE_DEBIT_7.StylePriority.UseTextAlignment = False
        Me.tcLIB_GROUPE_OPE_DEBIT_7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcLIB_GROUPE_OPE_DEBIT_7.Weight = 0.3015332286760857R
        '
        'tcLIB_GROUPE_OPE_DEBIT_8
        '
        Me.tcLIB_GROUPE_OPE_DEBIT_8.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.tcLIB_GROUPE_OPE_DEBIT_8.Name = "tcLIB_GROUPE_OPE_DEBIT_8"
        Me.tcLIB_GROUPE_OPE_DEBIT_8.StylePriority.UseFont = False
        Me.tcLIB_GROUPE_OPE_DEBIT_8.StylePriority.UseTextAlignment = False
        Me.tcLIB_GROUPE_OPE_DEBIT_8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcLIB_GROUPE_OPE_DEBIT_8.Weight = 0.3036499215070645R
        '
        'tcLIB_GROUPE_OPE_DEBIT_TOTAL
        '
        Me.tcLIB_GROUPE_OPE_DEBIT_TOTAL.BackColor = System.Drawing.Color.LightGray
        Me.tcLIB_GROUPE_OPE_DEBIT_TOTAL.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right) Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.tcLIB_GROUPE_OPE_DEBIT_TOTAL.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.tcLIB_GROUPE_OPE_DEBIT_TOTAL.Name = "tcLIB_GROUPE_OPE_DEBIT_TOTAL"
        Me.tcLIB_GROUPE_OPE_DEBIT_TOTAL.StylePriority.UseBackColor = False
        Me.tcLIB_GROUPE_OPE_DEBIT_TOTAL.StylePriority.UseBorders = False
        Me.tcLIB_GROUPE_OPE_DEBIT_TOTAL.StylePriority.UseFont = False
        Me.tcLIB_GROUPE_OPE_DEBIT_TOTAL.StylePriority.UseTextAlignment = False
        Me.tcLIB_GROUPE_OPE_DEBIT_TOTAL.Text = "TOTAL"
        Me.tcLIB_GROUPE_OPE_DEBIT_TOTAL.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcLIB_GROUPE_OPE_DEBIT_TOTAL.Weight = 0.3272736787022501R
        '
        'GroupFooterDepenses
        '
        Me.GroupFooterDepenses.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.xrtTotalDepenses})
        Me.GroupFooterDepenses.Height = 48
        Me.GroupFooterDepenses.Name = "GroupFooterDepenses"
        '
        'xrtTotalDepenses
        '
        Me.xrtTotalDepenses.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.xrtTotalDepenses.Location = New System.Drawing.Point(0, 17)
        Me.xrtTotalDepenses.Name = "xrtTotalDepenses"
        Me.xrtTotalDepenses.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow8})
        Me.xrtTotalDepenses.Size = New System.Drawing.Size(1092, 25)
        Me.xrtTotalDepenses.StylePriority.UseBorders = False
        '
        'XrTableRow8
        '
        Me.XrTableRow8.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.tcDepenses_Montant_Total, Me.tcDepenses_Montant_Total1, Me.tcDepenses_Montant_Total2, Me.tcDepenses_Montant_Total3, Me.tcDepenses_Montant_Total4, Me.tcDepenses_Montant_Total5, Me.tcDepenses_Montant_Total6, Me.tcDepenses_Montant_Total7, Me.tcDepenses_Montant_Total8, Me.tcDepenses_Montant_TotalTotal})
        Me.XrTableRow8.Name = "XrTableRow8"
        Me.XrTableRow8.Weight = 1.0R
        '
        'tcDepenses_Montant_Total
        '
        Me.tcDepenses_Montant_Total.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.tcDepenses_Montant_Total.CanGrow = False
        Me.tcDepenses_Montant_Total.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcDepenses_Montant_Total.Name = "tcDepenses_Montant_Total"
        Me.tcDepenses_Montant_Total.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.tcDepenses_Montant_Total.StylePriority.UseBorders = False
        Me.tcDepenses_Montant_Total.StylePriority.UseFont = False
        Me.tcDepenses_Montant_Total.StylePriority.UsePadding = False
        Me.tcDepenses_Montant_Total.StylePriority.UseTextAlignment = False
        Me.tcDepenses_Montant_Total.Text = "TOTAL"
        Me.tcDepenses_Montant_Total.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.tcDepenses_Montant_Total.Weight = 0.34342229199372054R
        '
        'tcDepenses_Montant_Total1
        '
        Me.tcDepenses_Montant_Total1.BackColor = System.Drawing.Color.LightGray
        Me.tcDepenses_Montant_Total1.CanGrow = False
        Me.tcDepenses_Montant_Total1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcDepenses_Montant_Total1.Name = "tcDepenses_Montant_Total1"
        Me.tcDepenses_Montant_Total1.StylePriority.UseBackColor = False
        Me.tcDepenses_Montant_Total1.StylePriority.UseFont = False
        Me.tcDepenses_Montant_Total1.StylePriority.UseTextAlignment = False
        Me.tcDepenses_Montant_Total1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcDepenses_Montant_Total1.Weight = 0.30153322867608584R
        '
        'tcDepenses_Montant_Total2
        '
        Me.tcDepenses_Montant_Total2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcDepenses_Montant_Total2.Name = "tcDepenses_Montant_Total2"
        Me.tcDepenses_Montant_Total2.StylePriority.UseFont = False
        Me.tcDepenses_Montant_Total2.StylePriority.UseTextAlignment = False
        Me.tcDepenses_Montant_Total2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcDepenses_Montant_Total2.Weight = 0.3036499215070644R
        '
        'tcDepenses_Montant_Total3
        '
        Me.tcDepenses_Montant_Total3.BackColor = System.Drawing.Color.LightGray
        Me.tcDepenses_Montant_Total3.CanGrow = False
        Me.tcDepenses_Montant_Total3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcDepenses_Montant_Total3.Name = "tcDepenses_Montant_Total3"
        Me.tcDepenses_Montant_Total3.StylePriority.UseBackColor = False
        Me.tcDepenses_Montant_Total3.StylePriority.UseFont = False
        Me.tcDepenses_Montant_Total3.StylePriority.UseTextAlignment = False
        Me.tcDepenses_Montant_Total3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcDepenses_Montant_Total3.Weight = 0.30153322867608584R
        '
        'tcDepenses_Montant_Total4
        '
        Me.tcDepenses_Montant_Total4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcDepenses_Montant_Total4.Name = "tcDepenses_Montant_Total4"
        Me.tcDepenses_Montant_Total4.StylePriority.UseFont = False
        Me.tcDepenses_Montant_Total4.StylePriority.UseTextAlignment = False
        Me.tcDepenses_Montant_Total4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcDepenses_Montant_Total4.Weight = 0.3036499215070644R
        '
        'tcDepenses_Montant_Total5
        '
        Me.tcDepenses_Montant_Total5.BackColor = System.Drawing.Color.LightGray
        Me.tcDepenses_Montant_Total5.CanGrow = False
        Me.tcDepenses_Montant_Total5.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcDepenses_Montant_Total5.Name = "tcDepenses_Montant_Total5"
        Me.tcDepenses_Montant_Total5.StylePriority.UseBackColor = False
        Me.tcDepenses_Montant_Total5.StylePriority.UseFont = False
        Me.tcDepenses_Montant_Total5.StylePriority.UseTextAlignment = False
        Me.tcDepenses_Montant_Total5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcDepenses_Montant_Total5.Weight = 0.3015332286760858R
        '
        'tcDepenses_Montant_Total6
        '
        Me.tcDepenses_Montant_Total6.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcDepenses_Montant_Total6.Name = "tcDepenses_Montant_Total6"
        Me.tcDepenses_Montant_Total6.StylePriority.UseFont = False
        Me.tcDepenses_Montant_Total6.StylePriority.UseTextAlignment = False
        Me.tcDepenses_Montant_Total6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcDepenses_Montant_Total6.Weight = 0.3036499215070644R
        '
        'tcDepenses_Montant_Total7
        '
        Me.tcDepenses_Montant_Total7.BackColor = System.Drawing.Color.LightGray
        Me.tcDepenses_Montant_Total7.CanGrow = False
        Me.tcDepenses_Montant_Total7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcDepenses_Montant_Total7.Name = "tcDepenses_Montant_Total7"
        Me.tcDepenses_Montant_Total7.StylePriority.UseBackColor = False
        Me.tcDepenses_Montant_Total7.StylePriority.UseFont = False
        Me.tcDepenses_Montant_Total7.StylePriority.UseTextAlignment = False
        Me.tcDepenses_Montant_Total7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcDepenses_Montant_Total7.Weight = 0.3015332286760857R
        '
        'tcDepenses_Montant_Total8
        '
        Me.tcDepenses_Montant_Total8.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcDepenses_Montant_Total8.Name = "tcDepenses_Montant_Total8"
        Me.tcDepenses_Montant_Total8.StylePriority.UseFont = False
        Me.tcDepenses_Montant_Total8.StylePriority.UseTextAlignment = False
        Me.tcDepenses_Montant_Total8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcDepenses_Montant_Total8.Weight = 0.3036499215070645R
        '
        'tcDepenses_Montant_TotalTotal
        '
        Me.tcDepenses_Montant_TotalTotal.BackColor = System.Drawing.Color.LightGray
        Me.tcDepenses_Montant_TotalTotal.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.tcDepenses_Montant_TotalTotal.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcDepenses_Montant_TotalTotal.Name = "tcDepenses_Montant_TotalTotal"
        Me.tcDepenses_Montant_TotalTotal.StylePriority.UseBackColor = False
        Me.tcDepenses_Montant_TotalTotal.StylePriority.UseBorders = False
        Me.tcDepenses_Montant_TotalTotal.StylePriority.UseFont = False
        Me.tcDepenses_Montant_TotalTotal.StylePriority.UseTextAlignment = False
        Me.tcDepenses_Montant_TotalTotal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcDepenses_Montant_TotalTotal.Weight = 0.3272736787022501R
        '
        'DetailReport_Depenses_Montant_Et_Pourcentage
        '
        Me.DetailReport_Depenses_Montant_Et_Pourcentage.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail_Depenses_Montant_Et_Pourcentage})
        Me.DetailReport_Depenses_Montant_Et_Pourcentage.Level = 0
        Me.DetailReport_Depenses_Montant_Et_Pourcentage.Name = "DetailReport_Depenses_Montant_Et_Pourcentage"
        '
        'Detail_Depenses_Montant_Et_Pourcentage
        '
        Me.Detail_Depenses_Montant_Et_Pourcentage.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.xrtMPDepenses})
        Me.Detail_Depenses_Montant_Et_Pourcentage.Height = 25
        Me.Detail_Depenses_Montant_Et_Pourcentage.Name = "Detail_Depenses_Montant_Et_Pourcentage"
        '
        'xrtMPDepenses
        '
        Me.xrtMPDepenses.Location = New System.Drawing.Point(4, 0)
        Me.xrtMPDepenses.Name = "xrtMPDepenses"
        Me.xrtMPDepenses.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow6})
        Me.xrtMPDepenses.Size = New System.Drawing.Size(1085, 25)
        '
        'XrTableRow6
        '
        Me.XrTableRow6.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.tcDepences_MP_Banque, Me.tcDepences_MP_Pourcentage1, Me.tcDepenses_MP_Montant1, Me.tcDepences_MP_Pourcentage2, Me.tcDepenses_MP_Montant2, Me.tcDepences_MP_Pourcentage3, Me.tcDepenses_MP_Montant3, Me.tcDepences_MP_Pourcentage4, Me.tcDepenses_MP_Montant4, Me.tcDepences_MP_Pourcentage5, Me.tcDepenses_MP_Montant5, Me.tcDepences_MP_Pourcentage6, Me.tcDepenses_MP_Montant6, Me.tcDepences_MP_Pourcentage7, Me.tcDepenses_MP_Montant7, Me.tcDepences_MP_Pourcentage8, Me.tcDepenses_MP_Montant8, Me.tcDepences_MP_PourcentageTOTAL, Me.tcDepenses_MP_MontantTOTAL})
        Me.XrTableRow6.Name = "XrTableRow6"
        Me.XrTableRow6.Weight = 1.0R
        '
        'tcDepences_MP_Banque
        '
        Me.tcDepences_MP_Banque.CanGrow = False
        Me.tcDepences_MP_Banque.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcDepences_MP_Banque.Name = "tcDepences_MP_Banque"
        Me.tcDepences_MP_Banque.StylePriority.UseFont = False
        Me.tcDepences_MP_Banque.StylePriority.UseTextAlignment = False
        Me.tcDepences_MP_Banque.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.tcDepences_MP_Banque.Weight = 0.3324454009891798R
        '
        'tcDepences_MP_Pourcentage1
        '
        Me.tcDepences_MP_Pourcentage1.BackColor = System.Drawing.Color.LightGray
        Me.tcDepences_MP_Pourcentage1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcDepences_MP_Pourcentage1.Name = "tcDepences_MP_Pourcentage1"
        Me.tcDepences_MP_Pourcentage1.StylePriority.UseBackColor = False
        Me.tcDepences_MP_Pourcentage1.StylePriority.UseFont = False
        Me.tcDepences_MP_Pourcentage1.StylePriority.UseTextAlignment = False
        Me.tcDepences_MP_Pourcentage1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.tcDepences_MP_Pourcentage1.Weight = 0.1193345655880218R
        '
        'tcDepenses_MP_Montant1
        '
        Me.tcDepenses_MP_Montant1.BackColor = System.Drawing.Color.LightGray
        Me.tcDepenses_MP_Montant1.CanGrow = False
        Me.tcDepenses_MP_Montant1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcDepenses_MP_Montant1.Name = "tcDepenses_MP_Montant1"
        Me.tcDepenses_MP_Montant1.StylePriority.UseBackColor = False
        Me.tcDepenses_MP_Montant1.StylePriority.UseFont = False
        Me.tcDepenses_MP_Montant1.StylePriority.UseTextAlignment = False
        Me.tcDepenses_MP_Montant1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcDepenses_MP_Montant1.Weight = 0.18534013605442182R
        '
        'tcDepences_MP_Pourcentage2
        '
        Me.tcDepences_MP_Pourcentage2.CanGrow = False
        Me.tcDepences_MP_Pourcentage2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcDepences_MP_Pourcentage2.Name = "tcDepences_MP_Pourcentage2"
        Me.tcDepences_MP_Pourcentage2.StylePriority.UseFont = False
        Me.tcDepences_MP_Pourcentage2.StylePriority.UseTextAlignment = False
        Me.tcDepences_MP_Pourcentage2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.tcDepences_MP_Pourcentage2.Weight = 0.11933456558802183R
        '
        'tcDepenses_MP_Montant2
        '
        Me.tcDepenses_MP_Montant2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcDepenses_MP_Montant2.Name = "tcDepenses_MP_Montant2"
        Me.tcDepenses_MP_Montant2.StylePriority.UseFont = False
        Me.tcDepenses_MP_Montant2.StylePriority.UseTextAlignment = False
        Me.tcDepenses_MP_Montant2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcDepenses_MP_Montant2.Weight = 0.18462585034013604R
        '
        'tcDepences_MP_Pourcentage3
        '
        Me.tcDepences_MP_Pourcentage3.BackColor = System.Drawing.Color.LightGray
        Me.tcDepences_MP_Pourcentage3.CanGrow = False
        Me.tcDepences_MP_Pourcentage3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcDepences_MP_Pourcentage3.Name = "tcDepences_MP_Pourcentage3"
        Me.tcDepences_MP_Pourcentage3.StylePriority.UseBackColor = False
        Me.tcDepences_MP_Pourcentage3.StylePriority.UseFont = False
        Me.tcDepences_MP_Pourcentage3.StylePriority.UseTextAlignment = False
        Me.tcDepences_MP_Pourcentage3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcDepences_MP_Pourcentage3.Weight = 0.1193345655880218R
        '
        'tcDepenses_MP_Montant3
        '
        Me.tcDepenses_MP_Montant3.BackColor = System.Drawing.Color.LightGray
        Me.tcDepenses_MP_Montant3.CanGrow = False
        Me.tcDepenses_MP_Montant3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcDepenses_MP_Montant3.Name = "tcDepenses_MP_Montant3"
        Me.tcDepenses_MP_Montant3.StylePriority.UseBackColor = False
        Me.tcDepenses_MP_Montant3.StylePriority.UseFont = False
        Me.tcDepenses_MP_Montant3.StylePriority.UseTextAlignment = False
        Me.tcDepenses_MP_Montant3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcDepenses_MP_Montant3.Weight = 0.18534013605442176R
        '
        'tcDepences_MP_Pourcentage4
        '
        Me.tcDepences_MP_Pourcentage4.CanGrow = False
        Me.tcDepences_MP_Pourcentage4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcDepences_MP_Pourcentage4.Name = "tcDepences_MP_Pourcentage4"
        Me.tcDepences_MP_Pourcentage4.StylePriority.UseFont = False
        Me.tcDepences_MP_Pourcentage4.StylePriority.UseTextAlignment = False
        Me.tcDepences_MP_Pourcentage4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcDepences_MP_Pourcentage4.Weight = 0.11933456558802175R
        '
        'tcDepenses_MP_Montant4
        '
        Me.tcDepenses_MP_Montant4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcDepenses_MP_Montant4.Name = "tcDepenses_MP_Montant4"
        Me.tcDepenses_MP_Montant4.StylePriority.UseFont = False
        Me.tcDepenses_MP_Montant4.StylePriority.UseTextAlignment = False
        Me.tcDepenses_MP_Montant4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcDepenses_MP_Montant4.Weight = 0.18462585034013607R
        '
        'tcDepences_MP_Pourcentage5
        '
        Me.tcDepences_MP_Pourcentage5.BackColor = System.Drawing.Color.LightGray
        Me.tcDepences_MP_Pourcentage5.CanGrow = False
        Me.tcDepences_MP_Pourcentage5.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcDepences_MP_Pourcentage5.Name = "tcDepences_MP_Pourcentage5"
        Me.tcDepences_MP_Pourcentage5.StylePriority.UseBackColor = False
        Me.tcDepences_MP_Pourcentage5.StylePriority.UseFont = False
        Me.tcDepences_MP_Pourcentage5.StylePriority.UseTextAlignment = False
        Me.tcDepences_MP_Pourcentage5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcDepences_MP_Pourcentage5.Weight = 0.11933456558802191R
        '
        'tcDepenses_MP_Montant5
        '
        Me.tcDepenses_MP_Montant5.BackColor = System.Drawing.Color.LightGray
        Me.tcDepenses_MP_Montant5.CanGrow = False
        Me.tcDepenses_MP_Montant5.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcDepenses_MP_Montant5.Name = "tcDepenses_MP_Montant5"
        Me.tcDepenses_MP_Montant5.StylePriority.UseBackColor = False
        Me.tcDepenses_MP_Montant5.StylePriority.UseFont = False
        Me.tcDepenses_MP_Montant5.StylePriority.UseTextAlignment = False
        Me.tcDepenses_MP_Montant5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcDepenses_MP_Montant5.Weight = 0.18534013605442165R
        '
        'tcDepences_MP_Pourcentage6
        '
        Me.tcDepences_MP_Pourcentage6.CanGrow = False
        Me.tcDepences_MP_Pourcentage6.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcDepences_MP_Pourcentage6.Name = "tcDepences_MP_Pourcentage6"
        Me.tcDepences_MP_Pourcentage6.StylePriority.UseFont = False
        Me.tcDepences_MP_Pourcentage6.StylePriority.UseTextAlignment = False
        Me.tcDepences_MP_Pourcentage6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcDepences_MP_Pourcentage6.Weight = 0.11933456558802187R
        '
        'tcDepenses_MP_Montant6
        '
        Me.tcDepenses_MP_Montant6.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcDepenses_MP_Montant6.Name = "tcDepenses_MP_Montant6"
        Me.tcDepenses_MP_Montant6.StylePriority.UseFont = False
        Me.tcDepenses_MP_Montant6.StylePriority.UseTextAlignment = False
        Me.tcDepenses_MP_Montant6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcDepenses_MP_Montant6.Weight = 0.18462585034013607R
        '
        'tcDepences_MP_Pourcentage7
        '
        Me.tcDepences_MP_Pourcentage7.BackColor = System.Drawing.Color.LightGray
        Me.tcDepences_MP_Pourcentage7.CanGrow = False
        Me.tcDepences_MP_Pourcentage7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcDepences_MP_Pourcentage7.Name = "tcDepences_MP_Pourcentage7"
        Me.tcDepences_MP_Pourcentage7.StylePriority.UseBackColor = False
        Me.tcDepences_MP_Pourcentage7.StylePriority.UseFont = False
        Me.tcDepences_MP_Pourcentage7.StylePriority.UseTextAlignment = False
        Me.tcDepences_MP_Pourcentage7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcDepences_MP_Pourcentage7.Weight = 0.11933456558802175R
        '
        'tcDepenses_MP_Montant7
        '
        Me.tcDepenses_MP_Montant7.BackColor = System.Drawing.Color.LightGray
        Me.tcDepenses_MP_Montant7.CanGrow = False
        Me.tcDepenses_MP_Montant7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcDepenses_MP_Montant7.Name = "tcDepenses_MP_Montant7"
        Me.tcDepenses_MP_Montant7.StylePriority.UseBackColor = False
        Me.tcDepenses_MP_Montant7.StylePriority.UseFont = False
        Me.tcDepenses_MP_Montant7.StylePriority.UseTextAlignment = False
        Me.tcDepenses_MP_Montant7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcDepenses_MP_Montant7.Weight = 0.18534013605442165R
        '
        'tcDepences_MP_Pourcentage8
        '
        Me.tcDepences_MP_Pourcentage8.CanGrow = False
        Me.tcDepences_MP_Pourcentage8.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcDepences_MP_Pourcentage8.Name = "tcDepences_MP_Pourcentage8"
        Me.tcDepences_MP_Pourcentage8.StylePriority.UseFont = False
        Me.tcDepences_MP_Pourcentage8.StylePriority.UseTextAlignment = False
        Me.tcDepences_MP_Pourcentage8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcDepences_MP_Pourcentage8.Weight = 0.11933456558802195R
        '
        'tcDepenses_MP_Montant8
        '
        Me.tcDepenses_MP_Montant8.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcDepenses_MP_Montant8.Name = "tcDepenses_MP_Montant8"
        Me.tcDepenses_MP_Montant8.StylePriority.UseFont = False
        Me.tcDepenses_MP_Montant8.StylePriority.UseTextAlignment = False
        Me.tcDepenses_MP_Montant8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcDepenses_MP_Montant8.Weight = 0.18462585034013607R
        '
        'tcDepences_MP_PourcentageTOTAL
        '
        Me.tcDepences_MP_PourcentageTOTAL.BackColor = System.Drawing.Color.LightGray
        Me.tcDepences_MP_PourcentageTOTAL.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcDepences_MP_PourcentageTOTAL.Name = "tcDepences_MP_PourcentageTOTAL"
        Me.tcDepences_MP_PourcentageTOTAL.StylePriority.UseBackColor = False
        Me.tcDepences_MP_PourcentageTOTAL.StylePriority.UseFont = False
        Me.tcDepences_MP_PourcentageTOTAL.StylePriority.UseTextAlignment = False
        Me.tcDepences_MP_PourcentageTOTAL.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcDepences_MP_PourcentageTOTAL.Weight = 0.11950045260039484R
        '
        'tcDepenses_MP_MontantTOTAL
        '
        Me.tcDepenses_MP_MontantTOTAL.BackColor = System.Drawing.Color.LightGray
        Me.tcDepenses_MP_MontantTOTAL.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcDepenses_MP_MontantTOTAL.Name = "tcDepenses_MP_MontantTOTAL"
        Me.tcDepenses_MP_MontantTOTAL.StylePriority.UseBackColor = False
        Me.tcDepenses_MP_MontantTOTAL.StylePriority.UseFont = False
        Me.tcDepenses_MP_MontantTOTAL.StylePriority.UseTextAlignment = False
        Me.tcDepenses_MP_MontantTOTAL.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcDepenses_MP_MontantTOTAL.Weight = 0.2049422475565909R
        '
        'DetailReport_Depenses_Pourcentage_Only
        '
        Me.DetailReport_Depenses_Pourcentage_Only.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail_Depenses_Pourcentage_Only})
        Me.DetailReport_Depenses_Pourcentage_Only.Level = 2
        Me.DetailReport_Depenses_Pourcentage_Only.Name = "DetailReport_Depenses_Pourcentage_Only"
        '
        'Detail_Depenses_Pourcentage_Only
        '
        Me.Detail_Depenses_Pourcentage_Only.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.xrtPODepenses})
        Me.Detail_Depenses_Pourcentage_Only.Height = 25
        Me.Detail_Depenses_Pourcentage_Only.Name = "Detail_Depenses_Pourcentage_Only"
        '
        'xrtPODepenses
        '
        Me.xrtPODepenses.Location = New System.Drawing.Point(4, 0)
        Me.xrtPODepenses.Name = "xrtPODepenses"
        Me.xrtPODepenses.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow9})
        Me.xrtPODepenses.Size = New System.Drawing.Size(1085, 25)
        '
        'XrTableRow9
        '
        Me.XrTableRow9.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.tcDepenses_PO_Banque, Me.tcDepenses_PO_Pourcentage1, Me.tcDepenses_PO_Pourcentage2, Me.tcDepenses_PO_Pourcentage3, Me.tcDepenses_PO_Pourcentage4, Me.tcDepenses_PO_Pourcentage5, Me.tcDepenses_PO_Pourcentage6, Me.tcDepenses_PO_Pourcentage7, Me.tcDepenses_PO_Pourcentage8, Me.tcDepenses_PO_PourcentageTOTAL})
        Me.XrTableRow9.Name = "XrTableRow9"
        Me.XrTableRow9.Weight = 1.0R
        '
        'tcDepenses_PO_Banque
        '
        Me.tcDepenses_PO_Banque.CanGrow = False
        Me.tcDepenses_PO_Banque.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcDepenses_PO_Banque.Name = "tcDepenses_PO_Banque"
        Me.tcDepenses_PO_Banque.StylePriority.UseFont = False
        Me.tcDepenses_PO_Banque.StylePriority.UseTextAlignment = False
        Me.tcDepenses_PO_Banque.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.tcDepenses_PO_Banque.Weight = 0.3324454009891798R
        '
        'tcDepenses_PO_Pourcentage1
        '
        Me.tcDepenses_PO_Pourcentage1.BackColor = System.Drawing.Color.LightGray
        Me.tcDepenses_PO_Pourcentage1.CanGrow = False
        Me.tcDepenses_PO_Pourcentage1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcDepenses_PO_Pourcentage1.Name = "tcDepenses_PO_Pourcentage1"
        Me.tcDepenses_PO_Pourcentage1.StylePriority.UseBackColor = False
        Me.tcDepenses_PO_Pourcentage1.StylePriority.UseFont = False
        Me.tcDepenses_PO_Pourcentage1.StylePriority.UseTextAlignment = False
        Me.tcDepenses_PO_Pourcentage1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcDepenses_PO_Pourcentage1.Weight = 0.30467470164244365R
        '
        'tcDepenses_PO_Pourcentage2
        '
        Me.tcDepenses_PO_Pourcentage2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcDepenses_PO_Pourcentage2.Name = "tcDepenses_PO_Pourcentage2"
        Me.tcDepenses_PO_Pourcentage2.StylePriority.UseFont = False
        Me.tcDepenses_PO_Pourcentage2.StylePriority.UseTextAlignment = False
        Me.tcDepenses_PO_Pourcentage2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcDepenses_PO_Pourcentage2.Weight = 0.3039604159281578R
        '
        'tcDepenses_PO_Pourcentage3
        '
        Me.tcDepenses_PO_Pourcentage3.BackColor = System.Drawing.Color.LightGray
        Me.tcDepenses_PO_Pourcentage3.CanGrow = False
        Me.tcDepenses_PO_Pourcentage3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcDepenses_PO_Pourcentage3.Name = "tcDepenses_PO_Pourcentage3"
        Me.tcDepenses_PO_Pourcentage3.StylePriority.UseBackColor = False
        Me.tcDepenses_PO_Pourcentage3.StylePriority.UseFont = False
        Me.tcDepenses_PO_Pourcentage3.StylePriority.UseTextAlignment = False
        Me.tcDepenses_PO_Pourcentage3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcDepenses_PO_Pourcentage3.Weight = 0.3046747016424436R
        '
        'tcDepenses_PO_Pourcentage4
        '
        Me.tcDepenses_PO_Pourcentage4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcDepenses_PO_Pourcentage4.Name = "tcDepenses_PO_Pourcentage4"
        Me.tcDepenses_PO_Pourcentage4.StylePriority.UseFont = False
        Me.tcDepenses_PO_Pourcentage4.StylePriority.UseTextAlignment = False
        Me.tcDepenses_PO_Pourcentage4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcDepenses_PO_Pourcentage4.Weight = 0.3039604159281578R
        '
        'tcDepenses_PO_Pourcentage5
        '
        Me.tcDepenses_PO_Pourcentage5.BackColor = System.Drawing.Color.LightGray
        Me.tcDepenses_PO_Pourcentage5.CanGrow = False
        Me.tcDepenses_PO_Pourcentage5.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcDepenses_PO_Pourcentage5.Name = "tcDepenses_PO_Pourcentage5"
        Me.tcDepenses_PO_Pourcentage5.StylePriority.UseBackColor = False
        Me.tcDepenses_PO_Pourcentage5.StylePriority.UseFont = False
        Me.tcDepenses_PO_Pourcentage5.StylePriority.UseTextAlignment = False
        Me.tcDepenses_PO_Pourcentage5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcDepenses_PO_Pourcentage5.Weight = 0.3046747016424435R
        '
        'tcDepenses_PO_Pourcentage6
        '
        Me.tcDepenses_PO_Pourcentage6.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcDepenses_PO_Pourcentage6.Name = "tcDepenses_PO_Pourcentage6"
        Me.tcDepenses_PO_Pourcentage6.StylePriority.UseFont = False
        Me.tcDepenses_PO_Pourcentage6.StylePriority.UseTextAlignment = False
        Me.tcDepenses_PO_Pourcentage6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcDepenses_PO_Pourcentage6.Weight = 0.3039604159281578R
        '
        'tcDepenses_PO_Pourcentage7
        '
        Me.tcDepenses_PO_Pourcentage7.BackColor = System.Drawing.Color.LightGray
        Me.tcDepenses_PO_Pourcentage7.CanGrow = False
        Me.tcDepenses_PO_Pourcentage7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcDepenses_PO_Pourcentage7.Name = "tcDepenses_PO_Pourcentage7"
        Me.tcDepenses_PO_Pourcentage7.StylePriority.UseBackColor = False
        Me.tcDepenses_PO_Pourcentage7.StylePriority.UseFont = False
        Me.tcDepenses_PO_Pourcentage7.StylePriority.UseTextAlignment = False
        Me.tcDepenses_PO_Pourcentage7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcDepenses_PO_Pourcentage7.Weight = 0.30467470164244337R
        '
        'tcDepenses_PO_Pourcentage8
        '
        Me.tcDepenses_PO_Pourcentage8.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcDepenses_PO_Pourcentage8.Name = "tcDepenses_PO_Pourcentage8"
        Me.tcDepenses_PO_Pourcentage8.StylePriority.UseFont = False
        Me.tcDepenses_PO_Pourcentage8.StylePriority.UseTextAlignment = False
        Me.tcDepenses_PO_Pourcentage8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcDepenses_PO_Pourcentage8.Weight = 0.3039604159281579R
        '
        'tcDepenses_PO_PourcentageTOTAL
        '
        Me.tcDepenses_PO_PourcentageTOTAL.BackColor = System.Drawing.Color.LightGray
        Me.tcDepenses_PO_PourcentageTOTAL.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcDepenses_PO_PourcentageTOTAL.Name = "tcDepenses_PO_PourcentageTOTAL"
        Me.tcDepenses_PO_PourcentageTOTAL.StylePriority.UseBackColor = False
        Me.tcDepenses_PO_PourcentageTOTAL.StylePriority.UseFont = False
        Me.tcDepenses_PO_PourcentageTOTAL.StylePriority.UseTextAlignment = False
        Me.tcDepenses_PO_PourcentageTOTAL.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcDepenses_PO_PourcentageTOTAL.Weight = 0.3244427001569858R
        '
        'DetailReport_Recettes
        '
        Me.DetailReport_Recettes.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail_Recettes, Me.DetailReport_Recettes_Pourcentage_Only, Me.DetailReport_Recettes_Montant_Et_Pourcentage, Me.DetailReport_Recettes_Montant_Only, Me.GroupHeaderRecettes, Me.GroupFooterRecettes})
        Me.DetailReport_Recettes.Level = 1
        Me.DetailReport_Recettes.Name = "DetailReport_Recettes"
        '
        'Detail_Recettes
        '
        Me.Detail_Recettes.Height = 0
        Me.Detail_Recettes.Name = "Detail_Recettes"
        '
        'DetailReport_Recettes_Pourcentage_Only
        '
        Me.DetailReport_Recettes_Pourcentage_Only.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail_Recettes_Pourcentage_Only})
        Me.DetailReport_Recettes_Pourcentage_Only.Level = 2
        Me.DetailReport_Recettes_Pourcentage_Only.Name = "DetailReport_Recettes_Pourcentage_Only"
        '
        'Detail_Recettes_Pourcentage_Only
        '
        Me.Detail_Recettes_Pourcentage_Only.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.xrtPORecettes})
        Me.Detail_Recettes_Pourcentage_Only.Height = 25
        Me.Detail_Recettes_Pourcentage_Only.Name = "Detail_Recettes_Pourcentage_Only"
        '
        'xrtPORecettes
        '
        Me.xrtPORecettes.Location = New System.Drawing.Point(4, 0)
        Me.xrtPORecettes.Name = "xrtPORecettes"
        Me.xrtPORecettes.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow10})
        Me.xrtPORecettes.Size = New System.Drawing.Size(1085, 25)
        '
        'XrTableRow10
        '
        Me.XrTableRow10.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.tcRecettes_PO_Banque, Me.tcRecettes_PO_Pourcentage1, Me.tcRecettes_PO_Pourcentage2, Me.tcRecettes_PO_Pourcentage3, Me.tcRecettes_PO_Pourcentage4, Me.tcRecettes_PO_Pourcentage5, Me.tcRecettes_PO_Pourcentage6, Me.tcRecettes_PO_Pourcentage7, Me.tcRecettes_PO_Pourcentage8, Me.tcRecettes_PO_PourcentageTOTAL})
        Me.XrTableRow10.Name = "XrTableRow10"
        Me.XrTableRow10.Weight = 1.0R
        '
        'tcRecettes_PO_Banque
        '
        Me.tcRecettes_PO_Banque.CanGrow = False
        Me.tcRecettes_PO_Banque.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcRecettes_PO_Banque.Name = "tcRecettes_PO_Banque"
        Me.tcRecettes_PO_Banque.StylePriority.UseFont = False
        Me.tcRecettes_PO_Banque.StylePriority.UseTextAlignment = False
        Me.tcRecettes_PO_Banque.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.tcRecettes_PO_Banque.Weight = 0.3324454009891798R
        '
        'tcRecettes_PO_Pourcentage1
        '
        Me.tcRecettes_PO_Pourcentage1.BackColor = System.Drawing.Color.LightGray
        Me.tcRecettes_PO_Pourcentage1.CanGrow = False
        Me.tcRecettes_PO_Pourcentage1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcRecettes_PO_Pourcentage1.Name = "tcRecettes_PO_Pourcentage1"
        Me.tcRecettes_PO_Pourcentage1.StylePriority.UseBackColor = False
        Me.tcRecettes_PO_Pourcentage1.StylePriority.UseFont = False
        Me.tcRecettes_PO_Pourcentage1.StylePriority.UseTextAlignment = False
        Me.tcRecettes_PO_Pourcentage1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcRecettes_PO_Pourcentage1.Weight = 0.30467470164244365R
        '
        'tcRecettes_PO_Pourcentage2
        '
        Me.tcRecettes_PO_Pourcentage2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcRecettes_PO_Pourcentage2.Name = "tcRecettes_PO_Pourcentage2"
        Me.tcRecettes_PO_Pourcentage2.StylePriority.UseFont = False
        Me.tcRecettes_PO_Pourcentage2.StylePriority.UseTextAlignment = False
        Me.tcRecettes_PO_Pourcentage2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcRecettes_PO_Pourcentage2.Weight = 0.3039604159281578R
        '
        'tcRecettes_PO_Pourcentage3
        '
        Me.tcRecettes_PO_Pourcentage3.BackColor = System.Drawing.Color.LightGray
        Me.tcRecettes_PO_Pourcentage3.CanGrow = False
        Me.tcRecettes_PO_Pourcentage3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcRecettes_PO_Pourcentage3.Name = "tcRecettes_PO_Pourcentage3"
        Me.tcRecettes_PO_Pourcentage3.StylePriority.UseBackColor = False
        Me.tcRecettes_PO_Pourcentage3.StylePriority.UseFont = False
        Me.tcRecettes_PO_Pourcentage3.StylePriority.UseTextAlignment = False
        Me.tcRecettes_PO_Pourcentage3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcRecettes_PO_Pourcentage3.Weight = 0.3046747016424436R
        '
        'tcRecettes_PO_Pourcentage4
        '
        Me.tcRecettes_PO_Pourcentage4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcRecettes_PO_Pourcentage4.Name = "tcRecettes_PO_Pourcentage4"
        Me.tcRecettes_PO_Pourcentage4.StylePriority.UseFont = False
        Me.tcRecettes_PO_Pourcentage4.StylePriority.UseTextAlignment = False
        Me.tcRecettes_PO_Pourcentage4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcRecettes_PO_Pourcentage4.Weight = 0.3039604159281578R
        '
        'tcRecettes_PO_Pourcentage5
        '
        Me.tcRecettes_PO_Pourcentage5.BackColor = System.Drawing.Color.LightGray
        Me.tcRecettes_PO_Pourcentage5.CanGrow = False
        Me.tcRecettes_PO_Pourcentage5.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcRecettes_PO_Pourcentage5.Name = "tcRecettes_PO_Pourcentage5"
        Me.tcRecettes_PO_Pourcentage5.StylePriority.UseBackColor = False
        Me.tcRecettes_PO_Pourcentage5.StylePriority.UseFont = False
        Me.tcRecettes_PO_Pourcentage5.StylePriority.UseTextAlignment = False
        Me.tcRecettes_PO_Pourcentage5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcRecettes_PO_Pourcentage5.Weight = 0.3046747016424435R
        '
        'tcRecettes_PO_Pourcentage6
        '
        Me.tcRecettes_PO_Pourcentage6.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcRecettes_PO_Pourcentage6.Name = "tcRecettes_PO_Pourcentage6"
        Me.tcRecettes_PO_Pourcentage6.StylePriority.UseFont = False
        Me.tcRecettes_PO_Pourcentage6.StylePriority.UseTextAlignment = False
        Me.tcRecettes_PO_Pourcentage6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcRecettes_PO_Pourcentage6.Weight = 0.3039604159281578R
        '
        'tcRecettes_PO_Pourcentage7
        '
        Me.tcRecettes_PO_Pourcentage7.BackColor = System.Drawing.Color.LightGray
        Me.tcRecettes_PO_Pourcentage7.CanGrow = False
        Me.tcRecettes_PO_Pourcentage7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcRecettes_PO_Pourcentage7.Name = "tcRecettes_PO_Pourcentage7"
        Me.tcRecettes_PO_Pourcentage7.StylePriority.UseBackColor = False
        Me.tcRecettes_PO_Pourcentage7.StylePriority.UseFont = False
        Me.tcRecettes_PO_Pourcentage7.StylePriority.UseTextAlignment = False
        Me.tcRecettes_PO_Pourcentage7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcRecettes_PO_Pourcentage7.Weight = 0.30467470164244337R
        '
        'tcRecettes_PO_Pourcentage8
        '
        Me.tcRecettes_PO_Pourcentage8.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcRecettes_PO_Pourcentage8.Name = "tcRecettes_PO_Pourcentage8"
        Me.tcRecettes_PO_Pourcentage8.StylePriority.UseFont = False
        Me.tcRecettes_PO_Pourcentage8.StylePriority.UseTextAlignment = False
        Me.tcRecettes_PO_Pourcentage8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcRecettes_PO_Pourcentage8.Weight = 0.3039604159281579R
        '
        'tcRecettes_PO_PourcentageTOTAL
        '
        Me.tcRecettes_PO_PourcentageTOTAL.BackColor = System.Drawing.Color.Transparent
        Me.tcRecettes_PO_PourcentageTOTAL.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcRecettes_PO_PourcentageTOTAL.Name = "tcRecettes_PO_PourcentageTOTAL"
        Me.tcRecettes_PO_PourcentageTOTAL.StylePriority.UseBackColor = False
        Me.tcRecettes_PO_PourcentageTOTAL.StylePriority.UseFont = False
        Me.tcRecettes_PO_PourcentageTOTAL.StylePriority.UseTextAlignment = False
        Me.tcRecettes_PO_PourcentageTOTAL.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcRecettes_PO_PourcentageTOTAL.Weight = 0.3244427001569858R
        '
        'DetailReport_Recettes_Montant_Et_Pourcentage
        '
        Me.DetailReport_Recettes_Montant_Et_Pourcentage.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail_Recettes_Montant_Et_Pourcentage})
        Me.DetailReport_Recettes_Montant_Et_Pourcentage.Level = 0
        Me.DetailReport_Recettes_Montant_Et_Pourcentage.Name = "DetailReport_Recettes_Montant_Et_Pourcentage"
        '
        'Detail_Recettes_Montant_Et_Pourcentage
        '
        Me.Detail_Recettes_Montant_Et_Pourcentage.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.xrtMPRecettes})
        Me.Detail_Recettes_Montant_Et_Pourcentage.Height = 25
        Me.Detail_Recettes_Montant_Et_Pourcentage.Name = "Detail_Recettes_Montant_Et_Pourcentage"
        '
        'xrtMPRecettes
        '
        Me.xrtMPRecettes.Location = New System.Drawing.Point(4, 0)
        Me.xrtMPRecettes.Name = "xrtMPRecettes"
        Me.xrtMPRecettes.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow1})
        Me.xrtMPRecettes.Size = New System.Drawing.Size(1085, 25)
        '
        'XrTableRow1
        '
        Me.XrTableRow1.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.tcRecettes_MP_Banque, Me.tcRecettes_MP_Pourcentage1, Me.tcRecettes_MP_Montant1, Me.tcRecettes_MP_Pourcentage2, Me.tcRecettes_MP_Montant2, Me.tcRecettes_MP_Pourcentage3, Me.tcRecettes_MP_Montant3, Me.tcRecettes_MP_Pourcentage4, Me.tcRecettes_MP_Montant4, Me.tcRecettes_MP_Pourcentage5, Me.tcRecettes_MP_Montant5, Me.tcRecettes_MP_Pourcentage6, Me.tcRecettes_MP_Montant6, Me.tcRecettes_MP_Pourcentage7, Me.tcRecettes_MP_Montant7, Me.tcRecettes_MP_Pourcentage8, Me.tcRecettes_MP_Montant8, Me.tcRecettes_MP_PourcentageTOTAL, Me.tcRecettes_MP_MontantTOTAL})
        Me.XrTableRow1.Name = "XrTableRow1"
        Me.XrTableRow1.Weight = 1.0R
        '
        'tcRecettes_MP_Banque
        '
        Me.tcRecettes_MP_Banque.CanGrow = False
        Me.tcRecettes_MP_Banque.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcRecettes_MP_Banque.Name = "tcRecettes_MP_Banque"
        Me.tcRecettes_MP_Banque.StylePriority.UseFont = False
        Me.tcRecettes_MP_Banque.StylePriority.UseTextAlignment = False
        Me.tcRecettes_MP_Banque.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.tcRecettes_MP_Banque.Weight = 0.3324454009891798R
        '
        'tcRecettes_MP_Pourcentage1
        '
        Me.tcRecettes_MP_Pourcentage1.BackColor = System.Drawing.Color.LightGray
        Me.tcRecettes_MP_Pourcentage1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcRecettes_MP_Pourcentage1.Name = "tcRecettes_MP_Pourcentage1"
        Me.tcRecettes_MP_Pourcentage1.StylePriority.UseBackColor = False
        Me.tcRecettes_MP_Pourcentage1.StylePriority.UseFont = False
        Me.tcRecettes_MP_Pourcentage1.StylePriority.UseTextAlignment = False
        Me.tcRecettes_MP_Pourcentage1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcRecettes_MP_Pourcentage1.Weight = 0.1193345655880218R
        '
        'tcRecettes_MP_Montant1
        '
        Me.tcRecettes_MP_Montant1.BackColor = System.Drawing.Color.LightGray
        Me.tcRecettes_MP_Montant1.CanGrow = False
        Me.tcRecettes_MP_Montant1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcRecettes_MP_Montant1.Name = "tcRecettes_MP_Montant1"
        Me.tcRecettes_MP_Montant1.StylePriority.UseBackColor = False
        Me.tcRecettes_MP_Montant1.StylePriority.UseFont = False
        Me.tcRecettes_MP_Montant1.StylePriority.UseTextAlignment = False
        Me.tcRecettes_MP_Montant1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcRecettes_MP_Montant1.Weight = 0.18534013605442182R
        '
        'tcRecettes_MP_Pourcentage2
        '
        Me.tcRecettes_MP_Pourcentage2.CanGrow = False
        Me.tcRecettes_MP_Pourcentage2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcRecettes_MP_Pourcentage2.Name = "tcRecettes_MP_Pourcentage2"
        Me.tcRecettes_MP_Pourcentage2.StylePriority.UseFont = False
        Me.tcRecettes_MP_Pourcentage2.StylePriority.UseTextAlignment = False
        Me.tcRecettes_MP_Pourcentage2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcRecettes_MP_Pourcentage2.Weight = 0.11933456558802183R
        '
        'tcRecettes_MP_Montant2
        '
        Me.tcRecettes_MP_Montant2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcRecettes_MP_Montant2.Name = "tcRecettes_MP_Montant2"
        Me.tcRecettes_MP_Montant2.StylePriority.UseFont = False
        Me.tcRecettes_MP_Montant2.StylePriority.UseTextAlignment = False
        Me.tcRecettes_MP_Montant2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcRecettes_MP_Montant2.Weight = 0.18462585034013604R
        '
        'tcRecettes_MP_Pourcentage3
        '
        Me.tcRecettes_MP_Pourcentage3.BackColor = System.Drawing.Color.LightGray
        Me.tcRecettes_MP_Pourcentage3.CanGrow = False
        Me.tcRecettes_MP_Pourcentage3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcRecettes_MP_Pourcentage3.Name = "tcRecettes_MP_Pourcentage3"
        Me.tcRecettes_MP_Pourcentage3.StylePriority.UseBackColor = False
        Me.tcRecettes_MP_Pourcentage3.StylePriority.UseFont = False
        Me.tcRecettes_MP_Pourcentage3.StylePriority.UseTextAlignment = False
        Me.tcRecettes_MP_Pourcentage3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcRecettes_MP_Pourcentage3.Weight = 0.1193345655880218R
        '
        'tcRecettes_MP_Montant3
        '
        Me.tcRecettes_MP_Montant3.BackColor = System.Drawing.Color.LightGray
        Me.tcRecettes_MP_Montant3.CanGrow = False
        Me.tcRecettes_MP_Montant3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcRecettes_MP_Montant3.Name = "tcRecettes_MP_Montant3"
        Me.tcRecettes_MP_Montant3.StylePriority.UseBackColor = False
        Me.tcRecettes_MP_Montant3.StylePriority.UseFont = False
        Me.tcRecettes_MP_Montant3.StylePriority.UseTextAlignment = False
        Me.tcRecettes_MP_Montant3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcRecettes_MP_Montant3.Weight = 0.1853401360544218R
        '
        'tcRecettes_MP_Pourcentage4
        '
        Me.tcRecettes_MP_Pourcentage4.CanGrow = False
        Me.tcRecettes_MP_Pourcentage4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcRecettes_MP_Pourcentage4.Name = "tcRecettes_MP_Pourcentage4"
        Me.tcRecettes_MP_Pourcentage4.StylePriority.UseFont = False
        Me.tcRecettes_MP_Pourcentage4.StylePriority.UseTextAlignment = False
        Me.tcRecettes_MP_Pourcentage4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcRecettes_MP_Pourcentage4.Weight = 0.11933456558802177R
        '
        'tcRecettes_MP_Montant4
        '
        Me.tcRecettes_MP_Montant4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcRecettes_MP_Montant4.Name = "tcRecettes_MP_Montant4"
        Me.tcRecettes_MP_Montant4.StylePriority.UseFont = False
        Me.tcRecettes_MP_Montant4.StylePriority.UseTextAlignment = False
        Me.tcRecettes_MP_Montant4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcRecettes_MP_Montant4.Weight = 0.1846258503401361R
        '
        'tcRecettes_MP_Pourcentage5
        '
        Me.tcRecettes_MP_Pourcentage5.BackColor = System.Drawing.Color.LightGray
        Me.tcRecettes_MP_Pourcentage5.CanGrow = False
        Me.tcRecettes_MP_Pourcentage5.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcRecettes_MP_Pourcentage5.Name = "tcRecettes_MP_Pourcentage5"
        Me.tcRecettes_MP_Pourcentage5.StylePriority.UseBackColor = False
        Me.tcRecettes_MP_Pourcentage5.StylePriority.UseFont = False
        Me.tcRecettes_MP_Pourcentage5.StylePriority.UseTextAlignment = False
        Me.tcRecettes_MP_Pourcentage5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcRecettes_MP_Pourcentage5.Weight = 0.11933456558802191R
        '
        'tcRecettes_MP_Montant5
        '
        Me.tcRecettes_MP_Montant5.BackColor = System.Drawing.Color.LightGray
        Me.tcRecettes_MP_Montant5.CanGrow = False
        Me.tcRecettes_MP_Montant5.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcRecettes_MP_Montant5.Name = "tcRecettes_MP_Montant5"
        Me.tcRecettes_MP_Montant5.StylePriority.UseBackColor = False
        Me.tcRecettes_MP_Montant5.StylePriority.UseFont = False
        Me.tcRecettes_MP_Montant5.StylePriority.UseTextAlignment = False
        Me.tcRecettes_MP_Montant5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcRecettes_MP_Montant5.Weight = 0.18534013605442162R
        '
        'tcRecettes_MP_Pourcentage6
        '
        Me.tcRecettes_MP_Pourcentage6.CanGrow = False
        Me.tcRecettes_MP_Pourcentage6.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcRecettes_MP_Pourcentage6.Name = "tcRecettes_MP_Pourcentage6"
        Me.tcRecettes_MP_Pourcentage6.StylePriority.UseFont = False
        Me.tcRecettes_MP_Pourcentage6.StylePriority.UseTextAlignment = False
        Me.tcRecettes_MP_Pourcentage6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcRecettes_MP_Pourcentage6.Weight = 0.11933456558802184R
        '
        'tcRecettes_MP_Montant6
        '
        Me.tcRecettes_MP_Montant6.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcRecettes_MP_Montant6.Name = "tcRecettes_MP_Montant6"
        Me.tcRecettes_MP_Montant6.StylePriority.UseFont = False
        Me.tcRecettes_MP_Montant6.StylePriority.UseTextAlignment = False
        Me.tcRecettes_MP_Montant6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcRecettes_MP_Montant6.Weight = 0.18462585034013607R
        '
        'tcRecettes_MP_Pourcentage7
        '
        Me.tcRecettes_MP_Pourcentage7.BackColor = System.Drawing.Color.LightGray
        Me.tcRecettes_MP_Pourcentage7.CanGrow = False
        Me.tcRecettes_MP_Pourcentage7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcRecettes_MP_Pourcentage7.Name = "tcRecettes_MP_Pourcentage7"
        Me.tcRecettes_MP_Pourcentage7.StylePriority.UseBackColor = False
        Me.tcRecettes_MP_Pourcentage7.StylePriority.UseFont = False
        Me.tcRecettes_MP_Pourcentage7.StylePriority.UseTextAlignment = False
        Me.tcRecettes_MP_Pourcentage7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcRecettes_MP_Pourcentage7.Weight = 0.11933456558802175R
        '
        'tcRecettes_MP_Montant7
        '
        Me.tcRecettes_MP_Montant7.BackColor = System.Drawing.Color.LightGray
        Me.tcRecettes_MP_Montant7.CanGrow = False
        Me.tcRecettes_MP_Montant7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcRecettes_MP_Montant7.Name = "tcRecettes_MP_Montant7"
        Me.tcRecettes_MP_Montant7.StylePriority.UseBackColor = False
        Me.tcRecettes_MP_Montant7.StylePriority.UseFont = False
        Me.tcRecettes_MP_Montant7.StylePriority.UseTextAlignment = False
        Me.tcRecettes_MP_Montant7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcRecettes_MP_Montant7.Weight = 0.18534013605442168R
        '
        'tcRecettes_MP_Pourcentage8
        '
        Me.tcRecettes_MP_Pourcentage8.CanGrow = False
        Me.tcRecettes_MP_Pourcentage8.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcRecettes_MP_Pourcentage8.Name = "tcRecettes_MP_Pourcentage8"
        Me.tcRecettes_MP_Pourcentage8.StylePriority.UseFont = False
        Me.tcRecettes_MP_Pourcentage8.StylePriority.UseTextAlignment = False
        Me.tcRecettes_MP_Pourcentage8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcRecettes_MP_Pourcentage8.Weight = 0.11933456558802193R
        '
        'tcRecettes_MP_Montant8
        '
        Me.tcRecettes_MP_Montant8.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcRecettes_MP_Montant8.Name = "tcRecettes_MP_Montant8"
        Me.tcRecettes_MP_Montant8.StylePriority.UseFont = False
        Me.tcRecettes_MP_Montant8.StylePriority.UseTextAlignment = False
        Me.tcRecettes_MP_Montant8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcRecettes_MP_Montant8.Weight = 0.184625850340136R
        '
        'tcRecettes_MP_PourcentageTOTAL
        '
        Me.tcRecettes_MP_PourcentageTOTAL.BackColor = System.Drawing.Color.LightGray
        Me.tcRecettes_MP_PourcentageTOTAL.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcRecettes_MP_PourcentageTOTAL.Name = "tcRecettes_MP_PourcentageTOTAL"
        Me.tcRecettes_MP_PourcentageTOTAL.StylePriority.UseBackColor = False
        Me.tcRecettes_MP_PourcentageTOTAL.StylePriority.UseFont = False
        Me.tcRecettes_MP_PourcentageTOTAL.StylePriority.UseTextAlignment = False
        Me.tcRecettes_MP_PourcentageTOTAL.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcRecettes_MP_PourcentageTOTAL.Weight = 0.1195004526003948R
        '
        'tcRecettes_MP_MontantTOTAL
        '
        Me.tcRecettes_MP_MontantTOTAL.BackColor = System.Drawing.Color.LightGray
        Me.tcRecettes_MP_MontantTOTAL.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcRecettes_MP_MontantTOTAL.Name = "tcRecettes_MP_MontantTOTAL"
        Me.tcRecettes_MP_MontantTOTAL.StylePriority.UseBackColor = False
        Me.tcRecettes_MP_MontantTOTAL.StylePriority.UseFont = False
        Me.tcRecettes_MP_MontantTOTAL.StylePriority.UseTextAlignment = False
        Me.tcRecettes_MP_MontantTOTAL.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcRecettes_MP_MontantTOTAL.Weight = 0.20494224755659096R
        '
        'DetailReport_Recettes_Montant_Only
        '
        Me.DetailReport_Recettes_Montant_Only.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail_Recettes_Montant_Only})
        Me.DetailReport_Recettes_Montant_Only.Level = 1
        Me.DetailReport_Recettes_Montant_Only.Name = "DetailReport_Recettes_Montant_Only"
        '
        'Detail_Recettes_Montant_Only
        '
        Me.Detail_Recettes_Montant_Only.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.xrtMORecettes})
        Me.Detail_Recettes_Montant_Only.Height = 25
        Me.Detail_Recettes_Montant_Only.Name = "Detail_Recettes_Montant_Only"
        '
        'xrtMORecettes
        '
        Me.xrtMORecettes.Location = New System.Drawing.Point(4, 0)
        Me.xrtMORecettes.Name = "xrtMORecettes"
        Me.xrtMORecettes.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow2})
        Me.xrtMORecettes.Size = New System.Drawing.Size(1085, 25)
        '
        'XrTableRow2
        '
        Me.XrTableRow2.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.tcRecettes_MO_Banque, Me.tcRecettes_MO_Montant1, Me.tcRecettes_MO_Montant2, Me.tcRecettes_MO_Montant3, Me.tcRecettes_MO_Montant4, Me.tcRecettes_MO_Montant5, Me.tcRecettes_MO_Montant6, Me.tcRecettes_MO_Montant7, Me.tcRecettes_MO_Montant8, Me.tcRecettes_MO_MontantTOTAL})
        Me.XrTableRow2.Name = "XrTableRow2"
        Me.XrTableRow2.Weight = 1.0R
        '
        'tcRecettes_MO_Banque
        '
        Me.tcRecettes_MO_Banque.CanGrow = False
        Me.tcRecettes_MO_Banque.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcRecettes_MO_Banque.Name = "tcRecettes_MO_Banque"
        Me.tcRecettes_MO_Banque.StylePriority.UseFont = False
        Me.tcRecettes_MO_Banque.StylePriority.UseTextAlignment = False
        Me.tcRecettes_MO_Banque.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.tcRecettes_MO_Banque.Weight = 0.3324454009891798R
        '
        'tcRecettes_MO_Montant1
        '
        Me.tcRecettes_MO_Montant1.BackColor = System.Drawing.Color.LightGray
        Me.tcRecettes_MO_Montant1.CanGrow = False
        Me.tcRecettes_MO_Montant1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcRecettes_MO_Montant1.Name = "tcRecettes_MO_Montant1"
        Me.tcRecettes_MO_Montant1.StylePriority.UseBackColor = False
        Me.tcRecettes_MO_Montant1.StylePriority.UseFont = False
        Me.tcRecettes_MO_Montant1.StylePriority.UseTextAlignment = False
        Me.tcRecettes_MO_Montant1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcRecettes_MO_Montant1.Weight = 0.30467470164244365R
        '
        'tcRecettes_MO_Montant2
        '
        Me.tcRecettes_MO_Montant2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcRecettes_MO_Montant2.Name = "tcRecettes_MO_Montant2"
        Me.tcRecettes_MO_Montant2.StylePriority.UseFont = False
        Me.tcRecettes_MO_Montant2.StylePriority.UseTextAlignment = False
        Me.tcRecettes_MO_Montant2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcRecettes_MO_Montant2.Weight = 0.3039604159281578R
        '
        'tcRecettes_MO_Montant3
        '
        Me.tcRecettes_MO_Montant3.BackColor = System.Drawing.Color.LightGray
        Me.tcRecettes_MO_Montant3.CanGrow = False
        Me.tcRecettes_MO_Montant3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcRecettes_MO_Montant3.Name = "tcRecettes_MO_Montant3"
        Me.tcRecettes_MO_Montant3.StylePriority.UseBackColor = False
        Me.tcRecettes_MO_Montant3.StylePriority.UseFont = False
        Me.tcRecettes_MO_Montant3.StylePriority.UseTextAlignment = False
        Me.tcRecettes_MO_Montant3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcRecettes_MO_Montant3.Weight = 0.3046747016424436R
        '
        'tcRecettes_MO_Montant4
        '
        Me.tcRecettes_MO_Montant4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcRecettes_MO_Montant4.Name = "tcRecettes_MO_Montant4"
        Me.tcRecettes_MO_Montant4.StylePriority.UseFont = False
        Me.tcRecettes_MO_Montant4.StylePriority.UseTextAlignment = False
        Me.tcRecettes_MO_Montant4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcRecettes_MO_Montant4.Weight = 0.3039604159281578R
        '
        'tcRecettes_MO_Montant5
        '
        Me.tcRecettes_MO_Montant5.BackColor = System.Drawing.Color.LightGray
        Me.tcRecettes_MO_Montant5.CanGrow = False
        Me.tcRecettes_MO_Montant5.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcRecettes_MO_Montant5.Name = "tcRecettes_MO_Montant5"
        Me.tcRecettes_MO_Montant5.StylePriority.UseBackColor = False
        Me.tcRecettes_MO_Montant5.StylePriority.UseFont = False
        Me.tcRecettes_MO_Montant5.StylePriority.UseTextAlignment = False
        Me.tcRecettes_MO_Montant5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcRecettes_MO_Montant5.Weight = 0.3046747016424435R
        '
        'tcRecettes_MO_Montant6
        '
        Me.tcRecettes_MO_Montant6.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcRecettes_MO_Montant6.Name = "tcRecettes_MO_Montant6"
        Me.tcRecettes_MO_Montant6.StylePriority.UseFont = False
        Me.tcRecettes_MO_Montant6.StylePriority.UseTextAlignment = False
        Me.tcRecettes_MO_Montant6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcRecettes_MO_Montant6.Weight = 0.3039604159281578R
        '
        'tcRecettes_MO_Montant7
        '
        Me.tcRecettes_MO_Montant7.BackColor = System.Drawing.Color.LightGray
        Me.tcRecettes_MO_Montant7.CanGrow = False
        Me.tcRecettes_MO_Montant7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcRecettes_MO_Montant7.Name = "tcRecettes_MO_Montant7"
        Me.tcRecettes_MO_Montant7.StylePriority.UseBackColor = False
        Me.tcRecettes_MO_Montant7.StylePriority.UseFont = False
        Me.tcRecettes_MO_Montant7.StylePriority.UseTextAlignment = False
        Me.tcRecettes_MO_Montant7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcRecettes_MO_Montant7.Weight = 0.30467470164244337R
        '
        'tcRecettes_MO_Montant8
        '
        Me.tcRecettes_MO_Montant8.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcRecettes_MO_Montant8.Name = "tcRecettes_MO_Montant8"
        Me.tcRecettes_MO_Montant8.StylePriority.UseFont = False
        Me.tcRecettes_MO_Montant8.StylePriority.UseTextAlignment = False
        Me.tcRecettes_MO_Montant8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcRecettes_MO_Montant8.Weight = 0.3039604159281579R
        '
        'tcRecettes_MO_MontantTOTAL
        '
        Me.tcRecettes_MO_MontantTOTAL.BackColor = System.Drawing.Color.LightGray
        Me.tcRecettes_MO_MontantTOTAL.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcRecettes_MO_MontantTOTAL.Name = "tcRecettes_MO_MontantTOTAL"
        Me.tcRecettes_MO_MontantTOTAL.StylePriority.UseBackColor = False
        Me.tcRecettes_MO_MontantTOTAL.StylePriority.UseFont = False
        Me.tcRecettes_MO_MontantTOTAL.StylePriority.UseTextAlignment = False
        Me.tcRecettes_MO_MontantTOTAL.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcRecettes_MO_MontantTOTAL.Weight = 0.3244427001569858R
        '
        'GroupHeaderRecettes
        '
        Me.GroupHeaderRecettes.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text8, Me.xrtLibRecettes})
        Me.GroupHeaderRecettes.Height = 53
        Me.GroupHeaderRecettes.Name = "GroupHeaderRecettes"
        '
        'xrtLibRecettes
        '
        Me.xrtLibRecettes.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.xrtLibRecettes.Location = New System.Drawing.Point(0, 17)
        Me.xrtLibRecettes.Name = "xrtLibRecettes"
        Me.xrtLibRecettes.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow3})
        Me.xrtLibRecettes.Size = New System.Drawing.Size(1092, 25)
        Me.xrtLibRecettes.StylePriority.UseBorders = False
        '
        'XrTableRow3
        '
        Me.XrTableRow3.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.tcLIB_GROUPE_OPE_CREDIT_Banque, Me.tcLIB_GROUPE_OPE_CREDIT_1, Me.tcLIB_GROUPE_OPE_CREDIT_2, Me.tcLIB_GROUPE_OPE_CREDIT_3, Me.tcLIB_GROUPE_OPE_CREDIT_4, Me.tcLIB_GROUPE_OPE_CREDIT_5, Me.tcLIB_GROUPE_OPE_CREDIT_6, Me.tcLIB_GROUPE_OPE_CREDIT_7, Me.tcLIB_GROUPE_OPE_CREDIT_8, Me.tcLIB_GROUPE_OPE_CREDIT_TOTAL})
        Me.XrTableRow3.Name = "XrTableRow3"
        Me.XrTableRow3.Weight = 1.0R
        '
        'tcLIB_GROUPE_OPE_CREDIT_Banque
        '
        Me.tcLIB_GROUPE_OPE_CREDIT_Banque.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.tcLIB_GROUPE_OPE_CREDIT_Banque.CanGrow = False
        Me.tcLIB_GROUPE_OPE_CREDIT_Banque.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.tcLIB_GROUPE_OPE_CREDIT_Banque.Name = "tcLIB_GROUPE_OPE_CREDIT_Banque"
        Me.tcLIB_GROUPE_OPE_CREDIT_Banque.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.tcLIB_GROUPE_OPE_CREDIT_Banque.StylePriority.UseBorders = False
        Me.tcLIB_GROUPE_OPE_CREDIT_Banque.StylePriority.UseFont = False
        Me.tcLIB_GROUPE_OPE_CREDIT_Banque.StylePriority.UsePadding = False
        Me.tcLIB_GROUPE_OPE_CREDIT_Banque.StylePriority.UseTextAlignment = False
        Me.tcLIB_GROUPE_OPE_CREDIT_Banque.Text = "Banque"
        Me.tcLIB_GROUPE_OPE_CREDIT_Banque.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.tcLIB_GROUPE_OPE_CREDIT_Banque.Weight = 0.34342229199372054R
        '
        'tcLIB_GROUPE_OPE_CREDIT_1
        '
        Me.tcLIB_GROUPE_OPE_CREDIT_1.BackColor = System.Drawing.Color.LightGray
        Me.tcLIB_GROUPE_OPE_CREDIT_1.CanGrow = False
        Me.tcLIB_GROUPE_OPE_CREDIT_1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.tcLIB_GROUPE_OPE_CREDIT_1.Name = "tcLIB_GROUPE_OPE_CREDIT_1"
        Me.tcLIB_GROUPE_OPE_CREDIT_1.StylePriority.UseBackColor = False
        Me.tcLIB_GROUPE_OPE_CREDIT_1.StylePriority.UseFont = False
        Me.tcLIB_GROUPE_OPE_CREDIT_1.StylePriority.UseTextAlignment = False
        Me.tcLIB_GROUPE_OPE_CREDIT_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcLIB_GROUPE_OPE_CREDIT_1.Weight = 0.30153322867608584R
        '
        'tcLIB_GROUPE_OPE_CREDIT_2
        '
        Me.tcLIB_GROUPE_OPE_CREDIT_2.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.tcLIB_GROUPE_OPE_CREDIT_2.Name = "tcLIB_GROUPE_OPE_CREDIT_2"
        Me.tcLIB_GROUPE_OPE_CREDIT_2.StylePriority.UseFont = False
        Me.tcLIB_GROUPE_OPE_CREDIT_2.StylePriority.UseTextAlignment = False
        Me.tcLIB_GROUPE_OPE_CREDIT_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcLIB_GROUPE_OPE_CREDIT_2.Weight = 0.3036499215070644R
        '
        'tcLIB_GROUPE_OPE_CREDIT_3
        '
        Me.tcLIB_GROUPE_OPE_CREDIT_3.BackColor = System.Drawing.Color.LightGray
        Me.tcLIB_GROUPE_OPE_CREDIT_3.CanGrow = False
        Me.tcLIB_GROUPE_OPE_CREDIT_3.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.tcLIB_GROUPE_OPE_CREDIT_3.Name = "tcLIB_GROUPE_OPE_CREDIT_3"
        Me.tcLIB_GROUPE_OPE_CREDIT_3.StylePriority.UseBackColor = False
        Me.tcLIB_GROUPE_OPE_CREDIT_3.StylePriority.UseFont = False
        Me.tcLIB_GROUPE_OPE_CREDIT_3.StylePriority.UseTextAlignment = False
        Me.tcLIB_GROUPE_OPE_CREDIT_3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcLIB_GROUPE_OPE_CREDIT_3.Weight = 0.30153322867608584R
        '
        'tcLIB_GROUPE_OPE_CREDIT_4
        '
        Me.tcLIB_GROUPE_OPE_CREDIT_4.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.tcLIB_GROUPE_OPE_CREDIT_4.Name = "tcLIB_GROUPE_OPE_CREDIT_4"
        Me.tcLIB_GROUPE_OPE_CREDIT_4.StylePriority.UseFont = False
        Me.tcLIB_GROUPE_OPE_CREDIT_4.StylePriority.UseTextAlignment = False
        Me.tcLIB_GROUPE_OPE_CREDIT_4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcLIB_GROUPE_OPE_CREDIT_4.Weight = 0.3036499215070644R
        '
        'tcLIB_GROUPE_OPE_CREDIT_5
        '
        Me.tcLIB_GROUPE_OPE_CREDIT_5.BackColor = System.Drawing.Color.LightGray
        Me.tcLIB_GROUPE_OPE_CREDIT_5.CanGrow = False
        Me.tcLIB_GROUPE_OPE_CREDIT_5.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.tcLIB_GROUPE_OPE_CREDIT_5.Name = "tcLIB_GROUPE_OPE_CREDIT_5"
        Me.tcLIB_GROUPE_OPE_CREDIT_5.StylePriority.UseBackColor = False
        Me.tcLIB_GROUPE_OPE_CREDIT_5.StylePriority.UseFont = False
        Me.tcLIB_GROUPE_OPE_CREDIT_5.StylePriority.UseTextAlignment = False
        Me.tcLIB_GROUPE_OPE_CREDIT_5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcLIB_GROUPE_OPE_CREDIT_5.Weight = 0.3015332286760858R
        '
        'tcLIB_GROUPE_OPE_CREDIT_6
        '
        Me.tcLIB_GROUPE_OPE_CREDIT_6.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.tcLIB_GROUPE_OPE_CREDIT_6.Name = "tcLIB_GROUPE_OPE_CREDIT_6"
        Me.tcLIB_GROUPE_OPE_CREDIT_6.StylePriority.UseFont = False
        Me.tcLIB_GROUPE_OPE_CREDIT_6.StylePriority.UseTextAlignment = False
        Me.tcLIB_GROUPE_OPE_CREDIT_6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcLIB_GROUPE_OPE_CREDIT_6.Weight = 0.3036499215070644R
        '
        'tcLIB_GROUPE_OPE_CREDIT_7
        '
        Me.tcLIB_GROUPE_OPE_CREDIT_7.BackColor = System.Drawing.Color.LightGray
        Me.tcLIB_GROUPE_OPE_CREDIT_7.CanGrow = False
        Me.tcLIB_GROUPE_OPE_CREDIT_7.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.tcLIB_GROUPE_OPE_CREDIT_7.Name = "tcLIB_GROUPE_OPE_CREDIT_7"
        Me.tcLIB_GROUPE_OPE_CREDIT_7.StylePriority.UseBackColor = False
        Me.tcLIB_GROUPE_OPE_CREDIT_7.StylePriority.UseFont = False
        Me.tcLIB_GROUPE_OPE_CREDIT_7.StylePriority.UseTextAlignment = False
        Me.tcLIB_GROUPE_OPE_CREDIT_7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcLIB_GROUPE_OPE_CREDIT_7.Weight = 0.3015332286760857R
        '
        'tcLIB_GROUPE_OPE_CREDIT_8
        '
        Me.tcLIB_GROUPE_OPE_CREDIT_8.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.tcLIB_GROUPE_OPE_CREDIT_8.Name = "tcLIB_GROUPE_OPE_CREDIT_8"
        Me.tcLIB_GROUPE_OPE_CREDIT_8.StylePriority.UseFont = False
        Me.tcLIB_GROUPE_OPE_CREDIT_8.StylePriority.UseTextAlignment = False
        Me.tcLIB_GROUPE_OPE_CREDIT_8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcLIB_GROUPE_OPE_CREDIT_8.Weight = 0.3036499215070645R
        '
        'tcLIB_GROUPE_OPE_CREDIT_TOTAL
        '
        Me.tcLIB_GROUPE_OPE_CREDIT_TOTAL.BackColor = System.Drawing.Color.LightGray
        Me.tcLIB_GROUPE_OPE_CREDIT_TOTAL.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right) Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.tcLIB_GROUPE_OPE_CREDIT_TOTAL.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.tcLIB_GROUPE_OPE_CREDIT_TOTAL.Name = "tcLIB_GROUPE_OPE_CREDIT_TOTAL"
        Me.tcLIB_GROUPE_OPE_CREDIT_TOTAL.StylePriority.UseBackColor = False
        Me.tcLIB_GROUPE_OPE_CREDIT_TOTAL.StylePriority.UseBorders = False
        Me.tcLIB_GROUPE_OPE_CREDIT_TOTAL.StylePriority.UseFont = False
        Me.tcLIB_GROUPE_OPE_CREDIT_TOTAL.StylePriority.UseTextAlignment = False
        Me.tcLIB_GROUPE_OPE_CREDIT_TOTAL.Text = "TOTAL"
        Me.tcLIB_GROUPE_OPE_CREDIT_TOTAL.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcLIB_GROUPE_OPE_CREDIT_TOTAL.Weight = 0.32727367870225R
        '
        'GroupFooterRecettes
        '
        Me.GroupFooterRecettes.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.xrtTotalRecettes})
        Me.GroupFooterRecettes.Height = 50
        Me.GroupFooterRecettes.Name = "GroupFooterRecettes"
        '
        'xrtTotalRecettes
        '
        Me.xrtTotalRecettes.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.xrtTotalRecettes.Location = New System.Drawing.Point(0, 17)
        Me.xrtTotalRecettes.Name = "xrtTotalRecettes"
        Me.xrtTotalRecettes.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow4})
        Me.xrtTotalRecettes.Size = New System.Drawing.Size(1092, 25)
        Me.xrtTotalRecettes.StylePriority.UseBorders = False
        '
        'XrTableRow4
        '
        Me.XrTableRow4.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.tcRecettes_Montant_Total, Me.tcRecettes_Montant_Total1, Me.tcRecettes_Montant_Total2, Me.tcRecettes_Montant_Total3, Me.tcRecettes_Montant_Total4, Me.tcRecettes_Montant_Total5, Me.tcRecettes_Montant_Total6, Me.tcRecettes_Montant_Total7, Me.tcRecettes_Montant_Total8, Me.tcRecettes_Montant_TotalTotal})
        Me.XrTableRow4.Name = "XrTableRow4"
        Me.XrTableRow4.Weight = 1.0R
        '
        'tcRecettes_Montant_Total
        '
        Me.tcRecettes_Montant_Total.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.tcRecettes_Montant_Total.CanGrow = False
        Me.tcRecettes_Montant_Total.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcRecettes_Montant_Total.Name = "tcRecettes_Montant_Total"
        Me.tcRecettes_Montant_Total.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.tcRecettes_Montant_Total.StylePriority.UseBorders = False
        Me.tcRecettes_Montant_Total.StylePriority.UseFont = False
        Me.tcRecettes_Montant_Total.StylePriority.UsePadding = False
        Me.tcRecettes_Montant_Total.StylePriority.UseTextAlignment = False
        Me.tcRecettes_Montant_Total.Text = "TOTAL"
        Me.tcRecettes_Montant_Total.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.tcRecettes_Montant_Total.Weight = 0.34342229199372054R
        '
        'tcRecettes_Montant_Total1
        '
        Me.tcRecettes_Montant_Total1.BackColor = System.Drawing.Color.LightGray
        Me.tcRecettes_Montant_Total1.CanGrow = False
        Me.tcRecettes_Montant_Total1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcRecettes_Montant_Total1.Name = "tcRecettes_Montant_Total1"
        Me.tcRecettes_Montant_Total1.StylePriority.UseBackColor = False
        Me.tcRecettes_Montant_Total1.StylePriority.UseFont = False
        Me.tcRecettes_Montant_Total1.StylePriority.UseTextAlignment = False
        Me.tcRecettes_Montant_Total1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcRecettes_Montant_Total1.Weight = 0.3015332286760858R
        '
        'tcRecettes_Montant_Total2
        '
        Me.tcRecettes_Montant_Total2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcRecettes_Montant_Total2.Name = "tcRecettes_Montant_Total2"
        Me.tcRecettes_Montant_Total2.StylePriority.UseFont = False
        Me.tcRecettes_Montant_Total2.StylePriority.UseTextAlignment = False
        Me.tcRecettes_Montant_Total2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcRecettes_Montant_Total2.Weight = 0.3036499215070644R
        '
        'tcRecettes_Montant_Total3
        '
        Me.tcRecettes_Montant_Total3.BackColor = System.Drawing.Color.LightGray
        Me.tcRecettes_Montant_Total3.CanGrow = False
        Me.tcRecettes_Montant_Total3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcRecettes_Montant_Total3.Name = "tcRecettes_Montant_Total3"
        Me.tcRecettes_Montant_Total3.StylePriority.UseBackColor = False
        Me.tcRecettes_Montant_Total3.StylePriority.UseFont = False
        Me.tcRecettes_Montant_Total3.StylePriority.UseTextAlignment = False
        Me.tcRecettes_Montant_Total3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcRecettes_Montant_Total3.Weight = 0.30153322867608584R
        '
        'tcRecettes_Montant_Total4
        '
        Me.tcRecettes_Montant_Total4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcRecettes_Montant_Total4.Name = "tcRecettes_Montant_Total4"
        Me.tcRecettes_Montant_Total4.StylePriority.UseFont = False
        Me.tcRecettes_Montant_Total4.StylePriority.UseTextAlignment = False
        Me.tcRecettes_Montant_Total4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcRecettes_Montant_Total4.Weight = 0.3036499215070644R
        '
        'tcRecettes_Montant_Total5
        '
        Me.tcRecettes_Montant_Total5.BackColor = System.Drawing.Color.LightGray
        Me.tcRecettes_Montant_Total5.CanGrow = False
        Me.tcRecettes_Montant_Total5.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcRecettes_Montant_Total5.Name = "tcRecettes_Montant_Total5"
        Me.tcRecettes_Montant_Total5.StylePriority.UseBackColor = False
        Me.tcRecettes_Montant_Total5.StylePriority.UseFont = False
        Me.tcRecettes_Montant_Total5.StylePriority.UseTextAlignment = False
        Me.tcRecettes_Montant_Total5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcRecettes_Montant_Total5.Weight = 0.3015332286760858R
        '
        'tcRecettes_Montant_Total6
        '
        Me.tcRecettes_Montant_Total6.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcRecettes_Montant_Total6.Name = "tcRecettes_Montant_Total6"
        Me.tcRecettes_Montant_Total6.StylePriority.UseFont = False
        Me.tcRecettes_Montant_Total6.StylePriority.UseTextAlignment = False
        Me.tcRecettes_Montant_Total6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcRecettes_Montant_Total6.Weight = 0.3036499215070644R
        '
        'tcRecettes_Montant_Total7
        '
        Me.tcRecettes_Montant_Total7.BackColor = System.Drawing.Color.LightGray
        Me.tcRecettes_Montant_Total7.CanGrow = False
        Me.tcRecettes_Montant_Total7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcRecettes_Montant_Total7.Name = "tcRecettes_Montant_Total7"
        Me.tcRecettes_Montant_Total7.StylePriority.UseBackColor = False
        Me.tcRecettes_Montant_Total7.StylePriority.UseFont = False
        Me.tcRecettes_Montant_Total7.StylePriority.UseTextAlignment = False
        Me.tcRecettes_Montant_Total7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcRecettes_Montant_Total7.Weight = 0.3015332286760857R
        '
        'tcRecettes_Montant_Total8
        '
        Me.tcRecettes_Montant_Total8.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcRecettes_Montant_Total8.Name = "tcRecettes_Montant_Total8"
        Me.tcRecettes_Montant_Total8.StylePriority.UseFont = False
        Me.tcRecettes_Montant_Total8.StylePriority.UseTextAlignment = False
        Me.tcRecettes_Montant_Total8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcRecettes_Montant_Total8.Weight = 0.3036499215070645R
        '
        'tcRecettes_Montant_TotalTotal
        '
        Me.tcRecettes_Montant_TotalTotal.BackColor = System.Drawing.Color.LightGray
        Me.tcRecettes_Montant_TotalTotal.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.tcRecettes_Montant_TotalTotal.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.tcRecettes_Montant_TotalTotal.Name = "tcRecettes_Montant_TotalTotal"
        Me.tcRecettes_Montant_TotalTotal.StylePriority.UseBackColor = False
        Me.tcRecettes_Montant_TotalTotal.StylePriority.UseBorders = False
        Me.tcRecettes_Montant_TotalTotal.StylePriority.UseFont = False
        Me.tcRecettes_Montant_TotalTotal.StylePriority.UseTextAlignment = False
        Me.tcRecettes_Montant_TotalTotal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.tcRecettes_Montant_TotalTotal.Weight = 0.32727367870225R
        '
        'XrCrossBandBox2
        '
        Me.XrCrossBandBox2.AnchorVertical = CType((DevExpress.XtraReports.UI.VerticalAnchorStyles.Top Or DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom), DevExpress.XtraReports.UI.VerticalAnchorStyles)
        Me.XrCrossBandBox2.EndBand = Me.GroupFooterRecettes
        Me.XrCrossBandBox2.EndPoint = New System.Drawing.Point(0, 2)
        Me.XrCrossBandBox2.Name = "XrCrossBandBox2"
        Me.XrCrossBandBox2.StartBand = Me.GroupHeaderRecettes
        Me.XrCrossBandBox2.StartPoint = New System.Drawing.Point(0, 51)
        Me.XrCrossBandBox2.Width = 1092
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = CType((DevExpress.XtraReports.UI.VerticalAnchorStyles.Top Or DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom), DevExpress.XtraReports.UI.VerticalAnchorStyles)
        Me.XrCrossBandBox1.EndBand = Me.GroupFooterDepenses
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 1)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.GroupHeaderDepenses
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 52)
        Me.XrCrossBandBox1.Width = 1092
        '
        'XR_REL_Quota
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.PageFooter, Me.GroupHeaderEspace, Me.GroupHeaderPrevisionnel, Me.GroupHeaderSelection, Me.DetailReport_Depenses, Me.DetailReport_Recettes})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox2, Me.XrCrossBandBox1})
        Me.Landscape = True
        Me.Margins = New System.Drawing.Printing.Margins(40, 36, 80, 80)
        Me.PageHeight = 827
        Me.PageWidth = 1169
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me.xrtMODepenses, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xrtLibDepenses, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xrtTotalDepenses, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xrtMPDepenses, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xrtPODepenses, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xrtPORecettes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xrtMPRecettes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xrtMORecettes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xrtLibRecettes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xrtTotalRecettes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
