<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class XR_PORT_ModificationsCoface
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Designer
    'It can be modified using the Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XR_PORT_ModificationsCoface))
    Me.Detail = New DevExpress.XtraReports.UI.DetailBand
    Me.lblCLI_RS = New DevExpress.XtraReports.UI.XRLabel
    Me.lblDATE_RATING_ANTERIEURE1 = New DevExpress.XtraReports.UI.XRLabel
    Me.lblCLI_RATING = New DevExpress.XtraReports.UI.XRLabel
    Me.lblCLI_SIREN = New DevExpress.XtraReports.UI.XRLabel
    Me.lblCLI_RATING_ANTERIEUR1 = New DevExpress.XtraReports.UI.XRLabel
    Me.lblDATE_RATING = New DevExpress.XtraReports.UI.XRLabel
    Me.picAncTendanceALaBaisse = New DevExpress.XtraReports.UI.XRPictureBox
    Me.picAncTendanceALaHausse = New DevExpress.XtraReports.UI.XRPictureBox
    Me.picAncTendanceStable = New DevExpress.XtraReports.UI.XRPictureBox
    Me.picNouvTendanceStable = New DevExpress.XtraReports.UI.XRPictureBox
    Me.picNouvTendanceALaHausse = New DevExpress.XtraReports.UI.XRPictureBox
    Me.picNouvTendanceALaBaisse = New DevExpress.XtraReports.UI.XRPictureBox
    Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
    Me.Text16 = New DevExpress.XtraReports.UI.XRLabel
    Me.Text1 = New DevExpress.XtraReports.UI.XRLabel
    Me.Text2 = New DevExpress.XtraReports.UI.XRLabel
    Me.Text3 = New DevExpress.XtraReports.UI.XRLabel
    Me.Text5 = New DevExpress.XtraReports.UI.XRLabel
    Me.Text6 = New DevExpress.XtraReports.UI.XRLabel
    Me.Text7 = New DevExpress.XtraReports.UI.XRLabel
    Me.Text8 = New DevExpress.XtraReports.UI.XRLabel
    Me.Text9 = New DevExpress.XtraReports.UI.XRLabel
    Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
    Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
    Me.Box2 = New DevExpress.XtraReports.UI.XRControl
    Me.Box3 = New DevExpress.XtraReports.UI.XRControl
    Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
    Me.Text26 = New DevExpress.XtraReports.UI.XRLabel
    Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand
    Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox
    CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
    '
    'Detail
    '
    Me.Detail.BackColor = System.Drawing.Color.Transparent
    Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblCLI_RS, Me.lblDATE_RATING_ANTERIEURE1, Me.lblCLI_RATING, Me.lblCLI_SIREN, Me.lblCLI_RATING_ANTERIEUR1, Me.lblDATE_RATING, Me.picAncTendanceALaBaisse, Me.picAncTendanceALaHausse, Me.picAncTendanceStable, Me.picNouvTendanceStable, Me.picNouvTendanceALaHausse, Me.picNouvTendanceALaBaisse})
    Me.Detail.Height = 16
    Me.Detail.Name = "Detail"
    Me.Detail.StylePriority.UseBackColor = False
    '
    'lblCLI_RS
    '
    Me.lblCLI_RS.BackColor = System.Drawing.Color.Transparent
    Me.lblCLI_RS.BorderColor = System.Drawing.Color.Black
    Me.lblCLI_RS.Font = New System.Drawing.Font("Arial", 7.0!)
    Me.lblCLI_RS.ForeColor = System.Drawing.Color.Black
    Me.lblCLI_RS.Location = New System.Drawing.Point(2, 0)
    Me.lblCLI_RS.Name = "lblCLI_RS"
    Me.lblCLI_RS.Size = New System.Drawing.Size(223, 16)
    Me.lblCLI_RS.StylePriority.UseBackColor = False
    Me.lblCLI_RS.StylePriority.UseTextAlignment = False
    Me.lblCLI_RS.Text = "CLI_RS"
    Me.lblCLI_RS.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'lblDATE_RATING_ANTERIEURE1
    '
    Me.lblDATE_RATING_ANTERIEURE1.BackColor = System.Drawing.Color.Transparent
    Me.lblDATE_RATING_ANTERIEURE1.BorderColor = System.Drawing.Color.Black
    Me.lblDATE_RATING_ANTERIEURE1.CanGrow = False
    Me.lblDATE_RATING_ANTERIEURE1.Font = New System.Drawing.Font("Arial", 7.0!)
    Me.lblDATE_RATING_ANTERIEURE1.ForeColor = System.Drawing.Color.Black
    Me.lblDATE_RATING_ANTERIEURE1.Location = New System.Drawing.Point(317, 0)
    Me.lblDATE_RATING_ANTERIEURE1.Name = "lblDATE_RATING_ANTERIEURE1"
    Me.lblDATE_RATING_ANTERIEURE1.Size = New System.Drawing.Size(50, 16)
    Me.lblDATE_RATING_ANTERIEURE1.StylePriority.UseBackColor = False
    Me.lblDATE_RATING_ANTERIEURE1.StylePriority.UseTextAlignment = False
    Me.lblDATE_RATING_ANTERIEURE1.Text = "DATE_RATING_ANTERIEURE1"
    Me.lblDATE_RATING_ANTERIEURE1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'lblCLI_RATING
    '
    Me.lblCLI_RATING.BackColor = System.Drawing.Color.Transparent
    Me.lblCLI_RATING.BorderColor = System.Drawing.Color.Black
    Me.lblCLI_RATING.CanGrow = False
    Me.lblCLI_RATING.Font = New System.Drawing.Font("Arial", 7.0!)
    Me.lblCLI_RATING.ForeColor = System.Drawing.Color.Black
    Me.lblCLI_RATING.Location = New System.Drawing.Point(542, 0)
    Me.lblCLI_RATING.Name = "lblCLI_RATING"
    Me.lblCLI_RATING.Size = New System.Drawing.Size(92, 16)
    Me.lblCLI_RATING.StylePriority.UseBackColor = False
    Me.lblCLI_RATING.StylePriority.UseTextAlignment = False
    Me.lblCLI_RATING.Text = "CLI_RATING"
    Me.lblCLI_RATING.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
    '
    'lblCLI_SIREN
    '
    Me.lblCLI_SIREN.BackColor = System.Drawing.Color.Transparent
    Me.lblCLI_SIREN.BorderColor = System.Drawing.Color.Black
    Me.lblCLI_SIREN.CanGrow = False
    Me.lblCLI_SIREN.Font = New System.Drawing.Font("Arial", 7.0!)
    Me.lblCLI_SIREN.ForeColor = System.Drawing.Color.Black
    Me.lblCLI_SIREN.Location = New System.Drawing.Point(225, 0)
    Me.lblCLI_SIREN.Name = "lblCLI_SIREN"
    Me.lblCLI_SIREN.Size = New System.Drawing.Size(91, 16)
    Me.lblCLI_SIREN.StylePriority.UseBackColor = False
    Me.lblCLI_SIREN.StylePriority.UseTextAlignment = False
    Me.lblCLI_SIREN.Text = "CLI_SIREN"
    Me.lblCLI_SIREN.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'lblCLI_RATING_ANTERIEUR1
    '
    Me.lblCLI_RATING_ANTERIEUR1.BackColor = System.Drawing.Color.Transparent
    Me.lblCLI_RATING_ANTERIEUR1.BorderColor = System.Drawing.Color.Black
    Me.lblCLI_RATING_ANTERIEUR1.CanGrow = False
    Me.lblCLI_RATING_ANTERIEUR1.Font = New System.Drawing.Font("Arial", 7.0!)
    Me.lblCLI_RATING_ANTERIEUR1.ForeColor = System.Drawing.Color.Black
    Me.lblCLI_RATING_ANTERIEUR1.Location = New System.Drawing.Point(367, 0)
    Me.lblCLI_RATING_ANTERIEUR1.Name = "lblCLI_RATING_ANTERIEUR1"
    Me.lblCLI_RATING_ANTERIEUR1.Size = New System.Drawing.Size(100, 16)
    Me.lblCLI_RATING_ANTERIEUR1.StylePriority.UseBackColor = False
    Me.lblCLI_RATING_ANTERIEUR1.StylePriority.UseTextAlignment = False
    Me.lblCLI_RATING_ANTERIEUR1.Text = "CLI_RATING_ANTERIEUR1"
    Me.lblCLI_RATING_ANTERIEUR1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
    '
    'lblDATE_RATING
    '
    Me.lblDATE_RATING.BackColor = System.Drawing.Color.Transparent
    Me.lblDATE_RATING.BorderColor = System.Drawing.Color.Black
    Me.lblDATE_RATING.CanGrow = False
    Me.lblDATE_RATING.Font = New System.Drawing.Font("Arial", 7.0!)
    Me.lblDATE_RATING.ForeColor = System.Drawing.Color.Black
    Me.lblDATE_RATING.Location = New System.Drawing.Point(492, 0)
    Me.lblDATE_RATING.Name = "lblDATE_RATING"
    Me.lblDATE_RATING.Size = New System.Drawing.Size(50, 16)
    Me.lblDATE_RATING.StylePriority.UseBackColor = False
    Me.lblDATE_RATING.StylePriority.UseTextAlignment = False
    Me.lblDATE_RATING.Text = "DATE_RATINGv"
    Me.lblDATE_RATING.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'picAncTendanceALaBaisse
    '
    Me.picAncTendanceALaBaisse.BackColor = System.Drawing.Color.Transparent
    Me.picAncTendanceALaBaisse.BorderColor = System.Drawing.Color.Black
    Me.picAncTendanceALaBaisse.Image = CType(resources.GetObject("picAncTendanceALaBaisse.Image"), System.Drawing.Image)
    Me.picAncTendanceALaBaisse.Location = New System.Drawing.Point(467, 0)
    Me.picAncTendanceALaBaisse.Name = "picAncTendanceALaBaisse"
    Me.picAncTendanceALaBaisse.Size = New System.Drawing.Size(16, 16)
    Me.picAncTendanceALaBaisse.StylePriority.UseBackColor = False
    Me.picAncTendanceALaBaisse.Visible = False
    '
    'picAncTendanceALaHausse
    '
    Me.picAncTendanceALaHausse.BackColor = System.Drawing.Color.Transparent
    Me.picAncTendanceALaHausse.BorderColor = System.Drawing.Color.Black
    Me.picAncTendanceALaHausse.Image = CType(resources.GetObject("picAncTendanceALaHausse.Image"), System.Drawing.Image)
    Me.picAncTendanceALaHausse.Location = New System.Drawing.Point(467, 0)
    Me.picAncTendanceALaHausse.Name = "picAncTendanceALaHausse"
    Me.picAncTendanceALaHausse.Size = New System.Drawing.Size(16, 16)
    Me.picAncTendanceALaHausse.StylePriority.UseBackColor = False
    Me.picAncTendanceALaHausse.Visible = False
    '
    'picAncTendanceStable
    '
    Me.picAncTendanceStable.BackColor = System.Drawing.Color.Transparent
    Me.picAncTendanceStable.BorderColor = System.Drawing.Color.Black
    Me.picAncTendanceStable.Image = CType(resources.GetObject("picAncTendanceStable.Image"), System.Drawing.Image)
    Me.picAncTendanceStable.Location = New System.Drawing.Point(467, 0)
    Me.picAncTendanceStable.Name = "picAncTendanceStable"
    Me.picAncTendanceStable.Size = New System.Drawing.Size(16, 16)
    Me.picAncTendanceStable.StylePriority.UseBackColor = False
    Me.picAncTendanceStable.Visible = False
    '
    'picNouvTendanceStable
    '
    Me.picNouvTendanceStable.BackColor = System.Drawing.Color.Transparent
    Me.picNouvTendanceStable.BorderColor = System.Drawing.Color.Black
    Me.picNouvTendanceStable.Image = CType(resources.GetObject("picNouvTendanceStable.Image"), System.Drawing.Image)
    Me.picNouvTendanceStable.Location = New System.Drawing.Point(633, 0)
    Me.picNouvTendanceStable.Name = "picNouvTendanceStable"
    Me.picNouvTendanceStable.Size = New System.Drawing.Size(16, 16)
    Me.picNouvTendanceStable.StylePriority.UseBackColor = False
    Me.picNouvTendanceStable.Visible = False
    '
    'picNouvTendanceALaHausse
    '
    Me.picNouvTendanceALaHausse.BackColor = System.Drawing.Color.Transparent
    Me.picNouvTendanceALaHausse.BorderColor = System.Drawing.Color.Black
    Me.picNouvTendanceALaHausse.Image = CType(resources.GetObject("picNouvTendanceALaHausse.Image"), System.Drawing.Image)
    Me.picNouvTendanceALaHausse.Location = New System.Drawing.Point(633, 0)
    Me.picNouvTendanceALaHausse.Name = "picNouvTendanceALaHausse"
    Me.picNouvTendanceALaHausse.Size = New System.Drawing.Size(16, 16)
    Me.picNouvTendanceALaHausse.StylePriority.UseBackColor = False
    Me.picNouvTendanceALaHausse.Visible = False
    '
    'picNouvTendanceALaBaisse
    '
    Me.picNouvTendanceALaBaisse.BackColor = System.Drawing.Color.Transparent
    Me.picNouvTendanceALaBaisse.BorderColor = System.Drawing.Color.Black
    Me.picNouvTendanceALaBaisse.Image = CType(resources.GetObject("picNouvTendanceALaBaisse.Image"), System.Drawing.Image)
    Me.picNouvTendanceALaBaisse.Location = New System.Drawing.Point(633, 0)
    Me.picNouvTendanceALaBaisse.Name = "picNouvTendanceALaBaisse"
    Me.picNouvTendanceALaBaisse.Size = New System.Drawing.Size(16, 16)
    Me.picNouvTendanceALaBaisse.StylePriority.UseBackColor = False
    Me.picNouvTendanceALaBaisse.Visible = False
    '
    'PageHeader
    '
    Me.PageHeader.BackColor = System.Drawing.Color.Transparent
    Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text16, Me.Text1, Me.Text2, Me.Text3, Me.Text5, Me.Text6, Me.Text7, Me.Text8, Me.Text9, Me.XrPageInfo1, Me.lblDate, Me.Box2, Me.Box3})
    Me.PageHeader.Height = 102
    Me.PageHeader.Name = "PageHeader"
    Me.PageHeader.StylePriority.UseBackColor = False
    '
    'Text16
    '
    Me.Text16.BackColor = System.Drawing.Color.Transparent
    Me.Text16.BorderColor = System.Drawing.Color.Black
    Me.Text16.CanGrow = False
    Me.Text16.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
    Me.Text16.ForeColor = System.Drawing.Color.Black
    Me.Text16.Location = New System.Drawing.Point(0, 25)
    Me.Text16.Name = "Text16"
    Me.Text16.Size = New System.Drawing.Size(667, 33)
    Me.Text16.StylePriority.UseBackColor = False
    Me.Text16.StylePriority.UseTextAlignment = False
    Me.Text16.Text = "Liste des clients ayant subi un changement d'appréciation Ellisphere"
    Me.Text16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
    '
    'Text1
    '
    Me.Text1.BackColor = System.Drawing.Color.Transparent
    Me.Text1.BorderColor = System.Drawing.Color.Black
    Me.Text1.CanGrow = False
    Me.Text1.Font = New System.Drawing.Font("Arial", 7.0!)
    Me.Text1.ForeColor = System.Drawing.Color.Black
    Me.Text1.Location = New System.Drawing.Point(2, 67)
    Me.Text1.Name = "Text1"
    Me.Text1.Size = New System.Drawing.Size(223, 25)
    Me.Text1.StylePriority.UseBackColor = False
    Me.Text1.StylePriority.UseTextAlignment = False
    Me.Text1.Text = "Raison Sociale"
    Me.Text1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'Text2
    '
    Me.Text2.BackColor = System.Drawing.Color.Transparent
    Me.Text2.BorderColor = System.Drawing.Color.Black
    Me.Text2.CanGrow = False
    Me.Text2.Font = New System.Drawing.Font("Arial", 7.0!)
    Me.Text2.ForeColor = System.Drawing.Color.Black
    Me.Text2.Location = New System.Drawing.Point(225, 67)
    Me.Text2.Name = "Text2"
    Me.Text2.Size = New System.Drawing.Size(91, 25)
    Me.Text2.StylePriority.UseBackColor = False
    Me.Text2.StylePriority.UseTextAlignment = False
    Me.Text2.Text = "SIREN"
    Me.Text2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'Text3
    '
    Me.Text3.BackColor = System.Drawing.Color.Transparent
    Me.Text3.BorderColor = System.Drawing.Color.Black
    Me.Text3.CanGrow = False
    Me.Text3.Font = New System.Drawing.Font("Arial", 7.0!)
    Me.Text3.ForeColor = System.Drawing.Color.Black
    Me.Text3.Location = New System.Drawing.Point(317, 67)
    Me.Text3.Name = "Text3"
    Me.Text3.Size = New System.Drawing.Size(51, 25)
    Me.Text3.StylePriority.UseBackColor = False
    Me.Text3.StylePriority.UseTextAlignment = False
    Me.Text3.Text = "Date"
    Me.Text3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'Text5
    '
    Me.Text5.BackColor = System.Drawing.Color.Transparent
    Me.Text5.BorderColor = System.Drawing.Color.Black
    Me.Text5.CanGrow = False
    Me.Text5.Font = New System.Drawing.Font("Arial", 7.0!)
    Me.Text5.ForeColor = System.Drawing.Color.Black
    Me.Text5.Location = New System.Drawing.Point(367, 67)
    Me.Text5.Name = "Text5"
    Me.Text5.Size = New System.Drawing.Size(83, 25)
    Me.Text5.StylePriority.UseBackColor = False
    Me.Text5.StylePriority.UseTextAlignment = False
    Me.Text5.Text = "Anc. score"
    Me.Text5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'Text6
    '
    Me.Text6.BackColor = System.Drawing.Color.Transparent
    Me.Text6.BorderColor = System.Drawing.Color.Black
    Me.Text6.CanGrow = False
    Me.Text6.Font = New System.Drawing.Font("Arial", 7.0!)
    Me.Text6.ForeColor = System.Drawing.Color.Black
    Me.Text6.Location = New System.Drawing.Point(450, 67)
    Me.Text6.Name = "Text6"
    Me.Text6.Size = New System.Drawing.Size(42, 25)
    Me.Text6.StylePriority.UseBackColor = False
    Me.Text6.StylePriority.UseTextAlignment = False
    Me.Text6.Text = "Anc. tendance"
    Me.Text6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'Text7
    '
    Me.Text7.BackColor = System.Drawing.Color.Transparent
    Me.Text7.BorderColor = System.Drawing.Color.Black
    Me.Text7.CanGrow = False
    Me.Text7.Font = New System.Drawing.Font("Arial", 7.0!)
    Me.Text7.ForeColor = System.Drawing.Color.Black
    Me.Text7.Location = New System.Drawing.Point(492, 67)
    Me.Text7.Name = "Text7"
    Me.Text7.Size = New System.Drawing.Size(50, 25)
    Me.Text7.StylePriority.UseBackColor = False
    Me.Text7.StylePriority.UseTextAlignment = False
    Me.Text7.Text = "Date"
    Me.Text7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'Text8
    '
    Me.Text8.BackColor = System.Drawing.Color.Transparent
    Me.Text8.BorderColor = System.Drawing.Color.Black
    Me.Text8.CanGrow = False
    Me.Text8.Font = New System.Drawing.Font("Arial", 7.0!)
    Me.Text8.ForeColor = System.Drawing.Color.Black
    Me.Text8.Location = New System.Drawing.Point(542, 67)
    Me.Text8.Name = "Text8"
    Me.Text8.Size = New System.Drawing.Size(83, 25)
    Me.Text8.StylePriority.UseBackColor = False
    Me.Text8.StylePriority.UseTextAlignment = False
    Me.Text8.Text = "Nouv. score"
    Me.Text8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'Text9
    '
    Me.Text9.BackColor = System.Drawing.Color.Transparent
    Me.Text9.BorderColor = System.Drawing.Color.Black
    Me.Text9.CanGrow = False
    Me.Text9.Font = New System.Drawing.Font("Arial", 7.0!)
    Me.Text9.ForeColor = System.Drawing.Color.Black
    Me.Text9.Location = New System.Drawing.Point(625, 67)
    Me.Text9.Name = "Text9"
    Me.Text9.Size = New System.Drawing.Size(42, 25)
    Me.Text9.StylePriority.UseBackColor = False
    Me.Text9.StylePriority.UseTextAlignment = False
    Me.Text9.Text = "Nouv. tendance"
    Me.Text9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
    'Box2
    '
    Me.Box2.BackColor = System.Drawing.Color.WhiteSmoke
    Me.Box2.BorderColor = System.Drawing.Color.Black
    Me.Box2.Borders = DevExpress.XtraPrinting.BorderSide.All
    Me.Box2.Location = New System.Drawing.Point(0, 25)
    Me.Box2.Name = "Box2"
    Me.Box2.Size = New System.Drawing.Size(667, 33)
    Me.Box2.StylePriority.UseBackColor = False
    Me.Box2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'Box3
    '
    Me.Box3.BackColor = System.Drawing.Color.Transparent
    Me.Box3.BorderColor = System.Drawing.Color.Black
    Me.Box3.Borders = DevExpress.XtraPrinting.BorderSide.All
    Me.Box3.Location = New System.Drawing.Point(0, 67)
    Me.Box3.Name = "Box3"
    Me.Box3.Size = New System.Drawing.Size(667, 25)
    Me.Box3.StylePriority.UseBackColor = False
    Me.Box3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
    'GroupFooter
    '
    Me.GroupFooter.Height = 2
    Me.GroupFooter.Name = "GroupFooter"
    Me.GroupFooter.RepeatEveryPage = True
    '
    'XrCrossBandBox1
    '
    Me.XrCrossBandBox1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
    Me.XrCrossBandBox1.BorderWidth = 1
    Me.XrCrossBandBox1.EndBand = Me.GroupFooter
    Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 2)
    Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
    Me.XrCrossBandBox1.StartBand = Me.PageHeader
    Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 100)
    Me.XrCrossBandBox1.Width = 667
    '
    'XR_PORT_ModificationsCoface
    '
    Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.PageFooter, Me.GroupFooter})
    Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1})
    Me.Margins = New System.Drawing.Printing.Margins(79, 80, 80, 40)
    Me.PageHeight = 1169
    Me.PageWidth = 827
    Me.PaperKind = System.Drawing.Printing.PaperKind.A4
    Me.Version = "9.2"
    CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

  End Sub
  Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
  Friend WithEvents lblDATE_RATING_ANTERIEURE1 As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents lblCLI_RATING As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents lblCLI_SIREN As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents lblCLI_RATING_ANTERIEUR1 As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents lblCLI_RS As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents lblDATE_RATING As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
  Friend WithEvents Box2 As DevExpress.XtraReports.UI.XRControl
  Friend WithEvents Text16 As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents Box3 As DevExpress.XtraReports.UI.XRControl
  Friend WithEvents Text1 As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents Text2 As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents Text3 As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents Text5 As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents Text6 As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents Text7 As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents Text8 As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents Text9 As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
  Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
  Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents Text26 As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents picAncTendanceALaBaisse As DevExpress.XtraReports.UI.XRPictureBox
  Friend WithEvents picAncTendanceALaHausse As DevExpress.XtraReports.UI.XRPictureBox
  Friend WithEvents picAncTendanceStable As DevExpress.XtraReports.UI.XRPictureBox
  Friend WithEvents picNouvTendanceStable As DevExpress.XtraReports.UI.XRPictureBox
  Friend WithEvents picNouvTendanceALaHausse As DevExpress.XtraReports.UI.XRPictureBox
  Friend WithEvents picNouvTendanceALaBaisse As DevExpress.XtraReports.UI.XRPictureBox
  Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
  Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox

End Class
