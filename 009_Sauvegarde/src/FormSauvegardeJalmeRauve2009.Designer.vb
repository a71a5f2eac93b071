Partial Class FormSauvegardeJalmeRauve2009
    Inherits DevExpress.XtraEditors.XtraForm

    'La méthode substituée Dispose du formulaire pour nettoyer la liste des composants.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée en utilisant le Concepteur Windows Form. 
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    Friend WithEvents pbGroupe As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnSuivant As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAnnuler As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblNomFichierSauvegarde As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNomFichierSauvegarde As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtRepertoireSauvegarde As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtRepertoireDonnees As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnParcourirRepSauvegarde As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblRepertoireSauvegarde As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnParcourirRepDonnees As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblRepertoireDonnees As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblEnTete As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnPrecedent As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RepertoireSauvegarde As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents RepertoireDonnees As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents Panel2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pbLogo As System.Windows.Forms.PictureBox
    Friend WithEvents lblBordureBase As DevExpress.XtraEditors.LabelControl
    Friend WithEvents imgLogoTurbo As System.Windows.Forms.PictureBox

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSauvegardeJalmeRauve2009))
        Me.pbGroupe = New System.Windows.Forms.PictureBox
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl
        Me.lblBordureBase = New DevExpress.XtraEditors.LabelControl
        Me.btnSuivant = New DevExpress.XtraEditors.SimpleButton
        Me.btnAnnuler = New DevExpress.XtraEditors.SimpleButton
        Me.btnPrecedent = New DevExpress.XtraEditors.SimpleButton
        Me.lblNomFichierSauvegarde = New DevExpress.XtraEditors.LabelControl
        Me.txtNomFichierSauvegarde = New DevExpress.XtraEditors.TextEdit
        Me.txtRepertoireSauvegarde = New DevExpress.XtraEditors.TextEdit
        Me.txtRepertoireDonnees = New DevExpress.XtraEditors.TextEdit
        Me.btnParcourirRepSauvegarde = New DevExpress.XtraEditors.SimpleButton
        Me.lblRepertoireSauvegarde = New DevExpress.XtraEditors.LabelControl
        Me.btnParcourirRepDonnees = New DevExpress.XtraEditors.SimpleButton
        Me.lblRepertoireDonnees = New DevExpress.XtraEditors.LabelControl
        Me.lblEnTete = New DevExpress.XtraEditors.LabelControl
        Me.RepertoireSauvegarde = New System.Windows.Forms.FolderBrowserDialog
        Me.RepertoireDonnees = New System.Windows.Forms.FolderBrowserDialog
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.Panel2 = New DevExpress.XtraEditors.PanelControl
        Me.imgLogoTurbo = New System.Windows.Forms.PictureBox
        Me.pbLogo = New System.Windows.Forms.PictureBox
        CType(Me.pbGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.txtNomFichierSauvegarde.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRepertoireSauvegarde.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRepertoireDonnees.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pbGroupe
        '
        Me.pbGroupe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbGroupe.Image = CType(resources.GetObject("pbGroupe.Image"), System.Drawing.Image)
        Me.pbGroupe.Location = New System.Drawing.Point(472, 0)
        Me.pbGroupe.Name = "pbGroupe"
        Me.pbGroupe.Size = New System.Drawing.Size(248, 52)
        Me.pbGroupe.TabIndex = 75
        Me.pbGroupe.TabStop = False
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
        Me.Panel1.Size = New System.Drawing.Size(720, 43)
        Me.Panel1.TabIndex = 77
        '
        'lblBordureBase
        '
        Me.lblBordureBase.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblBordureBase.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblBordureBase.LineVisible = True
        Me.lblBordureBase.Location = New System.Drawing.Point(0, 0)
        Me.lblBordureBase.Margin = New System.Windows.Forms.Padding(0)
        Me.lblBordureBase.Name = "lblBordureBase"
        Me.lblBordureBase.Size = New System.Drawing.Size(720, 3)
        Me.lblBordureBase.TabIndex = 94
        '
        'btnSuivant
        '
        Me.btnSuivant.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSuivant.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnSuivant.Location = New System.Drawing.Point(546, 11)
        Me.btnSuivant.Name = "btnSuivant"
        Me.btnSuivant.Size = New System.Drawing.Size(72, 25)
        Me.btnSuivant.TabIndex = 0
        Me.btnSuivant.Text = "Suivant >>"
        '
        'btnAnnuler
        '
        Me.btnAnnuler.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnnuler.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnuler.Location = New System.Drawing.Point(642, 11)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(64, 25)
        Me.btnAnnuler.TabIndex = 6
        Me.btnAnnuler.Text = "Annuler"
        '
        'btnPrecedent
        '
        Me.btnPrecedent.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrecedent.DialogResult = System.Windows.Forms.DialogResult.Retry
        Me.btnPrecedent.Location = New System.Drawing.Point(18, 11)
        Me.btnPrecedent.Name = "btnPrecedent"
        Me.btnPrecedent.Size = New System.Drawing.Size(88, 25)
        Me.btnPrecedent.TabIndex = 90
        Me.btnPrecedent.Text = "<< Précédent"
        '
        'lblNomFichierSauvegarde
        '
        Me.lblNomFichierSauvegarde.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomFichierSauvegarde.Appearance.Options.UseFont = True
        Me.lblNomFichierSauvegarde.Location = New System.Drawing.Point(160, 248)
        Me.lblNomFichierSauvegarde.Name = "lblNomFichierSauvegarde"
        Me.lblNomFichierSauvegarde.Size = New System.Drawing.Size(178, 13)
        Me.lblNomFichierSauvegarde.TabIndex = 86
        Me.lblNomFichierSauvegarde.Text = "Nom du fichier de sauvegarde :"
        '
        'txtNomFichierSauvegarde
        '
        Me.txtNomFichierSauvegarde.EditValue = ""
        Me.txtNomFichierSauvegarde.Location = New System.Drawing.Point(368, 248)
        Me.txtNomFichierSauvegarde.Name = "txtNomFichierSauvegarde"
        Me.txtNomFichierSauvegarde.Size = New System.Drawing.Size(200, 20)
        Me.txtNomFichierSauvegarde.TabIndex = 85
        Me.txtNomFichierSauvegarde.TabStop = False
        '
        'txtRepertoireSauvegarde
        '
        Me.txtRepertoireSauvegarde.EditValue = ""
        Me.txtRepertoireSauvegarde.Location = New System.Drawing.Point(368, 197)
        Me.txtRepertoireSauvegarde.Name = "txtRepertoireSauvegarde"
        Me.txtRepertoireSauvegarde.Size = New System.Drawing.Size(200, 20)
        Me.txtRepertoireSauvegarde.TabIndex = 82
        Me.txtRepertoireSauvegarde.TabStop = False
        '
        'txtRepertoireDonnees
        '
        Me.txtRepertoireDonnees.EditValue = ""
        Me.txtRepertoireDonnees.Location = New System.Drawing.Point(368, 145)
        Me.txtRepertoireDonnees.Name = "txtRepertoireDonnees"
        Me.txtRepertoireDonnees.Size = New System.Drawing.Size(200, 20)
        Me.txtRepertoireDonnees.TabIndex = 79
        Me.txtRepertoireDonnees.TabStop = False
        '
        'btnParcourirRepSauvegarde
        '
        Me.btnParcourirRepSauvegarde.Location = New System.Drawing.Point(608, 197)
        Me.btnParcourirRepSauvegarde.Name = "btnParcourirRepSauvegarde"
        Me.btnParcourirRepSauvegarde.Size = New System.Drawing.Size(96, 26)
        Me.btnParcourirRepSauvegarde.TabIndex = 84
        Me.btnParcourirRepSauvegarde.TabStop = False
        Me.btnParcourirRepSauvegarde.Text = "Parcourir..."
        '
        'lblRepertoireSauvegarde
        '
        Me.lblRepertoireSauvegarde.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRepertoireSauvegarde.Appearance.Options.UseFont = True
        Me.lblRepertoireSauvegarde.Location = New System.Drawing.Point(160, 197)
        Me.lblRepertoireSauvegarde.Name = "lblRepertoireSauvegarde"
        Me.lblRepertoireSauvegarde.Size = New System.Drawing.Size(169, 13)
        Me.lblRepertoireSauvegarde.TabIndex = 83
        Me.lblRepertoireSauvegarde.Text = "Répertoire de la sauvegarde :"
        '
        'btnParcourirRepDonnees
        '
        Me.btnParcourirRepDonnees.Location = New System.Drawing.Point(608, 145)
        Me.btnParcourirRepDonnees.Name = "btnParcourirRepDonnees"
        Me.btnParcourirRepDonnees.Size = New System.Drawing.Size(96, 26)
        Me.btnParcourirRepDonnees.TabIndex = 81
        Me.btnParcourirRepDonnees.TabStop = False
        Me.btnParcourirRepDonnees.Text = "Parcourir..."
        '
        'lblRepertoireDonnees
        '
        Me.lblRepertoireDonnees.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRepertoireDonnees.Appearance.Options.UseFont = True
        Me.lblRepertoireDonnees.Location = New System.Drawing.Point(160, 145)
        Me.lblRepertoireDonnees.Name = "lblRepertoireDonnees"
        Me.lblRepertoireDonnees.Size = New System.Drawing.Size(143, 13)
        Me.lblRepertoireDonnees.TabIndex = 80
        Me.lblRepertoireDonnees.Text = "Répertoire des données :"
        '
        'lblEnTete
        '
        Me.lblEnTete.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnTete.Appearance.Options.UseFont = True
        Me.lblEnTete.Location = New System.Drawing.Point(329, 83)
        Me.lblEnTete.Name = "lblEnTete"
        Me.lblEnTete.Size = New System.Drawing.Size(183, 16)
        Me.lblEnTete.TabIndex = 89
        Me.lblEnTete.Text = "Sauvegarde des données."
        '
        'RepertoireSauvegarde
        '
        Me.RepertoireSauvegarde.Description = "Sélectionnez le répertoire de sauvegarde."
        Me.RepertoireSauvegarde.RootFolder = System.Environment.SpecialFolder.MyComputer
        '
        'RepertoireDonnees
        '
        Me.RepertoireDonnees.Description = "Sélectionnez le répertoire où se trouvent les bases de données."
        Me.RepertoireDonnees.RootFolder = System.Environment.SpecialFolder.MyComputer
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
        'FormSauvegardeJalmeRauve2009
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(720, 336)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.lblEnTete)
        Me.Controls.Add(Me.lblNomFichierSauvegarde)
        Me.Controls.Add(Me.txtNomFichierSauvegarde)
        Me.Controls.Add(Me.txtRepertoireSauvegarde)
        Me.Controls.Add(Me.txtRepertoireDonnees)
        Me.Controls.Add(Me.btnParcourirRepSauvegarde)
        Me.Controls.Add(Me.lblRepertoireSauvegarde)
        Me.Controls.Add(Me.btnParcourirRepDonnees)
        Me.Controls.Add(Me.lblRepertoireDonnees)
        Me.Controls.Add(Me.pbGroupe)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormSauvegardeJalmeRauve2009"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sauvegarde des données"
        CType(Me.pbGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.txtNomFichierSauvegarde.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRepertoireSauvegarde.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRepertoireDonnees.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
