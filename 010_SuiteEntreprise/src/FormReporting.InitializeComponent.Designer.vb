Partial Class FormReporting
  Inherits DevExpress.XtraEditors.XtraForm

  'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
  'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
  'Ne la modifiez pas à l'aide de l'éditeur de code.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Dim ChartTitle1 As DevExpress.XtraCharts.ChartTitle = New DevExpress.XtraCharts.ChartTitle
    Dim ConstantLine1 As DevExpress.XtraCharts.ConstantLine = New DevExpress.XtraCharts.ConstantLine
    Dim XYDiagram1 As DevExpress.XtraCharts.XYDiagram = New DevExpress.XtraCharts.XYDiagram
    Dim Series1 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series
    Dim PointSeriesLabel1 As DevExpress.XtraCharts.PointSeriesLabel = New DevExpress.XtraCharts.PointSeriesLabel
    Dim PointOptions1 As DevExpress.XtraCharts.PointOptions = New DevExpress.XtraCharts.PointOptions
    Dim LineSeriesView1 As DevExpress.XtraCharts.LineSeriesView = New DevExpress.XtraCharts.LineSeriesView
    Dim PointSeriesLabel2 As DevExpress.XtraCharts.PointSeriesLabel = New DevExpress.XtraCharts.PointSeriesLabel
    Dim LineSeriesView3 As DevExpress.XtraCharts.LineSeriesView = New DevExpress.XtraCharts.LineSeriesView
    Dim Series2 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series
    Dim PieSeriesLabel1 As DevExpress.XtraCharts.PieSeriesLabel = New DevExpress.XtraCharts.PieSeriesLabel
    Dim PiePointOptions1 As DevExpress.XtraCharts.PiePointOptions = New DevExpress.XtraCharts.PiePointOptions
    Dim PiePointOptions2 As DevExpress.XtraCharts.PiePointOptions = New DevExpress.XtraCharts.PiePointOptions
    Dim PieSeriesView1 As DevExpress.XtraCharts.PieSeriesView = New DevExpress.XtraCharts.PieSeriesView
    Dim SeriesTitle2 As DevExpress.XtraCharts.SeriesTitle = New DevExpress.XtraCharts.SeriesTitle
    Dim Series3 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series
    Dim PieSeriesLabel2 As DevExpress.XtraCharts.PieSeriesLabel = New DevExpress.XtraCharts.PieSeriesLabel
    Dim PiePointOptions3 As DevExpress.XtraCharts.PiePointOptions = New DevExpress.XtraCharts.PiePointOptions
    Dim PiePointOptions4 As DevExpress.XtraCharts.PiePointOptions = New DevExpress.XtraCharts.PiePointOptions
    Dim PieSeriesView2 As DevExpress.XtraCharts.PieSeriesView = New DevExpress.XtraCharts.PieSeriesView
    Dim SeriesTitle3 As DevExpress.XtraCharts.SeriesTitle = New DevExpress.XtraCharts.SeriesTitle
    Dim Series4 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series
    Dim PieSeriesLabel3 As DevExpress.XtraCharts.PieSeriesLabel = New DevExpress.XtraCharts.PieSeriesLabel
    Dim PiePointOptions5 As DevExpress.XtraCharts.PiePointOptions = New DevExpress.XtraCharts.PiePointOptions
    Dim PiePointOptions6 As DevExpress.XtraCharts.PiePointOptions = New DevExpress.XtraCharts.PiePointOptions
    Dim PieSeriesView3 As DevExpress.XtraCharts.PieSeriesView = New DevExpress.XtraCharts.PieSeriesView
    Dim SeriesTitle4 As DevExpress.XtraCharts.SeriesTitle = New DevExpress.XtraCharts.SeriesTitle
    Dim PieSeriesLabel4 As DevExpress.XtraCharts.PieSeriesLabel = New DevExpress.XtraCharts.PieSeriesLabel
    Dim PieSeriesView4 As DevExpress.XtraCharts.PieSeriesView = New DevExpress.XtraCharts.PieSeriesView
    Dim XYDiagram2 As DevExpress.XtraCharts.XYDiagram = New DevExpress.XtraCharts.XYDiagram
    Dim Series6 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series
    Dim PointSeriesLabel3 As DevExpress.XtraCharts.PointSeriesLabel = New DevExpress.XtraCharts.PointSeriesLabel
    Dim LineSeriesView5 As DevExpress.XtraCharts.LineSeriesView = New DevExpress.XtraCharts.LineSeriesView
    Dim PointSeriesLabel4 As DevExpress.XtraCharts.PointSeriesLabel = New DevExpress.XtraCharts.PointSeriesLabel
    Dim LineSeriesView6 As DevExpress.XtraCharts.LineSeriesView = New DevExpress.XtraCharts.LineSeriesView
    Dim XYDiagram3 As DevExpress.XtraCharts.XYDiagram = New DevExpress.XtraCharts.XYDiagram
    Dim Series7 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series
    Dim StackedBarSeriesLabel1 As DevExpress.XtraCharts.StackedBarSeriesLabel = New DevExpress.XtraCharts.StackedBarSeriesLabel
    Dim StackedBarSeriesView1 As DevExpress.XtraCharts.StackedBarSeriesView = New DevExpress.XtraCharts.StackedBarSeriesView
    Dim Series8 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series
    Dim StackedBarSeriesLabel2 As DevExpress.XtraCharts.StackedBarSeriesLabel = New DevExpress.XtraCharts.StackedBarSeriesLabel
    Dim StackedBarSeriesView2 As DevExpress.XtraCharts.StackedBarSeriesView = New DevExpress.XtraCharts.StackedBarSeriesView
    Dim StackedBarSeriesLabel3 As DevExpress.XtraCharts.StackedBarSeriesLabel = New DevExpress.XtraCharts.StackedBarSeriesLabel
    Dim StackedBarSeriesView3 As DevExpress.XtraCharts.StackedBarSeriesView = New DevExpress.XtraCharts.StackedBarSeriesView
    Dim Series9 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series
    Dim PieSeriesLabel5 As DevExpress.XtraCharts.PieSeriesLabel = New DevExpress.XtraCharts.PieSeriesLabel
    Dim PiePointOptions7 As DevExpress.XtraCharts.PiePointOptions = New DevExpress.XtraCharts.PiePointOptions
    Dim PiePointOptions8 As DevExpress.XtraCharts.PiePointOptions = New DevExpress.XtraCharts.PiePointOptions
    Dim PieSeriesView5 As DevExpress.XtraCharts.PieSeriesView = New DevExpress.XtraCharts.PieSeriesView
    Dim PieSeriesLabel6 As DevExpress.XtraCharts.PieSeriesLabel = New DevExpress.XtraCharts.PieSeriesLabel
    Dim PieSeriesView6 As DevExpress.XtraCharts.PieSeriesView = New DevExpress.XtraCharts.PieSeriesView
    Dim ChartTitle4 As DevExpress.XtraCharts.ChartTitle = New DevExpress.XtraCharts.ChartTitle
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormReporting))
    Me.Panel1 = New DevExpress.XtraEditors.PanelControl
    Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton
    Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
    Me.XtraTabControl = New DevExpress.XtraTab.XtraTabControl
    Me.XtraTabPageEvolution = New DevExpress.XtraTab.XtraTabPage
    Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
    Me.ChartControlEvolution = New DevExpress.XtraCharts.ChartControl
    Me.GridControlOperations = New DevExpress.XtraGrid.GridControl
    Me.GridViewOperations = New DevExpress.XtraGrid.Views.Grid.GridView
    Me.colDate = New DevExpress.XtraGrid.Columns.GridColumn
    Me.colAction = New DevExpress.XtraGrid.Columns.GridColumn
    Me.colGroupId = New DevExpress.XtraGrid.Columns.GridColumn
    Me.PanelOptions = New System.Windows.Forms.Panel
    Me.LookUpEditGroupeEvolution = New DevExpress.XtraEditors.LookUpEdit
    Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl
    Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
    Me.CheckEditShowDAT = New DevExpress.XtraEditors.CheckEdit
    Me.CheckEditShowFondPlacement = New DevExpress.XtraEditors.CheckEdit
    Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
    Me.XtraTabPageEnCours = New DevExpress.XtraTab.XtraTabPage
    Me.XtraTabControlEncours = New DevExpress.XtraTab.XtraTabControl
    Me.XtraTabPageSicav = New DevExpress.XtraTab.XtraTabPage
    Me.TableLayoutPanelSicav = New System.Windows.Forms.TableLayoutPanel
    Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
    Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
    Me.ComboBoxEditLineComparerPar = New DevExpress.XtraEditors.ComboBoxEdit
    Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
    Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
    Me.ComboBoxEditPieComparerPar = New DevExpress.XtraEditors.ComboBoxEdit
    Me.ChartControlEncourFondPlacement = New DevExpress.XtraCharts.ChartControl
    Me.ChartControlEvolutionSicav = New DevExpress.XtraCharts.ChartControl
    Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl
    Me.lblAucuneSICAV = New DevExpress.XtraEditors.LabelControl
    Me.XtraTabPageDAT = New DevExpress.XtraTab.XtraTabPage
    Me.TableLayoutPanelDAT = New System.Windows.Forms.TableLayoutPanel
    Me.lblDAT = New DevExpress.XtraEditors.LabelControl
    Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl
    Me.lblPasDeSelection = New DevExpress.XtraEditors.LabelControl
    Me.lcFrame3TresorerieHistoriquePlacementDAT = New DevExpress.XtraLayout.LayoutControl
    Me.SimpleButtonCloreDepot = New DevExpress.XtraEditors.SimpleButton
    Me.lblDATCapital = New DevExpress.XtraEditors.LabelControl
    Me.lblDATDateOuverture = New DevExpress.XtraEditors.LabelControl
    Me.lblDATDateCloture = New DevExpress.XtraEditors.LabelControl
    Me.lblDATInteret = New DevExpress.XtraEditors.LabelControl
    Me.lblDATDuree = New DevExpress.XtraEditors.LabelControl
    Me.lblDATTaux = New DevExpress.XtraEditors.LabelControl
    Me.lcgFrame3TresorerieHistoriquePlacementDAT = New DevExpress.XtraLayout.LayoutControlGroup
    Me.lciFrame3TresorerieHistoriquePlacementDATCapital = New DevExpress.XtraLayout.LayoutControlItem
    Me.lciFrame3TresorerieHistoriquePlacementDATDateOuverture = New DevExpress.XtraLayout.LayoutControlItem
    Me.lciFrame3TresorerieHistoriquePlacementDATDuree = New DevExpress.XtraLayout.LayoutControlItem
    Me.lciFrame3TresorerieHistoriquePlacementDATDateCloture = New DevExpress.XtraLayout.LayoutControlItem
    Me.lciFrame3TresorerieHistoriquePlacementDATInteret = New DevExpress.XtraLayout.LayoutControlItem
    Me.lciFrame3TresorerieHistoriquePlacementDATTaux = New DevExpress.XtraLayout.LayoutControlItem
    Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem
    Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem
    Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem
    Me.ChartControlDAT = New DevExpress.XtraCharts.ChartControl
    Me.lblAucunDepot = New DevExpress.XtraEditors.LabelControl
    Me.PanelControlTotal = New DevExpress.XtraEditors.PanelControl
    Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl
    Me.LookUpEditGroupeEncours = New DevExpress.XtraEditors.LookUpEdit
    Me.ChartControlEncoursTotal = New DevExpress.XtraCharts.ChartControl
    Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
    Me.LogoGroupeBP = New System.Windows.Forms.PictureBox
    CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.Panel1.SuspendLayout()
    CType(Me.XtraTabControl, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.XtraTabControl.SuspendLayout()
    Me.XtraTabPageEvolution.SuspendLayout()
    Me.TableLayoutPanel1.SuspendLayout()
    CType(Me.ChartControlEvolution, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(XYDiagram1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Series1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(PointSeriesLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(LineSeriesView1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(PointSeriesLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(LineSeriesView3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GridControlOperations, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GridViewOperations, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.PanelOptions.SuspendLayout()
    CType(Me.LookUpEditGroupeEvolution.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.CheckEditShowDAT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.CheckEditShowFondPlacement.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.XtraTabPageEnCours.SuspendLayout()
    CType(Me.XtraTabControlEncours, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.XtraTabControlEncours.SuspendLayout()
    Me.XtraTabPageSicav.SuspendLayout()
    Me.TableLayoutPanelSicav.SuspendLayout()
    CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.PanelControl2.SuspendLayout()
    CType(Me.ComboBoxEditLineComparerPar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.PanelControl1.SuspendLayout()
    CType(Me.ComboBoxEditPieComparerPar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ChartControlEncourFondPlacement, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Series2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(PieSeriesLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(PieSeriesView1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Series3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(PieSeriesLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(PieSeriesView2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Series4, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(PieSeriesLabel3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(PieSeriesView3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(PieSeriesLabel4, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(PieSeriesView4, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ChartControlEvolutionSicav, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(XYDiagram2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Series6, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(PointSeriesLabel3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(LineSeriesView5, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(PointSeriesLabel4, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(LineSeriesView6, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.XtraTabPageDAT.SuspendLayout()
    Me.TableLayoutPanelDAT.SuspendLayout()
    CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.PanelControl3.SuspendLayout()
    CType(Me.lcFrame3TresorerieHistoriquePlacementDAT, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.lcFrame3TresorerieHistoriquePlacementDAT.SuspendLayout()
    CType(Me.lcgFrame3TresorerieHistoriquePlacementDAT, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lciFrame3TresorerieHistoriquePlacementDATCapital, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lciFrame3TresorerieHistoriquePlacementDATDateOuverture, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lciFrame3TresorerieHistoriquePlacementDATDuree, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lciFrame3TresorerieHistoriquePlacementDATDateCloture, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lciFrame3TresorerieHistoriquePlacementDATInteret, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lciFrame3TresorerieHistoriquePlacementDATTaux, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ChartControlDAT, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(XYDiagram3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Series7, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(StackedBarSeriesLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(StackedBarSeriesView1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Series8, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(StackedBarSeriesLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(StackedBarSeriesView2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(StackedBarSeriesLabel3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(StackedBarSeriesView3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.PanelControlTotal, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.PanelControlTotal.SuspendLayout()
    CType(Me.LookUpEditGroupeEncours.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ChartControlEncoursTotal, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Series9, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(PieSeriesLabel5, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(PieSeriesView5, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(PieSeriesLabel6, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(PieSeriesView6, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LogoGroupeBP, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'Panel1
    '
    Me.Panel1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.Panel1.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
    Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    Me.Panel1.Controls.Add(Me.btnQuitter)
    Me.Panel1.Controls.Add(Me.LabelControl4)
    Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.Panel1.Location = New System.Drawing.Point(0, 608)
    Me.Panel1.Name = "Panel1"
    Me.Panel1.Size = New System.Drawing.Size(987, 40)
    Me.Panel1.TabIndex = 0
    '
    'btnQuitter
    '
    Me.btnQuitter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.btnQuitter.Location = New System.Drawing.Point(888, 9)
    Me.btnQuitter.Name = "btnQuitter"
    Me.btnQuitter.Size = New System.Drawing.Size(87, 26)
    Me.btnQuitter.TabIndex = 1001
    Me.btnQuitter.Text = "Quitter"
    '
    'LabelControl4
    '
    Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.Transparent
    Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
    Me.LabelControl4.Appearance.Options.UseBackColor = True
    Me.LabelControl4.Appearance.Options.UseFont = True
    Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
    Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Top
    Me.LabelControl4.LineVisible = True
    Me.LabelControl4.Location = New System.Drawing.Point(0, 0)
    Me.LabelControl4.Name = "LabelControl4"
    Me.LabelControl4.Size = New System.Drawing.Size(987, 3)
    Me.LabelControl4.TabIndex = 999
    '
    'XtraTabControl
    '
    Me.XtraTabControl.Dock = System.Windows.Forms.DockStyle.Fill
    Me.XtraTabControl.Location = New System.Drawing.Point(0, 0)
    Me.XtraTabControl.Name = "XtraTabControl"
    Me.XtraTabControl.SelectedTabPage = Me.XtraTabPageEvolution
    Me.XtraTabControl.Size = New System.Drawing.Size(987, 608)
    Me.XtraTabControl.TabIndex = 1002
    Me.XtraTabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPageEvolution, Me.XtraTabPageEnCours})
    '
    'XtraTabPageEvolution
    '
    Me.XtraTabPageEvolution.Controls.Add(Me.TableLayoutPanel1)
    Me.XtraTabPageEvolution.Controls.Add(Me.PanelOptions)
    Me.XtraTabPageEvolution.Name = "XtraTabPageEvolution"
    Me.XtraTabPageEvolution.Size = New System.Drawing.Size(980, 579)
    Me.XtraTabPageEvolution.Text = "Evolution"
    '
    'TableLayoutPanel1
    '
    Me.TableLayoutPanel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.TableLayoutPanel1.ColumnCount = 1
    Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
    Me.TableLayoutPanel1.Controls.Add(Me.ChartControlEvolution, 0, 0)
    Me.TableLayoutPanel1.Controls.Add(Me.GridControlOperations, 0, 1)
    Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 3)
    Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
    Me.TableLayoutPanel1.RowCount = 2
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 78.125!))
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 21.875!))
    Me.TableLayoutPanel1.Size = New System.Drawing.Size(748, 575)
    Me.TableLayoutPanel1.TabIndex = 1002
    '
    'ChartControlEvolution
    '
    Me.ChartControlEvolution.AppearanceName = "Light"
    Me.ChartControlEvolution.BorderOptions.Visible = False
    ConstantLine1.AxisValueSerializable = "08/09/2012 00:00:00.000"
    ConstantLine1.Color = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
    ConstantLine1.LineStyle.DashStyle = DevExpress.XtraCharts.DashStyle.Solid
    ConstantLine1.Name = "ConstantLine1"
    ConstantLine1.Title.Visible = False
    XYDiagram1.AxisX.ConstantLines.AddRange(New DevExpress.XtraCharts.ConstantLine() {ConstantLine1})
    XYDiagram1.AxisX.Label.Staggered = True
    XYDiagram1.AxisX.Range.ScrollingRange.SideMarginsEnabled = True
    XYDiagram1.AxisX.Range.SideMarginsEnabled = True
    XYDiagram1.AxisX.VisibleInPanesSerializable = "-1"
    XYDiagram1.AxisY.Label.Antialiasing = True
    XYDiagram1.AxisY.Label.EndText = " €"
    XYDiagram1.AxisY.Range.ScrollingRange.SideMarginsEnabled = True
    XYDiagram1.AxisY.Range.SideMarginsEnabled = True
    XYDiagram1.AxisY.VisibleInPanesSerializable = "-1"
    XYDiagram1.EnableScrolling = True
    XYDiagram1.EnableZooming = True
    Me.ChartControlEvolution.Diagram = XYDiagram1
    Me.ChartControlEvolution.Dock = System.Windows.Forms.DockStyle.Fill
    Me.ChartControlEvolution.Legend.Visible = False
    Me.ChartControlEvolution.Location = New System.Drawing.Point(3, 3)
    Me.ChartControlEvolution.Name = "ChartControlEvolution"
    Me.ChartControlEvolution.PaletteName = "Flow"
    Series1.ArgumentDataMember = "DATE_PLACEMENT"
    Series1.ArgumentScaleType = DevExpress.XtraCharts.ScaleType.DateTime
    PointSeriesLabel1.LineVisible = True
    PointSeriesLabel1.ResolveOverlappingMode = DevExpress.XtraCharts.ResolveOverlappingMode.HideOverlapped
    Series1.Label = PointSeriesLabel1
    Series1.Name = "Evolution du fonds"
    PointOptions1.ValueNumericOptions.Format = DevExpress.XtraCharts.NumericFormat.Currency
    Series1.PointOptions = PointOptions1
    Series1.SeriesPointsSorting = DevExpress.XtraCharts.SortingMode.Ascending
    Series1.ShowInLegend = False
    Series1.ValueDataMembersSerializable = "VALEUR"
    Series1.View = LineSeriesView1
    Me.ChartControlEvolution.SeriesSerializable = New DevExpress.XtraCharts.Series() {Series1}
    PointSeriesLabel2.LineVisible = True
    Me.ChartControlEvolution.SeriesTemplate.Label = PointSeriesLabel2
    Me.ChartControlEvolution.SeriesTemplate.View = LineSeriesView3
    Me.ChartControlEvolution.Size = New System.Drawing.Size(742, 443)
    Me.ChartControlEvolution.TabIndex = 1001
    '
    'GridControlOperations
    '
    Me.GridControlOperations.Dock = System.Windows.Forms.DockStyle.Fill
    Me.GridControlOperations.Location = New System.Drawing.Point(3, 452)
    Me.GridControlOperations.MainView = Me.GridViewOperations
    Me.GridControlOperations.Name = "GridControlOperations"
    Me.GridControlOperations.Size = New System.Drawing.Size(742, 120)
    Me.GridControlOperations.TabIndex = 1002
    Me.GridControlOperations.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewOperations})
    '
    'GridViewOperations
    '
    Me.GridViewOperations.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colDate, Me.colAction, Me.colGroupId})
    Me.GridViewOperations.GridControl = Me.GridControlOperations
    Me.GridViewOperations.Name = "GridViewOperations"
    Me.GridViewOperations.OptionsSelection.MultiSelect = True
    Me.GridViewOperations.OptionsSelection.UseIndicatorForSelection = False
    Me.GridViewOperations.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
    Me.GridViewOperations.OptionsView.ShowGroupPanel = False
    Me.GridViewOperations.OptionsView.ShowIndicator = False
    '
    'colDate
    '
    Me.colDate.Caption = "Date"
    Me.colDate.DisplayFormat.FormatString = "d"
    Me.colDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
    Me.colDate.FieldName = "DATE_PLACEMENT"
    Me.colDate.Name = "colDate"
    Me.colDate.OptionsColumn.AllowEdit = False
    Me.colDate.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
    Me.colDate.Visible = True
    Me.colDate.VisibleIndex = 0
    Me.colDate.Width = 91
    '
    'colAction
    '
    Me.colAction.Caption = "Action"
    Me.colAction.FieldName = "LIBELLE"
    Me.colAction.Name = "colAction"
    Me.colAction.OptionsColumn.AllowEdit = False
    Me.colAction.Visible = True
    Me.colAction.VisibleIndex = 1
    Me.colAction.Width = 655
    '
    'colGroupId
    '
    Me.colGroupId.Caption = "GROUPE_ID"
    Me.colGroupId.FieldName = "GROUPE_ID"
    Me.colGroupId.Name = "colGroupId"
    '
    'PanelOptions
    '
    Me.PanelOptions.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.PanelOptions.Controls.Add(Me.LookUpEditGroupeEvolution)
    Me.PanelOptions.Controls.Add(Me.LabelControl9)
    Me.PanelOptions.Controls.Add(Me.LabelControl2)
    Me.PanelOptions.Controls.Add(Me.CheckEditShowDAT)
    Me.PanelOptions.Controls.Add(Me.CheckEditShowFondPlacement)
    Me.PanelOptions.Controls.Add(Me.LabelControl1)
    Me.PanelOptions.Location = New System.Drawing.Point(754, 0)
    Me.PanelOptions.Name = "PanelOptions"
    Me.PanelOptions.Size = New System.Drawing.Size(228, 579)
    Me.PanelOptions.TabIndex = 1001
    '
    'LookUpEditGroupeEvolution
    '
    Me.LookUpEditGroupeEvolution.Location = New System.Drawing.Point(14, 121)
    Me.LookUpEditGroupeEvolution.Name = "LookUpEditGroupeEvolution"
    Me.LookUpEditGroupeEvolution.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.LookUpEditGroupeEvolution.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("GROUP_NAME", "Name2")})
    Me.LookUpEditGroupeEvolution.Properties.DisplayMember = "GROUP_NAME"
    Me.LookUpEditGroupeEvolution.Properties.NullText = ""
    Me.LookUpEditGroupeEvolution.Properties.ShowFooter = False
    Me.LookUpEditGroupeEvolution.Properties.ShowHeader = False
    Me.LookUpEditGroupeEvolution.Properties.ValueMember = "ID"
    Me.LookUpEditGroupeEvolution.Size = New System.Drawing.Size(198, 20)
    Me.LookUpEditGroupeEvolution.TabIndex = 7
    '
    'LabelControl9
    '
    Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
    Me.LabelControl9.LineVisible = True
    Me.LabelControl9.Location = New System.Drawing.Point(3, 102)
    Me.LabelControl9.Name = "LabelControl9"
    Me.LabelControl9.Size = New System.Drawing.Size(200, 13)
    Me.LabelControl9.TabIndex = 6
    Me.LabelControl9.Text = "Groupe"
    '
    'LabelControl2
    '
    Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
    Me.LabelControl2.LineVisible = True
    Me.LabelControl2.Location = New System.Drawing.Point(16, 24)
    Me.LabelControl2.Name = "LabelControl2"
    Me.LabelControl2.Size = New System.Drawing.Size(200, 13)
    Me.LabelControl2.TabIndex = 3
    Me.LabelControl2.Text = "Inclure dans le calcul"
    '
    'CheckEditShowDAT
    '
    Me.CheckEditShowDAT.EditValue = True
    Me.CheckEditShowDAT.Location = New System.Drawing.Point(25, 68)
    Me.CheckEditShowDAT.Name = "CheckEditShowDAT"
    Me.CheckEditShowDAT.Properties.Caption = "Dépôt à terme"
    Me.CheckEditShowDAT.Size = New System.Drawing.Size(178, 19)
    Me.CheckEditShowDAT.TabIndex = 2
    '
    'CheckEditShowFondPlacement
    '
    Me.CheckEditShowFondPlacement.EditValue = True
    Me.CheckEditShowFondPlacement.Location = New System.Drawing.Point(25, 43)
    Me.CheckEditShowFondPlacement.Name = "CheckEditShowFondPlacement"
    Me.CheckEditShowFondPlacement.Properties.Caption = "Fonds de placement"
    Me.CheckEditShowFondPlacement.Size = New System.Drawing.Size(176, 19)
    Me.CheckEditShowFondPlacement.TabIndex = 1
    '
    'LabelControl1
    '
    Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
    Me.LabelControl1.LineVisible = True
    Me.LabelControl1.Location = New System.Drawing.Point(3, 5)
    Me.LabelControl1.Name = "LabelControl1"
    Me.LabelControl1.Size = New System.Drawing.Size(213, 13)
    Me.LabelControl1.TabIndex = 0
    Me.LabelControl1.Text = "Options"
    '
    'XtraTabPageEnCours
    '
    Me.XtraTabPageEnCours.Controls.Add(Me.XtraTabControlEncours)
    Me.XtraTabPageEnCours.Controls.Add(Me.PanelControlTotal)
    Me.XtraTabPageEnCours.Name = "XtraTabPageEnCours"
    Me.XtraTabPageEnCours.Size = New System.Drawing.Size(980, 579)
    Me.XtraTabPageEnCours.Text = "Encours"
    '
    'XtraTabControlEncours
    '
    Me.XtraTabControlEncours.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.XtraTabControlEncours.Location = New System.Drawing.Point(338, 3)
    Me.XtraTabControlEncours.Name = "XtraTabControlEncours"
    Me.XtraTabControlEncours.SelectedTabPage = Me.XtraTabPageSicav
    Me.XtraTabControlEncours.Size = New System.Drawing.Size(635, 573)
    Me.XtraTabControlEncours.TabIndex = 1
    Me.XtraTabControlEncours.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPageSicav, Me.XtraTabPageDAT})
    '
    'XtraTabPageSicav
    '
    Me.XtraTabPageSicav.Controls.Add(Me.TableLayoutPanelSicav)
    Me.XtraTabPageSicav.Controls.Add(Me.lblAucuneSICAV)
    Me.XtraTabPageSicav.Name = "XtraTabPageSicav"
    Me.XtraTabPageSicav.Size = New System.Drawing.Size(628, 544)
    Me.XtraTabPageSicav.Text = "Fonds de placement"
    '
    'TableLayoutPanelSicav
    '
    Me.TableLayoutPanelSicav.ColumnCount = 1
    Me.TableLayoutPanelSicav.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
    Me.TableLayoutPanelSicav.Controls.Add(Me.PanelControl2, 0, 3)
    Me.TableLayoutPanelSicav.Controls.Add(Me.PanelControl1, 0, 0)
    Me.TableLayoutPanelSicav.Controls.Add(Me.ChartControlEncourFondPlacement, 0, 1)
    Me.TableLayoutPanelSicav.Controls.Add(Me.ChartControlEvolutionSicav, 0, 4)
    Me.TableLayoutPanelSicav.Controls.Add(Me.LabelControl8, 0, 2)
    Me.TableLayoutPanelSicav.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TableLayoutPanelSicav.Location = New System.Drawing.Point(0, 0)
    Me.TableLayoutPanelSicav.Name = "TableLayoutPanelSicav"
    Me.TableLayoutPanelSicav.RowCount = 5
    Me.TableLayoutPanelSicav.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
    Me.TableLayoutPanelSicav.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
    Me.TableLayoutPanelSicav.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
    Me.TableLayoutPanelSicav.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
    Me.TableLayoutPanelSicav.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
    Me.TableLayoutPanelSicav.Size = New System.Drawing.Size(628, 544)
    Me.TableLayoutPanelSicav.TabIndex = 3
    '
    'PanelControl2
    '
    Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.AliceBlue
    Me.PanelControl2.Appearance.Options.UseBackColor = True
    Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    Me.PanelControl2.Controls.Add(Me.LabelControl7)
    Me.PanelControl2.Controls.Add(Me.ComboBoxEditLineComparerPar)
    Me.PanelControl2.Location = New System.Drawing.Point(3, 280)
    Me.PanelControl2.Name = "PanelControl2"
    Me.PanelControl2.Size = New System.Drawing.Size(200, 24)
    Me.PanelControl2.TabIndex = 5
    '
    'LabelControl7
    '
    Me.LabelControl7.Location = New System.Drawing.Point(3, 5)
    Me.LabelControl7.Name = "LabelControl7"
    Me.LabelControl7.Size = New System.Drawing.Size(69, 13)
    Me.LabelControl7.TabIndex = 0
    Me.LabelControl7.Text = "Comparé par :"
    '
    'ComboBoxEditLineComparerPar
    '
    Me.ComboBoxEditLineComparerPar.EditValue = "Encours"
    Me.ComboBoxEditLineComparerPar.Location = New System.Drawing.Point(80, 2)
    Me.ComboBoxEditLineComparerPar.Name = "ComboBoxEditLineComparerPar"
    Me.ComboBoxEditLineComparerPar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.ComboBoxEditLineComparerPar.Properties.Items.AddRange(New Object() {"Nombre", "Encours", "Valeur"})
    Me.ComboBoxEditLineComparerPar.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
    Me.ComboBoxEditLineComparerPar.Size = New System.Drawing.Size(100, 20)
    Me.ComboBoxEditLineComparerPar.TabIndex = 1
    '
    'PanelControl1
    '
    Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.AliceBlue
    Me.PanelControl1.Appearance.Options.UseBackColor = True
    Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    Me.PanelControl1.Controls.Add(Me.LabelControl6)
    Me.PanelControl1.Controls.Add(Me.ComboBoxEditPieComparerPar)
    Me.PanelControl1.Location = New System.Drawing.Point(3, 3)
    Me.PanelControl1.Name = "PanelControl1"
    Me.PanelControl1.Size = New System.Drawing.Size(200, 24)
    Me.PanelControl1.TabIndex = 4
    '
    'LabelControl6
    '
    Me.LabelControl6.Location = New System.Drawing.Point(3, 5)
    Me.LabelControl6.Name = "LabelControl6"
    Me.LabelControl6.Size = New System.Drawing.Size(69, 13)
    Me.LabelControl6.TabIndex = 0
    Me.LabelControl6.Text = "Comparé par :"
    '
    'ComboBoxEditPieComparerPar
    '
    Me.ComboBoxEditPieComparerPar.EditValue = "Encours"
    Me.ComboBoxEditPieComparerPar.Location = New System.Drawing.Point(80, 2)
    Me.ComboBoxEditPieComparerPar.Name = "ComboBoxEditPieComparerPar"
    Me.ComboBoxEditPieComparerPar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.ComboBoxEditPieComparerPar.Properties.Items.AddRange(New Object() {"Nombre", "Encours", "Valeur", "Tout"})
    Me.ComboBoxEditPieComparerPar.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
    Me.ComboBoxEditPieComparerPar.Size = New System.Drawing.Size(100, 20)
    Me.ComboBoxEditPieComparerPar.TabIndex = 1
    '
    'ChartControlEncourFondPlacement
    '
    Me.ChartControlEncourFondPlacement.BackColor = System.Drawing.Color.AliceBlue
    Me.ChartControlEncourFondPlacement.BorderOptions.Visible = False
    Me.ChartControlEncourFondPlacement.Dock = System.Windows.Forms.DockStyle.Fill
    Me.ChartControlEncourFondPlacement.Legend.BackColor = System.Drawing.Color.White
    Me.ChartControlEncourFondPlacement.Legend.Direction = DevExpress.XtraCharts.LegendDirection.BottomToTop
    Me.ChartControlEncourFondPlacement.Legend.EquallySpacedItems = False
    Me.ChartControlEncourFondPlacement.Location = New System.Drawing.Point(3, 33)
    Me.ChartControlEncourFondPlacement.Name = "ChartControlEncourFondPlacement"
    Me.ChartControlEncourFondPlacement.PaletteName = "Flow"
    PieSeriesLabel1.LineLength = 5
    PieSeriesLabel1.LineVisible = True
    PieSeriesLabel1.ResolveOverlappingMode = DevExpress.XtraCharts.ResolveOverlappingMode.[Default]
    Series2.Label = PieSeriesLabel1
    PiePointOptions1.PercentOptions.ValueAsPercent = False
    PiePointOptions1.PointView = DevExpress.XtraCharts.PointView.Values
    PiePointOptions1.ValueNumericOptions.Format = DevExpress.XtraCharts.NumericFormat.Currency
    Series2.LegendPointOptions = PiePointOptions1
    Series2.LegendText = "Encours"
    Series2.Name = "Encours"
    PiePointOptions2.PercentOptions.ValueAsPercent = False
    PiePointOptions2.ValueNumericOptions.Format = DevExpress.XtraCharts.NumericFormat.Currency
    Series2.PointOptions = PiePointOptions2
    Series2.SynchronizePointOptions = False
    PieSeriesView1.Border.Visible = False
    PieSeriesView1.RuntimeExploding = False
    SeriesTitle2.Dock = DevExpress.XtraCharts.ChartTitleDockStyle.Bottom
    SeriesTitle2.Text = "Par encours"
    PieSeriesView1.Titles.AddRange(New DevExpress.XtraCharts.SeriesTitle() {SeriesTitle2})
    Series2.View = PieSeriesView1
    PieSeriesLabel2.LineLength = 5
    PieSeriesLabel2.LineVisible = True
    Series3.Label = PieSeriesLabel2
    PiePointOptions3.PercentOptions.ValueAsPercent = False
    PiePointOptions3.PointView = DevExpress.XtraCharts.PointView.Values
    PiePointOptions3.ValueNumericOptions.Format = DevExpress.XtraCharts.NumericFormat.Currency
    Series3.LegendPointOptions = PiePointOptions3
    Series3.LegendText = "Quantité"
    Series3.Name = "Quantité"
    PiePointOptions4.PercentOptions.ValueAsPercent = False
    PiePointOptions4.ValueNumericOptions.Format = DevExpress.XtraCharts.NumericFormat.Number
    PiePointOptions4.ValueNumericOptions.Precision = 0
    Series3.PointOptions = PiePointOptions4
    Series3.ShowInLegend = False
    Series3.SynchronizePointOptions = False
    PieSeriesView2.Border.Visible = False
    PieSeriesView2.RuntimeExploding = False
    SeriesTitle3.Dock = DevExpress.XtraCharts.ChartTitleDockStyle.Bottom
    SeriesTitle3.Text = "Par quantité"
    PieSeriesView2.Titles.AddRange(New DevExpress.XtraCharts.SeriesTitle() {SeriesTitle3})
    Series3.View = PieSeriesView2
    PieSeriesLabel3.LineLength = 5
    PieSeriesLabel3.LineVisible = True
    Series4.Label = PieSeriesLabel3
    PiePointOptions5.PercentOptions.ValueAsPercent = False
    PiePointOptions5.PointView = DevExpress.XtraCharts.PointView.Values
    PiePointOptions5.ValueNumericOptions.Format = DevExpress.XtraCharts.NumericFormat.Currency
    Series4.LegendPointOptions = PiePointOptions5
    Series4.LegendText = "Valeur"
    Series4.Name = "Valeur"
    PiePointOptions6.PercentOptions.ValueAsPercent = False
    PiePointOptions6.ValueNumericOptions.Format = DevExpress.XtraCharts.NumericFormat.Currency
    Series4.PointOptions = PiePointOptions6
    Series4.ShowInLegend = False
    Series4.SynchronizePointOptions = False
    PieSeriesView3.Border.Visible = False
    PieSeriesView3.RuntimeExploding = False
    SeriesTitle4.Dock = DevExpress.XtraCharts.ChartTitleDockStyle.Bottom
    SeriesTitle4.Text = "Par valeur"
    PieSeriesView3.Titles.AddRange(New DevExpress.XtraCharts.SeriesTitle() {SeriesTitle4})
    Series4.View = PieSeriesView3
    Me.ChartControlEncourFondPlacement.SeriesSerializable = New DevExpress.XtraCharts.Series() {Series2, Series3, Series4}
    PieSeriesLabel4.LineVisible = True
    Me.ChartControlEncourFondPlacement.SeriesTemplate.Label = PieSeriesLabel4
    PieSeriesView4.RuntimeExploding = False
    Me.ChartControlEncourFondPlacement.SeriesTemplate.View = PieSeriesView4
    Me.ChartControlEncourFondPlacement.Size = New System.Drawing.Size(622, 231)
    Me.ChartControlEncourFondPlacement.TabIndex = 2
    '
    'ChartControlEvolutionSicav
    '
    Me.ChartControlEvolutionSicav.AppearanceName = "Light"
    Me.ChartControlEvolutionSicav.BackColor = System.Drawing.Color.AliceBlue
    Me.ChartControlEvolutionSicav.BorderOptions.Visible = False
    XYDiagram2.AxisX.Range.ScrollingRange.SideMarginsEnabled = True
    XYDiagram2.AxisX.Range.SideMarginsEnabled = True
    XYDiagram2.AxisX.VisibleInPanesSerializable = "-1"
    XYDiagram2.AxisY.Label.EndText = " €"
    XYDiagram2.AxisY.Range.ScrollingRange.SideMarginsEnabled = True
    XYDiagram2.AxisY.Range.SideMarginsEnabled = True
    XYDiagram2.AxisY.VisibleInPanesSerializable = "-1"
    XYDiagram2.EnableScrolling = True
    XYDiagram2.EnableZooming = True
    Me.ChartControlEvolutionSicav.Diagram = XYDiagram2
    Me.ChartControlEvolutionSicav.Dock = System.Windows.Forms.DockStyle.Fill
    Me.ChartControlEvolutionSicav.Location = New System.Drawing.Point(3, 310)
    Me.ChartControlEvolutionSicav.Name = "ChartControlEvolutionSicav"
    Me.ChartControlEvolutionSicav.PaletteName = "Office"
    Series6.ArgumentScaleType = DevExpress.XtraCharts.ScaleType.DateTime
    PointSeriesLabel3.LineVisible = True
    PointSeriesLabel3.Visible = False
    Series6.Label = PointSeriesLabel3
    Series6.Name = "Series 1"
    LineSeriesView5.LineMarkerOptions.Visible = False
    Series6.View = LineSeriesView5
    Me.ChartControlEvolutionSicav.SeriesSerializable = New DevExpress.XtraCharts.Series() {Series6}
    PointSeriesLabel4.LineVisible = True
    Me.ChartControlEvolutionSicav.SeriesTemplate.Label = PointSeriesLabel4
    Me.ChartControlEvolutionSicav.SeriesTemplate.View = LineSeriesView6
    Me.ChartControlEvolutionSicav.Size = New System.Drawing.Size(622, 231)
    Me.ChartControlEvolutionSicav.TabIndex = 3
    ChartTitle1.Dock = DevExpress.XtraCharts.ChartTitleDockStyle.Bottom
    ChartTitle1.Font = New System.Drawing.Font("Tahoma", 9.0!)
    ChartTitle1.Text = "Evolution des valeurs"
    Me.ChartControlEvolutionSicav.Titles.AddRange(New DevExpress.XtraCharts.ChartTitle() {ChartTitle1})
    '
    'LabelControl8
    '
    Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
    Me.LabelControl8.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LabelControl8.LineVisible = True
    Me.LabelControl8.Location = New System.Drawing.Point(3, 270)
    Me.LabelControl8.Name = "LabelControl8"
    Me.LabelControl8.Size = New System.Drawing.Size(622, 4)
    Me.LabelControl8.TabIndex = 6
    '
    'lblAucuneSICAV
    '
    Me.lblAucuneSICAV.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
    Me.lblAucuneSICAV.Appearance.Options.UseFont = True
    Me.lblAucuneSICAV.Appearance.Options.UseTextOptions = True
    Me.lblAucuneSICAV.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.lblAucuneSICAV.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
    Me.lblAucuneSICAV.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
    Me.lblAucuneSICAV.Dock = System.Windows.Forms.DockStyle.Fill
    Me.lblAucuneSICAV.Location = New System.Drawing.Point(0, 0)
    Me.lblAucuneSICAV.Name = "lblAucuneSICAV"
    Me.lblAucuneSICAV.Size = New System.Drawing.Size(628, 544)
    Me.lblAucuneSICAV.TabIndex = 2
    Me.lblAucuneSICAV.Text = "Aucune opération sur solution de placement"
    '
    'XtraTabPageDAT
    '
    Me.XtraTabPageDAT.Controls.Add(Me.TableLayoutPanelDAT)
    Me.XtraTabPageDAT.Controls.Add(Me.lblAucunDepot)
    Me.XtraTabPageDAT.Name = "XtraTabPageDAT"
    Me.XtraTabPageDAT.Size = New System.Drawing.Size(628, 544)
    Me.XtraTabPageDAT.Text = "Dépôts à terme"
    '
    'TableLayoutPanelDAT
    '
    Me.TableLayoutPanelDAT.ColumnCount = 1
    Me.TableLayoutPanelDAT.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
    Me.TableLayoutPanelDAT.Controls.Add(Me.lblDAT, 0, 1)
    Me.TableLayoutPanelDAT.Controls.Add(Me.PanelControl3, 0, 2)
    Me.TableLayoutPanelDAT.Controls.Add(Me.ChartControlDAT, 0, 0)
    Me.TableLayoutPanelDAT.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TableLayoutPanelDAT.Location = New System.Drawing.Point(0, 0)
    Me.TableLayoutPanelDAT.Name = "TableLayoutPanelDAT"
    Me.TableLayoutPanelDAT.RowCount = 3
    Me.TableLayoutPanelDAT.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
    Me.TableLayoutPanelDAT.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
    Me.TableLayoutPanelDAT.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
    Me.TableLayoutPanelDAT.Size = New System.Drawing.Size(628, 544)
    Me.TableLayoutPanelDAT.TabIndex = 1
    '
    'lblDAT
    '
    Me.lblDAT.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
    Me.lblDAT.Appearance.Options.UseFont = True
    Me.lblDAT.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
    Me.lblDAT.Dock = System.Windows.Forms.DockStyle.Fill
    Me.lblDAT.LineVisible = True
    Me.lblDAT.Location = New System.Drawing.Point(3, 427)
    Me.lblDAT.Name = "lblDAT"
    Me.lblDAT.Size = New System.Drawing.Size(622, 14)
    Me.lblDAT.TabIndex = 1
    Me.lblDAT.Text = "Ouverture d'un Dépôt à terme (DAT)"
    '
    'PanelControl3
    '
    Me.PanelControl3.Appearance.BackColor = System.Drawing.Color.AliceBlue
    Me.PanelControl3.Appearance.Options.UseBackColor = True
    Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    Me.PanelControl3.Controls.Add(Me.lblPasDeSelection)
    Me.PanelControl3.Controls.Add(Me.lcFrame3TresorerieHistoriquePlacementDAT)
    Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
    Me.PanelControl3.Location = New System.Drawing.Point(3, 447)
    Me.PanelControl3.Name = "PanelControl3"
    Me.PanelControl3.Size = New System.Drawing.Size(622, 94)
    Me.PanelControl3.TabIndex = 6
    '
    'lblPasDeSelection
    '
    Me.lblPasDeSelection.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.lblPasDeSelection.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
    Me.lblPasDeSelection.Appearance.Options.UseFont = True
    Me.lblPasDeSelection.Appearance.Options.UseTextOptions = True
    Me.lblPasDeSelection.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.lblPasDeSelection.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
    Me.lblPasDeSelection.Location = New System.Drawing.Point(0, 41)
    Me.lblPasDeSelection.Name = "lblPasDeSelection"
    Me.lblPasDeSelection.Size = New System.Drawing.Size(622, 16)
    Me.lblPasDeSelection.TabIndex = 1002
    Me.lblPasDeSelection.Text = "Cliquez sur un dépôt"
    '
    'lcFrame3TresorerieHistoriquePlacementDAT
    '
    Me.lcFrame3TresorerieHistoriquePlacementDAT.Controls.Add(Me.SimpleButtonCloreDepot)
    Me.lcFrame3TresorerieHistoriquePlacementDAT.Controls.Add(Me.lblDATCapital)
    Me.lcFrame3TresorerieHistoriquePlacementDAT.Controls.Add(Me.lblDATDateOuverture)
    Me.lcFrame3TresorerieHistoriquePlacementDAT.Controls.Add(Me.lblDATDateCloture)
    Me.lcFrame3TresorerieHistoriquePlacementDAT.Controls.Add(Me.lblDATInteret)
    Me.lcFrame3TresorerieHistoriquePlacementDAT.Controls.Add(Me.lblDATDuree)
    Me.lcFrame3TresorerieHistoriquePlacementDAT.Controls.Add(Me.lblDATTaux)
    Me.lcFrame3TresorerieHistoriquePlacementDAT.Dock = System.Windows.Forms.DockStyle.Fill
    Me.lcFrame3TresorerieHistoriquePlacementDAT.Location = New System.Drawing.Point(0, 0)
    Me.lcFrame3TresorerieHistoriquePlacementDAT.Name = "lcFrame3TresorerieHistoriquePlacementDAT"
    Me.lcFrame3TresorerieHistoriquePlacementDAT.Root = Me.lcgFrame3TresorerieHistoriquePlacementDAT
    Me.lcFrame3TresorerieHistoriquePlacementDAT.Size = New System.Drawing.Size(622, 94)
    Me.lcFrame3TresorerieHistoriquePlacementDAT.TabIndex = 22
    Me.lcFrame3TresorerieHistoriquePlacementDAT.Text = "LayoutControl1"
    '
    'SimpleButtonCloreDepot
    '
    Me.SimpleButtonCloreDepot.Image = My.Resources.Resources.delete2
    Me.SimpleButtonCloreDepot.Location = New System.Drawing.Point(520, 70)
    Me.SimpleButtonCloreDepot.Name = "SimpleButtonCloreDepot"
    Me.SimpleButtonCloreDepot.Size = New System.Drawing.Size(100, 22)
    Me.SimpleButtonCloreDepot.StyleController = Me.lcFrame3TresorerieHistoriquePlacementDAT
    Me.SimpleButtonCloreDepot.TabIndex = 19
    Me.SimpleButtonCloreDepot.Text = "Clore ce dépôt"
    '
    'lblDATCapital
    '
    Me.lblDATCapital.Location = New System.Drawing.Point(122, 5)
    Me.lblDATCapital.Name = "lblDATCapital"
    Me.lblDATCapital.Size = New System.Drawing.Size(78, 13)
    Me.lblDATCapital.StyleController = Me.lcFrame3TresorerieHistoriquePlacementDAT
    Me.lblDATCapital.TabIndex = 12
    Me.lblDATCapital.Text = "123 225.00 EUR"
    '
    'lblDATDateOuverture
    '
    Me.lblDATDateOuverture.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
    Me.lblDATDateOuverture.Appearance.Options.UseFont = True
    Me.lblDATDateOuverture.Location = New System.Drawing.Point(122, 28)
    Me.lblDATDateOuverture.Name = "lblDATDateOuverture"
    Me.lblDATDateOuverture.Size = New System.Drawing.Size(68, 13)
    Me.lblDATDateOuverture.StyleController = Me.lcFrame3TresorerieHistoriquePlacementDAT
    Me.lblDATDateOuverture.TabIndex = 6
    Me.lblDATDateOuverture.Text = "12/12/2012"
    '
    'lblDATDateCloture
    '
    Me.lblDATDateCloture.Location = New System.Drawing.Point(122, 51)
    Me.lblDATDateCloture.Name = "lblDATDateCloture"
    Me.lblDATDateCloture.Size = New System.Drawing.Size(56, 13)
    Me.lblDATDateCloture.StyleController = Me.lcFrame3TresorerieHistoriquePlacementDAT
    Me.lblDATDateCloture.TabIndex = 18
    Me.lblDATDateCloture.Text = "12/12/2012"
    '
    'lblDATInteret
    '
    Me.lblDATInteret.Location = New System.Drawing.Point(518, 5)
    Me.lblDATInteret.Name = "lblDATInteret"
    Me.lblDATInteret.Size = New System.Drawing.Size(99, 13)
    Me.lblDATInteret.StyleController = Me.lcFrame3TresorerieHistoriquePlacementDAT
    Me.lblDATInteret.TabIndex = 15
    Me.lblDATInteret.Text = "120 000 000.00 EUR"
    '
    'lblDATDuree
    '
    Me.lblDATDuree.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
    Me.lblDATDuree.Appearance.Options.UseFont = True
    Me.lblDATDuree.Location = New System.Drawing.Point(122, 74)
    Me.lblDATDuree.Name = "lblDATDuree"
    Me.lblDATDuree.Size = New System.Drawing.Size(37, 13)
    Me.lblDATDuree.StyleController = Me.lcFrame3TresorerieHistoriquePlacementDAT
    Me.lblDATDuree.TabIndex = 7
    Me.lblDATDuree.Text = "3 mois"
    '
    'lblDATTaux
    '
    Me.lblDATTaux.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
    Me.lblDATTaux.Appearance.Options.UseFont = True
    Me.lblDATTaux.Location = New System.Drawing.Point(518, 28)
    Me.lblDATTaux.Name = "lblDATTaux"
    Me.lblDATTaux.Size = New System.Drawing.Size(30, 13)
    Me.lblDATTaux.StyleController = Me.lcFrame3TresorerieHistoriquePlacementDAT
    Me.lblDATTaux.TabIndex = 14
    Me.lblDATTaux.Text = "3.5%"
    '
    'lcgFrame3TresorerieHistoriquePlacementDAT
    '
    Me.lcgFrame3TresorerieHistoriquePlacementDAT.CustomizationFormText = "LayoutControlGroup1"
    Me.lcgFrame3TresorerieHistoriquePlacementDAT.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
    Me.lcgFrame3TresorerieHistoriquePlacementDAT.GroupBordersVisible = False
    Me.lcgFrame3TresorerieHistoriquePlacementDAT.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciFrame3TresorerieHistoriquePlacementDATCapital, Me.lciFrame3TresorerieHistoriquePlacementDATDateOuverture, Me.lciFrame3TresorerieHistoriquePlacementDATDuree, Me.lciFrame3TresorerieHistoriquePlacementDATDateCloture, Me.lciFrame3TresorerieHistoriquePlacementDATInteret, Me.lciFrame3TresorerieHistoriquePlacementDATTaux, Me.EmptySpaceItem1, Me.LayoutControlItem1, Me.EmptySpaceItem2})
    Me.lcgFrame3TresorerieHistoriquePlacementDAT.Location = New System.Drawing.Point(0, 0)
    Me.lcgFrame3TresorerieHistoriquePlacementDAT.Name = "lcgFrame3TresorerieHistoriquePlacementDAT"
    Me.lcgFrame3TresorerieHistoriquePlacementDAT.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
    Me.lcgFrame3TresorerieHistoriquePlacementDAT.Size = New System.Drawing.Size(622, 94)
    Me.lcgFrame3TresorerieHistoriquePlacementDAT.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
    Me.lcgFrame3TresorerieHistoriquePlacementDAT.Text = "lcgFrame3TresorerieHistoriquePlacementDAT"
    Me.lcgFrame3TresorerieHistoriquePlacementDAT.TextVisible = False
    '
    'lciFrame3TresorerieHistoriquePlacementDATCapital
    '
    Me.lciFrame3TresorerieHistoriquePlacementDATCapital.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
    Me.lciFrame3TresorerieHistoriquePlacementDATCapital.AppearanceItemCaption.Options.UseFont = True
    Me.lciFrame3TresorerieHistoriquePlacementDATCapital.Control = Me.lblDATCapital
    Me.lciFrame3TresorerieHistoriquePlacementDATCapital.CustomizationFormText = "Capital :"
    Me.lciFrame3TresorerieHistoriquePlacementDATCapital.Location = New System.Drawing.Point(0, 0)
    Me.lciFrame3TresorerieHistoriquePlacementDATCapital.Name = "LayoutControlItemCapital"
    Me.lciFrame3TresorerieHistoriquePlacementDATCapital.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 15, 5, 5)
    Me.lciFrame3TresorerieHistoriquePlacementDATCapital.Size = New System.Drawing.Size(215, 23)
    Me.lciFrame3TresorerieHistoriquePlacementDATCapital.Text = "Capital :"
    Me.lciFrame3TresorerieHistoriquePlacementDATCapital.TextSize = New System.Drawing.Size(103, 13)
    '
    'lciFrame3TresorerieHistoriquePlacementDATDateOuverture
    '
    Me.lciFrame3TresorerieHistoriquePlacementDATDateOuverture.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
    Me.lciFrame3TresorerieHistoriquePlacementDATDateOuverture.AppearanceItemCaption.Options.UseFont = True
    Me.lciFrame3TresorerieHistoriquePlacementDATDateOuverture.Control = Me.lblDATDateOuverture
    Me.lciFrame3TresorerieHistoriquePlacementDATDateOuverture.CustomizationFormText = "Date d'ouverture :"
    Me.lciFrame3TresorerieHistoriquePlacementDATDateOuverture.Location = New System.Drawing.Point(0, 23)
    Me.lciFrame3TresorerieHistoriquePlacementDATDateOuverture.Name = "LayoutControlItemDateOuverture"
    Me.lciFrame3TresorerieHistoriquePlacementDATDateOuverture.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 15, 5, 5)
    Me.lciFrame3TresorerieHistoriquePlacementDATDateOuverture.Size = New System.Drawing.Size(215, 23)
    Me.lciFrame3TresorerieHistoriquePlacementDATDateOuverture.Text = "Date d'ouverture :"
    Me.lciFrame3TresorerieHistoriquePlacementDATDateOuverture.TextSize = New System.Drawing.Size(103, 13)
    '
    'lciFrame3TresorerieHistoriquePlacementDATDuree
    '
    Me.lciFrame3TresorerieHistoriquePlacementDATDuree.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
    Me.lciFrame3TresorerieHistoriquePlacementDATDuree.AppearanceItemCaption.Options.UseFont = True
    Me.lciFrame3TresorerieHistoriquePlacementDATDuree.Control = Me.lblDATDuree
    Me.lciFrame3TresorerieHistoriquePlacementDATDuree.CustomizationFormText = "Durée :"
    Me.lciFrame3TresorerieHistoriquePlacementDATDuree.Location = New System.Drawing.Point(0, 69)
    Me.lciFrame3TresorerieHistoriquePlacementDATDuree.Name = "LayoutControlItemDuree"
    Me.lciFrame3TresorerieHistoriquePlacementDATDuree.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 15, 5, 5)
    Me.lciFrame3TresorerieHistoriquePlacementDATDuree.Size = New System.Drawing.Size(215, 25)
    Me.lciFrame3TresorerieHistoriquePlacementDATDuree.Text = "Durée :"
    Me.lciFrame3TresorerieHistoriquePlacementDATDuree.TextSize = New System.Drawing.Size(103, 13)
    '
    'lciFrame3TresorerieHistoriquePlacementDATDateCloture
    '
    Me.lciFrame3TresorerieHistoriquePlacementDATDateCloture.Control = Me.lblDATDateCloture
    Me.lciFrame3TresorerieHistoriquePlacementDATDateCloture.CustomizationFormText = "Date de clotûre :"
    Me.lciFrame3TresorerieHistoriquePlacementDATDateCloture.Location = New System.Drawing.Point(0, 46)
    Me.lciFrame3TresorerieHistoriquePlacementDATDateCloture.Name = "LayoutControlItemDateCloture"
    Me.lciFrame3TresorerieHistoriquePlacementDATDateCloture.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 15, 5, 5)
    Me.lciFrame3TresorerieHistoriquePlacementDATDateCloture.Size = New System.Drawing.Size(215, 23)
    Me.lciFrame3TresorerieHistoriquePlacementDATDateCloture.Text = "Date de clotûre :"
    Me.lciFrame3TresorerieHistoriquePlacementDATDateCloture.TextSize = New System.Drawing.Size(103, 13)
    '
    'lciFrame3TresorerieHistoriquePlacementDATInteret
    '
    Me.lciFrame3TresorerieHistoriquePlacementDATInteret.Control = Me.lblDATInteret
    Me.lciFrame3TresorerieHistoriquePlacementDATInteret.CustomizationFormText = "Intérêts :"
    Me.lciFrame3TresorerieHistoriquePlacementDATInteret.Location = New System.Drawing.Point(396, 0)
    Me.lciFrame3TresorerieHistoriquePlacementDATInteret.Name = "LayoutControlItemInteret"
    Me.lciFrame3TresorerieHistoriquePlacementDATInteret.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 5, 5, 5)
    Me.lciFrame3TresorerieHistoriquePlacementDATInteret.Size = New System.Drawing.Size(226, 23)
    Me.lciFrame3TresorerieHistoriquePlacementDATInteret.Text = "Intérêts :"
    Me.lciFrame3TresorerieHistoriquePlacementDATInteret.TextSize = New System.Drawing.Size(103, 13)
    '
    'lciFrame3TresorerieHistoriquePlacementDATTaux
    '
    Me.lciFrame3TresorerieHistoriquePlacementDATTaux.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
    Me.lciFrame3TresorerieHistoriquePlacementDATTaux.AppearanceItemCaption.Options.UseFont = True
    Me.lciFrame3TresorerieHistoriquePlacementDATTaux.Control = Me.lblDATTaux
    Me.lciFrame3TresorerieHistoriquePlacementDATTaux.CustomizationFormText = "Taux :"
    Me.lciFrame3TresorerieHistoriquePlacementDATTaux.Location = New System.Drawing.Point(396, 23)
    Me.lciFrame3TresorerieHistoriquePlacementDATTaux.Name = "LayoutControlItemTaux"
    Me.lciFrame3TresorerieHistoriquePlacementDATTaux.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 5, 5, 5)
    Me.lciFrame3TresorerieHistoriquePlacementDATTaux.Size = New System.Drawing.Size(226, 23)
    Me.lciFrame3TresorerieHistoriquePlacementDATTaux.Text = "Taux :"
    Me.lciFrame3TresorerieHistoriquePlacementDATTaux.TextSize = New System.Drawing.Size(103, 13)
    '
    'EmptySpaceItem1
    '
    Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
    Me.EmptySpaceItem1.Location = New System.Drawing.Point(215, 0)
    Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
    Me.EmptySpaceItem1.Size = New System.Drawing.Size(181, 94)
    Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
    Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
    '
    'LayoutControlItem1
    '
    Me.LayoutControlItem1.Control = Me.SimpleButtonCloreDepot
    Me.LayoutControlItem1.ControlAlignment = System.Drawing.ContentAlignment.BottomCenter
    Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
    Me.LayoutControlItem1.Location = New System.Drawing.Point(518, 46)
    Me.LayoutControlItem1.Name = "LayoutControlItem1"
    Me.LayoutControlItem1.Size = New System.Drawing.Size(104, 48)
    Me.LayoutControlItem1.Text = "Layout_ControlItem1"
    Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem1.TextToControlDistance = 0
    Me.LayoutControlItem1.TextVisible = False
    Me.LayoutControlItem1.TrimClientAreaToControl = False
    '
    'EmptySpaceItem2
    '
    Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
    Me.EmptySpaceItem2.Location = New System.Drawing.Point(396, 46)
    Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
    Me.EmptySpaceItem2.Size = New System.Drawing.Size(122, 48)
    Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
    Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
    '
    'ChartControlDAT
    '
    Me.ChartControlDAT.AppearanceName = "Light"
    XYDiagram3.AxisX.Range.ScrollingRange.SideMarginsEnabled = True
    XYDiagram3.AxisX.Range.SideMarginsEnabled = True
    XYDiagram3.AxisX.VisibleInPanesSerializable = "-1"
    XYDiagram3.AxisY.NumericOptions.Format = DevExpress.XtraCharts.NumericFormat.Currency
    XYDiagram3.AxisY.Range.ScrollingRange.SideMarginsEnabled = True
    XYDiagram3.AxisY.Range.SideMarginsEnabled = True
    XYDiagram3.AxisY.VisibleInPanesSerializable = "-1"
    XYDiagram3.Rotated = True
    Me.ChartControlDAT.Diagram = XYDiagram3
    Me.ChartControlDAT.Dock = System.Windows.Forms.DockStyle.Fill
    Me.ChartControlDAT.Legend.Visible = False
    Me.ChartControlDAT.Location = New System.Drawing.Point(3, 3)
    Me.ChartControlDAT.Name = "ChartControlDAT"
    Me.ChartControlDAT.PaletteBaseColorNumber = 2
    Me.ChartControlDAT.PaletteName = "Oriel"
    StackedBarSeriesLabel1.ShowForZeroValues = True
    StackedBarSeriesLabel1.Visible = False
    Series7.Label = StackedBarSeriesLabel1
    Series7.Name = "Series 1"
    Series7.ShowInLegend = False
    Series7.View = StackedBarSeriesView1
    StackedBarSeriesLabel2.ResolveOverlappingMode = DevExpress.XtraCharts.ResolveOverlappingMode.[Default]
    StackedBarSeriesLabel2.Visible = False
    Series8.Label = StackedBarSeriesLabel2
    Series8.Name = "Series 2"
    Series8.View = StackedBarSeriesView2
    Me.ChartControlDAT.SeriesSerializable = New DevExpress.XtraCharts.Series() {Series7, Series8}
    Me.ChartControlDAT.SeriesTemplate.Label = StackedBarSeriesLabel3
    Me.ChartControlDAT.SeriesTemplate.View = StackedBarSeriesView3
    Me.ChartControlDAT.Size = New System.Drawing.Size(622, 418)
    Me.ChartControlDAT.TabIndex = 0
    '
    'lblAucunDepot
    '
    Me.lblAucunDepot.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
    Me.lblAucunDepot.Appearance.Options.UseFont = True
    Me.lblAucunDepot.Appearance.Options.UseTextOptions = True
    Me.lblAucunDepot.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.lblAucunDepot.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
    Me.lblAucunDepot.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
    Me.lblAucunDepot.Dock = System.Windows.Forms.DockStyle.Fill
    Me.lblAucunDepot.Location = New System.Drawing.Point(0, 0)
    Me.lblAucunDepot.Name = "lblAucunDepot"
    Me.lblAucunDepot.Size = New System.Drawing.Size(628, 544)
    Me.lblAucunDepot.TabIndex = 1003
    Me.lblAucunDepot.Text = "Aucun dépôt à terme ouvert"
    '
    'PanelControlTotal
    '
    Me.PanelControlTotal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.PanelControlTotal.Controls.Add(Me.LabelControl10)
    Me.PanelControlTotal.Controls.Add(Me.LookUpEditGroupeEncours)
    Me.PanelControlTotal.Controls.Add(Me.ChartControlEncoursTotal)
    Me.PanelControlTotal.Controls.Add(Me.LabelControl5)
    Me.PanelControlTotal.Location = New System.Drawing.Point(10, 3)
    Me.PanelControlTotal.Name = "PanelControlTotal"
    Me.PanelControlTotal.Size = New System.Drawing.Size(322, 573)
    Me.PanelControlTotal.TabIndex = 0
    '
    'LabelControl10
    '
    Me.LabelControl10.Location = New System.Drawing.Point(5, 32)
    Me.LabelControl10.Name = "LabelControl10"
    Me.LabelControl10.Size = New System.Drawing.Size(42, 13)
    Me.LabelControl10.TabIndex = 9
    Me.LabelControl10.Text = "Groupe :"
    '
    'LookUpEditGroupeEncours
    '
    Me.LookUpEditGroupeEncours.Location = New System.Drawing.Point(53, 29)
    Me.LookUpEditGroupeEncours.Name = "LookUpEditGroupeEncours"
    Me.LookUpEditGroupeEncours.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.LookUpEditGroupeEncours.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("GROUP_NAME", "Name2")})
    Me.LookUpEditGroupeEncours.Properties.DisplayMember = "GROUP_NAME"
    Me.LookUpEditGroupeEncours.Properties.NullText = ""
    Me.LookUpEditGroupeEncours.Properties.ShowFooter = False
    Me.LookUpEditGroupeEncours.Properties.ShowHeader = False
    Me.LookUpEditGroupeEncours.Properties.ValueMember = "ID"
    Me.LookUpEditGroupeEncours.Size = New System.Drawing.Size(198, 20)
    Me.LookUpEditGroupeEncours.TabIndex = 8
    '
    'ChartControlEncoursTotal
    '
    Me.ChartControlEncoursTotal.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.ChartControlEncoursTotal.BackColor = System.Drawing.Color.Transparent
    Me.ChartControlEncoursTotal.BorderOptions.Visible = False
    Me.ChartControlEncoursTotal.Legend.AlignmentHorizontal = DevExpress.XtraCharts.LegendAlignmentHorizontal.Right
    Me.ChartControlEncoursTotal.Legend.BackColor = System.Drawing.Color.White
    Me.ChartControlEncoursTotal.Location = New System.Drawing.Point(5, 55)
    Me.ChartControlEncoursTotal.Name = "ChartControlEncoursTotal"
    Me.ChartControlEncoursTotal.PaletteName = "Flow"
    PieSeriesLabel5.Antialiasing = True
    PieSeriesLabel5.LineLength = 5
    PieSeriesLabel5.LineVisible = True
    Series9.Label = PieSeriesLabel5
    PiePointOptions7.PercentOptions.ValueAsPercent = False
    PiePointOptions7.PointView = DevExpress.XtraCharts.PointView.Values
    PiePointOptions7.ValueNumericOptions.Format = DevExpress.XtraCharts.NumericFormat.Currency
    Series9.LegendPointOptions = PiePointOptions7
    Series9.Name = "EncoursTotal"
    PiePointOptions8.PercentOptions.ValueAsPercent = False
    PiePointOptions8.ValueNumericOptions.Format = DevExpress.XtraCharts.NumericFormat.Currency
    Series9.PointOptions = PiePointOptions8
    Series9.SynchronizePointOptions = False
    PieSeriesView5.Border.Visible = False
    PieSeriesView5.RuntimeExploding = False
    Series9.View = PieSeriesView5
    Me.ChartControlEncoursTotal.SeriesSerializable = New DevExpress.XtraCharts.Series() {Series9}
    PieSeriesLabel6.LineVisible = True
    Me.ChartControlEncoursTotal.SeriesTemplate.Label = PieSeriesLabel6
    PieSeriesView6.RuntimeExploding = False
    Me.ChartControlEncoursTotal.SeriesTemplate.View = PieSeriesView6
    Me.ChartControlEncoursTotal.Size = New System.Drawing.Size(312, 513)
    Me.ChartControlEncoursTotal.TabIndex = 1
    ChartTitle4.Dock = DevExpress.XtraCharts.ChartTitleDockStyle.Bottom
    ChartTitle4.Font = New System.Drawing.Font("Tahoma", 10.0!)
    ChartTitle4.Text = "Total :"
    Me.ChartControlEncoursTotal.Titles.AddRange(New DevExpress.XtraCharts.ChartTitle() {ChartTitle4})
    '
    'LabelControl5
    '
    Me.LabelControl5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
    Me.LabelControl5.LineVisible = True
    Me.LabelControl5.Location = New System.Drawing.Point(5, 5)
    Me.LabelControl5.Name = "LabelControl5"
    Me.LabelControl5.Size = New System.Drawing.Size(312, 13)
    Me.LabelControl5.TabIndex = 0
    Me.LabelControl5.Text = "Répartition"
    '
    'LogoGroupeBP
    '
    Me.LogoGroupeBP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.LogoGroupeBP.Location = New System.Drawing.Point(-1803, 0)
    Me.LogoGroupeBP.Name = "LogoGroupeBP"
    Me.LogoGroupeBP.Size = New System.Drawing.Size(248, 52)
    Me.LogoGroupeBP.TabIndex = 999
    Me.LogoGroupeBP.TabStop = False
    '
    'FormReporting
    '
    Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
    Me.ClientSize = New System.Drawing.Size(987, 648)
    Me.Controls.Add(Me.XtraTabControl)
    Me.Controls.Add(Me.LogoGroupeBP)
    Me.Controls.Add(Me.Panel1)
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.KeyPreview = True
    Me.Name = "FormReporting"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Reporting"
    CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.Panel1.ResumeLayout(False)
    CType(Me.XtraTabControl, System.ComponentModel.ISupportInitialize).EndInit()
    Me.XtraTabControl.ResumeLayout(False)
    Me.XtraTabPageEvolution.ResumeLayout(False)
    Me.TableLayoutPanel1.ResumeLayout(False)
    CType(XYDiagram1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(PointSeriesLabel1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(LineSeriesView1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Series1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(PointSeriesLabel2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(LineSeriesView3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ChartControlEvolution, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GridControlOperations, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GridViewOperations, System.ComponentModel.ISupportInitialize).EndInit()
    Me.PanelOptions.ResumeLayout(False)
    CType(Me.LookUpEditGroupeEvolution.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CheckEditShowDAT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CheckEditShowFondPlacement.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    Me.XtraTabPageEnCours.ResumeLayout(False)
    CType(Me.XtraTabControlEncours, System.ComponentModel.ISupportInitialize).EndInit()
    Me.XtraTabControlEncours.ResumeLayout(False)
    Me.XtraTabPageSicav.ResumeLayout(False)
    Me.TableLayoutPanelSicav.ResumeLayout(False)
    CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
    Me.PanelControl2.ResumeLayout(False)
    Me.PanelControl2.PerformLayout()
    CType(Me.ComboBoxEditLineComparerPar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.PanelControl1.ResumeLayout(False)
    Me.PanelControl1.PerformLayout()
    CType(Me.ComboBoxEditPieComparerPar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(PieSeriesLabel1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(PieSeriesView1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Series2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(PieSeriesLabel2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(PieSeriesView2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Series3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(PieSeriesLabel3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(PieSeriesView3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Series4, System.ComponentModel.ISupportInitialize).EndInit()
    CType(PieSeriesLabel4, System.ComponentModel.ISupportInitialize).EndInit()
    CType(PieSeriesView4, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ChartControlEncourFondPlacement, System.ComponentModel.ISupportInitialize).EndInit()
    CType(XYDiagram2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(PointSeriesLabel3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(LineSeriesView5, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Series6, System.ComponentModel.ISupportInitialize).EndInit()
    CType(PointSeriesLabel4, System.ComponentModel.ISupportInitialize).EndInit()
    CType(LineSeriesView6, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ChartControlEvolutionSicav, System.ComponentModel.ISupportInitialize).EndInit()
    Me.XtraTabPageDAT.ResumeLayout(False)
    Me.TableLayoutPanelDAT.ResumeLayout(False)
    CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
    Me.PanelControl3.ResumeLayout(False)
    CType(Me.lcFrame3TresorerieHistoriquePlacementDAT, System.ComponentModel.ISupportInitialize).EndInit()
    Me.lcFrame3TresorerieHistoriquePlacementDAT.ResumeLayout(False)
    CType(Me.lcgFrame3TresorerieHistoriquePlacementDAT, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lciFrame3TresorerieHistoriquePlacementDATCapital, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lciFrame3TresorerieHistoriquePlacementDATDateOuverture, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lciFrame3TresorerieHistoriquePlacementDATDuree, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lciFrame3TresorerieHistoriquePlacementDATDateCloture, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lciFrame3TresorerieHistoriquePlacementDATInteret, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lciFrame3TresorerieHistoriquePlacementDATTaux, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(XYDiagram3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(StackedBarSeriesLabel1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(StackedBarSeriesView1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Series7, System.ComponentModel.ISupportInitialize).EndInit()
    CType(StackedBarSeriesLabel2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(StackedBarSeriesView2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Series8, System.ComponentModel.ISupportInitialize).EndInit()
    CType(StackedBarSeriesLabel3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(StackedBarSeriesView3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ChartControlDAT, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.PanelControlTotal, System.ComponentModel.ISupportInitialize).EndInit()
    Me.PanelControlTotal.ResumeLayout(False)
    Me.PanelControlTotal.PerformLayout()
    CType(Me.LookUpEditGroupeEncours.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(PieSeriesLabel5, System.ComponentModel.ISupportInitialize).EndInit()
    CType(PieSeriesView5, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Series9, System.ComponentModel.ISupportInitialize).EndInit()
    CType(PieSeriesLabel6, System.ComponentModel.ISupportInitialize).EndInit()
    CType(PieSeriesView6, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ChartControlEncoursTotal, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LogoGroupeBP, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub

End Class
