Partial Class FormAttenteUtilisateurExe
    Inherits DevExpress.XtraEditors.XtraForm

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblTexte As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelFond As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TimerMain As System.Windows.Forms.Timer
    Friend WithEvents ProgressBarMain As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents lblTitre As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PictureEditClose As DevExpress.XtraEditors.PictureEdit

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.PanelFond = New DevExpress.XtraEditors.PanelControl
        Me.PictureEditClose = New DevExpress.XtraEditors.PictureEdit
        Me.lblTitre = New DevExpress.XtraEditors.LabelControl
        Me.ProgressBarMain = New DevExpress.XtraEditors.ProgressBarControl
        Me.lblTexte = New DevExpress.XtraEditors.LabelControl
        Me.TimerMain = New System.Windows.Forms.Timer(Me.components)
        CType(Me.PanelFond, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelFond.SuspendLayout()
        CType(Me.PictureEditClose.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressBarMain.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelFond
        '
        Me.PanelFond.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelFond.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.PanelFond.Appearance.Options.UseBackColor = True
        Me.PanelFond.Appearance.Options.UseBorderColor = True
        Me.PanelFond.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelFond.Controls.Add(Me.PictureEditClose)
        Me.PanelFond.Controls.Add(Me.lblTitre)
        Me.PanelFond.Controls.Add(Me.ProgressBarMain)
        Me.PanelFond.Controls.Add(Me.lblTexte)
        Me.PanelFond.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelFond.Location = New System.Drawing.Point(0, 0)
        Me.PanelFond.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.PanelFond.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelFond.Name = "PanelFond"
        Me.PanelFond.Size = New System.Drawing.Size(356, 48)
        Me.PanelFond.TabIndex = 999
        '
        'PictureEditClose
        '
        Me.PictureEditClose.EditValue = My.Resources.Resources.delete2
        Me.PictureEditClose.Location = New System.Drawing.Point(339, 2)
        Me.PictureEditClose.Name = "PictureEditClose"
        Me.PictureEditClose.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEditClose.Size = New System.Drawing.Size(16, 16)
        Me.PictureEditClose.TabIndex = 1000
        Me.PictureEditClose.Visible = False
        '
        'lblTitre
        '
        Me.lblTitre.Appearance.Options.UseTextOptions = True
        Me.lblTitre.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblTitre.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblTitre.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitre.Location = New System.Drawing.Point(2, 2)
        Me.lblTitre.Name = "lblTitre"
        Me.lblTitre.Size = New System.Drawing.Size(352, 13)
        Me.lblTitre.TabIndex = 999
        Me.lblTitre.Text = "Rapprochement"
        '
        'ProgressBarMain
        '
        Me.ProgressBarMain.Location = New System.Drawing.Point(1, 36)
        Me.ProgressBarMain.Name = "ProgressBarMain"
        Me.ProgressBarMain.Properties.Step = 5
        Me.ProgressBarMain.Size = New System.Drawing.Size(354, 11)
        Me.ProgressBarMain.TabIndex = 999
        '
        'lblTexte
        '
        Me.lblTexte.Appearance.Options.UseTextOptions = True
        Me.lblTexte.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblTexte.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblTexte.Location = New System.Drawing.Point(0, 21)
        Me.lblTexte.Name = "lblTexte"
        Me.lblTexte.Size = New System.Drawing.Size(356, 13)
        Me.lblTexte.TabIndex = 999
        Me.lblTexte.Text = "Veuillez patienter svp..."
        '
        'TimerMain
        '
        Me.TimerMain.Enabled = True
        Me.TimerMain.Interval = 5
        '
        'FormAttenteUtilisateurExe
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(356, 48)
        Me.Controls.Add(Me.PanelFond)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormAttenteUtilisateurExe"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "En cours..."
        Me.TopMost = True
        CType(Me.PanelFond, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelFond.ResumeLayout(False)
        CType(Me.PictureEditClose.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressBarMain.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
