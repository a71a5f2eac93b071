<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FormAccueilJalmeRauve2009
    Inherits DevExpress.XtraEditors.XtraForm

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnSuivant As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAnnuler As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pbGroupe As System.Windows.Forms.PictureBox
    Friend WithEvents lblEnTete As DevExpress.XtraEditors.LabelControl
    Friend WithEvents radManuelle As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents radPointRestauration As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents btnApropos As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Panel2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pbLogo As System.Windows.Forms.PictureBox
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents radRestaurer As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents radSauvegarder As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblBordureBase As DevExpress.XtraEditors.LabelControl
    Friend WithEvents imgLogoTurbo As System.Windows.Forms.PictureBox

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormAccueilJalmeRauve2009))
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl
        Me.lblBordureBase = New DevExpress.XtraEditors.LabelControl
        Me.btnApropos = New DevExpress.XtraEditors.SimpleButton
        Me.btnSuivant = New DevExpress.XtraEditors.SimpleButton
        Me.btnAnnuler = New DevExpress.XtraEditors.SimpleButton
        Me.pbGroupe = New System.Windows.Forms.PictureBox
        Me.lblEnTete = New DevExpress.XtraEditors.LabelControl
        Me.radManuelle = New DevExpress.XtraEditors.CheckEdit
        Me.radPointRestauration = New DevExpress.XtraEditors.CheckEdit
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.Panel2 = New DevExpress.XtraEditors.PanelControl
        Me.imgLogoTurbo = New System.Windows.Forms.PictureBox
        Me.pbLogo = New System.Windows.Forms.PictureBox
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.radRestaurer = New DevExpress.XtraEditors.CheckEdit
        Me.radSauvegarder = New DevExpress.XtraEditors.CheckEdit
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.pbGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radManuelle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radPointRestauration.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radRestaurer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radSauvegarder.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Appearance.Options.UseBackColor = True
        Me.Panel1.Controls.Add(Me.lblBordureBase)
        Me.Panel1.Controls.Add(Me.btnApropos)
        Me.Panel1.Controls.Add(Me.btnSuivant)
        Me.Panel1.Controls.Add(Me.btnAnnuler)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 333)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(616, 43)
        Me.Panel1.TabIndex = 91
        '
        'lblBordureBase
        '
        Me.lblBordureBase.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblBordureBase.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblBordureBase.LineVisible = True
        Me.lblBordureBase.Location = New System.Drawing.Point(2, 2)
        Me.lblBordureBase.Margin = New System.Windows.Forms.Padding(0)
        Me.lblBordureBase.Name = "lblBordureBase"
        Me.lblBordureBase.Size = New System.Drawing.Size(612, 3)
        Me.lblBordureBase.TabIndex = 108
        '
        'btnApropos
        '
        Me.btnApropos.Location = New System.Drawing.Point(16, 9)
        Me.btnApropos.Name = "btnApropos"
        Me.btnApropos.Size = New System.Drawing.Size(75, 25)
        Me.btnApropos.TabIndex = 7
        Me.btnApropos.Text = "A propos.."
        '
        'btnSuivant
        '
        Me.btnSuivant.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSuivant.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnSuivant.Location = New System.Drawing.Point(440, 9)
        Me.btnSuivant.Name = "btnSuivant"
        Me.btnSuivant.Size = New System.Drawing.Size(72, 25)
        Me.btnSuivant.TabIndex = 0
        Me.btnSuivant.Text = "Suivant >>"
        '
        'btnAnnuler
        '
        Me.btnAnnuler.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnnuler.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnuler.Location = New System.Drawing.Point(536, 9)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(64, 25)
        Me.btnAnnuler.TabIndex = 6
        Me.btnAnnuler.Text = "Annuler"
        '
        'pbGroupe
        '
        Me.pbGroupe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbGroupe.Image = CType(resources.GetObject("pbGroupe.Image"), System.Drawing.Image)
        Me.pbGroupe.Location = New System.Drawing.Point(368, 0)
        Me.pbGroupe.Name = "pbGroupe"
        Me.pbGroupe.Size = New System.Drawing.Size(248, 52)
        Me.pbGroupe.TabIndex = 90
        Me.pbGroupe.TabStop = False
        '
        'lblEnTete
        '
        Me.lblEnTete.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnTete.Appearance.Options.UseFont = True
        Me.lblEnTete.Appearance.Options.UseTextOptions = True
        Me.lblEnTete.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblEnTete.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.lblEnTete.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblEnTete.Location = New System.Drawing.Point(146, 84)
        Me.lblEnTete.Name = "lblEnTete"
        Me.lblEnTete.Size = New System.Drawing.Size(458, 45)
        Me.lblEnTete.TabIndex = 103
        Me.lblEnTete.Text = "Gestionnaire de sauvegarde et de restauration"
        '
        'radManuelle
        '
        Me.radManuelle.Enabled = False
        Me.radManuelle.Location = New System.Drawing.Point(268, 264)
        Me.radManuelle.Name = "radManuelle"
        Me.radManuelle.Properties.Caption = "Manuelle"
        Me.radManuelle.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radManuelle.Properties.RadioGroupIndex = 2
        Me.radManuelle.Size = New System.Drawing.Size(184, 19)
        Me.radManuelle.TabIndex = 107
        Me.radManuelle.TabStop = False
        '
        'radPointRestauration
        '
        Me.radPointRestauration.EditValue = True
        Me.radPointRestauration.Enabled = False
        Me.radPointRestauration.Location = New System.Drawing.Point(268, 236)
        Me.radPointRestauration.Name = "radPointRestauration"
        Me.radPointRestauration.Properties.Caption = "Point de restauration"
        Me.radPointRestauration.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radPointRestauration.Properties.RadioGroupIndex = 2
        Me.radPointRestauration.Size = New System.Drawing.Size(184, 19)
        Me.radPointRestauration.TabIndex = 106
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
        Me.Panel2.Size = New System.Drawing.Size(128, 333)
        Me.Panel2.TabIndex = 107
        '
        'imgLogoTurbo
        '
        Me.imgLogoTurbo.BackColor = System.Drawing.Color.Transparent
        Me.imgLogoTurbo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.imgLogoTurbo.Image = CType(resources.GetObject("imgLogoTurbo.Image"), System.Drawing.Image)
        Me.imgLogoTurbo.Location = New System.Drawing.Point(0, 298)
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
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2007 Blue"
        '
        'radRestaurer
        '
        Me.radRestaurer.Location = New System.Drawing.Point(240, 201)
        Me.radRestaurer.Name = "radRestaurer"
        Me.radRestaurer.Properties.Caption = "Restaurer"
        Me.radRestaurer.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radRestaurer.Properties.RadioGroupIndex = 1
        Me.radRestaurer.Size = New System.Drawing.Size(184, 19)
        Me.radRestaurer.TabIndex = 105
        Me.radRestaurer.TabStop = False
        '
        'radSauvegarder
        '
        Me.radSauvegarder.EditValue = True
        Me.radSauvegarder.Location = New System.Drawing.Point(240, 164)
        Me.radSauvegarder.Name = "radSauvegarder"
        Me.radSauvegarder.Properties.Caption = "Sauvegarder"
        Me.radSauvegarder.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radSauvegarder.Properties.RadioGroupIndex = 1
        Me.radSauvegarder.Size = New System.Drawing.Size(184, 19)
        Me.radSauvegarder.TabIndex = 104
        '
        'FormAccueilJalmeRauve2009
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(616, 376)
        Me.Controls.Add(Me.radManuelle)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.radPointRestauration)
        Me.Controls.Add(Me.radRestaurer)
        Me.Controls.Add(Me.radSauvegarder)
        Me.Controls.Add(Me.pbGroupe)
        Me.Controls.Add(Me.lblEnTete)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormAccueilJalmeRauve2009"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "JalmeRauvegarde  -  Gestionnaire de sauvegarde et de restauration."
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.pbGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radManuelle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radPointRestauration.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radRestaurer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radSauvegarder.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
