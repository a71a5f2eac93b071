<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormAttenteUtilisateur
    Inherits DevExpress.XtraEditors.XtraForm

  Friend WithEvents bgwImport As System.ComponentModel.BackgroundWorker
  Friend WithEvents bgwExport As System.ComponentModel.BackgroundWorker

  Friend WithEvents lblDescriptionTache As System.Windows.Forms.Label
  Friend WithEvents lblTitreAttente As System.Windows.Forms.Label
  Friend WithEvents GaugeControl As DevExpress.XtraGauges.Win.GaugeControl
  Friend WithEvents LinearGauge As DevExpress.XtraGauges.Win.Gauges.Linear.LinearGauge
  Private WithEvents LinearScaleStateIndicatorComponent1 As DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
  Private WithEvents LinearScaleComponent1 As DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleComponent
  Private WithEvents LinearScaleStateIndicatorComponent2 As DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
  Private WithEvents LinearScaleStateIndicatorComponent3 As DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
  Private WithEvents LinearScaleStateIndicatorComponent4 As DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
  Private WithEvents LinearScaleStateIndicatorComponent5 As DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
  Private WithEvents LinearScaleStateIndicatorComponent6 As DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
  Private WithEvents LinearScaleStateIndicatorComponent7 As DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
  Private WithEvents LinearScaleStateIndicatorComponent8 As DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
  Private WithEvents LinearScaleStateIndicatorComponent9 As DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
  Private WithEvents LinearScaleStateIndicatorComponent10 As DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
  Friend WithEvents TimerMain As System.Windows.Forms.Timer

  'REQUIRED BY THE WINDOWS FORM DESIGNER
  Private components As System.ComponentModel.IContainer

  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing Then
      If Not components Is Nothing Then
        components.Dispose()
      End If
    End If
    MyBase.Dispose(disposing)
  End Sub

  Friend WithEvents pgbPregressionAttente As System.Windows.Forms.ProgressBar
  Friend WithEvents lblTitreAttenteOLD As DevExpress.XtraEditors.LabelControl
  Friend WithEvents lblDescriptionTacheOLD As DevExpress.XtraEditors.LabelControl
  Friend WithEvents PanelFond As DevExpress.XtraEditors.PanelControl

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Dim ScaleIndicatorState37 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState()
    Dim ScaleIndicatorState38 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState()
    Dim ScaleIndicatorState39 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState()
    Dim ScaleIndicatorState40 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState()
    Dim ScaleIndicatorState41 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState()
    Dim ScaleIndicatorState42 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState()
    Dim ScaleIndicatorState43 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState()
    Dim ScaleIndicatorState44 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState()
    Dim ScaleIndicatorState45 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState()
    Dim ScaleIndicatorState46 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState()
    Dim ScaleIndicatorState47 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState()
    Dim ScaleIndicatorState48 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState()
    Dim ScaleIndicatorState49 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState()
    Dim ScaleIndicatorState50 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState()
    Dim ScaleIndicatorState51 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState()
    Dim ScaleIndicatorState52 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState()
    Dim ScaleIndicatorState53 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState()
    Dim ScaleIndicatorState54 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState()
    Dim ScaleIndicatorState55 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState()
    Dim ScaleIndicatorState56 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState()
    Me.PanelFond = New DevExpress.XtraEditors.PanelControl()
    Me.lblDescriptionTache = New System.Windows.Forms.Label()
    Me.lblTitreAttente = New System.Windows.Forms.Label()
    Me.GaugeControl = New DevExpress.XtraGauges.Win.GaugeControl()
    Me.LinearGauge = New DevExpress.XtraGauges.Win.Gauges.Linear.LinearGauge()
    Me.LinearScaleStateIndicatorComponent1 = New DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent()
    Me.LinearScaleComponent1 = New DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleComponent()
    Me.LinearScaleStateIndicatorComponent2 = New DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent()
    Me.LinearScaleStateIndicatorComponent3 = New DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent()
    Me.LinearScaleStateIndicatorComponent4 = New DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent()
    Me.LinearScaleStateIndicatorComponent5 = New DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent()
    Me.LinearScaleStateIndicatorComponent6 = New DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent()
    Me.LinearScaleStateIndicatorComponent7 = New DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent()
    Me.LinearScaleStateIndicatorComponent8 = New DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent()
    Me.LinearScaleStateIndicatorComponent9 = New DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent()
    Me.LinearScaleStateIndicatorComponent10 = New DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent()
    Me.lblDescriptionTacheOLD = New DevExpress.XtraEditors.LabelControl()
    Me.pgbPregressionAttente = New System.Windows.Forms.ProgressBar()
    Me.lblTitreAttenteOLD = New DevExpress.XtraEditors.LabelControl()
    Me.bgwImport = New System.ComponentModel.BackgroundWorker()
    Me.bgwExport = New System.ComponentModel.BackgroundWorker()
    Me.TimerMain = New System.Windows.Forms.Timer()
    CType(Me.PanelFond, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.PanelFond.SuspendLayout()
    CType(Me.LinearGauge, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LinearScaleStateIndicatorComponent1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LinearScaleComponent1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LinearScaleStateIndicatorComponent2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LinearScaleStateIndicatorComponent3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LinearScaleStateIndicatorComponent4, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LinearScaleStateIndicatorComponent5, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LinearScaleStateIndicatorComponent6, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LinearScaleStateIndicatorComponent7, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LinearScaleStateIndicatorComponent8, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LinearScaleStateIndicatorComponent9, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LinearScaleStateIndicatorComponent10, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'PanelFond
    '
    Me.PanelFond.Controls.Add(Me.lblDescriptionTache)
    Me.PanelFond.Controls.Add(Me.lblTitreAttente)
    Me.PanelFond.Controls.Add(Me.GaugeControl)
    Me.PanelFond.Controls.Add(Me.lblDescriptionTacheOLD)
    Me.PanelFond.Controls.Add(Me.pgbPregressionAttente)
    Me.PanelFond.Controls.Add(Me.lblTitreAttenteOLD)
    Me.PanelFond.Dock = System.Windows.Forms.DockStyle.Fill
    Me.PanelFond.Location = New System.Drawing.Point(0, 0)
    Me.PanelFond.Name = "PanelFond"
    Me.PanelFond.Size = New System.Drawing.Size(354, 153)
    Me.PanelFond.TabIndex = 0
    '
    'lblDescriptionTache
    '
    Me.lblDescriptionTache.Location = New System.Drawing.Point(11, 36)
    Me.lblDescriptionTache.Name = "lblDescriptionTache"
    Me.lblDescriptionTache.Size = New System.Drawing.Size(331, 13)
    Me.lblDescriptionTache.TabIndex = 1006
    Me.lblDescriptionTache.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'lblTitreAttente
    '
    Me.lblTitreAttente.BackColor = System.Drawing.Color.Transparent
    Me.lblTitreAttente.Location = New System.Drawing.Point(12, 15)
    Me.lblTitreAttente.Name = "lblTitreAttente"
    Me.lblTitreAttente.Size = New System.Drawing.Size(331, 13)
    Me.lblTitreAttente.TabIndex = 1005
    Me.lblTitreAttente.Text = "Opération en cours..."
    Me.lblTitreAttente.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'GaugeControl
    '
    Me.GaugeControl.AutoLayout = False
    Me.GaugeControl.BackColor = System.Drawing.Color.Transparent
    Me.GaugeControl.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    Me.GaugeControl.Gauges.AddRange(New DevExpress.XtraGauges.Base.IGauge() {Me.LinearGauge})
    Me.GaugeControl.Location = New System.Drawing.Point(132, 52)
    Me.GaugeControl.Name = "GaugeControl"
    Me.GaugeControl.Size = New System.Drawing.Size(90, 88)
    Me.GaugeControl.TabIndex = 1004
    '
    'LinearGauge
    '
    Me.LinearGauge.Bounds = New System.Drawing.Rectangle(-30, -30, 150, 150)
    Me.LinearGauge.Indicators.AddRange(New DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent() {Me.LinearScaleStateIndicatorComponent1, Me.LinearScaleStateIndicatorComponent2, Me.LinearScaleStateIndicatorComponent3, Me.LinearScaleStateIndicatorComponent4, Me.LinearScaleStateIndicatorComponent5, Me.LinearScaleStateIndicatorComponent6, Me.LinearScaleStateIndicatorComponent7, Me.LinearScaleStateIndicatorComponent8, Me.LinearScaleStateIndicatorComponent9, Me.LinearScaleStateIndicatorComponent10})
    Me.LinearGauge.Name = "RatingControl2"
    Me.LinearGauge.Scales.AddRange(New DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleComponent() {Me.LinearScaleComponent1})
    '
    'LinearScaleStateIndicatorComponent1
    '
    Me.LinearScaleStateIndicatorComponent1.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(12.5!, 125.0!)
    Me.LinearScaleStateIndicatorComponent1.IndicatorScale = Me.LinearScaleComponent1
    Me.LinearScaleStateIndicatorComponent1.Name = "Indicator0"
    Me.LinearScaleStateIndicatorComponent1.Shader = New DevExpress.XtraGauges.Core.Drawing.ComplexShader("Opacity[1] Colors[Style1:#4141A1;Style2:White]")
    Me.LinearScaleStateIndicatorComponent1.Size = New System.Drawing.SizeF(28.94356!, 28.94356!)
    ScaleIndicatorState37.IntervalLength = 100.0!
    ScaleIndicatorState37.Name = "Colored"
    ScaleIndicatorState37.ShapeType = DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType.Style117
    ScaleIndicatorState37.StartValue = 0.01!
    ScaleIndicatorState38.IntervalLength = 0.0!
    ScaleIndicatorState38.Name = "Empty"
    ScaleIndicatorState38.ShapeType = DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType.Style113
    Me.LinearScaleStateIndicatorComponent1.States.AddRange(New DevExpress.XtraGauges.Core.Model.IIndicatorState() {ScaleIndicatorState37, ScaleIndicatorState38})
    Me.LinearScaleStateIndicatorComponent1.ZOrder = 100
    '
    'LinearScaleComponent1
    '
    Me.LinearScaleComponent1.AppearanceTickmarkText.TextBrush = New DevExpress.XtraGauges.Core.Drawing.SolidBrushObject("Color:Black")
    Me.LinearScaleComponent1.EndPoint = New DevExpress.XtraGauges.Core.Base.PointF2D(62.5!, 200.0!)
    Me.LinearScaleComponent1.MajorTickCount = 2
    Me.LinearScaleComponent1.MajorTickmark.FormatString = "{0:F0}"
    Me.LinearScaleComponent1.MajorTickmark.ShapeOffset = -20.0!
    Me.LinearScaleComponent1.MajorTickmark.ShapeType = DevExpress.XtraGauges.Core.Model.TickmarkShapeType.Style69
    Me.LinearScaleComponent1.MajorTickmark.ShowText = False
    Me.LinearScaleComponent1.MajorTickmark.ShowTick = False
    Me.LinearScaleComponent1.MajorTickmark.TextOffset = -32.0!
    Me.LinearScaleComponent1.MaxValue = 100.0!
    Me.LinearScaleComponent1.MinorTickCount = 0
    Me.LinearScaleComponent1.MinorTickmark.ShapeOffset = -14.0!
    Me.LinearScaleComponent1.MinorTickmark.ShapeType = DevExpress.XtraGauges.Core.Model.TickmarkShapeType.Style70
    Me.LinearScaleComponent1.MinorTickmark.ShowTick = False
    Me.LinearScaleComponent1.Name = "scale1"
    Me.LinearScaleComponent1.StartPoint = New DevExpress.XtraGauges.Core.Base.PointF2D(62.5!, 0.0!)
    '
    'LinearScaleStateIndicatorComponent2
    '
    Me.LinearScaleStateIndicatorComponent2.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(22.05!, 95.61!)
    Me.LinearScaleStateIndicatorComponent2.IndicatorScale = Me.LinearScaleComponent1
    Me.LinearScaleStateIndicatorComponent2.Name = "Indicator1"
    Me.LinearScaleStateIndicatorComponent2.Shader = New DevExpress.XtraGauges.Core.Drawing.ComplexShader("Opacity[1] Colors[Style1:#4141A1;Style2:White]")
    Me.LinearScaleStateIndicatorComponent2.Size = New System.Drawing.SizeF(28.94356!, 28.94356!)
    ScaleIndicatorState39.IntervalLength = 90.0!
    ScaleIndicatorState39.Name = "Colored"
    ScaleIndicatorState39.ShapeType = DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType.Style117
    ScaleIndicatorState39.StartValue = 10.0!
    ScaleIndicatorState40.IntervalLength = 10.0!
    ScaleIndicatorState40.Name = "Empty"
    ScaleIndicatorState40.ShapeType = DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType.Style113
    Me.LinearScaleStateIndicatorComponent2.States.AddRange(New DevExpress.XtraGauges.Core.Model.IIndicatorState() {ScaleIndicatorState39, ScaleIndicatorState40})
    Me.LinearScaleStateIndicatorComponent2.ZOrder = 99
    '
    'LinearScaleStateIndicatorComponent3
    '
    Me.LinearScaleStateIndicatorComponent3.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(47.05!, 77.45!)
    Me.LinearScaleStateIndicatorComponent3.IndicatorScale = Me.LinearScaleComponent1
    Me.LinearScaleStateIndicatorComponent3.Name = "Indicator2"
    Me.LinearScaleStateIndicatorComponent3.Shader = New DevExpress.XtraGauges.Core.Drawing.ComplexShader("Opacity[1] Colors[Style1:#4141A1;Style2:White]")
    Me.LinearScaleStateIndicatorComponent3.Size = New System.Drawing.SizeF(28.94356!, 28.94356!)
    ScaleIndicatorState41.IntervalLength = 80.0!
    ScaleIndicatorState41.Name = "Colored"
    ScaleIndicatorState41.ShapeType = DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType.Style117
    ScaleIndicatorState41.StartValue = 20.0!
    ScaleIndicatorState42.IntervalLength = 20.0!
    ScaleIndicatorState42.Name = "Empty"
    ScaleIndicatorState42.ShapeType = DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType.Style113
    Me.LinearScaleStateIndicatorComponent3.States.AddRange(New DevExpress.XtraGauges.Core.Model.IIndicatorState() {ScaleIndicatorState41, ScaleIndicatorState42})
    Me.LinearScaleStateIndicatorComponent3.ZOrder = 98
    '
    'LinearScaleStateIndicatorComponent4
    '
    Me.LinearScaleStateIndicatorComponent4.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(77.95!, 77.45!)
    Me.LinearScaleStateIndicatorComponent4.IndicatorScale = Me.LinearScaleComponent1
    Me.LinearScaleStateIndicatorComponent4.Name = "Indicator3"
    Me.LinearScaleStateIndicatorComponent4.Shader = New DevExpress.XtraGauges.Core.Drawing.ComplexShader("Opacity[1] Colors[Style1:#4141A1;Style2:White]")
    Me.LinearScaleStateIndicatorComponent4.Size = New System.Drawing.SizeF(28.94356!, 28.94356!)
    ScaleIndicatorState43.IntervalLength = 70.0!
    ScaleIndicatorState43.Name = "Colored"
    ScaleIndicatorState43.ShapeType = DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType.Style117
    ScaleIndicatorState43.StartValue = 30.0!
    ScaleIndicatorState44.IntervalLength = 30.0!
    ScaleIndicatorState44.Name = "Empty"
    ScaleIndicatorState44.ShapeType = DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType.Style113
    Me.LinearScaleStateIndicatorComponent4.States.AddRange(New DevExpress.XtraGauges.Core.Model.IIndicatorState() {ScaleIndicatorState43, ScaleIndicatorState44})
    Me.LinearScaleStateIndicatorComponent4.ZOrder = 97
    '
    'LinearScaleStateIndicatorComponent5
    '
    Me.LinearScaleStateIndicatorComponent5.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(102.95!, 95.61!)
    Me.LinearScaleStateIndicatorComponent5.IndicatorScale = Me.LinearScaleComponent1
    Me.LinearScaleStateIndicatorComponent5.Name = "Indicator4"
    Me.LinearScaleStateIndicatorComponent5.Shader = New DevExpress.XtraGauges.Core.Drawing.ComplexShader("Opacity[1] Colors[Style1:#4141A1;Style2:White]")
    Me.LinearScaleStateIndicatorComponent5.Size = New System.Drawing.SizeF(28.94356!, 28.94356!)
    ScaleIndicatorState45.IntervalLength = 60.0!
    ScaleIndicatorState45.Name = "Colored"
    ScaleIndicatorState45.ShapeType = DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType.Style117
    ScaleIndicatorState45.StartValue = 40.0!
    ScaleIndicatorState46.IntervalLength = 40.0!
    ScaleIndicatorState46.Name = "Empty"
    ScaleIndicatorState46.ShapeType = DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType.Style113
    Me.LinearScaleStateIndicatorComponent5.States.AddRange(New DevExpress.XtraGauges.Core.Model.IIndicatorState() {ScaleIndicatorState45, ScaleIndicatorState46})
    Me.LinearScaleStateIndicatorComponent5.ZOrder = 96
    '
    'LinearScaleStateIndicatorComponent6
    '
    Me.LinearScaleStateIndicatorComponent6.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(112.5!, 125.0!)
    Me.LinearScaleStateIndicatorComponent6.IndicatorScale = Me.LinearScaleComponent1
    Me.LinearScaleStateIndicatorComponent6.Name = "Indicator5"
    Me.LinearScaleStateIndicatorComponent6.Shader = New DevExpress.XtraGauges.Core.Drawing.ComplexShader("Opacity[1] Colors[Style1:#4141A1;Style2:White]")
    Me.LinearScaleStateIndicatorComponent6.Size = New System.Drawing.SizeF(28.94356!, 28.94356!)
    ScaleIndicatorState47.IntervalLength = 50.0!
    ScaleIndicatorState47.Name = "Colored"
    ScaleIndicatorState47.ShapeType = DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType.Style117
    ScaleIndicatorState47.StartValue = 50.0!
    ScaleIndicatorState48.IntervalLength = 50.0!
    ScaleIndicatorState48.Name = "Empty"
    ScaleIndicatorState48.ShapeType = DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType.Style113
    Me.LinearScaleStateIndicatorComponent6.States.AddRange(New DevExpress.XtraGauges.Core.Model.IIndicatorState() {ScaleIndicatorState47, ScaleIndicatorState48})
    Me.LinearScaleStateIndicatorComponent6.ZOrder = 95
    '
    'LinearScaleStateIndicatorComponent7
    '
    Me.LinearScaleStateIndicatorComponent7.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(102.92!, 154.39!)
    Me.LinearScaleStateIndicatorComponent7.IndicatorScale = Me.LinearScaleComponent1
    Me.LinearScaleStateIndicatorComponent7.Name = "Indicator6"
    Me.LinearScaleStateIndicatorComponent7.Shader = New DevExpress.XtraGauges.Core.Drawing.ComplexShader("Opacity[1] Colors[Style1:#4141A1;Style2:White]")
    Me.LinearScaleStateIndicatorComponent7.Size = New System.Drawing.SizeF(28.94356!, 28.94356!)
    ScaleIndicatorState49.IntervalLength = 40.0!
    ScaleIndicatorState49.Name = "Colored"
    ScaleIndicatorState49.ShapeType = DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType.Style117
    ScaleIndicatorState49.StartValue = 60.0!
    ScaleIndicatorState50.IntervalLength = 60.0!
    ScaleIndicatorState50.Name = "Empty"
    ScaleIndicatorState50.ShapeType = DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType.Style113
    Me.LinearScaleStateIndicatorComponent7.States.AddRange(New DevExpress.XtraGauges.Core.Model.IIndicatorState() {ScaleIndicatorState49, ScaleIndicatorState50})
    Me.LinearScaleStateIndicatorComponent7.ZOrder = 94
    '
    'LinearScaleStateIndicatorComponent8
    '
    Me.LinearScaleStateIndicatorComponent8.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(77.95!, 172.55!)
    Me.LinearScaleStateIndicatorComponent8.IndicatorScale = Me.LinearScaleComponent1
    Me.LinearScaleStateIndicatorComponent8.Name = "Indicator7"
    Me.LinearScaleStateIndicatorComponent8.Shader = New DevExpress.XtraGauges.Core.Drawing.ComplexShader("Opacity[1] Colors[Style1:#4141A1;Style2:White]")
    Me.LinearScaleStateIndicatorComponent8.Size = New System.Drawing.SizeF(28.94356!, 28.94356!)
    ScaleIndicatorState51.IntervalLength = 30.0!
    ScaleIndicatorState51.Name = "Colored"
    ScaleIndicatorState51.ShapeType = DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType.Style117
    ScaleIndicatorState51.StartValue = 70.0!
    ScaleIndicatorState52.IntervalLength = 70.0!
    ScaleIndicatorState52.Name = "Empty"
    ScaleIndicatorState52.ShapeType = DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType.Style113
    Me.LinearScaleStateIndicatorComponent8.States.AddRange(New DevExpress.XtraGauges.Core.Model.IIndicatorState() {ScaleIndicatorState51, ScaleIndicatorState52})
    Me.LinearScaleStateIndicatorComponent8.ZOrder = 93
    '
    'LinearScaleStateIndicatorComponent9
    '
    Me.LinearScaleStateIndicatorComponent9.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(47.05!, 172.55!)
    Me.LinearScaleStateIndicatorComponent9.IndicatorScale = Me.LinearScaleComponent1
    Me.LinearScaleStateIndicatorComponent9.Name = "Indicator8"
    Me.LinearScaleStateIndicatorComponent9.Shader = New DevExpress.XtraGauges.Core.Drawing.ComplexShader("Opacity[1] Colors[Style1:#4141A1;Style2:White]")
    Me.LinearScaleStateIndicatorComponent9.Size = New System.Drawing.SizeF(28.94356!, 28.94356!)
    ScaleIndicatorState53.IntervalLength = 20.0!
    ScaleIndicatorState53.Name = "Colored"
    ScaleIndicatorState53.ShapeType = DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType.Style117
    ScaleIndicatorState53.StartValue = 80.0!
    ScaleIndicatorState54.IntervalLength = 80.0!
    ScaleIndicatorState54.Name = "Empty"
    ScaleIndicatorState54.ShapeType = DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType.Style113
    Me.LinearScaleStateIndicatorComponent9.States.AddRange(New DevExpress.XtraGauges.Core.Model.IIndicatorState() {ScaleIndicatorState53, ScaleIndicatorState54})
    Me.LinearScaleStateIndicatorComponent9.ZOrder = 92
    '
    'LinearScaleStateIndicatorComponent10
    '
    Me.LinearScaleStateIndicatorComponent10.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(22.05!, 154.39!)
    Me.LinearScaleStateIndicatorComponent10.IndicatorScale = Me.LinearScaleComponent1
    Me.LinearScaleStateIndicatorComponent10.Name = "Indicator9"
    Me.LinearScaleStateIndicatorComponent10.Shader = New DevExpress.XtraGauges.Core.Drawing.ComplexShader("Opacity[1] Colors[Style1:#4141A1;Style2:White]")
    Me.LinearScaleStateIndicatorComponent10.Size = New System.Drawing.SizeF(28.94356!, 28.94356!)
    ScaleIndicatorState55.IntervalLength = 10.0!
    ScaleIndicatorState55.Name = "Colored"
    ScaleIndicatorState55.ShapeType = DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType.Style117
    ScaleIndicatorState55.StartValue = 90.0!
    ScaleIndicatorState56.IntervalLength = 90.0!
    ScaleIndicatorState56.Name = "Empty"
    ScaleIndicatorState56.ShapeType = DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType.Style113
    Me.LinearScaleStateIndicatorComponent10.States.AddRange(New DevExpress.XtraGauges.Core.Model.IIndicatorState() {ScaleIndicatorState55, ScaleIndicatorState56})
    Me.LinearScaleStateIndicatorComponent10.ZOrder = 91
    '
    'lblDescriptionTacheOLD
    '
    Me.lblDescriptionTacheOLD.Appearance.Options.UseTextOptions = True
    Me.lblDescriptionTacheOLD.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.lblDescriptionTacheOLD.Dock = System.Windows.Forms.DockStyle.Fill
    Me.lblDescriptionTacheOLD.Location = New System.Drawing.Point(2, 15)
    Me.lblDescriptionTacheOLD.Name = "lblDescriptionTacheOLD"
    Me.lblDescriptionTacheOLD.Size = New System.Drawing.Size(0, 13)
    Me.lblDescriptionTacheOLD.TabIndex = 6
    '
    'pgbPregressionAttente
    '
    Me.pgbPregressionAttente.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.pgbPregressionAttente.Location = New System.Drawing.Point(2, 140)
    Me.pgbPregressionAttente.Name = "pgbPregressionAttente"
    Me.pgbPregressionAttente.Size = New System.Drawing.Size(350, 11)
    Me.pgbPregressionAttente.Step = 1
    Me.pgbPregressionAttente.TabIndex = 5
    Me.pgbPregressionAttente.Visible = False
    '
    'lblTitreAttenteOLD
    '
    Me.lblTitreAttenteOLD.Appearance.Options.UseTextOptions = True
    Me.lblTitreAttenteOLD.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.lblTitreAttenteOLD.Dock = System.Windows.Forms.DockStyle.Top
    Me.lblTitreAttenteOLD.Location = New System.Drawing.Point(2, 2)
    Me.lblTitreAttenteOLD.Name = "lblTitreAttenteOLD"
    Me.lblTitreAttenteOLD.Size = New System.Drawing.Size(0, 13)
    Me.lblTitreAttenteOLD.TabIndex = 4
    '
    'bgwImport
    '
    Me.bgwImport.WorkerReportsProgress = True
    Me.bgwImport.WorkerSupportsCancellation = True
    '
    'bgwExport
    '
    Me.bgwExport.WorkerReportsProgress = True
    Me.bgwExport.WorkerSupportsCancellation = True
    '
    'TimerMain
    '
    Me.TimerMain.Enabled = True
    '
    'FormAttenteUtilisateur
    '
    Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
    Me.ClientSize = New System.Drawing.Size(354, 153)
    Me.Controls.Add(Me.PanelFond)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "FormAttenteUtilisateur"
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "FormAttenteUtilisateur"
    CType(Me.PanelFond, System.ComponentModel.ISupportInitialize).EndInit()
    Me.PanelFond.ResumeLayout(False)
    Me.PanelFond.PerformLayout()
    CType(Me.LinearGauge, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LinearScaleStateIndicatorComponent1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LinearScaleComponent1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LinearScaleStateIndicatorComponent2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LinearScaleStateIndicatorComponent3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LinearScaleStateIndicatorComponent4, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LinearScaleStateIndicatorComponent5, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LinearScaleStateIndicatorComponent6, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LinearScaleStateIndicatorComponent7, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LinearScaleStateIndicatorComponent8, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LinearScaleStateIndicatorComponent9, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LinearScaleStateIndicatorComponent10, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
End Class
