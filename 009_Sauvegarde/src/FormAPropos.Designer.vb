<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormAPropos
    Inherits DevExpress.XtraEditors.XtraForm

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormAPropos))
        Me.lblSuiteEnt = New DevExpress.XtraEditors.LabelControl
        Me.lblVersion = New DevExpress.XtraEditors.LabelControl
        Me.GroupBox1 = New DevExpress.XtraEditors.GroupControl
        Me.lblUtilisateur = New DevExpress.XtraEditors.LabelControl
        Me.Lblnum_serie = New DevExpress.XtraEditors.LabelControl
        Me.lblUtil2 = New DevExpress.XtraEditors.LabelControl
        Me.lblUtil = New DevExpress.XtraEditors.LabelControl
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl
        Me.lblBordureBase = New DevExpress.XtraEditors.LabelControl
        Me.BtnAnnuler = New DevExpress.XtraEditors.SimpleButton
        Me.Label1 = New DevExpress.XtraEditors.LabelControl
        Me.lblCopyright = New DevExpress.XtraEditors.LabelControl
        Me.lblCopy = New DevExpress.XtraEditors.LabelControl
        Me.Panel2 = New DevExpress.XtraEditors.PanelControl
        Me.imgLogoTurbo = New System.Windows.Forms.PictureBox
        Me.pbLogo = New System.Windows.Forms.PictureBox
        Me.pbGroupe = New System.Windows.Forms.PictureBox
        Me.lbURLGroupe = New System.Windows.Forms.LinkLabel
        CType(Me.GroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblSuiteEnt
        '
        Me.lblSuiteEnt.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSuiteEnt.Appearance.Options.UseFont = True
        Me.lblSuiteEnt.Location = New System.Drawing.Point(152, 80)
        Me.lblSuiteEnt.Name = "lblSuiteEnt"
        Me.lblSuiteEnt.Size = New System.Drawing.Size(75, 16)
        Me.lblSuiteEnt.TabIndex = 0
        Me.lblSuiteEnt.Text = "Sauvegarde"
        '
        'lblVersion
        '
        Me.lblVersion.Location = New System.Drawing.Point(208, 146)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(0, 13)
        Me.lblVersion.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.GroupBox1.Appearance.Options.UseBorderColor = True
        Me.GroupBox1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GroupBox1.Controls.Add(Me.lblUtilisateur)
        Me.GroupBox1.Controls.Add(Me.Lblnum_serie)
        Me.GroupBox1.Controls.Add(Me.lblUtil2)
        Me.GroupBox1.Controls.Add(Me.lblUtil)
        Me.GroupBox1.Location = New System.Drawing.Point(152, 181)
        Me.GroupBox1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.GroupBox1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(328, 103)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.Text = "Licence d'utilisation accordée à"
        '
        'lblUtilisateur
        '
        Me.lblUtilisateur.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUtilisateur.Appearance.Options.UseFont = True
        Me.lblUtilisateur.Location = New System.Drawing.Point(8, 68)
        Me.lblUtilisateur.Name = "lblUtilisateur"
        Me.lblUtilisateur.Size = New System.Drawing.Size(100, 13)
        Me.lblUtilisateur.TabIndex = 10
        Me.lblUtilisateur.Text = "Numéro de série :"
        '
        'Lblnum_serie
        '
        Me.Lblnum_serie.Location = New System.Drawing.Point(120, 68)
        Me.Lblnum_serie.Name = "Lblnum_serie"
        Me.Lblnum_serie.Size = New System.Drawing.Size(0, 13)
        Me.Lblnum_serie.TabIndex = 9
        '
        'lblUtil2
        '
        Me.lblUtil2.Location = New System.Drawing.Point(120, 33)
        Me.lblUtil2.Name = "lblUtil2"
        Me.lblUtil2.Size = New System.Drawing.Size(0, 13)
        Me.lblUtil2.TabIndex = 4
        '
        'lblUtil
        '
        Me.lblUtil.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUtil.Appearance.Options.UseFont = True
        Me.lblUtil.Location = New System.Drawing.Point(8, 33)
        Me.lblUtil.Name = "lblUtil"
        Me.lblUtil.Size = New System.Drawing.Size(65, 13)
        Me.lblUtil.TabIndex = 6
        Me.lblUtil.Text = "Utilisateur :"
        '
        'Panel1
        '
        Me.Panel1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.Appearance.Options.UseBackColor = True
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.lblBordureBase)
        Me.Panel1.Controls.Add(Me.BtnAnnuler)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 398)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(502, 34)
        Me.Panel1.TabIndex = 45
        '
        'lblBordureBase
        '
        Me.lblBordureBase.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblBordureBase.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblBordureBase.LineVisible = True
        Me.lblBordureBase.Location = New System.Drawing.Point(0, 0)
        Me.lblBordureBase.Margin = New System.Windows.Forms.Padding(0)
        Me.lblBordureBase.Name = "lblBordureBase"
        Me.lblBordureBase.Size = New System.Drawing.Size(502, 3)
        Me.lblBordureBase.TabIndex = 94
        '
        'BtnAnnuler
        '
        Me.BtnAnnuler.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnAnnuler.Location = New System.Drawing.Point(221, 6)
        Me.BtnAnnuler.Name = "BtnAnnuler"
        Me.BtnAnnuler.Size = New System.Drawing.Size(64, 26)
        Me.BtnAnnuler.TabIndex = 6
        Me.BtnAnnuler.Text = "OK"
        '
        'Label1
        '
        Me.Label1.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Appearance.Options.UseFont = True
        Me.Label1.Location = New System.Drawing.Point(152, 146)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 13)
        Me.Label1.TabIndex = 46
        Me.Label1.Text = "Version :"
        '
        'lblCopyright
        '
        Me.lblCopyright.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCopyright.Appearance.Options.UseFont = True
        Me.lblCopyright.Appearance.Options.UseTextOptions = True
        Me.lblCopyright.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.lblCopyright.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblCopyright.Location = New System.Drawing.Point(150, 287)
        Me.lblCopyright.Name = "lblCopyright"
        Me.lblCopyright.Size = New System.Drawing.Size(340, 87)
        Me.lblCopyright.TabIndex = 47
        Me.lblCopyright.Text = resources.GetString("lblCopyright.Text")
        '
        'lblCopy
        '
        Me.lblCopy.Location = New System.Drawing.Point(152, 103)
        Me.lblCopy.Name = "lblCopy"
        Me.lblCopy.Size = New System.Drawing.Size(271, 13)
        Me.lblCopy.TabIndex = 48
        Me.lblCopy.Text = "Copyright © 1995-2009 Editeur Exemple SA. Tous droits réservés."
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
        Me.Panel2.Size = New System.Drawing.Size(128, 398)
        Me.Panel2.TabIndex = 108
        '
        'imgLogoTurbo
        '
        Me.imgLogoTurbo.BackColor = System.Drawing.Color.Transparent
        Me.imgLogoTurbo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.imgLogoTurbo.Image = CType(resources.GetObject("imgLogoTurbo.Image"), System.Drawing.Image)
        Me.imgLogoTurbo.Location = New System.Drawing.Point(0, 363)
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
        'pbGroupe
        '
        Me.pbGroupe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbGroupe.Image = CType(resources.GetObject("pbGroupe.Image"), System.Drawing.Image)
        Me.pbGroupe.Location = New System.Drawing.Point(256, 0)
        Me.pbGroupe.Name = "pbGroupe"
        Me.pbGroupe.Size = New System.Drawing.Size(248, 52)
        Me.pbGroupe.TabIndex = 109
        Me.pbGroupe.TabStop = False
        '
        'lbURLGroupe
        '
        Me.lbURLGroupe.Location = New System.Drawing.Point(152, 375)
        Me.lbURLGroupe.Name = "lbURLGroupe"
        Me.lbURLGroupe.Size = New System.Drawing.Size(328, 17)
        Me.lbURLGroupe.TabIndex = 110
        Me.lbURLGroupe.TabStop = True
        Me.lbURLGroupe.Text = "http://www.groupe.example"
        Me.lbURLGroupe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FormAPropos
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(502, 432)
        Me.Controls.Add(Me.lbURLGroupe)
        Me.Controls.Add(Me.pbGroupe)
        Me.Controls.Add(Me.lblCopyright)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.lblCopy)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.lblSuiteEnt)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormAPropos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "A propos de ..."
        CType(Me.GroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblSuiteEnt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblVersion As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupBox1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnAnnuler As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblUtil As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblUtil2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCopyright As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCopy As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblUtilisateur As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Lblnum_serie As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pbLogo As System.Windows.Forms.PictureBox
    Friend WithEvents pbGroupe As System.Windows.Forms.PictureBox
    Friend WithEvents lbURLGroupe As System.Windows.Forms.LinkLabel
    Friend WithEvents lblBordureBase As DevExpress.XtraEditors.LabelControl
    Friend WithEvents imgLogoTurbo As System.Windows.Forms.PictureBox
End Class
