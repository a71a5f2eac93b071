' Prints a client list with one line per row of the passed DataTable, showing client code, name,
' drawee reference, bank domiciliation, RIB, a tendency arrow and a rating score. It does not bind
' data: the constructor wraps the table in a DataView, sorts it and keeps the selection bounds,
' sort caption and company name in fields. Me_BeforePrint resets the row cursor and sets the empty
' Detail band to repeat once per view row. Each Detail_BeforePrint then reads the row at
' intCompteurLigne, fills the labels placed in Detail_1 and advances the cursor. The header labels
' are filled from the stored strings in their own BeforePrint handlers.
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports System.Drawing.Printing


''' <summary>
''' The layout is A4 portrait with 750 units of usable width. Page header rows sit above the Tri
''' caption (level 2), the selection block (level 1) and the column titles (GroupHeader, repeated on
''' every page). XrCrossBandBox1 frames from the titles down to GroupFooter, and XrCrossBandBox2
''' frames the title row.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class XR_PORT_ClientsListeCofaceRating
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only the designer container is disposed here; the report bands and controls are released
        ' by the base class.
        If disposing AndAlso Not components Is Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Report Designer
    'It can be modified using the Report Designer.  Do not modify using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XR_PORT_ClientsListeCofaceRating))
		Me.Detail = New DevExpress.XtraReports.UI.DetailBand
		Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
		Me.lblNomSoc = New DevExpress.XtraReports.UI.XRLabel
		Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
		Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
		Me.Text16 = New DevExpress.XtraReports.UI.XRLabel
		Me.lblTri = New DevExpress.XtraReports.UI.XRLabel
		Me.Text30 = New DevExpress.XtraReports.UI.XRLabel
		Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel
		Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel
		Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel
		Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel
		Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel
		Me.lblCliCode = New DevExpress.XtraReports.UI.XRLabel
		Me.lblCliRs = New DevExpress.XtraReports.UI.XRLabel
		Me.lblCliRefTire = New DevExpress.XtraReports.UI.XRLabel
		Me.lblDocAgence = New DevExpress.XtraReports.UI.XRLabel
		Me.lblDocRib = New DevExpress.XtraReports.UI.XRLabel
		Me.picTendance = New DevExpress.XtraReports.UI.XRPictureBox
		Me.lblScore = New DevExpress.XtraReports.UI.XRLabel
		Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand
		Me.lblTotal = New DevExpress.XtraReports.UI.XRLabel
		Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
		Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel
		Me.DetailReport_1 = New DevExpress.XtraReports.UI.DetailReportBand
		Me.Detail_1 = New DevExpress.XtraReports.UI.DetailBand
		Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox
		Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand
		Me.GroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand
		Me.GroupHeaderSelection = New DevExpress.XtraReports.UI.GroupHeaderBand
		Me.lblSelCodePostal = New DevExpress.XtraReports.UI.XRLabel
		Me.lblSelCodeClient = New DevExpress.XtraReports.UI.XRLabel
		Me.lblSelRaisonSoc = New DevExpress.XtraReports.UI.XRLabel
		Me.lblSelRefTire = New DevExpress.XtraReports.UI.XRLabel
		Me.Text1 = New DevExpress.XtraReports.UI.XRLabel
		Me.XrLabel7 = New DevExpress.XtraReports.UI.XRLabel
		Me.XrLabel8 = New DevExpress.XtraReports.UI.XRLabel
		Me.XrLabel9 = New DevExpress.XtraReports.UI.XRLabel
		Me.XrLabel10 = New DevExpress.XtraReports.UI.XRLabel
		Me.GroupHeaderTri = New DevExpress.XtraReports.UI.GroupHeaderBand
		Me.XrCrossBandBox2 = New DevExpress.XtraReports.UI.XRCrossBandBox
		CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
		'
		'Detail
		'
		Me.Detail.Height = 0
		Me.Detail.Name = "Detail"
		'
		'PageHeader
		'
		Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDate, Me.XrPageInfo1, Me.Text16, Me.lblNomSoc})
		Me.PageHeader.Height = 85
		Me.PageHeader.Name = "PageHeader"
		'
		'lblNomSoc
		'
		Me.lblNomSoc.BackColor = System.Drawing.Color.LightGray
		Me.lblNomSoc.BorderColor = System.Drawing.Color.Black
		Me.lblNomSoc.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom
		Me.lblNomSoc.CanGrow = False
		Me.lblNomSoc.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
		Me.lblNomSoc.ForeColor = System.Drawing.Color.Black
		Me.lblNomSoc.Location = New System.Drawing.Point(0, 50)
		Me.lblNomSoc.Name = "lblNomSoc"
		Me.lblNomSoc.Size = New System.Drawing.Size(750, 25)
		Me.lblNomSoc.StylePriority.UseBackColor = False
		Me.lblNomSoc.StylePriority.UseBorders = False
		Me.lblNomSoc.StylePriority.UseTextAlignment = False
		Me.lblNomSoc.Text = "Société : "
		Me.lblNomSoc.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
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
		Me.XrPageInfo1.Location = New System.Drawing.Point(417, 0)
		Me.XrPageInfo1.Name = "XrPageInfo1"
		Me.XrPageInfo1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
		Me.XrPageInfo1.Size = New System.Drawing.Size(333, 17)
		Me.XrPageInfo1.StylePriority.UseFont = False
		Me.XrPageInfo1.StylePriority.UseTextAlignment = False
		Me.XrPageInfo1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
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
		Me.Text16.Size = New System.Drawing.Size(750, 25)
		Me.Text16.StylePriority.UseBackColor = False
		Me.Text16.StylePriority.UseBorders = False
		Me.Text16.StylePriority.UseTextAlignment = False
		Me.Text16.Text = "Liste des clients"
		Me.Text16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
		'
		'lblTri
		'
		Me.lblTri.BackColor = System.Drawing.Color.Transparent
		Me.lblTri.BorderColor = System.Drawing.Color.Black
		Me.lblTri.CanGrow = False
		Me.lblTri.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.lblTri.ForeColor = System.Drawing.Color.Black
		Me.lblTri.Location = New System.Drawing.Point(8, 0)
		Me.lblTri.Name = "lblTri"
		Me.lblTri.Size = New System.Drawing.Size(667, 21)
		Me.lblTri.StylePriority.UseBackColor = False
		Me.lblTri.Text = "lblTri"
		Me.lblTri.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
		'
		'Text30
		'
		Me.Text30.BackColor = System.Drawing.Color.Transparent
		Me.Text30.BorderColor = System.Drawing.Color.Black
		Me.Text30.CanGrow = False
		Me.Text30.Font = New System.Drawing.Font("Arial", 7.0!)
		Me.Text30.ForeColor = System.Drawing.Color.Black
		Me.Text30.Location = New System.Drawing.Point(667, 8)
		Me.Text30.Name = "Text30"
		Me.Text30.Size = New System.Drawing.Size(75, 17)
		Me.Text30.StylePriority.UseBackColor = False
		Me.Text30.StylePriority.UseTextAlignment = False
		Me.Text30.Text = "Tendance Score"
		Me.Text30.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
		'
		'XrLabel1
		'
		Me.XrLabel1.BackColor = System.Drawing.Color.Transparent
		Me.XrLabel1.BorderColor = System.Drawing.Color.Black
		Me.XrLabel1.CanGrow = False
		Me.XrLabel1.Font = New System.Drawing.Font("Arial", 7.0!)
		Me.XrLabel1.ForeColor = System.Drawing.Color.Black
		Me.XrLabel1.Location = New System.Drawing.Point(8, 8)
		Me.XrLabel1.Name = "XrLabel1"
		Me.XrLabel1.Size = New System.Drawing.Size(140, 17)
		Me.XrLabel1.StylePriority.UseBackColor = False
		Me.XrLabel1.StylePriority.UseTextAlignment = False
		Me.XrLabel1.Text = "Code client"
		Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
		'
		'XrLabel2
		'
		Me.XrLabel2.BackColor = System.Drawing.Color.Transparent
		Me.XrLabel2.BorderColor = System.Drawing.Color.Black
		Me.XrLabel2.CanGrow = False
		Me.XrLabel2.Font = New System.Drawing.Font("Arial", 7.0!)
		Me.XrLabel2.ForeColor = System.Drawing.Color.Black
		Me.XrLabel2.Location = New System.Drawing.Point(158, 8)
		Me.XrLabel2.Name = "XrLabel2"
		Me.XrLabel2.Size = New System.Drawing.Size(133, 17)
		Me.XrLabel2.StylePriority.UseBackColor = False
		Me.XrLabel2.StylePriority.UseTextAlignment = False
		Me.XrLabel2.Text = "Nom ou Raison Sociale"
		Me.XrLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
		'
		'XrLabel3
		'
		Me.XrLabel3.BackColor = System.Drawing.Color.Transparent
		Me.XrLabel3.BorderColor = System.Drawing.Color.Black
		Me.XrLabel3.CanGrow = False
		Me.XrLabel3.Font = New System.Drawing.Font("Arial", 7.0!)
		Me.XrLabel3.ForeColor = System.Drawing.Color.Black
		Me.XrLabel3.Location = New System.Drawing.Point(300, 8)
		Me.XrLabel3.Name = "XrLabel3"
		Me.XrLabel3.Size = New System.Drawing.Size(83, 17)
		Me.XrLabel3.StylePriority.UseBackColor = False
		Me.XrLabel3.StylePriority.UseTextAlignment = False
		Me.XrLabel3.Text = "Référence Tiré"
		Me.XrLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
		'
		'XrLabel4
		'
		Me.XrLabel4.BackColor = System.Drawing.Color.Transparent
		Me.XrLabel4.BorderColor = System.Drawing.Color.Black
		Me.XrLabel4.CanGrow = False
		Me.XrLabel4.Font = New System.Drawing.Font("Arial", 7.0!)
		Me.XrLabel4.ForeColor = System.Drawing.Color.Black
		Me.XrLabel4.Location = New System.Drawing.Point(392, 8)
		Me.XrLabel4.Name = "XrLabel4"
		Me.XrLabel4.Size = New System.Drawing.Size(125, 17)
		Me.XrLabel4.StylePriority.UseBackColor = False
		Me.XrLabel4.StylePriority.UseTextAlignment = False
		Me.XrLabel4.Text = "Domiciliation"
		Me.XrLabel4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
		'
		'XrLabel5
		'
		Me.XrLabel5.BackColor = System.Drawing.Color.Transparent
		Me.XrLabel5.BorderColor = System.Drawing.Color.Black
		Me.XrLabel5.CanGrow = False
		Me.XrLabel5.Font = New System.Drawing.Font("Arial", 7.0!)
		Me.XrLabel5.ForeColor = System.Drawing.Color.Black
		Me.XrLabel5.Location = New System.Drawing.Point(525, 8)
		Me.XrLabel5.Name = "XrLabel5"
		Me.XrLabel5.Size = New System.Drawing.Size(133, 17)
		Me.XrLabel5.StylePriority.UseBackColor = False
		Me.XrLabel5.StylePriority.UseTextAlignment = False
		Me.XrLabel5.Text = "RIB"
		Me.XrLabel5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
		'
		'lblCliCode
		'
		Me.lblCliCode.BackColor = System.Drawing.Color.Transparent
		Me.lblCliCode.BorderColor = System.Drawing.Color.Black
		Me.lblCliCode.Font = New System.Drawing.Font("Arial", 7.0!)
		Me.lblCliCode.ForeColor = System.Drawing.Color.Black
		Me.lblCliCode.Location = New System.Drawing.Point(8, 0)
		Me.lblCliCode.Name = "lblCliCode"
		Me.lblCliCode.Size = New System.Drawing.Size(140, 17)
		Me.lblCliCode.StylePriority.UseBackColor = False
		Me.lblCliCode.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
		'
		'lblCliRs
		'
		Me.lblCliRs.BackColor = System.Drawing.Color.Transparent
		Me.lblCliRs.BorderColor = System.Drawing.Color.Black
		Me.lblCliRs.Font = New System.Drawing.Font("Arial", 7.0!)
		Me.lblCliRs.ForeColor = System.Drawing.Color.Black
		Me.lblCliRs.Location = New System.Drawing.Point(158, 0)
		Me.lblCliRs.Name = "lblCliRs"
		Me.lblCliRs.Size = New System.Drawing.Size(133, 17)
		Me.lblCliRs.StylePriority.UseBackColor = False
		Me.lblCliRs.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
		'
		'lblCliRefTire
		'
		Me.lblCliRefTire.BackColor = System.Drawing.Color.Transparent
		Me.lblCliRefTire.BorderColor = System.Drawing.Color.Black
		Me.lblCliRefTire.Font = New System.Drawing.Font("Arial", 7.0!)
		Me.lblCliRefTire.ForeColor = System.Drawing.Color.Black
		Me.lblCliRefTire.Location = New System.Drawing.Point(300, 0)
		Me.lblCliRefTire.Name = "lblCliRefTire"
		Me.lblCliRefTire.Size = New System.Drawing.Size(83, 17)
		Me.lblCliRefTire.StylePriority.UseBackColor = False
		Me.lblCliRefTire.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
		'
		'lblDocAgence
		'
		Me.lblDocAgence.BackColor = System.Drawing.Color.Transparent
		Me.lblDocAgence.BorderColor = System.Drawing.Color.Black
		Me.lblDocAgence.Font = New System.Drawing.Font("Arial", 7.0!)
		Me.lblDocAgence.ForeColor = System.Drawing.Color.Black
		Me.lblDocAgence.Location = New System.Drawing.Point(392, 0)
		Me.lblDocAgence.Name = "lblDocAgence"
		Me.lblDocAgence.Size = New System.Drawing.Size(125, 17)
		Me.lblDocAgence.StylePriority.UseBackColor = False
		Me.lblDocAgence.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
		'
		'lblDocRib
		'
		Me.lblDocRib.BackColor = System.Drawing.Color.Transparent
		Me.lblDocRib.BorderColor = System.Drawing.Color.Black
		Me.lblDocRib.Font = New System.Drawing.Font("Arial", 7.0!)
		Me.lblDocRib.ForeColor = System.Drawing.Color.Black
		Me.lblDocRib.Location = New System.Drawing.Point(525, 0)
		Me.lblDocRib.Name = "lblDocRib"
		Me.lblDocRib.Size = New System.Drawing.Size(133, 17)
		Me.lblDocRib.StylePriority.UseBackColor = False
		Me.lblDocRib.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
		'
		'picTendance
		'
		Me.picTendance.BackColor = System.Drawing.Color.Transparent
		Me.picTendance.BorderColor = System.Drawing.Color.Black
		Me.picTendance.Image = CType(resources.GetObject("picTendance.Image"), System.Drawing.Image)
		Me.picTendance.Location = New System.Drawing.Point(675, 0)
		Me.picTendance.Name = "picTendance"
		Me.picTendance.Size = New System.Drawing.Size(17, 17)
		Me.picTendance.Sizing = DevExpress.XtraPrinting.ImageSizeMode.ZoomImage
		Me.picTendance.StylePriority.UseBackColor = False
		'
		'lblScore
		'
		Me.lblScore.BackColor = System.Drawing.Color.Transparent
		Me.lblScore.BorderColor = System.Drawing.Color.Black
		Me.lblScore.CanGrow = False
		Me.lblScore.Font = New System.Drawing.Font("Arial", 7.0!)
		Me.lblScore.ForeColor = System.Drawing.Color.Black
		Me.lblScore.Location = New System.Drawing.Point(700, 0)
		Me.lblScore.Name = "lblScore"
		Me.lblScore.Size = New System.Drawing.Size(42, 17)
		Me.lblScore.StylePriority.UseBackColor = False
		Me.lblScore.Text = "-"
		Me.lblScore.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
		'
		'ReportFooter
		'
		Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTotal})
		Me.ReportFooter.Height = 24
		Me.ReportFooter.Name = "ReportFooter"
		'
		'lblTotal
		'
		Me.lblTotal.BackColor = System.Drawing.Color.Transparent
		Me.lblTotal.BorderColor = System.Drawing.Color.Black
		Me.lblTotal.CanGrow = False
		Me.lblTotal.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.lblTotal.ForeColor = System.Drawing.Color.Black
		Me.lblTotal.Location = New System.Drawing.Point(8, 8)
		Me.lblTotal.Name = "lblTotal"
		Me.lblTotal.Size = New System.Drawing.Size(733, 15)
		Me.lblTotal.StylePriority.UseBackColor = False
		Me.lblTotal.StylePriority.UseTextAlignment = False
		Me.lblTotal.Text = "Total"
		Me.lblTotal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
		'
		'PageFooter
		'
		Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel6})
		Me.PageFooter.Height = 29
		Me.PageFooter.Name = "PageFooter"
		'
		'XrLabel6
		'
		Me.XrLabel6.BackColor = System.Drawing.Color.Transparent
		Me.XrLabel6.BorderColor = System.Drawing.Color.Black
		Me.XrLabel6.CanGrow = False
		Me.XrLabel6.Font = New System.Drawing.Font("Arial", 7.0!)
		Me.XrLabel6.ForeColor = System.Drawing.Color.Black
		Me.XrLabel6.Location = New System.Drawing.Point(0, 8)
		Me.XrLabel6.Name = "XrLabel6"
		Me.XrLabel6.Size = New System.Drawing.Size(750, 17)
		Me.XrLabel6.StylePriority.UseBackColor = False
		Me.XrLabel6.Text = "TURBO Suite Entreprise v2"
		Me.XrLabel6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
		'
		'DetailReport_1
		'
		Me.DetailReport_1.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail_1})
		Me.DetailReport_1.Level = 0
		Me.DetailReport_1.Name = "DetailReport_1"
		'
		'Detail_1
		'
		Me.Detail_1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblCliCode, Me.lblDocRib, Me.lblDocAgence, Me.lblCliRefTire, Me.lblCliRs, Me.lblScore, Me.picTendance})
		Me.Detail_1.Height = 27
		Me.Detail_1.Name = "Detail_1"
		'
		'XrCrossBandBox1
		'
		Me.XrCrossBandBox1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
		Me.XrCrossBandBox1.BorderColor = System.Drawing.Color.Black
		Me.XrCrossBandBox1.BorderWidth = 1
		Me.XrCrossBandBox1.EndBand = Me.GroupFooter
		Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 4)
		Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
		Me.XrCrossBandBox1.StartBand = Me.GroupHeader
		Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 42)
		Me.XrCrossBandBox1.Width = 750
		'
		'GroupFooter
		'
		Me.GroupFooter.Height = 5
		Me.GroupFooter.Name = "GroupFooter"
		Me.GroupFooter.RepeatEveryPage = True
		'
		'GroupHeader
		'
		Me.GroupHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel1, Me.XrLabel5, Me.XrLabel4, Me.XrLabel3, Me.XrLabel2, Me.Text30})
		Me.GroupHeader.Height = 47
		Me.GroupHeader.Name = "GroupHeader"
		Me.GroupHeader.RepeatEveryPage = True
		'
		'GroupHeaderSelection
		'
		Me.GroupHeaderSelection.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblSelCodePostal, Me.lblSelCodeClient, Me.lblSelRaisonSoc, Me.lblSelRefTire, Me.Text1, Me.XrLabel7, Me.XrLabel8, Me.XrLabel9, Me.XrLabel10})
		Me.GroupHeaderSelection.Height = 70
		Me.GroupHeaderSelection.Level = 1
		Me.GroupHeaderSelection.Name = "GroupHeaderSelection"
		'
		'lblSelCodePostal
		'
		Me.lblSelCodePostal.BackColor = System.Drawing.Color.Transparent
		Me.lblSelCodePostal.BorderColor = System.Drawing.Color.Black
		Me.lblSelCodePostal.CanGrow = False
		Me.lblSelCodePostal.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.lblSelCodePostal.ForeColor = System.Drawing.Color.Black
		Me.lblSelCodePostal.Location = New System.Drawing.Point(158, 51)
		Me.lblSelCodePostal.Name = "lblSelCodePostal"
		Me.lblSelCodePostal.Size = New System.Drawing.Size(525, 17)
		Me.lblSelCodePostal.StylePriority.UseBackColor = False
		Me.lblSelCodePostal.Text = "Code postal :"
		Me.lblSelCodePostal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
		'
		'lblSelCodeClient
		'
		Me.lblSelCodeClient.BackColor = System.Drawing.Color.Transparent
		Me.lblSelCodeClient.BorderColor = System.Drawing.Color.Black
		Me.lblSelCodeClient.CanGrow = False
		Me.lblSelCodeClient.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.lblSelCodeClient.ForeColor = System.Drawing.Color.Black
		Me.lblSelCodeClient.Location = New System.Drawing.Point(158, 0)
		Me.lblSelCodeClient.Name = "lblSelCodeClient"
		Me.lblSelCodeClient.Size = New System.Drawing.Size(525, 17)
		Me.lblSelCodeClient.StylePriority.UseBackColor = False
		Me.lblSelCodeClient.Text = "Code client :"
		Me.lblSelCodeClient.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
		'
		'lblSelRaisonSoc
		'
		Me.lblSelRaisonSoc.BackColor = System.Drawing.Color.Transparent
		Me.lblSelRaisonSoc.BorderColor = System.Drawing.Color.Black
		Me.lblSelRaisonSoc.CanGrow = False
		Me.lblSelRaisonSoc.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.lblSelRaisonSoc.ForeColor = System.Drawing.Color.Black
		Me.lblSelRaisonSoc.Location = New System.Drawing.Point(158, 17)
		Me.lblSelRaisonSoc.Name = "lblSelRaisonSoc"
		Me.lblSelRaisonSoc.Size = New System.Drawing.Size(525, 17)
		Me.lblSelRaisonSoc.StylePriority.UseBackColor = False
		Me.lblSelRaisonSoc.Text = "Raison sociale :"
		Me.lblSelRaisonSoc.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
		'
		'lblSelRefTire
		'
		Me.lblSelRefTire.BackColor = System.Drawing.Color.Transparent
		Me.lblSelRefTire.BorderColor = System.Drawing.Color.Black
		Me.lblSelRefTire.CanGrow = False
		Me.lblSelRefTire.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.lblSelRefTire.ForeColor = System.Drawing.Color.Black
		Me.lblSelRefTire.Location = New System.Drawing.Point(158, 34)
		Me.lblSelRefTire.Name = "lblSelRefTire"
		Me.lblSelRefTire.Size = New System.Drawing.Size(525, 17)
		Me.lblSelRefTire.StylePriority.UseBackColor = False
		Me.lblSelRefTire.Text = "Ref Tiré :"
		Me.lblSelRefTire.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
		'
		'Text1
		'
		Me.Text1.BackColor = System.Drawing.Color.Transparent
		Me.Text1.BorderColor = System.Drawing.Color.Black
		Me.Text1.CanGrow = False
		Me.Text1.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.Text1.ForeColor = System.Drawing.Color.Black
		Me.Text1.Location = New System.Drawing.Point(8, 0)
		Me.Text1.Name = "Text1"
		Me.Text1.Size = New System.Drawing.Size(58, 13)
		Me.Text1.StylePriority.UseBackColor = False
		Me.Text1.Text = "Sélection :"
		Me.Text1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
		'
		'XrLabel7
		'
		Me.XrLabel7.BackColor = System.Drawing.Color.Transparent
		Me.XrLabel7.BorderColor = System.Drawing.Color.Black
		Me.XrLabel7.CanGrow = False
		Me.XrLabel7.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.XrLabel7.ForeColor = System.Drawing.Color.Black
		Me.XrLabel7.Location = New System.Drawing.Point(67, 0)
		Me.XrLabel7.Name = "XrLabel7"
		Me.XrLabel7.Size = New System.Drawing.Size(83, 17)
		Me.XrLabel7.StylePriority.UseBackColor = False
		Me.XrLabel7.Text = "Code client :"
		Me.XrLabel7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
		'
		'XrLabel8
		'
		Me.XrLabel8.BackColor = System.Drawing.Color.Transparent
		Me.XrLabel8.BorderColor = System.Drawing.Color.Black
		Me.XrLabel8.CanGrow = False
		Me.XrLabel8.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.XrLabel8.ForeColor = System.Drawing.Color.Black
		Me.XrLabel8.Location = New System.Drawing.Point(67, 17)
		Me.XrLabel8.Name = "XrLabel8"
		Me.XrLabel8.Size = New System.Drawing.Size(83, 17)
		Me.XrLabel8.StylePriority.UseBackColor = False
		Me.XrLabel8.Text = "Raison sociale :"
		Me.XrLabel8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
		'
		'XrLabel9
		'
		Me.XrLabel9.BackColor = System.Drawing.Color.Transparent
		Me.XrLabel9.BorderColor = System.Drawing.Color.Black
		Me.XrLabel9.CanGrow = False
		Me.XrLabel9.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.XrLabel9.ForeColor = System.Drawing.Color.Black
		Me.XrLabel9.Location = New System.Drawing.Point(67, 34)
		Me.XrLabel9.Name = "XrLabel9"
		Me.XrLabel9.Size = New System.Drawing.Size(83, 17)
		Me.XrLabel9.StylePriority.UseBackColor = False
		Me.XrLabel9.Text = "Ref Tiré :"
		Me.XrLabel9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
		'
		'XrLabel10
		'
		Me.XrLabel10.BackColor = System.Drawing.Color.Transparent
		Me.XrLabel10.BorderColor = System.Drawing.Color.Black
		Me.XrLabel10.CanGrow = False
		Me.XrLabel10.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.XrLabel10.ForeColor = System.Drawing.Color.Black
		Me.XrLabel10.Location = New System.Drawing.Point(67, 51)
		Me.XrLabel10.Name = "XrLabel10"
		Me.XrLabel10.Size = New System.Drawing.Size(83, 17)
		Me.XrLabel10.StylePriority.UseBackColor = False
		Me.XrLabel10.Text = "Code postal :"
		Me.XrLabel10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
		'
		'GroupHeaderTri
		'
		Me.GroupHeaderTri.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTri})
		Me.GroupHeaderTri.Height = 21
		Me.GroupHeaderTri.Level = 2
		Me.GroupHeaderTri.Name = "GroupHeaderTri"
		'
		'XrCrossBandBox2
		'
		Me.XrCrossBandBox2.BorderWidth = 1
		Me.XrCrossBandBox2.EndBand = Me.GroupHeader
		Me.XrCrossBandBox2.EndPoint = New System.Drawing.Point(0, 33)
		Me.XrCrossBandBox2.Name = "XrCrossBandBox2"
		Me.XrCrossBandBox2.StartBand = Me.GroupHeader
		Me.XrCrossBandBox2.StartPoint = New System.Drawing.Point(0, 0)
		Me.XrCrossBandBox2.Width = 750
		'
		'XR_PORT_ClientsListeCofaceRating
		'
		Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.ReportFooter, Me.PageFooter, Me.DetailReport_1, Me.GroupFooter, Me.GroupHeader, Me.GroupHeaderSelection, Me.GroupHeaderTri})
		Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1, Me.XrCrossBandBox2})
		Me.Margins = New System.Drawing.Printing.Margins(38, 39, 80, 40)
		Me.PageHeight = 1169
		Me.PageWidth = 827
		Me.PaperKind = System.Drawing.Printing.PaperKind.A4
		Me.Version = "9.2"
		CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

	End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblCliCode As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCliRs As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCliRefTire As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDocAgence As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDocRib As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents picTendance As DevExpress.XtraReports.UI.XRPictureBox
    Friend WithEvents lblScore As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents Text16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNomSoc As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents DetailReport_1 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail_1 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents Text30 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTri As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTotal As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel6 As DevExpress.XtraReports.UI.XRLabel
	Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
	Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
	Friend WithEvents GroupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
	Friend WithEvents GroupHeaderSelection As DevExpress.XtraReports.UI.GroupHeaderBand
	Friend WithEvents GroupHeaderTri As DevExpress.XtraReports.UI.GroupHeaderBand
	Friend WithEvents lblSelCodePostal As DevExpress.XtraReports.UI.XRLabel
	Friend WithEvents lblSelCodeClient As DevExpress.XtraReports.UI.XRLabel
	Friend WithEvents lblSelRaisonSoc As DevExpress.XtraReports.UI.XRLabel
	Friend WithEvents lblSelRefTire As DevExpress.XtraReports.UI.XRLabel
	Friend WithEvents Text1 As DevExpress.XtraReports.UI.XRLabel
	Friend WithEvents XrLabel7 As DevExpress.XtraReports.UI.XRLabel
	Friend WithEvents XrLabel8 As DevExpress.XtraReports.UI.XRLabel
	Friend WithEvents XrLabel9 As DevExpress.XtraReports.UI.XRLabel
	Friend WithEvents XrLabel10 As DevExpress.XtraReports.UI.XRLabel
	Friend WithEvents XrCrossBandBox2 As DevExpress.XtraReports.UI.XRCrossBandBox

    ''' <summary>
    ''' Sorted view over the caller's table; every detail handler reads rows from it by position,
    ''' never through report binding.
    ''' </summary>
    Dim viewDataView As DataView = Nothing

    ''' <summary>
    ''' Passed in by the caller and stored, but none of the handlers shown here reads it.
    ''' </summary>
    Dim strblnSelection As String = ""
    ''' <summary>
    ''' Each pair of fields holds the lower (1) and upper (2) bound of a selection criterion; an
    ''' empty string means that side is open.
    ''' </summary>
    Dim strSelectionCodeClient1 As String = ""
    Dim strSelectionCodeClient2 As String = ""
    Dim strSelectionRaisonSociale1 As String = ""
    Dim strSelectionRaisonSociale2 As String = ""
    Dim strSelectionRefTire1 As String = ""
    Dim strSelectionRefTire2 As String = ""
    Dim strSelectionCodePostal1 As String = ""
    Dim strSelectionCodePostal2 As String = ""
    Dim strNomSoc As String = ""
    ''' <summary>
    ''' Column name used only to choose the sort caption in lblTri_BeforePrint; strOrdreTri is
    ''' appended to the caption as given.
    ''' </summary>
    Dim strTri As String = ""
    Dim strOrdreTri As String = ""

    ''' <summary>
    ''' Zero-based index of the view row that the next Detail print will render; reset in
    ''' Me_BeforePrint and incremented at the end of Detail_BeforePrint.
    ''' </summary>
    Dim intCompteurLigne As Integer = 0
    ''' <summary>
    ''' Number of times the client code changed from one printed row to the next, shown in lblTotal.
    ''' </summary>
    Dim intNBBenef As Integer = 0


    ''' <summary>
    ''' The two arrays give the sort columns and their directions for the view; strTriPP and
    ''' strOrdreTriPP only feed the printed caption, so they should describe the same sort.
    ''' </summary>
    Public Sub New(ByVal dTablePP As DataTable, ByVal strblnSelectionPP As String, _
    ByVal strSelectionCodeClient1PP As String, ByVal strSelectionCodeClient2PP As String, _
    ByVal strSelectionRaisonSociale1PP As String, ByVal strSelectionRaisonSociale2PP As String, _
    ByVal strSelectionRefTire1PP As String, ByVal strSelectionRefTire2PP As String, _
    ByVal strSelectionCodePostal1PP As String, ByVal strSelectionCodePostal2PP As String, ByVal strNomSocPP As String, ByVal strTriPP As String, ByVal strOrdreTriPP As String, ByVal strTabTriPP() As String, ByVal strTabOrdreTriPP() As XRColumnSortOrder)
        MyBase.New()

        Try
            '
            'Cette méthode d'appel est requise par le Concepteur.
            InitializeComponent()
            '
            'Ajoutez du code d'initialisation après l'appel à InitializeComponent()

            If TurboDLL.General.gblnAdministrationDesLanguesEnCours Then Exit Sub

            '(on passe par une dataview pour pouvoir trier le dataTable)

            viewDataView = New DataView(dTablePP)

            Me.Name = "XR_PORT_ClientsListeCofaceRating"

            'tri

            Try
                ' The sort expression is built from the column and order arrays. If it fails, a
                ' message is shown and the report continues with the view in table order; the
                ' repeated-client blanking and the client count then only work where equal codes
                ' happen to be adjacent.
                viewDataView.Sort = General.strFunctionOrdre(strTabTriPP, strTabOrdreTriPP)
            Catch ex As Exception
                MsgBox("erreur de tri pour la Form :" & Me.Name)
            End Try

            strblnSelection = strblnSelectionPP
            strSelectionCodeClient1 = strSelectionCodeClient1PP
            strSelectionCodeClient2 = strSelectionCodeClient2PP
            strSelectionRaisonSociale1 = strSelectionRaisonSociale1PP
            strSelectionRaisonSociale2 = strSelectionRaisonSociale2PP
            strSelectionRefTire1 = strSelectionRefTire1PP
            strSelectionRefTire2 = strSelectionRefTire2PP
            strSelectionCodePostal1 = strSelectionCodePostal1PP
            strSelectionCodePostal2 = strSelectionCodePostal2PP
            strNomSoc = strNomSocPP
            strTri = strTriPP
            strOrdreTri = strOrdreTriPP
            ' The footer text set in the designer is replaced by the product name at run time.
            XrLabel6.Text = TurboDLL.General.gstrNomProduit

            'on s'assure que les labels et bande de page sont traduits
            TurboDLL.General.GeneralRechercherControlATraduireEtat(Me)
        Catch ex As Exception
            ' Rethrows with the last character of the message removed and the class name appended;
            ' for example "Erreur." becomes "Erreur dans la création de
            ' XR_PORT_ClientsListeCofaceRating". The original stack trace is lost.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub



    ''' <summary>
    ''' Runs once before the document is generated, ahead of any band event. Resetting the counters
    ''' here keeps a second preview or print from starting at a stale row index.
    ''' </summary>
    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint

        ' Example: 5 March 2024 at 14:07 prints as "05/03/2024 14:07".
        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")
        lblNomSoc.Text = TurboDLL.General.Traduire("Société :") & " " & strNomSoc

        intCompteurLigne = 0
        intNBBenef = 0
        strCLI_CODETraite = Nothing

        'on prévoit pour une liste vide au moins une ligne

        Me.Detail.RepeatCountOnEmptyDataSource = viewDataView.Count
        Me.Detail.PrintOnEmptyDataSource = True

    End Sub

    ''' <summary>
    ''' CLI_CODE of the previous printed row; it lets consecutive rows of the same client show the
    ''' client columns only on the first of them.
    ''' </summary>
    Dim strCLI_CODETraite As String = Nothing

    ''' <summary>
    ''' Fills the labels of Detail_1 from the current view row. Every control is rewritten on each
    ''' call because the same label instances are reused for every printed line.
    ''' </summary>
    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint

        ' Same client as the previous line: the client columns are blanked so that only the bank
        ' columns (agency, RIB) repeat. Because the view is sorted, all rows of one client follow
        ' each other.
        If strCLI_CODETraite = viewDataView.Item(intCompteurLigne)("CLI_CODE").ToString Then
            lblCliCode.Text = ""
            lblCliRs.Text = ""
            lblCliRefTire.Text = ""
        Else

            strCLI_CODETraite = viewDataView.Item(intCompteurLigne)("CLI_CODE")

            lblCliCode.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne)("CLI_CODE"), False, True)
            lblCliRs.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne)("CLI_RS"), False, True)
            lblCliRefTire.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne)("CLI_REFTIRE"), False, True)
            ' Counted only when the code changes, so a client with three bank rows adds 1, not 3.
            intNBBenef = intNBBenef + 1


        End If


        lblDocAgence.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne)("DOC_AGENCE"), False, True)
        lblDocRib.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne)("DOC_RIB"), False, True)

        ' Visibility is restored first because a previous row may have hidden the picture.
        picTendance.Visible = True

        If TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne)("CLI_TENDANCE"), False, True) = "+" Then
			picTendance.Image = My.Resources.nav_up_right_green
        End If
        If TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne)("CLI_TENDANCE"), False, True) = "-" Then
			picTendance.Image = My.Resources.nav_down_right_red
        End If
        If TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne)("CLI_TENDANCE"), False, True) = "=" Then
			picTendance.Image = My.Resources.nav_right_blue
        End If
        ' Any tendency other than "+", "-" or "=" (including empty) hides the picture rather than
        ' leaving the previous row's arrow.
        If Not {"+", "-", "="}.Contains(TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne)("CLI_TENDANCE"), False, True)) Then
            picTendance.Visible = False
        End If

        Dim strScore As String = ""


        ' An empty rating prints " - ". Otherwise the prefix decides the format: "NUM0" followed
        ' by a digit drops the zero, so NUM07 (start 4, length 5−4=1) gives "7/10". Other "NUM"
        ' values keep the rest, so NUM10 (start 3, length 2) gives "10/10". For "ALPHA" the text
        ' after the five-letter prefix is printed as is. A value with neither prefix leaves
        ' strScore empty.
        If TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne)("CLI_RATING"), False, True) = "" Then
            strScore = " - "
        Else
            If General.GeneralSubstring(viewDataView.Item(intCompteurLigne)("CLI_RATING"), 0, 3) = "NUM" Then

                If General.GeneralSubstring(viewDataView.Item(intCompteurLigne)("CLI_RATING"), 0, 4) = "NUM0" Then
                    strScore = General.GeneralSubstring(viewDataView.Item(intCompteurLigne)("CLI_RATING"), 4, viewDataView.Item(intCompteurLigne)("CLI_RATING").ToString.Length - 4) & "/10"
                Else
                    strScore = General.GeneralSubstring(viewDataView.Item(intCompteurLigne)("CLI_RATING"), 3, viewDataView.Item(intCompteurLigne)("CLI_RATING").ToString.Length - 3) & "/10"
                End If

            ElseIf General.GeneralSubstring(viewDataView.Item(intCompteurLigne)("CLI_RATING"), 0, 5) = "ALPHA" Then
                strScore = General.GeneralSubstring(viewDataView.Item(intCompteurLigne)("CLI_RATING"), 5, viewDataView.Item(intCompteurLigne)("CLI_RATING").ToString.Length - 5)
            End If
        End If

        lblScore.Text = strScore & ChrW(31)


        ' Black is the default for every row; only the exact codes NUM01 to NUM10 below get a
        ' colour, in three bands: 01–03, 04–06 and 07–10.
        lblScore.ForeColor = Color.Black
        If TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne)("CLI_RATING"), False, True) = "NUM01" _
            OrElse TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne)("CLI_RATING"), False, True) = "NUM02" _
            OrElse TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne)("CLI_RATING"), False, True) = "NUM03" Then
            lblScore.ForeColor = Color.FromArgb(16, 140, 77)
        End If

        If TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne)("CLI_RATING"), False, True) = "NUM04" _
            OrElse TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne)("CLI_RATING"), False, True) = "NUM05" _
            OrElse TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne)("CLI_RATING"), False, True) = "NUM06" Then
            lblScore.ForeColor = Color.FromArgb(148, 66, 42)
        End If
        If TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne)("CLI_RATING"), False, True) = "NUM07" _
            OrElse TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne)("CLI_RATING"), False, True) = "NUM08" _
            OrElse TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne)("CLI_RATING"), False, True) = "NUM09" _
            OrElse TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne)("CLI_RATING"), False, True) = "NUM10" Then
            lblScore.ForeColor = Color.FromArgb(214, 24, 24)
        End If

        ' Rewritten on every row so that, when the report footer prints after the last row, it
        ' holds the final client count.
        lblTotal.Text = TurboDLL.General.Traduire("Nombre de clients sélectionnés :") & " " & intNBBenef.ToString
        ' Advanced last, so every read above uses the same row.
        intCompteurLigne = intCompteurLigne + 1


    End Sub

    ''' <summary>
    ''' Only the three client columns produce a caption, and an empty strTri clears it. Any other
    ''' value leaves the text the label already has.
    ''' </summary>
    Private Sub lblTri_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblTri.BeforePrint
        Select Case strTri
            Case "CLI_CODE"
                lblTri.Text = TurboDLL.General.Traduire("Tri par code client") & " " & strOrdreTri
            Case "CLI_RS"
                lblTri.Text = TurboDLL.General.Traduire("Tri par raison sociale") & " " & strOrdreTri
            Case "CLI_REFTIRE"
                lblTri.Text = TurboDLL.General.Traduire("Tri par référence tiré") & " " & strOrdreTri
            Case ""
                lblTri.Text = ""
        End Select
    End Sub

    ''' <summary>
    ''' Builds the range text from the two bounds. For example, an empty lower bound and "C100" as
    ''' upper bound give "jusqu'à C100", and both bounds filled give "de A à B". The next three
    ''' handlers apply the same four cases to their own pair of fields.
    ''' </summary>
    Private Sub lblSelCodeClient_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblSelCodeClient.BeforePrint
        If strSelectionCodeClient1 = "" And strSelectionCodeClient2 = "" Then
            lblSelCodeClient.Text = TurboDLL.General.Traduire("Tous")
        ElseIf strSelectionCodeClient1 = "" And strSelectionCodeClient2 <> "" Then
            lblSelCodeClient.Text = TurboDLL.General.Traduire("jusqu'à") & " " & strSelectionCodeClient2
        ElseIf strSelectionCodeClient1 <> "" And strSelectionCodeClient2 = "" Then
            lblSelCodeClient.Text = TurboDLL.General.Traduire("à partir de") & " " & strSelectionCodeClient1
        ElseIf strSelectionCodeClient1 <> "" And strSelectionCodeClient2 <> "" Then
            lblSelCodeClient.Text = TurboDLL.General.Traduire("de") & " " & strSelectionCodeClient1 & " " & TurboDLL.General.Traduire("à") & " " & strSelectionCodeClient2
        End If
    End Sub

    Private Sub lblSelRaisonSoc_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblSelRaisonSoc.BeforePrint
        If strSelectionRaisonSociale1 = "" And strSelectionRaisonSociale2 = "" Then
            lblSelRaisonSoc.Text = TurboDLL.General.Traduire("Tous")
        ElseIf strSelectionRaisonSociale1 = "" And strSelectionRaisonSociale2 <> "" Then
            lblSelRaisonSoc.Text = TurboDLL.General.Traduire("jusqu'à") & " " & strSelectionRaisonSociale2
        ElseIf strSelectionRaisonSociale1 <> "" And strSelectionRaisonSociale2 = "" Then
            lblSelRaisonSoc.Text = TurboDLL.General.Traduire("à partir de") & " " & strSelectionRaisonSociale1
        ElseIf strSelectionRaisonSociale1 <> "" And strSelectionRaisonSociale2 <> "" Then
            lblSelRaisonSoc.Text = TurboDLL.General.Traduire("de") & " " & strSelectionRaisonSociale1 & " " & TurboDLL.General.Traduire("à") & " " & strSelectionRaisonSociale2
        End If
    End Sub

    Private Sub lblSelRefTire_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblSelRefTire.BeforePrint
        If strSelectionRefTire1 = "" And strSelectionRefTire2 = "" Then
            lblSelRefTire.Text = TurboDLL.General.Traduire("Tous")
        ElseIf strSelectionRefTire1 = "" And strSelectionRefTire2 <> "" Then
            lblSelRefTire.Text = TurboDLL.General.Traduire("jusqu'à") & " " & strSelectionRefTire2
        ElseIf strSelectionRefTire1 <> "" And strSelectionRefTire2 = "" Then
            lblSelRefTire.Text = TurboDLL.General.Traduire("à partir de") & " " & strSelectionRefTire1
        ElseIf strSelectionRefTire1 <> "" And strSelectionRefTire2 <> "" Then
            lblSelRefTire.Text = TurboDLL.General.Traduire("de") & " " & strSelectionRefTire1 & " " & TurboDLL.General.Traduire("à") & " " & strSelectionRefTire2
        End If
    End Sub

    Private Sub lblSelCodePostal_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblSelCodePostal.BeforePrint
        If strSelectionCodePostal1 = "" And strSelectionCodePostal2 = "" Then
            lblSelCodePostal.Text = TurboDLL.General.Traduire("Tous")
        ElseIf strSelectionCodePostal1 = "" And strSelectionCodePostal2 <> "" Then
            lblSelCodePostal.Text = TurboDLL.General.Traduire("jusqu'à") & " " & strSelectionCodePostal2
        ElseIf strSelectionCodePostal1 <> "" And strSelectionCodePostal2 = "" Then
            lblSelCodePostal.Text = TurboDLL.General.Traduire("à partir de") & " " & strSelectionCodePostal1
        ElseIf strSelectionCodePostal1 <> "" And strSelectionCodePostal2 <> "" Then
            lblSelCodePostal.Text = TurboDLL.General.Traduire("de") & " " & strSelectionCodePostal1 & " " & TurboDLL.General.Traduire("à") & " " & strSelectionCodePostal2
        End If
    End Sub
End Class
