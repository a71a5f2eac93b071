Partial Class FormParametrage
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton
    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Panel2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents imgLogoTurbo As System.Windows.Forms.PictureBox
    Friend WithEvents chkExporterRibSeparesParDesEspaces As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkExporterSocNomDosIntitule As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkSCTExporterRefRemise As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Logo As System.Windows.Forms.PictureBox
    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormParametrage))
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton()
        Me.Panel2 = New DevExpress.XtraEditors.PanelControl()
        Me.imgLogoTurbo = New System.Windows.Forms.PictureBox()
        Me.Logo = New System.Windows.Forms.PictureBox()
        Me.chkExporterRibSeparesParDesEspaces = New DevExpress.XtraEditors.CheckEdit()
        Me.chkExporterSocNomDosIntitule = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSCTExporterRefRemise = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkExporterRibSeparesParDesEspaces.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkExporterSocNomDosIntitule.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSCTExporterRefRemise.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Appearance.Options.UseBackColor = True
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.btnQuitter)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 277)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(533, 37)
        Me.Panel1.TabIndex = 49
        '
        'btnQuitter
        '
        Me.btnQuitter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnQuitter.Location = New System.Drawing.Point(455, 9)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(75, 25)
        Me.btnQuitter.TabIndex = 7
        Me.btnQuitter.Text = "Quitter"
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
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(128, 277)
        Me.Panel2.TabIndex = 70
        '
        'imgLogoTurbo
        '
        Me.imgLogoTurbo.BackColor = System.Drawing.Color.Transparent
        Me.imgLogoTurbo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.imgLogoTurbo.Image = CType(resources.GetObject("imgLogoTurbo.Image"), System.Drawing.Image)
        Me.imgLogoTurbo.Location = New System.Drawing.Point(0, 242)
        Me.imgLogoTurbo.Name = "imgLogoTurbo"
        Me.imgLogoTurbo.Size = New System.Drawing.Size(128, 35)
        Me.imgLogoTurbo.TabIndex = 7
        Me.imgLogoTurbo.TabStop = False
        '
        'Logo
        '
        Me.Logo.BackColor = System.Drawing.Color.Transparent
        Me.Logo.Location = New System.Drawing.Point(10, 17)
        Me.Logo.Name = "Logo"
        Me.Logo.Size = New System.Drawing.Size(104, 112)
        Me.Logo.TabIndex = 4
        Me.Logo.TabStop = False
        '
        'chkExporterRibSeparesParDesEspaces
        '
        Me.chkExporterRibSeparesParDesEspaces.EditValue = True
        Me.chkExporterRibSeparesParDesEspaces.Location = New System.Drawing.Point(134, 15)
        Me.chkExporterRibSeparesParDesEspaces.Name = "chkExporterRibSeparesParDesEspaces"
        Me.chkExporterRibSeparesParDesEspaces.Properties.Caption = "Exporter les RIB séparés par des espaces"
        Me.chkExporterRibSeparesParDesEspaces.Size = New System.Drawing.Size(250, 18)
        Me.chkExporterRibSeparesParDesEspaces.TabIndex = 71
        '
        'chkExporterSocNomDosIntitule
        '
        Me.chkExporterSocNomDosIntitule.EditValue = True
        Me.chkExporterSocNomDosIntitule.Location = New System.Drawing.Point(134, 40)
        Me.chkExporterSocNomDosIntitule.Name = "chkExporterSocNomDosIntitule"
        Me.chkExporterSocNomDosIntitule.Properties.Caption = "Exporter le nom de la société et du compte lors de l'export des écritures"
        Me.chkExporterSocNomDosIntitule.Size = New System.Drawing.Size(387, 18)
        Me.chkExporterSocNomDosIntitule.TabIndex = 72
        '
        'chkSCTExporterRefRemise
        '
        Me.chkSCTExporterRefRemise.EditValue = True
        Me.chkSCTExporterRefRemise.Location = New System.Drawing.Point(134, 65)
        Me.chkSCTExporterRefRemise.Name = "chkSCTExporterRefRemise"
        Me.chkSCTExporterRefRemise.Properties.Appearance.Options.UseTextOptions = True
        Me.chkSCTExporterRefRemise.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkSCTExporterRefRemise.Properties.Caption = "Virements SEPA : Exporter la référence de la remise (le fichier ne pourra pas être " & _
            "réimporté tel quel)"
        Me.chkSCTExporterRefRemise.Size = New System.Drawing.Size(387, 31)
        Me.chkSCTExporterRefRemise.TabIndex = 73
        '
        'FormParametrage
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(533, 314)
        Me.Controls.Add(Me.chkSCTExporterRefRemise)
        Me.Controls.Add(Me.chkExporterSocNomDosIntitule)
        Me.Controls.Add(Me.chkExporterRibSeparesParDesEspaces)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormParametrage"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Paramétrage"
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkExporterRibSeparesParDesEspaces.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkExporterSocNomDosIntitule.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSCTExporterRefRemise.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
