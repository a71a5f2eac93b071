Partial Class FrmParamInternet
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents BtnValider As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnAnnuler As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TxtLogin As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtPassword As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupBox1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TxtAdresseProxy As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtDomaineProxy As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtAdresseProxyDynamique As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ChkUserPassword As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents RadioProxyConfigurationManuel As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents RadioConnexionDirecte As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents RadioProxyDetectionAuto As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents RadioProxyConfigurationProxyAutomatique As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TxtPortProxy As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BgwDetection As System.ComponentModel.BackgroundWorker
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnTestConnexion As DevExpress.XtraEditors.SimpleButton
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TxtLogin = New DevExpress.XtraEditors.TextEdit
        Me.TxtPassword = New DevExpress.XtraEditors.TextEdit
        Me.BtnValider = New DevExpress.XtraEditors.SimpleButton
        Me.BtnAnnuler = New DevExpress.XtraEditors.SimpleButton
        Me.GroupBox1 = New DevExpress.XtraEditors.GroupControl
        Me.RadioProxyConfigurationProxyAutomatique = New DevExpress.XtraEditors.CheckEdit
        Me.RadioProxyDetectionAuto = New DevExpress.XtraEditors.CheckEdit
        Me.TxtAdresseProxyDynamique = New DevExpress.XtraEditors.TextEdit
        Me.Label2 = New System.Windows.Forms.Label
        Me.TxtPortProxy = New DevExpress.XtraEditors.TextEdit
        Me.TxtAdresseProxy = New DevExpress.XtraEditors.TextEdit
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.RadioProxyConfigurationManuel = New DevExpress.XtraEditors.CheckEdit
        Me.RadioConnexionDirecte = New DevExpress.XtraEditors.CheckEdit
        Me.ChkUserPassword = New DevExpress.XtraEditors.CheckEdit
        Me.TxtDomaineProxy = New DevExpress.XtraEditors.TextEdit
        Me.Label6 = New System.Windows.Forms.Label
        Me.BtnTestConnexion = New DevExpress.XtraEditors.SimpleButton
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BgwDetection = New System.ComponentModel.BackgroundWorker
        CType(Me.TxtLogin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPassword.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.RadioProxyConfigurationProxyAutomatique.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadioProxyDetectionAuto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtAdresseProxyDynamique.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPortProxy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtAdresseProxy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadioProxyConfigurationManuel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadioConnexionDirecte.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkUserPassword.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDomaineProxy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(48, 284)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 26)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Utilisateur : "
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(32, 310)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 17)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Mot de Passe : "
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtLogin
        '
        Me.TxtLogin.Enabled = False
        Me.TxtLogin.Location = New System.Drawing.Point(120, 284)
        Me.TxtLogin.Name = "TxtLogin"
        Me.TxtLogin.Size = New System.Drawing.Size(192, 20)
        Me.TxtLogin.TabIndex = 4
        '
        'TxtPassword
        '
        Me.TxtPassword.Enabled = False
        Me.TxtPassword.Location = New System.Drawing.Point(120, 310)
        Me.TxtPassword.Name = "TxtPassword"
        Me.TxtPassword.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtPassword.Size = New System.Drawing.Size(192, 20)
        Me.TxtPassword.TabIndex = 5
        '
        'BtnValider
        '
        Me.BtnValider.Location = New System.Drawing.Point(200, 9)
        Me.BtnValider.Name = "BtnValider"
        Me.BtnValider.Size = New System.Drawing.Size(64, 25)
        Me.BtnValider.TabIndex = 6
        Me.BtnValider.Text = "OK"
        '
        'BtnAnnuler
        '
        Me.BtnAnnuler.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnAnnuler.Location = New System.Drawing.Point(272, 9)
        Me.BtnAnnuler.Name = "BtnAnnuler"
        Me.BtnAnnuler.Size = New System.Drawing.Size(64, 25)
        Me.BtnAnnuler.TabIndex = 7
        Me.BtnAnnuler.Text = "Annuler"
        '
        'GroupBox1
        '
        Me.GroupBox1.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.GroupBox1.Appearance.Options.UseBorderColor = True
        Me.GroupBox1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GroupBox1.Controls.Add(Me.RadioProxyConfigurationProxyAutomatique)
        Me.GroupBox1.Controls.Add(Me.RadioProxyDetectionAuto)
        Me.GroupBox1.Controls.Add(Me.TxtAdresseProxyDynamique)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.TxtPortProxy)
        Me.GroupBox1.Controls.Add(Me.TxtAdresseProxy)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.RadioProxyConfigurationManuel)
        Me.GroupBox1.Controls.Add(Me.RadioConnexionDirecte)
        Me.GroupBox1.Controls.Add(Me.TxtPassword)
        Me.GroupBox1.Controls.Add(Me.ChkUserPassword)
        Me.GroupBox1.Controls.Add(Me.TxtDomaineProxy)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.TxtLogin)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Location = New System.Drawing.Point(9, 9)
        Me.GroupBox1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.GroupBox1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(328, 370)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.Text = "Configuration du proxy pour accéder à Internet"
        '
        'RadioProxyConfigurationProxyAutomatique
        '
        Me.RadioProxyConfigurationProxyAutomatique.Location = New System.Drawing.Point(16, 181)
        Me.RadioProxyConfigurationProxyAutomatique.Name = "RadioProxyConfigurationProxyAutomatique"
        Me.RadioProxyConfigurationProxyAutomatique.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioProxyConfigurationProxyAutomatique.Properties.Appearance.Options.UseFont = True
        Me.RadioProxyConfigurationProxyAutomatique.Properties.Caption = "Adresse de configuration proxy automatique :"
        Me.RadioProxyConfigurationProxyAutomatique.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.RadioProxyConfigurationProxyAutomatique.Properties.RadioGroupIndex = 1
        Me.RadioProxyConfigurationProxyAutomatique.Size = New System.Drawing.Size(256, 18)
        Me.RadioProxyConfigurationProxyAutomatique.TabIndex = 16
        Me.RadioProxyConfigurationProxyAutomatique.TabStop = False
        '
        'RadioProxyDetectionAuto
        '
        Me.RadioProxyDetectionAuto.Location = New System.Drawing.Point(16, 60)
        Me.RadioProxyDetectionAuto.Name = "RadioProxyDetectionAuto"
        Me.RadioProxyDetectionAuto.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioProxyDetectionAuto.Properties.Appearance.Options.UseFont = True
        Me.RadioProxyDetectionAuto.Properties.Caption = "Détection automatique du proxy"
        Me.RadioProxyDetectionAuto.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.RadioProxyDetectionAuto.Properties.RadioGroupIndex = 1
        Me.RadioProxyDetectionAuto.Size = New System.Drawing.Size(184, 18)
        Me.RadioProxyDetectionAuto.TabIndex = 15
        Me.RadioProxyDetectionAuto.TabStop = False
        '
        'TxtAdresseProxyDynamique
        '
        Me.TxtAdresseProxyDynamique.Enabled = False
        Me.TxtAdresseProxyDynamique.Location = New System.Drawing.Point(112, 207)
        Me.TxtAdresseProxyDynamique.Name = "TxtAdresseProxyDynamique"
        Me.TxtAdresseProxyDynamique.Properties.MaxLength = 250
        Me.TxtAdresseProxyDynamique.Size = New System.Drawing.Size(192, 20)
        Me.TxtAdresseProxyDynamique.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.TxtAdresseProxyDynamique, "Adresse (URL) qui sera utilisé pour configurer votre accès Internet. Ex : http://1" & _
                "27.0.0.1/proxy.pac ")
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(40, 207)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 26)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Adresse :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtPortProxy
        '
        Me.TxtPortProxy.Enabled = False
        Me.TxtPortProxy.Location = New System.Drawing.Point(112, 138)
        Me.TxtPortProxy.Name = "TxtPortProxy"
        Me.TxtPortProxy.Properties.MaxLength = 10
        Me.TxtPortProxy.Size = New System.Drawing.Size(40, 20)
        Me.TxtPortProxy.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.TxtPortProxy, "Port Http utilisé pour les requêtes. Ex : 8080")
        '
        'TxtAdresseProxy
        '
        Me.TxtAdresseProxy.Enabled = False
        Me.TxtAdresseProxy.Location = New System.Drawing.Point(112, 112)
        Me.TxtAdresseProxy.Name = "TxtAdresseProxy"
        Me.TxtAdresseProxy.Properties.MaxLength = 250
        Me.TxtAdresseProxy.Size = New System.Drawing.Size(192, 20)
        Me.TxtAdresseProxy.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.TxtAdresseProxy, "Adresse du serveur Proxy. Ex : 127.0.0.1 ")
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(32, 138)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 26)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Port :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(40, 112)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 26)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Adresse :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'RadioProxyConfigurationManuel
        '
        Me.RadioProxyConfigurationManuel.Location = New System.Drawing.Point(16, 86)
        Me.RadioProxyConfigurationManuel.Name = "RadioProxyConfigurationManuel"
        Me.RadioProxyConfigurationManuel.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioProxyConfigurationManuel.Properties.Appearance.Options.UseFont = True
        Me.RadioProxyConfigurationManuel.Properties.Caption = "Configuration manuelle du proxy :"
        Me.RadioProxyConfigurationManuel.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.RadioProxyConfigurationManuel.Properties.RadioGroupIndex = 1
        Me.RadioProxyConfigurationManuel.Size = New System.Drawing.Size(192, 18)
        Me.RadioProxyConfigurationManuel.TabIndex = 1
        Me.RadioProxyConfigurationManuel.TabStop = False
        '
        'RadioConnexionDirecte
        '
        Me.RadioConnexionDirecte.EditValue = True
        Me.RadioConnexionDirecte.Location = New System.Drawing.Point(16, 34)
        Me.RadioConnexionDirecte.Name = "RadioConnexionDirecte"
        Me.RadioConnexionDirecte.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioConnexionDirecte.Properties.Appearance.Options.UseFont = True
        Me.RadioConnexionDirecte.Properties.Caption = "Connexion directe à Internet"
        Me.RadioConnexionDirecte.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.RadioConnexionDirecte.Properties.RadioGroupIndex = 1
        Me.RadioConnexionDirecte.Size = New System.Drawing.Size(184, 18)
        Me.RadioConnexionDirecte.TabIndex = 0
        '
        'ChkUserPassword
        '
        Me.ChkUserPassword.Location = New System.Drawing.Point(16, 250)
        Me.ChkUserPassword.Name = "ChkUserPassword"
        Me.ChkUserPassword.Properties.Caption = "Spécifier le nom d'utilisateur et le mot de passe"
        Me.ChkUserPassword.Size = New System.Drawing.Size(304, 18)
        Me.ChkUserPassword.TabIndex = 14
        '
        'TxtDomaineProxy
        '
        Me.TxtDomaineProxy.Enabled = False
        Me.TxtDomaineProxy.Location = New System.Drawing.Point(120, 336)
        Me.TxtDomaineProxy.Name = "TxtDomaineProxy"
        Me.TxtDomaineProxy.Size = New System.Drawing.Size(192, 20)
        Me.TxtDomaineProxy.TabIndex = 11
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(32, 327)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 26)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Domaine :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BtnTestConnexion
        '
        Me.BtnTestConnexion.Location = New System.Drawing.Point(25, 9)
        Me.BtnTestConnexion.Name = "BtnTestConnexion"
        Me.BtnTestConnexion.Size = New System.Drawing.Size(120, 25)
        Me.BtnTestConnexion.TabIndex = 17
        Me.BtnTestConnexion.Text = "Tester la connexion"
        '
        'Panel1
        '
        Me.Panel1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.Appearance.Options.UseBackColor = True
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.LabelControl4)
        Me.Panel1.Controls.Add(Me.BtnTestConnexion)
        Me.Panel1.Controls.Add(Me.BtnAnnuler)
        Me.Panel1.Controls.Add(Me.BtnValider)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 394)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(346, 43)
        Me.Panel1.TabIndex = 11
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
        Me.LabelControl4.Size = New System.Drawing.Size(346, 3)
        Me.LabelControl4.TabIndex = 1000
        '
        'BgwDetection
        '
        Me.BgwDetection.WorkerReportsProgress = True
        Me.BgwDetection.WorkerSupportsCancellation = True
        '
        'FrmParamInternet
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.CancelButton = Me.BtnAnnuler
        Me.ClientSize = New System.Drawing.Size(346, 437)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.LookAndFeel.SkinName = "Office 2007 Blue"
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmParamInternet"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Paramétrage Internet"
        CType(Me.TxtLogin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPassword.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.RadioProxyConfigurationProxyAutomatique.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadioProxyDetectionAuto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtAdresseProxyDynamique.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPortProxy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtAdresseProxy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadioProxyConfigurationManuel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadioConnexionDirecte.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkUserPassword.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDomaineProxy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
