<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormParametrageGestionCoface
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

	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormParametrageGestionCoface))
		Me.lblEnTete = New DevExpress.XtraEditors.LabelControl
		Me.Panel1 = New DevExpress.XtraEditors.PanelControl
		Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
		Me.btnEnregistrer = New DevExpress.XtraEditors.SimpleButton
		Me.btnAnnuler = New DevExpress.XtraEditors.SimpleButton
		Me.Panel2 = New DevExpress.XtraEditors.PanelControl
		Me.imgLogoTurbo = New System.Windows.Forms.PictureBox
		Me.Logo = New System.Windows.Forms.PictureBox
		Me.LogoGroupeBP = New System.Windows.Forms.PictureBox
		Me.txtNbJours = New ControlUtil.TextboxUtil
		Me.Label2 = New DevExpress.XtraEditors.LabelControl
		Me.radNePasActiverGestion = New DevExpress.XtraEditors.CheckEdit
		Me.radActiverGestion = New DevExpress.XtraEditors.CheckEdit
		Me.gbxParametres = New DevExpress.XtraEditors.PanelControl
		Me.chkIndicePondere = New DevExpress.XtraEditors.CheckEdit
		Me.Label1 = New DevExpress.XtraEditors.LabelControl
		CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Panel1.SuspendLayout()
		CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Panel2.SuspendLayout()
		CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Logo, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LogoGroupeBP, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtNbJours.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.radNePasActiverGestion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.radActiverGestion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.gbxParametres, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.gbxParametres.SuspendLayout()
		CType(Me.chkIndicePondere.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'lblEnTete
		'
		Me.lblEnTete.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblEnTete.Appearance.Options.UseFont = True
		Me.lblEnTete.Location = New System.Drawing.Point(179, 88)
		Me.lblEnTete.Name = "lblEnTete"
		Me.lblEnTete.Size = New System.Drawing.Size(347, 16)
		Me.lblEnTete.TabIndex = 999
		Me.lblEnTete.Text = "Paramétrage de la gestion de l'accès à Ellisphere"
		'
		'Panel1
		'
		Me.Panel1.Appearance.BackColor = System.Drawing.Color.FromArgb(227, 239, 255)
		Me.Panel1.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
		Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
		Me.Panel1.Controls.Add(Me.LabelControl4)
		Me.Panel1.Controls.Add(Me.btnEnregistrer)
		Me.Panel1.Controls.Add(Me.btnAnnuler)
		Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.Panel1.Location = New System.Drawing.Point(0, 282)
		Me.Panel1.Name = "Panel1"
		Me.Panel1.Size = New System.Drawing.Size(628, 40)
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
		Me.LabelControl4.Size = New System.Drawing.Size(628, 3)
		Me.LabelControl4.TabIndex = 999
		'
		'btnEnregistrer
		'
		Me.btnEnregistrer.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.btnEnregistrer.DialogResult = System.Windows.Forms.DialogResult.OK
		Me.btnEnregistrer.Location = New System.Drawing.Point(458, 9)
		Me.btnEnregistrer.Name = "btnEnregistrer"
		Me.btnEnregistrer.Size = New System.Drawing.Size(80, 25)
		Me.btnEnregistrer.TabIndex = 0
		Me.btnEnregistrer.Text = "Enregistrer"
		'
		'btnAnnuler
		'
		Me.btnAnnuler.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.btnAnnuler.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.btnAnnuler.Location = New System.Drawing.Point(544, 9)
		Me.btnAnnuler.Name = "btnAnnuler"
		Me.btnAnnuler.Size = New System.Drawing.Size(72, 25)
		Me.btnAnnuler.TabIndex = 999
		Me.btnAnnuler.Text = "Annuler"
		'
		'Panel2
		'
		Me.Panel2.Appearance.BackColor = System.Drawing.Color.FromArgb(227, 239, 255)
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
		Me.Panel2.Size = New System.Drawing.Size(132, 282)
		Me.Panel2.TabIndex = 999
		'
		'imgLogoTurbo
		'
		Me.imgLogoTurbo.BackColor = System.Drawing.Color.Transparent
		Me.imgLogoTurbo.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.imgLogoTurbo.Image = CType(resources.GetObject("imgLogoTurbo.Image"), System.Drawing.Image)
		Me.imgLogoTurbo.Location = New System.Drawing.Point(0, 247)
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
		'LogoGroupeBP
		'
		Me.LogoGroupeBP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.LogoGroupeBP.Location = New System.Drawing.Point(380, 0)
		Me.LogoGroupeBP.Name = "LogoGroupeBP"
		Me.LogoGroupeBP.Size = New System.Drawing.Size(248, 52)
		Me.LogoGroupeBP.TabIndex = 999
		Me.LogoGroupeBP.TabStop = False
		'
		'txtNbJours
		'
		Me.txtNbJours.AutoriserCaractAlphaMaj = False
		Me.txtNbJours.AutoriserCaractEspace = False
		Me.txtNbJours.AutoriserCaractNonAlphaNum = False
		Me.txtNbJours.AutoriserCaractNum = True
		Me.txtNbJours.AutoriserCaractSpeciaux = New String() {Nothing}
		Me.txtNbJours.CharacterCasing = Nothing
		Me.txtNbJours.EditValue = ""
		Me.txtNbJours.Location = New System.Drawing.Point(323, 0)
		Me.txtNbJours.Name = "txtNbJours"
		Me.txtNbJours.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.txtNbJours.Properties.MaxLength = 3
		Me.txtNbJours.Size = New System.Drawing.Size(40, 20)
		Me.txtNbJours.TabIndex = 0
		Me.txtNbJours.TextAlign = Nothing
		'
		'Label2
		'
		Me.Label2.Location = New System.Drawing.Point(369, 3)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(24, 13)
		Me.Label2.TabIndex = 999
		Me.Label2.Text = "jours"
		'
		'radNePasActiverGestion
		'
		Me.radNePasActiverGestion.Location = New System.Drawing.Point(177, 118)
		Me.radNePasActiverGestion.Name = "radNePasActiverGestion"
		Me.radNePasActiverGestion.Properties.Caption = "Ne pas activer la gestion des accès au service."
		Me.radNePasActiverGestion.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
		Me.radNePasActiverGestion.Properties.RadioGroupIndex = 1
		Me.radNePasActiverGestion.Size = New System.Drawing.Size(264, 18)
		Me.radNePasActiverGestion.TabIndex = 1
		Me.radNePasActiverGestion.TabStop = False
		'
		'radActiverGestion
		'
		Me.radActiverGestion.EditValue = True
		Me.radActiverGestion.Location = New System.Drawing.Point(177, 142)
		Me.radActiverGestion.Name = "radActiverGestion"
		Me.radActiverGestion.Properties.Caption = "Activer la gestion des accès au service."
		Me.radActiverGestion.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
		Me.radActiverGestion.Properties.RadioGroupIndex = 1
		Me.radActiverGestion.Size = New System.Drawing.Size(264, 18)
		Me.radActiverGestion.TabIndex = 2
		'
		'gbxParametres
		'
		Me.gbxParametres.Appearance.BackColor = System.Drawing.Color.Transparent
		Me.gbxParametres.Appearance.Options.UseBackColor = True
		Me.gbxParametres.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
		Me.gbxParametres.Controls.Add(Me.chkIndicePondere)
		Me.gbxParametres.Controls.Add(Me.txtNbJours)
		Me.gbxParametres.Controls.Add(Me.Label1)
		Me.gbxParametres.Controls.Add(Me.Label2)
		Me.gbxParametres.Location = New System.Drawing.Point(188, 166)
		Me.gbxParametres.Name = "gbxParametres"
		Me.gbxParametres.Size = New System.Drawing.Size(401, 66)
		Me.gbxParametres.TabIndex = 3
		'
		'chkIndicePondere
		'
		Me.chkIndicePondere.Location = New System.Drawing.Point(0, 22)
		Me.chkIndicePondere.Name = "chkIndicePondere"
		Me.chkIndicePondere.Properties.Caption = "Activer l'indice pondéré de l'encours"
		Me.chkIndicePondere.Size = New System.Drawing.Size(384, 18)
		Me.chkIndicePondere.TabIndex = 1
		'
		'Label1
		'
		Me.Label1.Appearance.BackColor = System.Drawing.Color.Transparent
		Me.Label1.Appearance.Options.UseBackColor = True
		Me.Label1.Location = New System.Drawing.Point(0, 3)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(317, 13)
		Me.Label1.TabIndex = 999
		Me.Label1.Text = "Durée d'affichage de la fenêtre des changements d'appréciation : "
		'
		'FormParametrageGestionCoface
		'
		Me.Appearance.BackColor = System.Drawing.Color.White
		Me.Appearance.Options.UseBackColor = True
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
		Me.CancelButton = Me.btnAnnuler
		Me.ClientSize = New System.Drawing.Size(628, 322)
		Me.Controls.Add(Me.gbxParametres)
		Me.Controls.Add(Me.radNePasActiverGestion)
		Me.Controls.Add(Me.radActiverGestion)
		Me.Controls.Add(Me.LogoGroupeBP)
		Me.Controls.Add(Me.Panel2)
		Me.Controls.Add(Me.lblEnTete)
		Me.Controls.Add(Me.Panel1)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FormParametrageGestionCoface"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Suite Entreprise v2 : Paramètrage de l'accès à Ellisphere"
		CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Panel1.ResumeLayout(False)
		CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Panel2.ResumeLayout(False)
		CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Logo, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LogoGroupeBP, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtNbJours.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.radNePasActiverGestion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.radActiverGestion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.gbxParametres, System.ComponentModel.ISupportInitialize).EndInit()
		Me.gbxParametres.ResumeLayout(False)
		Me.gbxParametres.PerformLayout()
		CType(Me.chkIndicePondere.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
	Friend WithEvents btnAnnuler As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents btnEnregistrer As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents lblEnTete As DevExpress.XtraEditors.LabelControl
	Friend WithEvents Panel2 As DevExpress.XtraEditors.PanelControl
	Friend WithEvents imgLogoTurbo As System.Windows.Forms.PictureBox
	Friend WithEvents Label2 As DevExpress.XtraEditors.LabelControl
	Friend WithEvents txtNbJours As ControlUtil.TextboxUtil
	Friend WithEvents radNePasActiverGestion As DevExpress.XtraEditors.CheckEdit
	Friend WithEvents radActiverGestion As DevExpress.XtraEditors.CheckEdit
	Friend WithEvents gbxParametres As DevExpress.XtraEditors.PanelControl
	Friend WithEvents Label1 As DevExpress.XtraEditors.LabelControl
	Friend WithEvents chkIndicePondere As DevExpress.XtraEditors.CheckEdit
	Friend WithEvents Logo As System.Windows.Forms.PictureBox
	Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LogoGroupeBP As System.Windows.Forms.PictureBox
End Class
