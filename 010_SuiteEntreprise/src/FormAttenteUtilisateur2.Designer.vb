<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormAttenteUtilisateur2
    Inherits DevExpress.XtraEditors.XtraForm

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblTitreAttente As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelFond As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Public WithEvents ProgressBar1 As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents Label1 As DevExpress.XtraEditors.LabelControl
    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.PanelFond = New DevExpress.XtraEditors.PanelControl
        Me.Label1 = New DevExpress.XtraEditors.LabelControl
        Me.ProgressBar1 = New DevExpress.XtraEditors.ProgressBarControl
        Me.lblTitreAttente = New DevExpress.XtraEditors.LabelControl
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.PanelFond, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelFond.SuspendLayout()
        CType(Me.ProgressBar1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelFond
        '
        Me.PanelFond.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelFond.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.PanelFond.Appearance.Options.UseBackColor = True
        Me.PanelFond.Appearance.Options.UseBorderColor = True
        Me.PanelFond.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelFond.Controls.Add(Me.Label1)
        Me.PanelFond.Controls.Add(Me.ProgressBar1)
        Me.PanelFond.Controls.Add(Me.lblTitreAttente)
        Me.PanelFond.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelFond.Location = New System.Drawing.Point(0, 0)
        Me.PanelFond.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.PanelFond.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelFond.Name = "PanelFond"
        Me.PanelFond.Size = New System.Drawing.Size(356, 48)
        Me.PanelFond.TabIndex = 999
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(99, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(158, 13)
        Me.Label1.TabIndex = 999
        Me.Label1.Text = "Préparation de l'édition en cours."
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(1, 36)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Properties.Step = 5
        Me.ProgressBar1.Size = New System.Drawing.Size(354, 11)
        Me.ProgressBar1.TabIndex = 999
        '
        'lblTitreAttente
        '
        Me.lblTitreAttente.Location = New System.Drawing.Point(121, 21)
        Me.lblTitreAttente.Name = "lblTitreAttente"
        Me.lblTitreAttente.Size = New System.Drawing.Size(114, 13)
        Me.lblTitreAttente.TabIndex = 999
        Me.lblTitreAttente.Text = "Veuillez patienter svp..."
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 5
        '
        'FormAttenteUtilisateur2
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(356, 48)
        Me.Controls.Add(Me.PanelFond)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormAttenteUtilisateur2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "En cours..."
        Me.TopMost = True
        CType(Me.PanelFond, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelFond.ResumeLayout(False)
        Me.PanelFond.PerformLayout()
        CType(Me.ProgressBar1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
