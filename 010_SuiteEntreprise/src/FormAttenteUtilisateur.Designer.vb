<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormAttenteUtilisateur
    Inherits DevExpress.XtraEditors.XtraForm

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents bgwAttenteUtilisateur As System.ComponentModel.BackgroundWorker
    Friend WithEvents TimerUser As System.Windows.Forms.Timer

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    Friend WithEvents pgbPregressionAttente As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents lblTitreAttente As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDescriptionTache As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelFond As DevExpress.XtraEditors.PanelControl
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.PanelFond = New DevExpress.XtraEditors.PanelControl
        Me.lblDescriptionTache = New DevExpress.XtraEditors.LabelControl
        Me.lblTitreAttente = New DevExpress.XtraEditors.LabelControl
        Me.pgbPregressionAttente = New DevExpress.XtraEditors.ProgressBarControl
        Me.bgwAttenteUtilisateur = New System.ComponentModel.BackgroundWorker
        Me.TimerUser = New System.Windows.Forms.Timer(Me.components)
        CType(Me.PanelFond, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelFond.SuspendLayout()
        CType(Me.pgbPregressionAttente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelFond
        '
        Me.PanelFond.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelFond.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.PanelFond.Appearance.Options.UseBackColor = True
        Me.PanelFond.Appearance.Options.UseBorderColor = True
        Me.PanelFond.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelFond.Controls.Add(Me.lblDescriptionTache)
        Me.PanelFond.Controls.Add(Me.lblTitreAttente)
        Me.PanelFond.Controls.Add(Me.pgbPregressionAttente)
        Me.PanelFond.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelFond.Location = New System.Drawing.Point(0, 0)
        Me.PanelFond.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.PanelFond.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelFond.Name = "PanelFond"
        Me.PanelFond.Size = New System.Drawing.Size(356, 74)
        Me.PanelFond.TabIndex = 999
        '
        'lblDescriptionTache
        '
        Me.lblDescriptionTache.Appearance.Options.UseTextOptions = True
        Me.lblDescriptionTache.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblDescriptionTache.Appearance.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Show
        Me.lblDescriptionTache.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblDescriptionTache.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.lblDescriptionTache.AutoEllipsis = True
        Me.lblDescriptionTache.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblDescriptionTache.Location = New System.Drawing.Point(1, 34)
        Me.lblDescriptionTache.Name = "lblDescriptionTache"
        Me.lblDescriptionTache.Size = New System.Drawing.Size(354, 28)
        Me.lblDescriptionTache.TabIndex = 999
        '
        'lblTitreAttente
        '
        Me.lblTitreAttente.Appearance.Options.UseTextOptions = True
        Me.lblTitreAttente.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblTitreAttente.Appearance.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Show
        Me.lblTitreAttente.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblTitreAttente.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.lblTitreAttente.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblTitreAttente.Location = New System.Drawing.Point(1, 2)
        Me.lblTitreAttente.Name = "lblTitreAttente"
        Me.lblTitreAttente.Size = New System.Drawing.Size(354, 26)
        Me.lblTitreAttente.TabIndex = 999
        '
        'pgbPregressionAttente
        '
        Me.pgbPregressionAttente.Location = New System.Drawing.Point(1, 62)
        Me.pgbPregressionAttente.Name = "pgbPregressionAttente"
        Me.pgbPregressionAttente.Properties.Step = 1
        Me.pgbPregressionAttente.Size = New System.Drawing.Size(354, 11)
        Me.pgbPregressionAttente.TabIndex = 999
        '
        'bgwAttenteUtilisateur
        '
        Me.bgwAttenteUtilisateur.WorkerReportsProgress = True
        '
        'TimerUser
        '
        Me.TimerUser.Interval = 500
        '
        'FormAttenteUtilisateur
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(356, 74)
        Me.Controls.Add(Me.PanelFond)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormAttenteUtilisateur"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "En cours..."
        CType(Me.PanelFond, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelFond.ResumeLayout(False)
        CType(Me.pgbPregressionAttente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
