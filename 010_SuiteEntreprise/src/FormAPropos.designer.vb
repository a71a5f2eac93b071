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

    Friend WithEvents lbSuiteEnt As DevExpress.XtraEditors.LabelControl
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
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents imgLogoTurbo As System.Windows.Forms.PictureBox
    Friend WithEvents Logo As System.Windows.Forms.PictureBox
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LogoEvreRa As System.Windows.Forms.PictureBox

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormAPropos))
        Me.lbSuiteEnt = New DevExpress.XtraEditors.LabelControl
        Me.lblVersion = New DevExpress.XtraEditors.LabelControl
        Me.GroupBox1 = New DevExpress.XtraEditors.GroupControl
        Me.lblUtilisateur = New DevExpress.XtraEditors.LabelControl
        Me.Lblnum_serie = New DevExpress.XtraEditors.LabelControl
        Me.lblUtil2 = New DevExpress.XtraEditors.LabelControl
        Me.lblUtil = New DevExpress.XtraEditors.LabelControl
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.BtnAnnuler = New DevExpress.XtraEditors.SimpleButton
        Me.Label1 = New DevExpress.XtraEditors.LabelControl
        Me.lblCopyright = New DevExpress.XtraEditors.LabelControl
        Me.lblCopy = New DevExpress.XtraEditors.LabelControl
        Me.LogoEvreRa = New System.Windows.Forms.PictureBox
        Me.Panel2 = New DevExpress.XtraEditors.PanelControl
        Me.imgLogoTurbo = New System.Windows.Forms.PictureBox
        Me.Logo = New System.Windows.Forms.PictureBox
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        CType(Me.GroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.LogoEvreRa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbSuiteEnt
        '
        Me.lbSuiteEnt.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lbSuiteEnt.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSuiteEnt.Appearance.Options.UseBackColor = True
        Me.lbSuiteEnt.Appearance.Options.UseFont = True
        Me.lbSuiteEnt.Location = New System.Drawing.Point(191, 73)
        Me.lbSuiteEnt.Name = "lbSuiteEnt"
        Me.lbSuiteEnt.Size = New System.Drawing.Size(130, 16)
        Me.lbSuiteEnt.TabIndex = 999
        Me.lbSuiteEnt.Text = "Suite Entreprise v2"
        '
        'lblVersion
        '
        Me.lblVersion.Appearance.Options.UseTextOptions = True
        Me.lblVersion.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblVersion.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.lblVersion.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblVersion.Location = New System.Drawing.Point(247, 128)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(326, 20)
        Me.lblVersion.TabIndex = 999
        Me.lblVersion.Tag = "PASTRADUIRE"
        '
        'GroupBox1
        '
        Me.GroupBox1.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.GroupBox1.Appearance.Options.UseBackColor = True
        Me.GroupBox1.Appearance.Options.UseBorderColor = True
        Me.GroupBox1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GroupBox1.Controls.Add(Me.lblUtilisateur)
        Me.GroupBox1.Controls.Add(Me.Lblnum_serie)
        Me.GroupBox1.Controls.Add(Me.lblUtil2)
        Me.GroupBox1.Controls.Add(Me.lblUtil)
        Me.GroupBox1.Location = New System.Drawing.Point(191, 154)
        Me.GroupBox1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.GroupBox1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(401, 98)
        Me.GroupBox1.TabIndex = 999
        Me.GroupBox1.Text = "Licence d'utilisation accordée à"
        '
        'lblUtilisateur
        '
        Me.lblUtilisateur.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblUtilisateur.Appearance.Options.UseFont = True
        Me.lblUtilisateur.Appearance.Options.UseTextOptions = True
        Me.lblUtilisateur.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblUtilisateur.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.lblUtilisateur.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblUtilisateur.Location = New System.Drawing.Point(5, 66)
        Me.lblUtilisateur.Name = "lblUtilisateur"
        Me.lblUtilisateur.Size = New System.Drawing.Size(100, 13)
        Me.lblUtilisateur.TabIndex = 999
        Me.lblUtilisateur.Text = "Numéro de série :"
        '
        'Lblnum_serie
        '
        Me.Lblnum_serie.Appearance.Options.UseTextOptions = True
        Me.Lblnum_serie.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.Lblnum_serie.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.Lblnum_serie.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Lblnum_serie.Location = New System.Drawing.Point(117, 66)
        Me.Lblnum_serie.Name = "Lblnum_serie"
        Me.Lblnum_serie.Size = New System.Drawing.Size(262, 29)
        Me.Lblnum_serie.TabIndex = 999
        Me.Lblnum_serie.Tag = "PASTRADUIRE"
        '
        'lblUtil2
        '
        Me.lblUtil2.Appearance.Options.UseTextOptions = True
        Me.lblUtil2.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblUtil2.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.lblUtil2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblUtil2.Location = New System.Drawing.Point(117, 31)
        Me.lblUtil2.Name = "lblUtil2"
        Me.lblUtil2.Size = New System.Drawing.Size(262, 29)
        Me.lblUtil2.TabIndex = 999
        Me.lblUtil2.Tag = "PASTRADUIRE"
        '
        'lblUtil
        '
        Me.lblUtil.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblUtil.Appearance.Options.UseFont = True
        Me.lblUtil.Appearance.Options.UseTextOptions = True
        Me.lblUtil.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblUtil.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.lblUtil.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblUtil.Location = New System.Drawing.Point(5, 31)
        Me.lblUtil.Name = "lblUtil"
        Me.lblUtil.Size = New System.Drawing.Size(65, 13)
        Me.lblUtil.TabIndex = 999
        Me.lblUtil.Text = "Utilisateur :"
        '
        'Panel1
        '
        Me.Panel1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.Appearance.Options.UseBackColor = True
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.LabelControl4)
        Me.Panel1.Controls.Add(Me.BtnAnnuler)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 374)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(660, 40)
        Me.Panel1.TabIndex = 0
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl4.LineVisible = True
        Me.LabelControl4.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(660, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'BtnAnnuler
        '
        Me.BtnAnnuler.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnAnnuler.Location = New System.Drawing.Point(584, 6)
        Me.BtnAnnuler.Name = "BtnAnnuler"
        Me.BtnAnnuler.Size = New System.Drawing.Size(64, 26)
        Me.BtnAnnuler.TabIndex = 0
        Me.BtnAnnuler.Text = "OK"
        '
        'Label1
        '
        Me.Label1.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label1.Appearance.Options.UseFont = True
        Me.Label1.Appearance.Options.UseTextOptions = True
        Me.Label1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.Label1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.Label1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label1.Location = New System.Drawing.Point(191, 128)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 13)
        Me.Label1.TabIndex = 999
        Me.Label1.Text = "Version :"
        '
        'lblCopyright
        '
        Me.lblCopyright.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCopyright.Appearance.Options.UseFont = True
        Me.lblCopyright.Appearance.Options.UseTextOptions = True
        Me.lblCopyright.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        Me.lblCopyright.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblCopyright.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.lblCopyright.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblCopyright.Location = New System.Drawing.Point(191, 253)
        Me.lblCopyright.Name = "lblCopyright"
        Me.lblCopyright.Size = New System.Drawing.Size(401, 60)
        Me.lblCopyright.TabIndex = 999
        Me.lblCopyright.Text = resources.GetString("lblCopyright.Text")
        '
        'lblCopy
        '
        Me.lblCopy.Appearance.Options.UseTextOptions = True
        Me.lblCopy.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblCopy.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.lblCopy.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblCopy.Location = New System.Drawing.Point(191, 109)
        Me.lblCopy.Name = "lblCopy"
        Me.lblCopy.Size = New System.Drawing.Size(271, 13)
        Me.lblCopy.TabIndex = 999
        Me.lblCopy.Text = "Copyright © 1995-2010 Éditeur Exemple. Tous droits réservés."
        '
        'LogoEvreRa
        '
        Me.LogoEvreRa.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LogoEvreRa.Location = New System.Drawing.Point(412, 0)
        Me.LogoEvreRa.Name = "LogoEvreRa"
        Me.LogoEvreRa.Size = New System.Drawing.Size(248, 52)
        Me.LogoEvreRa.TabIndex = 999
        Me.LogoEvreRa.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel2.Appearance.BackColor2 = System.Drawing.Color.White
        Me.Panel2.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Panel2.Appearance.Options.UseBackColor = True
        Me.Panel2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel2.Controls.Add(Me.imgLogoTurbo)
        Me.Panel2.Controls.Add(Me.Logo)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.Panel2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(132, 374)
        Me.Panel2.TabIndex = 999
        '
        'imgLogoTurbo
        '
        Me.imgLogoTurbo.BackColor = System.Drawing.Color.Transparent
        Me.imgLogoTurbo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.imgLogoTurbo.Image = CType(resources.GetObject("imgLogoTurbo.Image"), System.Drawing.Image)
        Me.imgLogoTurbo.Location = New System.Drawing.Point(0, 324)
        Me.imgLogoTurbo.Name = "imgLogoTurbo"
        Me.imgLogoTurbo.Size = New System.Drawing.Size(132, 50)
        Me.imgLogoTurbo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLogoTurbo.TabIndex = 999
        Me.imgLogoTurbo.TabStop = False
        '
        'Logo
        '
        Me.Logo.BackColor = System.Drawing.Color.Transparent
        Me.Logo.Location = New System.Drawing.Point(10, 17)
        Me.Logo.Name = "Logo"
        Me.Logo.Size = New System.Drawing.Size(104, 112)
        Me.Logo.TabIndex = 999
        Me.Logo.TabStop = False
        '
        'LinkLabel1
        '
        Me.LinkLabel1.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel1.Location = New System.Drawing.Point(191, 316)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(401, 13)
        Me.LinkLabel1.TabIndex = 999
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "http://www.client.example"
        Me.LinkLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FormAPropos
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(660, 414)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.LogoEvreRa)
        Me.Controls.Add(Me.lblCopy)
        Me.Controls.Add(Me.lblCopyright)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.lbSuiteEnt)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormAPropos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "À propos de ..."
        CType(Me.GroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.LogoEvreRa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
