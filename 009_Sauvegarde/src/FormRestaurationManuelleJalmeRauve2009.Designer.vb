<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRestaurationManuelleJalmeRauve2009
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

    Friend WithEvents lblEnTete As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRepertoireDonnees As DevExpress.XtraEditors.TextEdit
    Friend WithEvents pbGroupe As System.Windows.Forms.PictureBox
    Friend WithEvents RepertoireDonnees As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnSuivant As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAnnuler As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPrecedent As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblRepertoireSauvegarde As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnParcourirRepDonnees As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblRepertoireDonnees As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FichierSauvegarde As System.Windows.Forms.OpenFileDialog
    Friend WithEvents txtFichierSauvegarde As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnParcourirFichierSauvegarde As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents Panel2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pbLogo As System.Windows.Forms.PictureBox
    Friend WithEvents lblBordureBase As DevExpress.XtraEditors.LabelControl
    Friend WithEvents imgLogoTurbo As System.Windows.Forms.PictureBox
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRestaurationManuelleJalmeRauve2009))
        Me.lblEnTete = New DevExpress.XtraEditors.LabelControl()
        Me.txtFichierSauvegarde = New DevExpress.XtraEditors.TextEdit()
        Me.txtRepertoireDonnees = New DevExpress.XtraEditors.TextEdit()
        Me.pbGroupe = New System.Windows.Forms.PictureBox()
        Me.RepertoireDonnees = New System.Windows.Forms.FolderBrowserDialog()
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl()
        Me.lblBordureBase = New DevExpress.XtraEditors.LabelControl()
        Me.btnSuivant = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAnnuler = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPrecedent = New DevExpress.XtraEditors.SimpleButton()
        Me.btnParcourirFichierSauvegarde = New DevExpress.XtraEditors.SimpleButton()
        Me.lblRepertoireSauvegarde = New DevExpress.XtraEditors.LabelControl()
        Me.btnParcourirRepDonnees = New DevExpress.XtraEditors.SimpleButton()
        Me.lblRepertoireDonnees = New DevExpress.XtraEditors.LabelControl()
        Me.FichierSauvegarde = New System.Windows.Forms.OpenFileDialog()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.Panel2 = New DevExpress.XtraEditors.PanelControl()
        Me.imgLogoTurbo = New System.Windows.Forms.PictureBox()
        Me.pbLogo = New System.Windows.Forms.PictureBox()
        CType(Me.txtFichierSauvegarde.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRepertoireDonnees.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblEnTete
        '
        Me.lblEnTete.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnTete.Appearance.Options.UseFont = True
        Me.lblEnTete.Location = New System.Drawing.Point(292, 85)
        Me.lblEnTete.Name = "lblEnTete"
        Me.lblEnTete.Size = New System.Drawing.Size(186, 16)
        Me.lblEnTete.TabIndex = 101
        Me.lblEnTete.Text = "Restauration des données."
        '
        'txtFichierSauvegarde
        '
        Me.txtFichierSauvegarde.EditValue = ""
        Me.txtFichierSauvegarde.Location = New System.Drawing.Point(352, 155)
        Me.txtFichierSauvegarde.Name = "txtFichierSauvegarde"
        Me.txtFichierSauvegarde.Size = New System.Drawing.Size(200, 20)
        Me.txtFichierSauvegarde.TabIndex = 96
        Me.txtFichierSauvegarde.TabStop = False
        '
        'txtRepertoireDonnees
        '
        Me.txtRepertoireDonnees.EditValue = ""
        Me.txtRepertoireDonnees.Location = New System.Drawing.Point(352, 198)
        Me.txtRepertoireDonnees.Name = "txtRepertoireDonnees"
        Me.txtRepertoireDonnees.Size = New System.Drawing.Size(200, 20)
        Me.txtRepertoireDonnees.TabIndex = 93
        Me.txtRepertoireDonnees.TabStop = False
        '
        'pbGroupe
        '
        Me.pbGroupe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbGroupe.Image = CType(resources.GetObject("pbGroupe.Image"), System.Drawing.Image)
        Me.pbGroupe.Location = New System.Drawing.Point(458, 0)
        Me.pbGroupe.Name = "pbGroupe"
        Me.pbGroupe.Size = New System.Drawing.Size(248, 52)
        Me.pbGroupe.TabIndex = 90
        Me.pbGroupe.TabStop = False
        '
        'RepertoireDonnees
        '
        Me.RepertoireDonnees.Description = "Sélectionnez le répertoire où se trouvent les bases de données."
        Me.RepertoireDonnees.RootFolder = System.Environment.SpecialFolder.MyComputer
        '
        'Panel1
        '
        Me.Panel1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.Appearance.Options.UseBackColor = True
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.lblBordureBase)
        Me.Panel1.Controls.Add(Me.btnSuivant)
        Me.Panel1.Controls.Add(Me.btnAnnuler)
        Me.Panel1.Controls.Add(Me.btnPrecedent)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 293)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(706, 43)
        Me.Panel1.TabIndex = 91
        '
        'lblBordureBase
        '
        Me.lblBordureBase.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblBordureBase.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblBordureBase.LineVisible = True
        Me.lblBordureBase.Location = New System.Drawing.Point(0, 0)
        Me.lblBordureBase.Margin = New System.Windows.Forms.Padding(0)
        Me.lblBordureBase.Name = "lblBordureBase"
        Me.lblBordureBase.Size = New System.Drawing.Size(706, 3)
        Me.lblBordureBase.TabIndex = 94
        '
        'btnSuivant
        '
        Me.btnSuivant.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSuivant.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnSuivant.Location = New System.Drawing.Point(532, 11)
        Me.btnSuivant.Name = "btnSuivant"
        Me.btnSuivant.Size = New System.Drawing.Size(72, 25)
        Me.btnSuivant.TabIndex = 0
        Me.btnSuivant.Text = "Suivant >>"
        '
        'btnAnnuler
        '
        Me.btnAnnuler.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnnuler.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnuler.Location = New System.Drawing.Point(628, 11)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(64, 25)
        Me.btnAnnuler.TabIndex = 6
        Me.btnAnnuler.Text = "Annuler"
        '
        'btnPrecedent
        '
        Me.btnPrecedent.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrecedent.DialogResult = System.Windows.Forms.DialogResult.Retry
        Me.btnPrecedent.Location = New System.Drawing.Point(10, 11)
        Me.btnPrecedent.Name = "btnPrecedent"
        Me.btnPrecedent.Size = New System.Drawing.Size(88, 25)
        Me.btnPrecedent.TabIndex = 90
        Me.btnPrecedent.Text = "<< Précédent"
        '
        'btnParcourirFichierSauvegarde
        '
        Me.btnParcourirFichierSauvegarde.Location = New System.Drawing.Point(592, 155)
        Me.btnParcourirFichierSauvegarde.Name = "btnParcourirFichierSauvegarde"
        Me.btnParcourirFichierSauvegarde.Size = New System.Drawing.Size(96, 26)
        Me.btnParcourirFichierSauvegarde.TabIndex = 98
        Me.btnParcourirFichierSauvegarde.TabStop = False
        Me.btnParcourirFichierSauvegarde.Text = "Parcourir..."
        '
        'lblRepertoireSauvegarde
        '
        Me.lblRepertoireSauvegarde.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRepertoireSauvegarde.Appearance.Options.UseFont = True
        Me.lblRepertoireSauvegarde.Location = New System.Drawing.Point(160, 155)
        Me.lblRepertoireSauvegarde.Name = "lblRepertoireSauvegarde"
        Me.lblRepertoireSauvegarde.Size = New System.Drawing.Size(134, 13)
        Me.lblRepertoireSauvegarde.TabIndex = 97
        Me.lblRepertoireSauvegarde.Text = "Fichier de sauvegarde :"
        '
        'btnParcourirRepDonnees
        '
        Me.btnParcourirRepDonnees.Location = New System.Drawing.Point(592, 198)
        Me.btnParcourirRepDonnees.Name = "btnParcourirRepDonnees"
        Me.btnParcourirRepDonnees.Size = New System.Drawing.Size(96, 26)
        Me.btnParcourirRepDonnees.TabIndex = 95
        Me.btnParcourirRepDonnees.TabStop = False
        Me.btnParcourirRepDonnees.Text = "Parcourir..."
        '
        'lblRepertoireDonnees
        '
        Me.lblRepertoireDonnees.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRepertoireDonnees.Appearance.Options.UseFont = True
        Me.lblRepertoireDonnees.Location = New System.Drawing.Point(160, 198)
        Me.lblRepertoireDonnees.Name = "lblRepertoireDonnees"
        Me.lblRepertoireDonnees.Size = New System.Drawing.Size(143, 13)
        Me.lblRepertoireDonnees.TabIndex = 94
        Me.lblRepertoireDonnees.Text = "Répertoire des données :"
        '
        'FichierSauvegarde
        '
        Me.FichierSauvegarde.DefaultExt = "ZIP"
        Me.FichierSauvegarde.Filter = "Fichiers zip |*.zip"
        Me.FichierSauvegarde.Title = "Sélectionnez votre sauvegarde"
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
        Me.Panel2.TabIndex = 109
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
        'FormRestaurationManuelleJalmeRauve2009
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(706, 336)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.txtFichierSauvegarde)
        Me.Controls.Add(Me.txtRepertoireDonnees)
        Me.Controls.Add(Me.pbGroupe)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btnParcourirFichierSauvegarde)
        Me.Controls.Add(Me.lblRepertoireSauvegarde)
        Me.Controls.Add(Me.btnParcourirRepDonnees)
        Me.Controls.Add(Me.lblRepertoireDonnees)
        Me.Controls.Add(Me.lblEnTete)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormRestaurationManuelleJalmeRauve2009"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Restauration de vos données."
        CType(Me.txtFichierSauvegarde.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRepertoireDonnees.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
