<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormChargement
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblPlateforme1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblVersion As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pbLogoTurbo As System.Windows.Forms.PictureBox
    Friend WithEvents lblTousDroitsReserves As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCopyright As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcActionEnCours As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbSuiteEnt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControlGlobal As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControlBas As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControlMilieu As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControlHaut As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControlHautDroite As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControlHautGauche As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControlMilieuDroite As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControlMilieurGauche As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblPlateforme2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Logo As System.Windows.Forms.PictureBox


    Friend WithEvents GaugeControl1 As DevExpress.XtraGauges.Win.GaugeControl
    Friend WithEvents LinearGauge1 As DevExpress.XtraGauges.Win.Gauges.Linear.LinearGauge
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
    Private WithEvents LabelComponent1 As DevExpress.XtraGauges.Win.Base.LabelComponent

    Friend WithEvents imgSplashBP As System.Windows.Forms.PictureBox
    Friend WithEvents imgSplashCE As System.Windows.Forms.PictureBox
    Friend WithEvents bgwChargement As System.ComponentModel.BackgroundWorker
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormChargement))
        Dim ScaleIndicatorState1 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState2 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState3 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState4 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState5 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState6 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState7 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState8 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState9 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState10 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState21 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState22 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState23 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState24 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState25 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState26 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState27 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState28 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState29 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState30 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Me.lblTousDroitsReserves = New DevExpress.XtraEditors.LabelControl
        Me.lblCopyright = New DevExpress.XtraEditors.LabelControl
        Me.lblPlateforme1 = New DevExpress.XtraEditors.LabelControl
        Me.lblVersion = New DevExpress.XtraEditors.LabelControl
        Me.bgwChargement = New System.ComponentModel.BackgroundWorker
        Me.lbSuiteEnt = New DevExpress.XtraEditors.LabelControl
        Me.lcActionEnCours = New DevExpress.XtraEditors.LabelControl
        Me.pbLogoTurbo = New System.Windows.Forms.PictureBox
        Me.PanelControlGlobal = New DevExpress.XtraEditors.PanelControl
        Me.PanelControlBas = New DevExpress.XtraEditors.PanelControl
        Me.PanelControlMilieu = New DevExpress.XtraEditors.PanelControl
        Me.PanelControlMilieurGauche = New DevExpress.XtraEditors.PanelControl
        Me.PanelControlHaut = New DevExpress.XtraEditors.PanelControl
        Me.PanelControlHautDroite = New DevExpress.XtraEditors.PanelControl
        Me.lblPlateforme2 = New DevExpress.XtraEditors.LabelControl
        Me.PanelControlHautGauche = New DevExpress.XtraEditors.PanelControl
        Me.Logo = New System.Windows.Forms.PictureBox
        Me.PanelControlMilieuDroite = New DevExpress.XtraEditors.PanelControl
        Me.GaugeControl1 = New DevExpress.XtraGauges.Win.GaugeControl
        Me.LinearGauge1 = New DevExpress.XtraGauges.Win.Gauges.Linear.LinearGauge
        Me.LinearScaleStateIndicatorComponent1 = New DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
        Me.LinearScaleComponent1 = New DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleComponent
        Me.LinearScaleStateIndicatorComponent2 = New DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
        Me.LinearScaleStateIndicatorComponent3 = New DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
        Me.LinearScaleStateIndicatorComponent4 = New DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
        Me.LinearScaleStateIndicatorComponent5 = New DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
        Me.LinearScaleStateIndicatorComponent6 = New DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
        Me.LinearScaleStateIndicatorComponent7 = New DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
        Me.LinearScaleStateIndicatorComponent8 = New DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
        Me.LinearScaleStateIndicatorComponent9 = New DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
        Me.LinearScaleStateIndicatorComponent10 = New DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
        Me.LabelComponent1 = New DevExpress.XtraGauges.Win.Base.LabelComponent
        Me.imgSplashBP = New System.Windows.Forms.PictureBox
        Me.imgSplashCE = New System.Windows.Forms.PictureBox
        CType(Me.pbLogoTurbo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControlGlobal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlGlobal.SuspendLayout()
        CType(Me.PanelControlBas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlBas.SuspendLayout()
        CType(Me.PanelControlMilieu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlMilieu.SuspendLayout()
        CType(Me.PanelControlMilieurGauche, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlMilieurGauche.SuspendLayout()
        CType(Me.PanelControlHaut, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlHaut.SuspendLayout()
        CType(Me.PanelControlHautDroite, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlHautDroite.SuspendLayout()
        CType(Me.PanelControlHautGauche, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlHautGauche.SuspendLayout()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControlMilieuDroite, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlMilieuDroite.SuspendLayout()
        CType(Me.LinearGauge1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.LabelComponent1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgSplashBP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgSplashCE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTousDroitsReserves
        '
        Me.lblTousDroitsReserves.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblTousDroitsReserves.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTousDroitsReserves.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblTousDroitsReserves.Appearance.Options.UseBackColor = True
        Me.lblTousDroitsReserves.Appearance.Options.UseFont = True
        Me.lblTousDroitsReserves.Appearance.Options.UseForeColor = True
        Me.lblTousDroitsReserves.Location = New System.Drawing.Point(166, 33)
        Me.lblTousDroitsReserves.Name = "lblTousDroitsReserves"
        Me.lblTousDroitsReserves.Size = New System.Drawing.Size(112, 15)
        Me.lblTousDroitsReserves.TabIndex = 999
        Me.lblTousDroitsReserves.Text = "Tous droits réservés."
        '
        'lblCopyright
        '
        Me.lblCopyright.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblCopyright.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCopyright.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblCopyright.Appearance.Options.UseBackColor = True
        Me.lblCopyright.Appearance.Options.UseFont = True
        Me.lblCopyright.Appearance.Options.UseForeColor = True
        Me.lblCopyright.Location = New System.Drawing.Point(149, 16)
        Me.lblCopyright.Name = "lblCopyright"
        Me.lblCopyright.Size = New System.Drawing.Size(182, 15)
        Me.lblCopyright.TabIndex = 999
        Me.lblCopyright.Text = "Copyright © 1995-2016 Exemple Éditions."
        '
        'lblPlateforme1
        '
        Me.lblPlateforme1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblPlateforme1.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.0!)
        Me.lblPlateforme1.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.lblPlateforme1.Appearance.Options.UseBackColor = True
        Me.lblPlateforme1.Appearance.Options.UseFont = True
        Me.lblPlateforme1.Appearance.Options.UseForeColor = True
        Me.lblPlateforme1.Appearance.Options.UseTextOptions = True
        Me.lblPlateforme1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblPlateforme1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblPlateforme1.Location = New System.Drawing.Point(3, 17)
        Me.lblPlateforme1.Name = "lblPlateforme1"
        Me.lblPlateforme1.Size = New System.Drawing.Size(205, 32)
        Me.lblPlateforme1.TabIndex = 999
        Me.lblPlateforme1.Text = "Plateforme de"
        '
        'lblVersion
        '
        Me.lblVersion.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblVersion.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersion.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.lblVersion.Appearance.Options.UseBackColor = True
        Me.lblVersion.Appearance.Options.UseFont = True
        Me.lblVersion.Appearance.Options.UseForeColor = True
        Me.lblVersion.Location = New System.Drawing.Point(112, 47)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(75, 16)
        Me.lblVersion.TabIndex = 999
        Me.lblVersion.Text = "version 2.0"
        '
        'bgwChargement
        '
        Me.bgwChargement.WorkerReportsProgress = True
        Me.bgwChargement.WorkerSupportsCancellation = True
        '
        'lbSuiteEnt
        '
        Me.lbSuiteEnt.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lbSuiteEnt.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 37.0!, System.Drawing.FontStyle.Bold)
        Me.lbSuiteEnt.Appearance.ForeColor = System.Drawing.Color.White
        Me.lbSuiteEnt.Appearance.Options.UseBackColor = True
        Me.lbSuiteEnt.Appearance.Options.UseFont = True
        Me.lbSuiteEnt.Appearance.Options.UseForeColor = True
        Me.lbSuiteEnt.Appearance.Options.UseTextOptions = True
        Me.lbSuiteEnt.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lbSuiteEnt.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lbSuiteEnt.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lbSuiteEnt.Location = New System.Drawing.Point(79, -2)
        Me.lbSuiteEnt.Name = "lbSuiteEnt"
        Me.lbSuiteEnt.Size = New System.Drawing.Size(253, 152)
        Me.lbSuiteEnt.TabIndex = 999
        Me.lbSuiteEnt.Text = "Suite Entreprise"
        '
        'lcActionEnCours
        '
        Me.lcActionEnCours.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lcActionEnCours.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lcActionEnCours.Appearance.BackColor2 = System.Drawing.Color.Transparent
        Me.lcActionEnCours.Appearance.ForeColor = System.Drawing.Color.White
        Me.lcActionEnCours.Appearance.Options.UseBackColor = True
        Me.lcActionEnCours.Appearance.Options.UseForeColor = True
        Me.lcActionEnCours.Appearance.Options.UseTextOptions = True
        Me.lcActionEnCours.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lcActionEnCours.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lcActionEnCours.Location = New System.Drawing.Point(391, 9)
        Me.lcActionEnCours.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.lcActionEnCours.LookAndFeel.UseDefaultLookAndFeel = False
        Me.lcActionEnCours.Name = "lcActionEnCours"
        Me.lcActionEnCours.Size = New System.Drawing.Size(207, 45)
        Me.lcActionEnCours.TabIndex = 999
        Me.lcActionEnCours.Text = "Ouverture en cours..."
        '
        'pbLogoTurbo
        '
        Me.pbLogoTurbo.BackColor = System.Drawing.Color.Transparent
        Me.pbLogoTurbo.Image = CType(resources.GetObject("pbLogoTurbo.Image"), System.Drawing.Image)
        Me.pbLogoTurbo.Location = New System.Drawing.Point(17, 18)
        Me.pbLogoTurbo.Name = "pbLogoTurbo"
        Me.pbLogoTurbo.Size = New System.Drawing.Size(128, 35)
        Me.pbLogoTurbo.TabIndex = 999
        Me.pbLogoTurbo.TabStop = False
        '
        'PanelControlGlobal
        '
        Me.PanelControlGlobal.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControlGlobal.Appearance.Options.UseBackColor = True
        Me.PanelControlGlobal.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlGlobal.Controls.Add(Me.PanelControlBas)
        Me.PanelControlGlobal.Controls.Add(Me.PanelControlMilieu)
        Me.PanelControlGlobal.Controls.Add(Me.PanelControlHaut)
        Me.PanelControlGlobal.Location = New System.Drawing.Point(0, 0)
        Me.PanelControlGlobal.Name = "PanelControlGlobal"
        Me.PanelControlGlobal.Size = New System.Drawing.Size(446, 364)
        Me.PanelControlGlobal.TabIndex = 1000
        '
        'PanelControlBas
        '
        Me.PanelControlBas.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControlBas.Appearance.Options.UseBackColor = True
        Me.PanelControlBas.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlBas.Controls.Add(Me.pbLogoTurbo)
        Me.PanelControlBas.Controls.Add(Me.lblTousDroitsReserves)
        Me.PanelControlBas.Controls.Add(Me.lblCopyright)
        Me.PanelControlBas.Location = New System.Drawing.Point(0, 301)
        Me.PanelControlBas.Name = "PanelControlBas"
        Me.PanelControlBas.Size = New System.Drawing.Size(446, 63)
        Me.PanelControlBas.TabIndex = 2
        '
        'PanelControlMilieu
        '
        Me.PanelControlMilieu.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlMilieu.Controls.Add(Me.PanelControlMilieurGauche)
        Me.PanelControlMilieu.Location = New System.Drawing.Point(0, 73)
        Me.PanelControlMilieu.Name = "PanelControlMilieu"
        Me.PanelControlMilieu.Size = New System.Drawing.Size(446, 228)
        Me.PanelControlMilieu.TabIndex = 1
        '
        'PanelControlMilieurGauche
        '
        Me.PanelControlMilieurGauche.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PanelControlMilieurGauche.Appearance.Options.UseBackColor = True
        Me.PanelControlMilieurGauche.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlMilieurGauche.Controls.Add(Me.lbSuiteEnt)
        Me.PanelControlMilieurGauche.Location = New System.Drawing.Point(0, 0)
        Me.PanelControlMilieurGauche.Name = "PanelControlMilieurGauche"
        Me.PanelControlMilieurGauche.Size = New System.Drawing.Size(354, 228)
        Me.PanelControlMilieurGauche.TabIndex = 0
        '
        'PanelControlHaut
        '
        Me.PanelControlHaut.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlHaut.Controls.Add(Me.PanelControlHautDroite)
        Me.PanelControlHaut.Controls.Add(Me.PanelControlHautGauche)
        Me.PanelControlHaut.Location = New System.Drawing.Point(0, 0)
        Me.PanelControlHaut.Name = "PanelControlHaut"
        Me.PanelControlHaut.Size = New System.Drawing.Size(446, 73)
        Me.PanelControlHaut.TabIndex = 0
        '
        'PanelControlHautDroite
        '
        Me.PanelControlHautDroite.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelControlHautDroite.Appearance.Options.UseBackColor = True
        Me.PanelControlHautDroite.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlHautDroite.Controls.Add(Me.lblPlateforme2)
        Me.PanelControlHautDroite.Controls.Add(Me.lblVersion)
        Me.PanelControlHautDroite.Location = New System.Drawing.Point(212, 0)
        Me.PanelControlHautDroite.Name = "PanelControlHautDroite"
        Me.PanelControlHautDroite.Size = New System.Drawing.Size(234, 73)
        Me.PanelControlHautDroite.TabIndex = 1
        '
        'lblPlateforme2
        '
        Me.lblPlateforme2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblPlateforme2.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.0!)
        Me.lblPlateforme2.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.lblPlateforme2.Appearance.Options.UseBackColor = True
        Me.lblPlateforme2.Appearance.Options.UseFont = True
        Me.lblPlateforme2.Appearance.Options.UseForeColor = True
        Me.lblPlateforme2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblPlateforme2.Location = New System.Drawing.Point(4, 17)
        Me.lblPlateforme2.Name = "lblPlateforme2"
        Me.lblPlateforme2.Size = New System.Drawing.Size(227, 32)
        Me.lblPlateforme2.TabIndex = 1000
        Me.lblPlateforme2.Text = "gestion de flux"
        '
        'PanelControlHautGauche
        '
        Me.PanelControlHautGauche.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControlHautGauche.Appearance.Options.UseBackColor = True
        Me.PanelControlHautGauche.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlHautGauche.Controls.Add(Me.lblPlateforme1)
        Me.PanelControlHautGauche.Location = New System.Drawing.Point(0, 0)
        Me.PanelControlHautGauche.Name = "PanelControlHautGauche"
        Me.PanelControlHautGauche.Size = New System.Drawing.Size(212, 73)
        Me.PanelControlHautGauche.TabIndex = 0
        '
        'Logo
        '
        Me.Logo.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Logo.BackColor = System.Drawing.Color.White
        Me.Logo.Location = New System.Drawing.Point(422, 231)
        Me.Logo.Name = "Logo"
        Me.Logo.Size = New System.Drawing.Size(141, 130)
        Me.Logo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Logo.TabIndex = 1000
        Me.Logo.TabStop = False
        '
        'PanelControlMilieuDroite
        '
        Me.PanelControlMilieuDroite.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PanelControlMilieuDroite.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControlMilieuDroite.Appearance.Options.UseBackColor = True
        Me.PanelControlMilieuDroite.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlMilieuDroite.Controls.Add(Me.GaugeControl1)
        Me.PanelControlMilieuDroite.Location = New System.Drawing.Point(442, 47)
        Me.PanelControlMilieuDroite.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.PanelControlMilieuDroite.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControlMilieuDroite.Name = "PanelControlMilieuDroite"
        Me.PanelControlMilieuDroite.Size = New System.Drawing.Size(97, 85)
        Me.PanelControlMilieuDroite.TabIndex = 1
        '
        'GaugeControl1
        '
        Me.GaugeControl1.AutoLayout = False
        Me.GaugeControl1.BackColor = System.Drawing.Color.Transparent
        Me.GaugeControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GaugeControl1.Gauges.AddRange(New DevExpress.XtraGauges.Base.IGauge() {Me.LinearGauge1})
        Me.GaugeControl1.Location = New System.Drawing.Point(-24, -20)
        Me.GaugeControl1.Name = "GaugeControl1"
        Me.GaugeControl1.Size = New System.Drawing.Size(141, 128)
        Me.GaugeControl1.TabIndex = 1000
        '
        'LinearGauge1
        '
        Me.LinearGauge1.Bounds = New System.Drawing.Rectangle(6, 6, 127, 118)
        Me.LinearGauge1.Indicators.AddRange(New DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent() {Me.LinearScaleStateIndicatorComponent1, Me.LinearScaleStateIndicatorComponent2, Me.LinearScaleStateIndicatorComponent3, Me.LinearScaleStateIndicatorComponent4, Me.LinearScaleStateIndicatorComponent5, Me.LinearScaleStateIndicatorComponent6, Me.LinearScaleStateIndicatorComponent7, Me.LinearScaleStateIndicatorComponent8, Me.LinearScaleStateIndicatorComponent9, Me.LinearScaleStateIndicatorComponent10})
        Me.LinearGauge1.Labels.AddRange(New DevExpress.XtraGauges.Win.Base.LabelComponent() {Me.LabelComponent1})
        Me.LinearGauge1.Name = "RatingControl2"
        Me.LinearGauge1.Scales.AddRange(New DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleComponent() {Me.LinearScaleComponent1})
        '
        'LinearScaleStateIndicatorComponent1
        '
        Me.LinearScaleStateIndicatorComponent1.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(12.5!, 125.0!)
        Me.LinearScaleStateIndicatorComponent1.IndicatorScale = Me.LinearScaleComponent1
        Me.LinearScaleStateIndicatorComponent1.Name = "Indicator0"
        Me.LinearScaleStateIndicatorComponent1.Shader = New DevExpress.XtraGauges.Core.Drawing.ComplexShader("Opacity[1] Colors[Style1:#4141A1;Style2:White]")
        Me.LinearScaleStateIndicatorComponent1.Size = New System.Drawing.SizeF(28.94356!, 28.94356!)
        ScaleIndicatorState1.IntervalLength = 100.0!
        ScaleIndicatorState1.Name = "Colored"
        ScaleIndicatorState1.ShapeType = DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType.RoundedCircle
        ScaleIndicatorState1.StartValue = 0.01!
        ScaleIndicatorState2.IntervalLength = 0.0!
        ScaleIndicatorState2.Name = "Empty"
        ScaleIndicatorState2.ShapeType = DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType.Quad
        Me.LinearScaleStateIndicatorComponent1.States.AddRange(New DevExpress.XtraGauges.Core.Model.IIndicatorState() {ScaleIndicatorState1, ScaleIndicatorState2})
        Me.LinearScaleStateIndicatorComponent1.ZOrder = 100
        '
        'LinearScaleComponent1
        '
        Me.LinearScaleComponent1.AppearanceTickmarkText.TextBrush = New DevExpress.XtraGauges.Core.Drawing.SolidBrushObject("Color:Black")
        Me.LinearScaleComponent1.EndPoint = New DevExpress.XtraGauges.Core.Base.PointF2D(62.5!, 225.0!)
        Me.LinearScaleComponent1.MajorTickCount = 2
        Me.LinearScaleComponent1.MajorTickmark.FormatString = "{0:F0}"
        Me.LinearScaleComponent1.MajorTickmark.ShapeOffset = -20.0!
        Me.LinearScaleComponent1.MajorTickmark.ShapeType = DevExpress.XtraGauges.Core.Model.TickmarkShapeType.LongLine
        Me.LinearScaleComponent1.MajorTickmark.ShowText = False
        Me.LinearScaleComponent1.MajorTickmark.ShowTick = False
        Me.LinearScaleComponent1.MajorTickmark.TextOffset = -32.0!
        Me.LinearScaleComponent1.MaxValue = 100.0!
        Me.LinearScaleComponent1.MinorTickCount = 0
        Me.LinearScaleComponent1.MinorTickmark.ShapeOffset = -14.0!
        Me.LinearScaleComponent1.MinorTickmark.ShapeType = DevExpress.XtraGauges.Core.Model.TickmarkShapeType.ShortLine
        Me.LinearScaleComponent1.MinorTickmark.ShowTick = False
        Me.LinearScaleComponent1.Name = "scale1"
        Me.LinearScaleComponent1.StartPoint = New DevExpress.XtraGauges.Core.Base.PointF2D(62.5!, 25.0!)
        '
        'LinearScaleStateIndicatorComponent2
        '
        Me.LinearScaleStateIndicatorComponent2.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(22.05!, 95.61!)
        Me.LinearScaleStateIndicatorComponent2.IndicatorScale = Me.LinearScaleComponent1
        Me.LinearScaleStateIndicatorComponent2.Name = "Indicator1"
        Me.LinearScaleStateIndicatorComponent2.Shader = New DevExpress.XtraGauges.Core.Drawing.ComplexShader("Opacity[1] Colors[Style1:#4141A1;Style2:White]")
        Me.LinearScaleStateIndicatorComponent2.Size = New System.Drawing.SizeF(28.94356!, 28.94356!)
        ScaleIndicatorState3.IntervalLength = 90.0!
        ScaleIndicatorState3.Name = "Colored"
        ScaleIndicatorState3.ShapeType = DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType.RoundedCircle
        ScaleIndicatorState3.StartValue = 10.0!
        ScaleIndicatorState4.IntervalLength = 10.0!
        ScaleIndicatorState4.Name = "Empty"
        ScaleIndicatorState4.ShapeType = DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType.Quad
        Me.LinearScaleStateIndicatorComponent2.States.AddRange(New DevExpress.XtraGauges.Core.Model.IIndicatorState() {ScaleIndicatorState3, ScaleIndicatorState4})
        Me.LinearScaleStateIndicatorComponent2.ZOrder = 99
        '
        'LinearScaleStateIndicatorComponent3
        '
        Me.LinearScaleStateIndicatorComponent3.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(47.05!, 77.45!)
        Me.LinearScaleStateIndicatorComponent3.IndicatorScale = Me.LinearScaleComponent1
        Me.LinearScaleStateIndicatorComponent3.Name = "Indicator2"
        Me.LinearScaleStateIndicatorComponent3.Shader = New DevExpress.XtraGauges.Core.Drawing.ComplexShader("Opacity[1] Colors[Style1:#4141A1;Style2:White]")
        Me.LinearScaleStateIndicatorComponent3.Size = New System.Drawing.SizeF(28.94356!, 28.94356!)
        ScaleIndicatorState5.IntervalLength = 80.0!
        ScaleIndicatorState5.Name = "Colored"
        ScaleIndicatorState5.ShapeType = DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType.RoundedCircle
        ScaleIndicatorState5.StartValue = 20.0!
        ScaleIndicatorState6.IntervalLength = 20.0!
        ScaleIndicatorState6.Name = "Empty"
        ScaleIndicatorState6.ShapeType = DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType.Quad
        Me.LinearScaleStateIndicatorComponent3.States.AddRange(New DevExpress.XtraGauges.Core.Model.IIndicatorState() {ScaleIndicatorState5, ScaleIndicatorState6})
        Me.LinearScaleStateIndicatorComponent3.ZOrder = 98
        '
        'LinearScaleStateIndicatorComponent4
        '
        Me.LinearScaleStateIndicatorComponent4.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(77.95!, 77.45!)
        Me.LinearScaleStateIndicatorComponent4.IndicatorScale = Me.LinearScaleComponent1
        Me.LinearScaleStateIndicatorComponent4.Name = "Indicator3"
        Me.LinearScaleStateIndicatorComponent4.Shader = New DevExpress.XtraGauges.Core.Drawing.ComplexShader("Opacity[1] Colors[Style1:#4141A1;Style2:White]")
        Me.LinearScaleStateIndicatorComponent4.Size = New System.Drawing.SizeF(28.94356!, 28.94356!)
        ScaleIndicatorState7.IntervalLength = 70.0!
        ScaleIndicatorState7.Name = "Colored"
        ScaleIndicatorState7.ShapeType = DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType.RoundedCircle
        ScaleIndicatorState7.StartValue = 30.0!
        ScaleIndicatorState8.IntervalLength = 30.0!
        ScaleIndicatorState8.Name = "Empty"
        ScaleIndicatorState8.ShapeType = DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType.Quad
        Me.LinearScaleStateIndicatorComponent4.States.AddRange(New DevExpress.XtraGauges.Core.Model.IIndicatorState() {ScaleIndicatorState7, ScaleIndicatorState8})
        Me.LinearScaleStateIndicatorComponent4.ZOrder = 97
        '
        'LinearScaleStateIndicatorComponent5
        '
        Me.LinearScaleStateIndicatorComponent5.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(102.95!, 95.61!)
        Me.LinearScaleStateIndicatorComponent5.IndicatorScale = Me.LinearScaleComponent1
        Me.LinearScaleStateIndicatorComponent5.Name = "Indicator4"
        Me.LinearScaleStateIndicatorComponent5.Shader = New DevExpress.XtraGauges.Core.Drawing.ComplexShader("Opacity[1] Colors[Style1:#4141A1;Style2:White]")
        Me.LinearScaleStateIndicatorComponent5.Size = New System.Drawing.SizeF(28.94356!, 28.94356!)
        ScaleIndicatorState9.IntervalLength = 60.0!
        ScaleIndicatorState9.Name = "Colored"
        ScaleIndicatorState9.ShapeType = DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType.RoundedCircle
        ScaleIndicatorState9.StartValue = 40.0!
        ScaleIndicatorState10.IntervalLength = 40.0!
        ScaleIndicatorState10.Name = "Empty"
        ScaleIndicatorState10.ShapeType = DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType.Quad
        Me.LinearScaleStateIndicatorComponent5.States.AddRange(New DevExpress.XtraGauges.Core.Model.IIndicatorState() {ScaleIndicatorState9, ScaleIndicatorState10})
        Me.LinearScaleStateIndicatorComponent5.ZOrder = 96
        '
        'LinearScaleStateIndicatorComponent6
        '
        Me.LinearScaleStateIndicatorComponent6.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(112.5!, 125.0!)
        Me.LinearScaleStateIndicatorComponent6.IndicatorScale = Me.LinearScaleComponent1
        Me.LinearScaleStateIndicatorComponent6.Name = "Indicator5"
        Me.LinearScaleStateIndicatorComponent6.Shader = New DevExpress.XtraGauges.Core.Drawing.ComplexShader("Opacity[1] Colors[Style1:#4141A1;Style2:White]")
        Me.LinearScaleStateIndicatorComponent6.Size = New System.Drawing.SizeF(28.94356!, 28.94356!)
        ScaleIndicatorState21.IntervalLength = 50.0!
        ScaleIndicatorState21.Name = "Colored"
        ScaleIndicatorState21.ShapeType = DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType.RoundedCircle
        ScaleIndicatorState21.StartValue = 50.0!
        ScaleIndicatorState22.IntervalLength = 50.0!
        ScaleIndicatorState22.Name = "Empty"
        ScaleIndicatorState22.ShapeType = DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType.Quad
        Me.LinearScaleStateIndicatorComponent6.States.AddRange(New DevExpress.XtraGauges.Core.Model.IIndicatorState() {ScaleIndicatorState21, ScaleIndicatorState22})
        Me.LinearScaleStateIndicatorComponent6.ZOrder = 95
        '
        'LinearScaleStateIndicatorComponent7
        '
        Me.LinearScaleStateIndicatorComponent7.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(102.92!, 154.39!)
        Me.LinearScaleStateIndicatorComponent7.IndicatorScale = Me.LinearScaleComponent1
        Me.LinearScaleStateIndicatorComponent7.Name = "Indicator6"
        Me.LinearScaleStateIndicatorComponent7.Shader = New DevExpress.XtraGauges.Core.Drawing.ComplexShader("Opacity[1] Colors[Style1:#4141A1;Style2:White]")
        Me.LinearScaleStateIndicatorComponent7.Size = New System.Drawing.SizeF(28.94356!, 28.94356!)
        ScaleIndicatorState23.IntervalLength = 40.0!
        ScaleIndicatorState23.Name = "Colored"
        ScaleIndicatorState23.ShapeType = DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType.RoundedCircle
        ScaleIndicatorState23.StartValue = 60.0!
        ScaleIndicatorState24.IntervalLength = 60.0!
        ScaleIndicatorState24.Name = "Empty"
        ScaleIndicatorState24.ShapeType = DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType.Quad
        Me.LinearScaleStateIndicatorComponent7.States.AddRange(New DevExpress.XtraGauges.Core.Model.IIndicatorState() {ScaleIndicatorState23, ScaleIndicatorState24})
        Me.LinearScaleStateIndicatorComponent7.ZOrder = 94
        '
        'LinearScaleStateIndicatorComponent8
        '
        Me.LinearScaleStateIndicatorComponent8.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(77.95!, 172.55!)
        Me.LinearScaleStateIndicatorComponent8.IndicatorScale = Me.LinearScaleComponent1
        Me.LinearScaleStateIndicatorComponent8.Name = "Indicator7"
        Me.LinearScaleStateIndicatorComponent8.Shader = New DevExpress.XtraGauges.Core.Drawing.ComplexShader("Opacity[1] Colors[Style1:#4141A1;Style2:White]")
        Me.LinearScaleStateIndicatorComponent8.Size = New System.Drawing.SizeF(28.94356!, 28.94356!)
        ScaleIndicatorState25.IntervalLength = 30.0!
        ScaleIndicatorState25.Name = "Colored"
        ScaleIndicatorState25.ShapeType = DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType.RoundedCircle
        ScaleIndicatorState25.StartValue = 70.0!
        ScaleIndicatorState26.IntervalLength = 70.0!
        ScaleIndicatorState26.Name = "Empty"
        ScaleIndicatorState26.ShapeType = DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType.Quad
        Me.LinearScaleStateIndicatorComponent8.States.AddRange(New DevExpress.XtraGauges.Core.Model.IIndicatorState() {ScaleIndicatorState25, ScaleIndicatorState26})
        Me.LinearScaleStateIndicatorComponent8.ZOrder = 93
        '
        'LinearScaleStateIndicatorComponent9
        '
        Me.LinearScaleStateIndicatorComponent9.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(47.05!, 172.55!)
        Me.LinearScaleStateIndicatorComponent9.IndicatorScale = Me.LinearScaleComponent1
        Me.LinearScaleStateIndicatorComponent9.Name = "Indicator8"
        Me.LinearScaleStateIndicatorComponent9.Shader = New DevExpress.XtraGauges.Core.Drawing.ComplexShader("Opacity[1] Colors[Style1:#4141A1;Style2:White]")
        Me.LinearScaleStateIndicatorComponent9.Size = New System.Drawing.SizeF(28.94356!, 28.94356!)
        ScaleIndicatorState27.IntervalLength = 20.0!
        ScaleIndicatorState27.Name = "Colored"
        ScaleIndicatorState27.ShapeType = DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType.RoundedCircle
        ScaleIndicatorState27.StartValue = 80.0!
        ScaleIndicatorState28.IntervalLength = 80.0!
        ScaleIndicatorState28.Name = "Empty"
        ScaleIndicatorState28.ShapeType = DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType.Quad
        Me.LinearScaleStateIndicatorComponent9.States.AddRange(New DevExpress.XtraGauges.Core.Model.IIndicatorState() {ScaleIndicatorState27, ScaleIndicatorState28})
        Me.LinearScaleStateIndicatorComponent9.ZOrder = 92
        '
        'LinearScaleStateIndicatorComponent10
        '
        Me.LinearScaleStateIndicatorComponent10.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(22.05!, 154.39!)
        Me.LinearScaleStateIndicatorComponent10.IndicatorScale = Me.LinearScaleComponent1
        Me.LinearScaleStateIndicatorComponent10.Name = "Indicator9"
        Me.LinearScaleStateIndicatorComponent10.Shader = New DevExpress.XtraGauges.Core.Drawing.ComplexShader("Opacity[1] Colors[Style1:#4141A1;Style2:White]")
        Me.LinearScaleStateIndicatorComponent10.Size = New System.Drawing.SizeF(28.94356!, 28.94356!)
        ScaleIndicatorState29.IntervalLength = 10.0!
        ScaleIndicatorState29.Name = "Colored"
        ScaleIndicatorState29.ShapeType = DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType.RoundedCircle
        ScaleIndicatorState29.StartValue = 90.0!
        ScaleIndicatorState30.IntervalLength = 90.0!
        ScaleIndicatorState30.Name = "Empty"
        ScaleIndicatorState30.ShapeType = DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType.Quad
        Me.LinearScaleStateIndicatorComponent10.States.AddRange(New DevExpress.XtraGauges.Core.Model.IIndicatorState() {ScaleIndicatorState29, ScaleIndicatorState30})
        Me.LinearScaleStateIndicatorComponent10.ZOrder = 91
        '
        'LabelComponent1
        '
        Me.LabelComponent1.AppearanceText.Font = New System.Drawing.Font("Tahoma", 17.0!)
        Me.LabelComponent1.AppearanceText.TextBrush = New DevExpress.XtraGauges.Core.Drawing.SolidBrushObject("Color:#4141A1")
        Me.LabelComponent1.Name = "LinearGauge1_Label1"
        Me.LabelComponent1.Position = New DevExpress.XtraGauges.Core.Base.PointF2D(63.6!, 125.0!)
        Me.LabelComponent1.Size = New System.Drawing.SizeF(225.0!, 225.0!)
        Me.LabelComponent1.Text = "0%"
        Me.LabelComponent1.ZOrder = -1001
        '
        'imgSplashBP
        '
        Me.imgSplashBP.BackColor = System.Drawing.Color.Transparent
        Me.imgSplashBP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.imgSplashBP.Image = CType(resources.GetObject("imgSplashBP.Image"), System.Drawing.Image)
        Me.imgSplashBP.Location = New System.Drawing.Point(0, 0)
        Me.imgSplashBP.Name = "imgSplashBP"
        Me.imgSplashBP.Size = New System.Drawing.Size(600, 400)
        Me.imgSplashBP.TabIndex = 1000
        Me.imgSplashBP.TabStop = False
        '
        'imgSplashCE
        '
        Me.imgSplashCE.BackColor = System.Drawing.Color.Transparent
        Me.imgSplashCE.Dock = System.Windows.Forms.DockStyle.Fill
        Me.imgSplashCE.Image = CType(resources.GetObject("imgSplashCE.Image"), System.Drawing.Image)
        Me.imgSplashCE.Location = New System.Drawing.Point(0, 0)
        Me.imgSplashCE.Name = "imgSplashCE"
        Me.imgSplashCE.Size = New System.Drawing.Size(600, 400)
        Me.imgSplashCE.TabIndex = 1001
        Me.imgSplashCE.TabStop = False
        '
        'FormChargement
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(600, 400)
        Me.Controls.Add(Me.lcActionEnCours)
        Me.Controls.Add(Me.Logo)
        Me.Controls.Add(Me.PanelControlMilieuDroite)
        Me.Controls.Add(Me.imgSplashBP)
        Me.Controls.Add(Me.imgSplashCE)
        Me.Controls.Add(Me.PanelControlGlobal)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.MaximizeBox = False
        Me.Name = "FormChargement"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Chargement de la Suite Entreprise v2"
        CType(Me.pbLogoTurbo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControlGlobal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlGlobal.ResumeLayout(False)
        CType(Me.PanelControlBas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlBas.ResumeLayout(False)
        Me.PanelControlBas.PerformLayout()
        CType(Me.PanelControlMilieu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlMilieu.ResumeLayout(False)
        CType(Me.PanelControlMilieurGauche, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlMilieurGauche.ResumeLayout(False)
        CType(Me.PanelControlHaut, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlHaut.ResumeLayout(False)
        CType(Me.PanelControlHautDroite, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlHautDroite.ResumeLayout(False)
        Me.PanelControlHautDroite.PerformLayout()
        CType(Me.PanelControlHautGauche, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlHautGauche.ResumeLayout(False)
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControlMilieuDroite, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlMilieuDroite.ResumeLayout(False)
        CType(Me.LinearGauge1, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.LabelComponent1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgSplashBP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgSplashCE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
