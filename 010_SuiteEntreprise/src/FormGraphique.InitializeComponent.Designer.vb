Imports DevExpress.XtraCharts

Partial Public Class FormGraphique
    Inherits DevExpress.XtraEditors.XtraForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormGraphique))
        Dim SideBySideBarSeriesLabel1 As DevExpress.XtraCharts.SideBySideBarSeriesLabel = New DevExpress.XtraCharts.SideBySideBarSeriesLabel
        Me.pnlHaut = New System.Windows.Forms.Panel
        Me.pnlToolbar7 = New System.Windows.Forms.Panel
        Me.chkPrev = New DevExpress.XtraEditors.CheckEdit
        Me.pnlToolbar6 = New System.Windows.Forms.Panel
        Me.cboSoldes = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        Me.pnlToolbar5 = New System.Windows.Forms.Panel
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.dtpFin = New ControlUtil.DateEditSuite
        Me.dtpDebut = New ControlUtil.DateEditSuite
        Me.Label6 = New DevExpress.XtraEditors.LabelControl
        Me.pnlToolbar4 = New System.Windows.Forms.Panel
        Me.lblZoom = New DevExpress.XtraEditors.LabelControl
        Me.pnlToolbar3 = New System.Windows.Forms.Panel
        Me.ToolBar2 = New System.Windows.Forms.ToolBar
        Me.btn10 = New System.Windows.Forms.ToolBarButton
        Me.pnlToolbar2 = New System.Windows.Forms.Panel
        Me.TrackBar1 = New DevExpress.XtraEditors.TrackBarControl
        Me.pnlToolbar1 = New System.Windows.Forms.Panel
        Me.ToolBar1 = New System.Windows.Forms.ToolBar
        Me.btn1 = New System.Windows.Forms.ToolBarButton
        Me.btn2 = New System.Windows.Forms.ToolBarButton
        Me.btn3 = New System.Windows.Forms.ToolBarButton
        Me.btn4 = New System.Windows.Forms.ToolBarButton
        Me.bt5 = New System.Windows.Forms.ToolBarButton
        Me.bt6 = New System.Windows.Forms.ToolBarButton
        Me.bt7 = New System.Windows.Forms.ToolBarButton
        Me.btn8 = New System.Windows.Forms.ToolBarButton
        Me.bt9 = New System.Windows.Forms.ToolBarButton
        Me.btn99 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton2 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton3 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton4 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton5 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton6 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton7 = New System.Windows.Forms.ToolBarButton
        Me.pnlBas = New System.Windows.Forms.Panel
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.Label1 = New DevExpress.XtraEditors.LabelControl
        Me.Label2 = New DevExpress.XtraEditors.LabelControl
        Me.Label3 = New DevExpress.XtraEditors.LabelControl
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton
        Me.FormSaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.ChartControl1 = New DevExpress.XtraCharts.ChartControl
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.pnlLegende = New DevExpress.XtraEditors.PanelControl
        Me.pnlDate = New DevExpress.XtraEditors.PanelControl
        Me.lblDate = New DevExpress.XtraEditors.LabelControl
        Me.pnlLegendeSoldeComptablePrev = New DevExpress.XtraEditors.PanelControl
        Me.lblLegendeSoldeComptablePrev = New DevExpress.XtraEditors.LabelControl
        Me.lblLegendeSoldeComptablePrevTrait = New DevExpress.XtraEditors.LabelControl
        Me.pnlLegendeSoldeComptable = New DevExpress.XtraEditors.PanelControl
        Me.lblLegendeSoldeComptable = New DevExpress.XtraEditors.LabelControl
        Me.lblLegendeSoldeComptableTrait = New DevExpress.XtraEditors.LabelControl
        Me.pnlLegendeSoldeValeurPrev = New DevExpress.XtraEditors.PanelControl
        Me.lblLegendeSoldeValeurPrevTrait = New DevExpress.XtraEditors.LabelControl
        Me.lblLegendeSoldeValeurPrev = New DevExpress.XtraEditors.LabelControl
        Me.pnlLegendeSoldeValeur = New DevExpress.XtraEditors.PanelControl
        Me.lblLegendeSoldeValeur = New DevExpress.XtraEditors.LabelControl
        Me.lblLegendeSoldeValeurTrait = New DevExpress.XtraEditors.LabelControl
        Me.pnlHaut.SuspendLayout()
        Me.pnlToolbar7.SuspendLayout()
        CType(Me.chkPrev.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlToolbar6.SuspendLayout()
        CType(Me.cboSoldes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlToolbar5.SuspendLayout()
        CType(Me.dtpFin.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDebut.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDebut.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlToolbar4.SuspendLayout()
        Me.pnlToolbar3.SuspendLayout()
        Me.pnlToolbar2.SuspendLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlToolbar1.SuspendLayout()
        Me.pnlBas.SuspendLayout()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChartControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SideBySideBarSeriesLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.pnlLegende, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlLegende.SuspendLayout()
        CType(Me.pnlDate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDate.SuspendLayout()
        CType(Me.pnlLegendeSoldeComptablePrev, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlLegendeSoldeComptablePrev.SuspendLayout()
        CType(Me.pnlLegendeSoldeComptable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlLegendeSoldeComptable.SuspendLayout()
        CType(Me.pnlLegendeSoldeValeurPrev, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlLegendeSoldeValeurPrev.SuspendLayout()
        CType(Me.pnlLegendeSoldeValeur, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlLegendeSoldeValeur.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlHaut
        '
        Me.pnlHaut.Controls.Add(Me.pnlToolbar7)
        Me.pnlHaut.Controls.Add(Me.pnlToolbar6)
        Me.pnlHaut.Controls.Add(Me.pnlToolbar5)
        Me.pnlHaut.Controls.Add(Me.pnlToolbar4)
        Me.pnlHaut.Controls.Add(Me.pnlToolbar3)
        Me.pnlHaut.Controls.Add(Me.pnlToolbar2)
        Me.pnlHaut.Controls.Add(Me.pnlToolbar1)
        Me.pnlHaut.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlHaut.Location = New System.Drawing.Point(0, 0)
        Me.pnlHaut.Name = "pnlHaut"
        Me.pnlHaut.Size = New System.Drawing.Size(1016, 26)
        Me.pnlHaut.TabIndex = 999
        '
        'pnlToolbar7
        '
        Me.pnlToolbar7.BackColor = System.Drawing.Color.Transparent
        Me.pnlToolbar7.Controls.Add(Me.chkPrev)
        Me.pnlToolbar7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlToolbar7.Location = New System.Drawing.Point(720, 0)
        Me.pnlToolbar7.Name = "pnlToolbar7"
        Me.pnlToolbar7.Size = New System.Drawing.Size(296, 26)
        Me.pnlToolbar7.TabIndex = 999
        '
        'chkPrev
        '
        Me.chkPrev.Dock = System.Windows.Forms.DockStyle.Right
        Me.chkPrev.EditValue = True
        Me.chkPrev.Location = New System.Drawing.Point(232, 0)
        Me.chkPrev.Name = "chkPrev"
        Me.chkPrev.Properties.Caption = "Prev."
        Me.chkPrev.Size = New System.Drawing.Size(64, 19)
        Me.chkPrev.TabIndex = 999
        '
        'pnlToolbar6
        '
        Me.pnlToolbar6.Controls.Add(Me.cboSoldes)
        Me.pnlToolbar6.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlToolbar6.Location = New System.Drawing.Point(616, 0)
        Me.pnlToolbar6.Name = "pnlToolbar6"
        Me.pnlToolbar6.Size = New System.Drawing.Size(104, 26)
        Me.pnlToolbar6.TabIndex = 999
        '
        'cboSoldes
        '
        Me.cboSoldes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSoldes.DropDownWidth = 96
        Me.cboSoldes.Items.AddRange(New Object() {"SV", "SC", "SV & SC"})
        Me.cboSoldes.Location = New System.Drawing.Point(7, 2)
        Me.cboSoldes.Name = "cboSoldes"
        Me.cboSoldes.Size = New System.Drawing.Size(96, 21)
        Me.cboSoldes.TabIndex = 999
        '
        'pnlToolbar5
        '
        Me.pnlToolbar5.BackColor = System.Drawing.Color.Transparent
        Me.pnlToolbar5.Controls.Add(Me.LabelControl2)
        Me.pnlToolbar5.Controls.Add(Me.dtpFin)
        Me.pnlToolbar5.Controls.Add(Me.dtpDebut)
        Me.pnlToolbar5.Controls.Add(Me.Label6)
        Me.pnlToolbar5.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlToolbar5.Location = New System.Drawing.Point(392, 0)
        Me.pnlToolbar5.Name = "pnlToolbar5"
        Me.pnlToolbar5.Size = New System.Drawing.Size(224, 26)
        Me.pnlToolbar5.TabIndex = 999
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(3, 6)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(12, 13)
        Me.LabelControl2.TabIndex = 1002
        Me.LabelControl2.Text = "du"
        '
        'dtpFin
        '
        Me.dtpFin.EditValue = Nothing
        Me.dtpFin.Location = New System.Drawing.Point(128, 3)
        Me.dtpFin.Masque = "dd/MM/yyyy"
        Me.dtpFin.Name = "dtpFin"
        Me.dtpFin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFin.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.dtpFin.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpFin.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.dtpFin.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpFin.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.dtpFin.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.dtpFin.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.dtpFin.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpFin.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.dtpFin.Size = New System.Drawing.Size(92, 20)
        Me.dtpFin.TabIndex = 1001
        '
        'dtpDebut
        '
        Me.dtpDebut.EditValue = Nothing
        Me.dtpDebut.Location = New System.Drawing.Point(18, 3)
        Me.dtpDebut.Masque = "dd/MM/yyyy"
        Me.dtpDebut.Name = "dtpDebut"
        Me.dtpDebut.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDebut.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.dtpDebut.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpDebut.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.dtpDebut.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpDebut.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.dtpDebut.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.dtpDebut.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.dtpDebut.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpDebut.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.dtpDebut.Size = New System.Drawing.Size(92, 20)
        Me.dtpDebut.TabIndex = 1000
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(113, 5)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(12, 13)
        Me.Label6.TabIndex = 999
        Me.Label6.Text = "au"
        '
        'pnlToolbar4
        '
        Me.pnlToolbar4.Controls.Add(Me.lblZoom)
        Me.pnlToolbar4.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlToolbar4.Location = New System.Drawing.Point(336, 0)
        Me.pnlToolbar4.Name = "pnlToolbar4"
        Me.pnlToolbar4.Size = New System.Drawing.Size(56, 26)
        Me.pnlToolbar4.TabIndex = 999
        '
        'lblZoom
        '
        Me.lblZoom.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblZoom.Location = New System.Drawing.Point(0, 7)
        Me.lblZoom.Name = "lblZoom"
        Me.lblZoom.Size = New System.Drawing.Size(17, 13)
        Me.lblZoom.TabIndex = 999
        Me.lblZoom.Text = "0%"
        '
        'pnlToolbar3
        '
        Me.pnlToolbar3.Controls.Add(Me.ToolBar2)
        Me.pnlToolbar3.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlToolbar3.Location = New System.Drawing.Point(304, 0)
        Me.pnlToolbar3.Name = "pnlToolbar3"
        Me.pnlToolbar3.Size = New System.Drawing.Size(32, 26)
        Me.pnlToolbar3.TabIndex = 999
        '
        'ToolBar2
        '
        Me.ToolBar2.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.ToolBar2.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.btn10})
        Me.ToolBar2.Divider = False
        Me.ToolBar2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolBar2.DropDownArrows = True
        Me.ToolBar2.Location = New System.Drawing.Point(0, 0)
        Me.ToolBar2.Name = "ToolBar2"
        Me.ToolBar2.ShowToolTips = True
        Me.ToolBar2.Size = New System.Drawing.Size(32, 26)
        Me.ToolBar2.TabIndex = 999
        '
        'btn10
        '
        Me.btn10.Name = "btn10"
        '
        'pnlToolbar2
        '
        Me.pnlToolbar2.BackColor = System.Drawing.Color.Transparent
        Me.pnlToolbar2.Controls.Add(Me.TrackBar1)
        Me.pnlToolbar2.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlToolbar2.Location = New System.Drawing.Point(192, 0)
        Me.pnlToolbar2.Name = "pnlToolbar2"
        Me.pnlToolbar2.Size = New System.Drawing.Size(112, 26)
        Me.pnlToolbar2.TabIndex = 999
        '
        'TrackBar1
        '
        Me.TrackBar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.TrackBar1.EditValue = Nothing
        Me.TrackBar1.Location = New System.Drawing.Point(0, 0)
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TrackBar1.Properties.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.TrackBar1.Properties.LargeChange = 10
        Me.TrackBar1.Properties.Maximum = 100
        Me.TrackBar1.Properties.TickFrequency = 7
        Me.TrackBar1.Size = New System.Drawing.Size(112, 26)
        Me.TrackBar1.TabIndex = 999
        Me.TrackBar1.TabStop = False
        '
        'pnlToolbar1
        '
        Me.pnlToolbar1.Controls.Add(Me.ToolBar1)
        Me.pnlToolbar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlToolbar1.Location = New System.Drawing.Point(0, 0)
        Me.pnlToolbar1.Name = "pnlToolbar1"
        Me.pnlToolbar1.Size = New System.Drawing.Size(192, 26)
        Me.pnlToolbar1.TabIndex = 999
        '
        'ToolBar1
        '
        Me.ToolBar1.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.ToolBar1.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.btn1, Me.btn2, Me.btn3, Me.btn4, Me.bt5, Me.bt6, Me.bt7, Me.btn8, Me.bt9, Me.btn99, Me.ToolBarButton1, Me.ToolBarButton2, Me.ToolBarButton3, Me.ToolBarButton4, Me.ToolBarButton5, Me.ToolBarButton6, Me.ToolBarButton7})
        Me.ToolBar1.Divider = False
        Me.ToolBar1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolBar1.DropDownArrows = True
        Me.ToolBar1.Location = New System.Drawing.Point(0, 0)
        Me.ToolBar1.Name = "ToolBar1"
        Me.ToolBar1.ShowToolTips = True
        Me.ToolBar1.Size = New System.Drawing.Size(192, 114)
        Me.ToolBar1.TabIndex = 999
        Me.ToolBar1.TextAlign = System.Windows.Forms.ToolBarTextAlign.Right
        '
        'btn1
        '
        Me.btn1.Name = "btn1"
        '
        'btn2
        '
        Me.btn2.Name = "btn2"
        Me.btn2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.btn2.Text = "3D"
        Me.btn2.Visible = False
        '
        'btn3
        '
        Me.btn3.Name = "btn3"
        Me.btn3.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        '
        'btn4
        '
        Me.btn4.Name = "btn4"
        Me.btn4.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'bt5
        '
        Me.bt5.Name = "bt5"
        '
        'bt6
        '
        Me.bt6.Name = "bt6"
        Me.bt6.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'bt7
        '
        Me.bt7.Name = "bt7"
        '
        'btn8
        '
        Me.btn8.Name = "btn8"
        Me.btn8.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'bt9
        '
        Me.bt9.Name = "bt9"
        '
        'btn99
        '
        Me.btn99.Name = "btn99"
        Me.btn99.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton1
        '
        Me.ToolBarButton1.Name = "ToolBarButton1"
        '
        'ToolBarButton2
        '
        Me.ToolBarButton2.Name = "ToolBarButton2"
        Me.ToolBarButton2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.ToolBarButton2.Visible = False
        '
        'ToolBarButton3
        '
        Me.ToolBarButton3.Name = "ToolBarButton3"
        '
        'ToolBarButton4
        '
        Me.ToolBarButton4.Name = "ToolBarButton4"
        Me.ToolBarButton4.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton5
        '
        Me.ToolBarButton5.Name = "ToolBarButton5"
        '
        'ToolBarButton6
        '
        Me.ToolBarButton6.Name = "ToolBarButton6"
        Me.ToolBarButton6.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton7
        '
        Me.ToolBarButton7.Name = "ToolBarButton7"
        '
        'pnlBas
        '
        Me.pnlBas.Controls.Add(Me.PictureEdit1)
        Me.pnlBas.Controls.Add(Me.LabelControl1)
        Me.pnlBas.Controls.Add(Me.Label1)
        Me.pnlBas.Controls.Add(Me.Label2)
        Me.pnlBas.Controls.Add(Me.Label3)
        Me.pnlBas.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBas.Location = New System.Drawing.Point(0, 704)
        Me.pnlBas.Name = "pnlBas"
        Me.pnlBas.Size = New System.Drawing.Size(1016, 22)
        Me.pnlBas.TabIndex = 999
        '
        'PictureEdit1
        '
        Me.PictureEdit1.EditValue = resources.GetObject("PictureEdit1.EditValue")
        Me.PictureEdit1.Location = New System.Drawing.Point(2, 3)
        Me.PictureEdit1.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit1.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit1.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.PictureEdit1.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PictureEdit1.Size = New System.Drawing.Size(991, 17)
        Me.PictureEdit1.TabIndex = 999
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.LabelControl1.Appearance.Options.UseBorderColor = True
        Me.LabelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.LabelControl1.Location = New System.Drawing.Point(223, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(118, 15)
        Me.LabelControl1.TabIndex = 999
        Me.LabelControl1.Text = "Zoom : CTRL+ ou CTRL-"
        '
        'Label1
        '
        Me.Label1.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.Label1.Appearance.Options.UseBorderColor = True
        Me.Label1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.Label1.Location = New System.Drawing.Point(347, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(220, 15)
        Me.Label1.TabIndex = 999
        Me.Label1.Text = "Redimensionnement : SHIFT et Souris gauche"
        '
        'Label2
        '
        Me.Label2.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.Label2.Appearance.Options.UseBorderColor = True
        Me.Label2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.Label2.Location = New System.Drawing.Point(3, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(214, 15)
        Me.Label2.TabIndex = 999
        Me.Label2.Text = "Zoom : Souris gauche et Molette de la souris"
        '
        'Label3
        '
        Me.Label3.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.Label3.Appearance.Options.UseBorderColor = True
        Me.Label3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.Label3.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.BottomLeft
        Me.Label3.Location = New System.Drawing.Point(573, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(141, 15)
        Me.Label3.TabIndex = 999
        Me.Label3.Text = "Déplacement : Souris gauche"
        '
        'btnQuitter
        '
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Location = New System.Drawing.Point(688, 526)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(96, 43)
        Me.btnQuitter.TabIndex = 999
        Me.btnQuitter.Text = "Quitter"
        '
        'FormSaveFileDialog1
        '
        Me.FormSaveFileDialog1.Filter = "BMP  (.*bmp)|*.bmp|GIF (.*gif)|*.gif|JPEG (.*jpeg)|*.jpeg|TIFF (.*tiff)|*.Tiff  "
        Me.FormSaveFileDialog1.Title = "Enregistrer l'image"
        '
        'ChartControl1
        '
        Me.ChartControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChartControl1.Location = New System.Drawing.Point(0, 0)
        Me.ChartControl1.Name = "ChartControl1"
        Me.ChartControl1.RuntimeHitTesting = False
        Me.ChartControl1.SeriesSerializable = New DevExpress.XtraCharts.Series(-1) {}
        SideBySideBarSeriesLabel1.LineVisible = True
        Me.ChartControl1.SeriesTemplate.Label = SideBySideBarSeriesLabel1
        Me.ChartControl1.Size = New System.Drawing.Size(1016, 678)
        Me.ChartControl1.TabIndex = 999
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.XtraScrollableControl1.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl1.Controls.Add(Me.PanelControl1)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(0, 26)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(1016, 678)
        Me.XtraScrollableControl1.TabIndex = 1000
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.pnlLegende)
        Me.PanelControl1.Controls.Add(Me.ChartControl1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1016, 678)
        Me.PanelControl1.TabIndex = 1000
        '
        'pnlLegende
        '
        Me.pnlLegende.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnlLegende.Appearance.Options.UseBackColor = True
        Me.pnlLegende.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlLegende.Controls.Add(Me.pnlDate)
        Me.pnlLegende.Controls.Add(Me.pnlLegendeSoldeComptablePrev)
        Me.pnlLegende.Controls.Add(Me.pnlLegendeSoldeComptable)
        Me.pnlLegende.Controls.Add(Me.pnlLegendeSoldeValeurPrev)
        Me.pnlLegende.Controls.Add(Me.pnlLegendeSoldeValeur)
        Me.pnlLegende.Location = New System.Drawing.Point(764, 23)
        Me.pnlLegende.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.pnlLegende.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlLegende.Name = "pnlLegende"
        Me.pnlLegende.Size = New System.Drawing.Size(220, 92)
        Me.pnlLegende.TabIndex = 1011
        Me.pnlLegende.Visible = False
        '
        'pnlDate
        '
        Me.pnlDate.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlDate.Controls.Add(Me.lblDate)
        Me.pnlDate.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlDate.Location = New System.Drawing.Point(0, 72)
        Me.pnlDate.Name = "pnlDate"
        Me.pnlDate.Size = New System.Drawing.Size(220, 18)
        Me.pnlDate.TabIndex = 1015
        '
        'lblDate
        '
        Me.lblDate.Appearance.Options.UseTextOptions = True
        Me.lblDate.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblDate.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblDate.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblDate.Location = New System.Drawing.Point(25, 1)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(23, 13)
        Me.lblDate.TabIndex = 1010
        Me.lblDate.Text = "Date"
        '
        'pnlLegendeSoldeComptablePrev
        '
        Me.pnlLegendeSoldeComptablePrev.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlLegendeSoldeComptablePrev.Controls.Add(Me.lblLegendeSoldeComptablePrev)
        Me.pnlLegendeSoldeComptablePrev.Controls.Add(Me.lblLegendeSoldeComptablePrevTrait)
        Me.pnlLegendeSoldeComptablePrev.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlLegendeSoldeComptablePrev.Location = New System.Drawing.Point(0, 54)
        Me.pnlLegendeSoldeComptablePrev.Name = "pnlLegendeSoldeComptablePrev"
        Me.pnlLegendeSoldeComptablePrev.Size = New System.Drawing.Size(220, 18)
        Me.pnlLegendeSoldeComptablePrev.TabIndex = 1014
        '
        'lblLegendeSoldeComptablePrev
        '
        Me.lblLegendeSoldeComptablePrev.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblLegendeSoldeComptablePrev.Appearance.Options.UseForeColor = True
        Me.lblLegendeSoldeComptablePrev.Appearance.Options.UseTextOptions = True
        Me.lblLegendeSoldeComptablePrev.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblLegendeSoldeComptablePrev.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblLegendeSoldeComptablePrev.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblLegendeSoldeComptablePrev.Location = New System.Drawing.Point(25, 1)
        Me.lblLegendeSoldeComptablePrev.Name = "lblLegendeSoldeComptablePrev"
        Me.lblLegendeSoldeComptablePrev.Size = New System.Drawing.Size(105, 13)
        Me.lblLegendeSoldeComptablePrev.TabIndex = 1007
        Me.lblLegendeSoldeComptablePrev.Text = "Solde Comptable Prev"
        '
        'lblLegendeSoldeComptablePrevTrait
        '
        Me.lblLegendeSoldeComptablePrevTrait.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(159, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(159, Byte), Integer))
        Me.lblLegendeSoldeComptablePrevTrait.Appearance.Options.UseForeColor = True
        Me.lblLegendeSoldeComptablePrevTrait.Appearance.Options.UseTextOptions = True
        Me.lblLegendeSoldeComptablePrevTrait.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblLegendeSoldeComptablePrevTrait.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblLegendeSoldeComptablePrevTrait.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblLegendeSoldeComptablePrevTrait.Location = New System.Drawing.Point(7, -4)
        Me.lblLegendeSoldeComptablePrevTrait.Name = "lblLegendeSoldeComptablePrevTrait"
        Me.lblLegendeSoldeComptablePrevTrait.Size = New System.Drawing.Size(12, 13)
        Me.lblLegendeSoldeComptablePrevTrait.TabIndex = 1006
        Me.lblLegendeSoldeComptablePrevTrait.Text = "__"
        '
        'pnlLegendeSoldeComptable
        '
        Me.pnlLegendeSoldeComptable.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlLegendeSoldeComptable.Controls.Add(Me.lblLegendeSoldeComptable)
        Me.pnlLegendeSoldeComptable.Controls.Add(Me.lblLegendeSoldeComptableTrait)
        Me.pnlLegendeSoldeComptable.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlLegendeSoldeComptable.Location = New System.Drawing.Point(0, 36)
        Me.pnlLegendeSoldeComptable.Name = "pnlLegendeSoldeComptable"
        Me.pnlLegendeSoldeComptable.Size = New System.Drawing.Size(220, 18)
        Me.pnlLegendeSoldeComptable.TabIndex = 1013
        '
        'lblLegendeSoldeComptable
        '
        Me.lblLegendeSoldeComptable.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblLegendeSoldeComptable.Appearance.Options.UseForeColor = True
        Me.lblLegendeSoldeComptable.Appearance.Options.UseTextOptions = True
        Me.lblLegendeSoldeComptable.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblLegendeSoldeComptable.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblLegendeSoldeComptable.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblLegendeSoldeComptable.Location = New System.Drawing.Point(25, 1)
        Me.lblLegendeSoldeComptable.Name = "lblLegendeSoldeComptable"
        Me.lblLegendeSoldeComptable.Size = New System.Drawing.Size(80, 13)
        Me.lblLegendeSoldeComptable.TabIndex = 1005
        Me.lblLegendeSoldeComptable.Text = "Solde Comptable"
        '
        'lblLegendeSoldeComptableTrait
        '
        Me.lblLegendeSoldeComptableTrait.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblLegendeSoldeComptableTrait.Appearance.Options.UseForeColor = True
        Me.lblLegendeSoldeComptableTrait.Appearance.Options.UseTextOptions = True
        Me.lblLegendeSoldeComptableTrait.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblLegendeSoldeComptableTrait.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblLegendeSoldeComptableTrait.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblLegendeSoldeComptableTrait.Location = New System.Drawing.Point(7, -4)
        Me.lblLegendeSoldeComptableTrait.Name = "lblLegendeSoldeComptableTrait"
        Me.lblLegendeSoldeComptableTrait.Size = New System.Drawing.Size(12, 13)
        Me.lblLegendeSoldeComptableTrait.TabIndex = 1004
        Me.lblLegendeSoldeComptableTrait.Text = "__"
        '
        'pnlLegendeSoldeValeurPrev
        '
        Me.pnlLegendeSoldeValeurPrev.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlLegendeSoldeValeurPrev.Controls.Add(Me.lblLegendeSoldeValeurPrevTrait)
        Me.pnlLegendeSoldeValeurPrev.Controls.Add(Me.lblLegendeSoldeValeurPrev)
        Me.pnlLegendeSoldeValeurPrev.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlLegendeSoldeValeurPrev.Location = New System.Drawing.Point(0, 18)
        Me.pnlLegendeSoldeValeurPrev.Name = "pnlLegendeSoldeValeurPrev"
        Me.pnlLegendeSoldeValeurPrev.Size = New System.Drawing.Size(220, 18)
        Me.pnlLegendeSoldeValeurPrev.TabIndex = 1012
        '
        'lblLegendeSoldeValeurPrevTrait
        '
        Me.lblLegendeSoldeValeurPrevTrait.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(159, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.lblLegendeSoldeValeurPrevTrait.Appearance.Options.UseForeColor = True
        Me.lblLegendeSoldeValeurPrevTrait.Appearance.Options.UseTextOptions = True
        Me.lblLegendeSoldeValeurPrevTrait.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblLegendeSoldeValeurPrevTrait.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblLegendeSoldeValeurPrevTrait.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblLegendeSoldeValeurPrevTrait.Location = New System.Drawing.Point(7, -4)
        Me.lblLegendeSoldeValeurPrevTrait.Name = "lblLegendeSoldeValeurPrevTrait"
        Me.lblLegendeSoldeValeurPrevTrait.Size = New System.Drawing.Size(12, 13)
        Me.lblLegendeSoldeValeurPrevTrait.TabIndex = 1002
        Me.lblLegendeSoldeValeurPrevTrait.Text = "__"
        '
        'lblLegendeSoldeValeurPrev
        '
        Me.lblLegendeSoldeValeurPrev.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblLegendeSoldeValeurPrev.Appearance.Options.UseForeColor = True
        Me.lblLegendeSoldeValeurPrev.Appearance.Options.UseTextOptions = True
        Me.lblLegendeSoldeValeurPrev.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblLegendeSoldeValeurPrev.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblLegendeSoldeValeurPrev.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblLegendeSoldeValeurPrev.Location = New System.Drawing.Point(25, 1)
        Me.lblLegendeSoldeValeurPrev.Name = "lblLegendeSoldeValeurPrev"
        Me.lblLegendeSoldeValeurPrev.Size = New System.Drawing.Size(84, 13)
        Me.lblLegendeSoldeValeurPrev.TabIndex = 1003
        Me.lblLegendeSoldeValeurPrev.Text = "Solde Valeur Prev"
        '
        'pnlLegendeSoldeValeur
        '
        Me.pnlLegendeSoldeValeur.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnlLegendeSoldeValeur.Appearance.Options.UseBackColor = True
        Me.pnlLegendeSoldeValeur.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlLegendeSoldeValeur.Controls.Add(Me.lblLegendeSoldeValeur)
        Me.pnlLegendeSoldeValeur.Controls.Add(Me.lblLegendeSoldeValeurTrait)
        Me.pnlLegendeSoldeValeur.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlLegendeSoldeValeur.Location = New System.Drawing.Point(0, 0)
        Me.pnlLegendeSoldeValeur.Name = "pnlLegendeSoldeValeur"
        Me.pnlLegendeSoldeValeur.Size = New System.Drawing.Size(220, 18)
        Me.pnlLegendeSoldeValeur.TabIndex = 1011
        '
        'lblLegendeSoldeValeur
        '
        Me.lblLegendeSoldeValeur.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblLegendeSoldeValeur.Appearance.Options.UseForeColor = True
        Me.lblLegendeSoldeValeur.Appearance.Options.UseTextOptions = True
        Me.lblLegendeSoldeValeur.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblLegendeSoldeValeur.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblLegendeSoldeValeur.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblLegendeSoldeValeur.Location = New System.Drawing.Point(27, 3)
        Me.lblLegendeSoldeValeur.Name = "lblLegendeSoldeValeur"
        Me.lblLegendeSoldeValeur.Size = New System.Drawing.Size(59, 13)
        Me.lblLegendeSoldeValeur.TabIndex = 1001
        Me.lblLegendeSoldeValeur.Text = "Solde Valeur"
        '
        'lblLegendeSoldeValeurTrait
        '
        Me.lblLegendeSoldeValeurTrait.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.lblLegendeSoldeValeurTrait.Appearance.Options.UseForeColor = True
        Me.lblLegendeSoldeValeurTrait.Appearance.Options.UseTextOptions = True
        Me.lblLegendeSoldeValeurTrait.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblLegendeSoldeValeurTrait.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblLegendeSoldeValeurTrait.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblLegendeSoldeValeurTrait.Location = New System.Drawing.Point(7, -4)
        Me.lblLegendeSoldeValeurTrait.Name = "lblLegendeSoldeValeurTrait"
        Me.lblLegendeSoldeValeurTrait.Size = New System.Drawing.Size(12, 13)
        Me.lblLegendeSoldeValeurTrait.TabIndex = 1000
        Me.lblLegendeSoldeValeurTrait.Text = "__"
        '
        'FormGraphique
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.CancelButton = Me.btnQuitter
        Me.ClientSize = New System.Drawing.Size(1016, 726)
        Me.Controls.Add(Me.XtraScrollableControl1)
        Me.Controls.Add(Me.pnlBas)
        Me.Controls.Add(Me.pnlHaut)
        Me.Controls.Add(Me.btnQuitter)
        Me.Name = "FormGraphique"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Graphique"
        Me.pnlHaut.ResumeLayout(False)
        Me.pnlToolbar7.ResumeLayout(False)
        CType(Me.chkPrev.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlToolbar6.ResumeLayout(False)
        CType(Me.cboSoldes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlToolbar5.ResumeLayout(False)
        Me.pnlToolbar5.PerformLayout()
        CType(Me.dtpFin.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDebut.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDebut.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlToolbar4.ResumeLayout(False)
        Me.pnlToolbar4.PerformLayout()
        Me.pnlToolbar3.ResumeLayout(False)
        Me.pnlToolbar3.PerformLayout()
        Me.pnlToolbar2.ResumeLayout(False)
        CType(Me.TrackBar1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlToolbar1.ResumeLayout(False)
        Me.pnlToolbar1.PerformLayout()
        Me.pnlBas.ResumeLayout(False)
        Me.pnlBas.PerformLayout()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SideBySideBarSeriesLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl1.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.pnlLegende, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLegende.ResumeLayout(False)
        CType(Me.pnlDate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDate.ResumeLayout(False)
        Me.pnlDate.PerformLayout()
        CType(Me.pnlLegendeSoldeComptablePrev, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLegendeSoldeComptablePrev.ResumeLayout(False)
        Me.pnlLegendeSoldeComptablePrev.PerformLayout()
        CType(Me.pnlLegendeSoldeComptable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLegendeSoldeComptable.ResumeLayout(False)
        Me.pnlLegendeSoldeComptable.PerformLayout()
        CType(Me.pnlLegendeSoldeValeurPrev, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLegendeSoldeValeurPrev.ResumeLayout(False)
        Me.pnlLegendeSoldeValeurPrev.PerformLayout()
        CType(Me.pnlLegendeSoldeValeur, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLegendeSoldeValeur.ResumeLayout(False)
        Me.pnlLegendeSoldeValeur.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
