Partial Class FormParametrageGestionDesProfils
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

    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnAnnuler As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnEnregistrer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblEnTete As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chxActiverAccesParametrage As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Panel2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents imgLogoTurbo As System.Windows.Forms.PictureBox
    Friend WithEvents radNePasActiverGestion As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents radActiverGestion As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Logo As System.Windows.Forms.PictureBox
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chxActiverAccesTransmission As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditXmlSync As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LogoEvreRa As System.Windows.Forms.PictureBox

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormParametrageGestionDesProfils))
        Me.lblEnTete = New DevExpress.XtraEditors.LabelControl
        Me.LogoEvreRa = New System.Windows.Forms.PictureBox
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.btnEnregistrer = New DevExpress.XtraEditors.SimpleButton
        Me.btnAnnuler = New DevExpress.XtraEditors.SimpleButton
        Me.chxActiverAccesParametrage = New DevExpress.XtraEditors.CheckEdit
        Me.Panel2 = New DevExpress.XtraEditors.PanelControl
        Me.imgLogoTurbo = New System.Windows.Forms.PictureBox
        Me.Logo = New System.Windows.Forms.PictureBox
        Me.radNePasActiverGestion = New DevExpress.XtraEditors.CheckEdit
        Me.radActiverGestion = New DevExpress.XtraEditors.CheckEdit
        Me.chxActiverAccesTransmission = New DevExpress.XtraEditors.CheckEdit
        Me.CheckEditXmlSync = New DevExpress.XtraEditors.CheckEdit
        CType(Me.LogoEvreRa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.chxActiverAccesParametrage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radNePasActiverGestion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radActiverGestion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chxActiverAccesTransmission.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditXmlSync.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblEnTete
        '
        Me.lblEnTete.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnTete.Appearance.Options.UseFont = True
        Me.lblEnTete.Location = New System.Drawing.Point(182, 70)
        Me.lblEnTete.Name = "lblEnTete"
        Me.lblEnTete.Size = New System.Drawing.Size(261, 16)
        Me.lblEnTete.TabIndex = 999
        Me.lblEnTete.Text = "Paramétrage de la gestion des profils"
        '
        'LogoEvreRa
        '
        Me.LogoEvreRa.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LogoEvreRa.Location = New System.Drawing.Point(355, 0)
        Me.LogoEvreRa.Name = "LogoEvreRa"
        Me.LogoEvreRa.Size = New System.Drawing.Size(248, 52)
        Me.LogoEvreRa.TabIndex = 999
        Me.LogoEvreRa.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.LabelControl4)
        Me.Panel1.Controls.Add(Me.btnEnregistrer)
        Me.Panel1.Controls.Add(Me.btnAnnuler)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 271)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(603, 40)
        Me.Panel1.TabIndex = 0
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.LineVisible = True
        Me.LabelControl4.Location = New System.Drawing.Point(-149, 0)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(852, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'btnEnregistrer
        '
        Me.btnEnregistrer.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEnregistrer.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnEnregistrer.Location = New System.Drawing.Point(449, 9)
        Me.btnEnregistrer.Name = "btnEnregistrer"
        Me.btnEnregistrer.Size = New System.Drawing.Size(72, 25)
        Me.btnEnregistrer.TabIndex = 0
        Me.btnEnregistrer.Text = "Enregistrer"
        '
        'btnAnnuler
        '
        Me.btnAnnuler.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnnuler.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnuler.Location = New System.Drawing.Point(527, 9)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(64, 25)
        Me.btnAnnuler.TabIndex = 999
        Me.btnAnnuler.Text = "Annuler"
        '
        'chxActiverAccesParametrage
        '
        Me.chxActiverAccesParametrage.Location = New System.Drawing.Point(192, 159)
        Me.chxActiverAccesParametrage.Name = "chxActiverAccesParametrage"
        Me.chxActiverAccesParametrage.Properties.Appearance.Options.UseTextOptions = True
        Me.chxActiverAccesParametrage.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chxActiverAccesParametrage.Properties.Caption = "Restreindre les fonctionnalités de paramétrage aux profils possédant les droits ad" & _
            "ministrateur"
        Me.chxActiverAccesParametrage.Size = New System.Drawing.Size(360, 31)
        Me.chxActiverAccesParametrage.TabIndex = 2
        '
        'Panel2
        '
        Me.Panel2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel2.Appearance.BackColor2 = System.Drawing.Color.White
        Me.Panel2.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Panel2.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.Panel2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel2.Controls.Add(Me.imgLogoTurbo)
        Me.Panel2.Controls.Add(Me.Logo)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.Panel2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(132, 271)
        Me.Panel2.TabIndex = 999
        '
        'imgLogoTurbo
        '
        Me.imgLogoTurbo.BackColor = System.Drawing.Color.Transparent
        Me.imgLogoTurbo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.imgLogoTurbo.Image = CType(resources.GetObject("imgLogoTurbo.Image"), System.Drawing.Image)
        Me.imgLogoTurbo.Location = New System.Drawing.Point(0, 236)
        Me.imgLogoTurbo.Name = "imgLogoTurbo"
        Me.imgLogoTurbo.Size = New System.Drawing.Size(132, 35)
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
        'radNePasActiverGestion
        '
        Me.radNePasActiverGestion.Location = New System.Drawing.Point(182, 106)
        Me.radNePasActiverGestion.Name = "radNePasActiverGestion"
        Me.radNePasActiverGestion.Properties.Caption = "Ne pas activer la gestion des profils utilisateurs"
        Me.radNePasActiverGestion.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radNePasActiverGestion.Properties.RadioGroupIndex = 1
        Me.radNePasActiverGestion.Size = New System.Drawing.Size(264, 18)
        Me.radNePasActiverGestion.TabIndex = 1
        Me.radNePasActiverGestion.TabStop = False
        '
        'radActiverGestion
        '
        Me.radActiverGestion.EditValue = True
        Me.radActiverGestion.Location = New System.Drawing.Point(182, 130)
        Me.radActiverGestion.Name = "radActiverGestion"
        Me.radActiverGestion.Properties.Caption = "Activer la gestion des profils utilisateurs"
        Me.radActiverGestion.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radActiverGestion.Properties.RadioGroupIndex = 1
        Me.radActiverGestion.Size = New System.Drawing.Size(264, 18)
        Me.radActiverGestion.TabIndex = 0
        '
        'chxActiverAccesTransmission
        '
        Me.chxActiverAccesTransmission.Location = New System.Drawing.Point(192, 196)
        Me.chxActiverAccesTransmission.Name = "chxActiverAccesTransmission"
        Me.chxActiverAccesTransmission.Properties.Appearance.Options.UseTextOptions = True
        Me.chxActiverAccesTransmission.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chxActiverAccesTransmission.Properties.Caption = "Restreindre les modifications des paramètres de transmission aux profils possédan" & _
            "t les droits administrateur"
        Me.chxActiverAccesTransmission.Size = New System.Drawing.Size(360, 31)
        Me.chxActiverAccesTransmission.TabIndex = 3
        '
        'CheckEditXmlSync
        '
        Me.CheckEditXmlSync.Location = New System.Drawing.Point(192, 233)
        Me.CheckEditXmlSync.Name = "CheckEditXmlSync"
        Me.CheckEditXmlSync.Properties.Appearance.Options.UseTextOptions = True
        Me.CheckEditXmlSync.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.CheckEditXmlSync.Properties.Caption = "Synchroniser automatiquement les profils"
        Me.CheckEditXmlSync.Size = New System.Drawing.Size(360, 18)
        Me.CheckEditXmlSync.TabIndex = 1000
        '
        'FormParametrageGestionDesProfils
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(603, 311)
        Me.Controls.Add(Me.CheckEditXmlSync)
        Me.Controls.Add(Me.chxActiverAccesParametrage)
        Me.Controls.Add(Me.chxActiverAccesTransmission)
        Me.Controls.Add(Me.radNePasActiverGestion)
        Me.Controls.Add(Me.radActiverGestion)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.lblEnTete)
        Me.Controls.Add(Me.LogoEvreRa)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormParametrageGestionDesProfils"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Suite Entreprise v2 : Paramètrage des profils"
        CType(Me.LogoEvreRa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.chxActiverAccesParametrage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radNePasActiverGestion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radActiverGestion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chxActiverAccesTransmission.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditXmlSync.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
