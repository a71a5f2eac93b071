Partial Class FormRestaurationAttenteUtilisateur
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblAvertissementUtilisateur As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblEnTete As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProgressBarRestauration As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents pbGroupe As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnAction As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents Panel2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pbLogo As System.Windows.Forms.PictureBox
    Friend WithEvents bgwRestauration As System.ComponentModel.BackgroundWorker
    Friend WithEvents lblBordureBase As DevExpress.XtraEditors.LabelControl
    Friend WithEvents imgLogoTurbo As System.Windows.Forms.PictureBox
    'NOTE: l'élément suivant est exigé par le Concepteur Windows Form
    'Vous pouvez le modifier à l'aide du Concepteur Windows Form.  
    'Ne le modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRestaurationAttenteUtilisateur))
        Me.lblAvertissementUtilisateur = New DevExpress.XtraEditors.LabelControl
        Me.lblEnTete = New DevExpress.XtraEditors.LabelControl
        Me.ProgressBarRestauration = New DevExpress.XtraEditors.ProgressBarControl
        Me.pbGroupe = New System.Windows.Forms.PictureBox
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl
        Me.lblBordureBase = New DevExpress.XtraEditors.LabelControl
        Me.btnAction = New DevExpress.XtraEditors.SimpleButton
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.Panel2 = New DevExpress.XtraEditors.PanelControl
        Me.imgLogoTurbo = New System.Windows.Forms.PictureBox
        Me.pbLogo = New System.Windows.Forms.PictureBox
        Me.bgwRestauration = New System.ComponentModel.BackgroundWorker
        CType(Me.ProgressBarRestauration.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblAvertissementUtilisateur
        '
        Me.lblAvertissementUtilisateur.Appearance.Options.UseTextOptions = True
        Me.lblAvertissementUtilisateur.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblAvertissementUtilisateur.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblAvertissementUtilisateur.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblAvertissementUtilisateur.Location = New System.Drawing.Point(151, 135)
        Me.lblAvertissementUtilisateur.Name = "lblAvertissementUtilisateur"
        Me.lblAvertissementUtilisateur.Size = New System.Drawing.Size(345, 63)
        Me.lblAvertissementUtilisateur.TabIndex = 97
        '
        'lblEnTete
        '
        Me.lblEnTete.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnTete.Appearance.Options.UseFont = True
        Me.lblEnTete.Appearance.Options.UseTextOptions = True
        Me.lblEnTete.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblEnTete.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblEnTete.Location = New System.Drawing.Point(151, 77)
        Me.lblEnTete.Name = "lblEnTete"
        Me.lblEnTete.Size = New System.Drawing.Size(329, 52)
        Me.lblEnTete.TabIndex = 96
        Me.lblEnTete.Text = "Restauration en cours."
        '
        'ProgressBarRestauration
        '
        Me.ProgressBarRestauration.Location = New System.Drawing.Point(175, 224)
        Me.ProgressBarRestauration.Name = "ProgressBarRestauration"
        Me.ProgressBarRestauration.Size = New System.Drawing.Size(288, 9)
        Me.ProgressBarRestauration.TabIndex = 95
        Me.ProgressBarRestauration.Visible = False
        '
        'pbGroupe
        '
        Me.pbGroupe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbGroupe.Image = CType(resources.GetObject("pbGroupe.Image"), System.Drawing.Image)
        Me.pbGroupe.Location = New System.Drawing.Point(271, 0)
        Me.pbGroupe.Name = "pbGroupe"
        Me.pbGroupe.Size = New System.Drawing.Size(248, 52)
        Me.pbGroupe.TabIndex = 92
        Me.pbGroupe.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.Appearance.Options.UseBackColor = True
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.lblBordureBase)
        Me.Panel1.Controls.Add(Me.btnAction)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 293)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(518, 43)
        Me.Panel1.TabIndex = 93
        '
        'lblBordureBase
        '
        Me.lblBordureBase.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblBordureBase.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblBordureBase.LineVisible = True
        Me.lblBordureBase.Location = New System.Drawing.Point(0, 0)
        Me.lblBordureBase.Margin = New System.Windows.Forms.Padding(0)
        Me.lblBordureBase.Name = "lblBordureBase"
        Me.lblBordureBase.Size = New System.Drawing.Size(518, 3)
        Me.lblBordureBase.TabIndex = 94
        '
        'btnAction
        '
        Me.btnAction.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAction.Location = New System.Drawing.Point(418, 11)
        Me.btnAction.Name = "btnAction"
        Me.btnAction.Size = New System.Drawing.Size(80, 25)
        Me.btnAction.TabIndex = 6
        Me.btnAction.Text = "Patientez.."
        '
        'Panel2
        '
        Me.Panel2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel2.Appearance.BackColor2 = System.Drawing.Color.White
        Me.Panel2.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Panel2.Appearance.Options.UseBackColor = True
        Me.Panel2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel2.Controls.Add(Me.imgLogoTurbo)
        Me.Panel2.Controls.Add(Me.pbLogo)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.Panel2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(128, 293)
        Me.Panel2.TabIndex = 108
        '
        'imgLogoTurbo
        '
        Me.imgLogoTurbo.BackColor = System.Drawing.Color.Transparent
        Me.imgLogoTurbo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.imgLogoTurbo.Image = CType(resources.GetObject("imgLogoTurbo.Image"), System.Drawing.Image)
        Me.imgLogoTurbo.Location = New System.Drawing.Point(0, 258)
        Me.imgLogoTurbo.Name = "imgLogoTurbo"
        Me.imgLogoTurbo.Size = New System.Drawing.Size(128, 35)
        Me.imgLogoTurbo.TabIndex = 8
        Me.imgLogoTurbo.TabStop = False
        '
        'pbLogo
        '
        Me.pbLogo.BackColor = System.Drawing.Color.Transparent
        Me.pbLogo.Image = CType(resources.GetObject("pbLogo.Image"), System.Drawing.Image)
        Me.pbLogo.Location = New System.Drawing.Point(16, 17)
        Me.pbLogo.Name = "pbLogo"
        Me.pbLogo.Size = New System.Drawing.Size(104, 112)
        Me.pbLogo.TabIndex = 4
        Me.pbLogo.TabStop = False
        '
        'bgwRestauration
        '
        Me.bgwRestauration.WorkerReportsProgress = True
        Me.bgwRestauration.WorkerSupportsCancellation = True
        '
        'FormRestaurationAttenteUtilisateur
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(518, 336)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.lblAvertissementUtilisateur)
        Me.Controls.Add(Me.lblEnTete)
        Me.Controls.Add(Me.ProgressBarRestauration)
        Me.Controls.Add(Me.pbGroupe)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormRestaurationAttenteUtilisateur"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Restauration en cours.."
        CType(Me.ProgressBarRestauration.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
