<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormResolutionConflitValnotra
    Inherits DevExpress.XtraEditors.XtraForm

    'Form écrase la méthode Dispose pour nettoyer la liste des composants.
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormResolutionConflitValnotra))
        Me.ImageListValid = New System.Windows.Forms.ImageList(Me.components)
        Me.lblTitle = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl
        Me.btnValider = New DevExpress.XtraEditors.SimpleButton
        Me.btnAnnuler = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControlInfoActivation = New DevExpress.XtraEditors.LabelControl
        Me.imgLogoVALNOTRA = New System.Windows.Forms.PictureBox
        Me.Panel2 = New DevExpress.XtraEditors.PanelControl
        Me.imgLogoTurbo = New System.Windows.Forms.PictureBox
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl
        Me.LBCSuperSignatairesPanier = New DevExpress.XtraEditors.ListBoxControl
        Me.LBCPanier = New DevExpress.XtraEditors.ListBoxControl
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.TimerUpdateGrid = New System.Windows.Forms.Timer(Me.components)
        Me.bgwActivationVALNOTRA = New System.ComponentModel.BackgroundWorker
        Me.lblMessageConflit = New DevExpress.XtraEditors.LabelControl
        Me.rbRestauration = New System.Windows.Forms.RadioButton
        Me.rbReinit = New System.Windows.Forms.RadioButton
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.imgLogoVALNOTRA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LBCSuperSignatairesPanier, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LBCPanier, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ImageListValid
        '
        Me.ImageListValid.ImageStream = CType(resources.GetObject("ImageListValid.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListValid.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageListValid.Images.SetKeyName(0, "red.png")
        Me.ImageListValid.Images.SetKeyName(1, "orange.png")
        Me.ImageListValid.Images.SetKeyName(2, "green.png")
        '
        'lblTitle
        '
        Me.lblTitle.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lblTitle.Appearance.Options.UseFont = True
        Me.lblTitle.Appearance.Options.UseForeColor = True
        Me.lblTitle.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblTitle.Location = New System.Drawing.Point(272, 22)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(311, 17)
        Me.lblTitle.TabIndex = 1001
        Me.lblTitle.Text = "Résolution de conflit Suite Mobile"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl4.LineVisible = True
        Me.LabelControl4.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(750, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'Panel1
        '
        Me.Panel1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Appearance.Options.UseBackColor = True
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.btnValider)
        Me.Panel1.Controls.Add(Me.btnAnnuler)
        Me.Panel1.Controls.Add(Me.LabelControl4)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 350)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(750, 40)
        Me.Panel1.TabIndex = 1000
        '
        'btnValider
        '
        Me.btnValider.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnValider.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnValider.Enabled = False
        Me.btnValider.Location = New System.Drawing.Point(558, 9)
        Me.btnValider.Name = "btnValider"
        Me.btnValider.Size = New System.Drawing.Size(87, 26)
        Me.btnValider.TabIndex = 1004
        Me.btnValider.Text = "Valider"
        '
        'btnAnnuler
        '
        Me.btnAnnuler.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnnuler.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnuler.Location = New System.Drawing.Point(651, 9)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(87, 26)
        Me.btnAnnuler.TabIndex = 1003
        Me.btnAnnuler.Text = "Annuler"
        '
        'LabelControlInfoActivation
        '
        Me.LabelControlInfoActivation.Location = New System.Drawing.Point(549, 136)
        Me.LabelControlInfoActivation.Name = "LabelControlInfoActivation"
        Me.LabelControlInfoActivation.Size = New System.Drawing.Size(0, 13)
        Me.LabelControlInfoActivation.TabIndex = 1011
        '
        'imgLogoVALNOTRA
        '
        Me.imgLogoVALNOTRA.BackColor = System.Drawing.Color.Silver
        Me.imgLogoVALNOTRA.Image = CType(resources.GetObject("imgLogoVALNOTRA.Image"), System.Drawing.Image)
        Me.imgLogoVALNOTRA.Location = New System.Drawing.Point(8, 12)
        Me.imgLogoVALNOTRA.Name = "imgLogoVALNOTRA"
        Me.imgLogoVALNOTRA.Size = New System.Drawing.Size(115, 72)
        Me.imgLogoVALNOTRA.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.imgLogoVALNOTRA.TabIndex = 1012
        Me.imgLogoVALNOTRA.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel2.Appearance.BackColor2 = System.Drawing.Color.White
        Me.Panel2.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Panel2.Appearance.Options.UseBackColor = True
        Me.Panel2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel2.Controls.Add(Me.imgLogoTurbo)
        Me.Panel2.Controls.Add(Me.imgLogoVALNOTRA)
        Me.Panel2.Controls.Add(Me.LabelControlInfoActivation)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.Panel2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(132, 350)
        Me.Panel2.TabIndex = 1014
        '
        'imgLogoTurbo
        '
        Me.imgLogoTurbo.BackColor = System.Drawing.Color.Transparent
        Me.imgLogoTurbo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.imgLogoTurbo.Image = CType(resources.GetObject("imgLogoTurbo.Image"), System.Drawing.Image)
        Me.imgLogoTurbo.Location = New System.Drawing.Point(0, 315)
        Me.imgLogoTurbo.Name = "imgLogoTurbo"
        Me.imgLogoTurbo.Size = New System.Drawing.Size(132, 35)
        Me.imgLogoTurbo.TabIndex = 999
        Me.imgLogoTurbo.TabStop = False
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(106, 9)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(162, 13)
        Me.LabelControl8.TabIndex = 1016
        Me.LabelControl8.Text = "Confirmation par Simple Signature"
        '
        'LBCSuperSignatairesPanier
        '
        Me.LBCSuperSignatairesPanier.Location = New System.Drawing.Point(96, 28)
        Me.LBCSuperSignatairesPanier.Name = "LBCSuperSignatairesPanier"
        Me.LBCSuperSignatairesPanier.Size = New System.Drawing.Size(181, 95)
        Me.LBCSuperSignatairesPanier.TabIndex = 1017
        '
        'LBCPanier
        '
        Me.LBCPanier.Location = New System.Drawing.Point(548, 28)
        Me.LBCPanier.Name = "LBCPanier"
        Me.LBCPanier.Size = New System.Drawing.Size(181, 95)
        Me.LBCPanier.TabIndex = 1015
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(538, 9)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(205, 13)
        Me.LabelControl6.TabIndex = 1012
        Me.LabelControl6.Text = "Panier - Confirmation par Double Signature"
        '
        'TimerUpdateGrid
        '
        Me.TimerUpdateGrid.Enabled = True
        Me.TimerUpdateGrid.Interval = 10000
        '
        'bgwActivationVALNOTRA
        '
        Me.bgwActivationVALNOTRA.WorkerReportsProgress = True
        Me.bgwActivationVALNOTRA.WorkerSupportsCancellation = True
        '
        'lblMessageConflit
        '
        Me.lblMessageConflit.Location = New System.Drawing.Point(156, 58)
        Me.lblMessageConflit.Name = "lblMessageConflit"
        Me.lblMessageConflit.Size = New System.Drawing.Size(536, 104)
        Me.lblMessageConflit.TabIndex = 1015
        Me.lblMessageConflit.Text = resources.GetString("lblMessageConflit.Text")
        '
        'rbRestauration
        '
        Me.rbRestauration.AutoSize = True
        Me.rbRestauration.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.rbRestauration.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.rbRestauration.Location = New System.Drawing.Point(156, 183)
        Me.rbRestauration.Name = "rbRestauration"
        Me.rbRestauration.Size = New System.Drawing.Size(568, 43)
        Me.rbRestauration.TabIndex = 1016
        Me.rbRestauration.TabStop = True
        Me.rbRestauration.Text = "Cette Suite Entreprise doit se synchroniser en utilisant l'identifiant actuel." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Sélectionner cette option," & _
            " si il s'agit d'un cas de restauration, d'une opération manuelle sur les bases d" & _
            "e données."
        Me.rbRestauration.UseVisualStyleBackColor = True
        '
        'rbReinit
        '
        Me.rbReinit.AutoSize = True
        Me.rbReinit.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.rbReinit.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.rbReinit.Location = New System.Drawing.Point(156, 260)
        Me.rbReinit.Name = "rbReinit"
        Me.rbReinit.Size = New System.Drawing.Size(548, 56)
        Me.rbReinit.TabIndex = 1017
        Me.rbReinit.TabStop = True
        Me.rbReinit.Text = resources.GetString("rbReinit.Text")
        Me.rbReinit.UseVisualStyleBackColor = True
        '
        'FormResolutionConflitValnotra
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(750, 390)
        Me.Controls.Add(Me.rbReinit)
        Me.Controls.Add(Me.rbRestauration)
        Me.Controls.Add(Me.lblMessageConflit)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormResolutionConflitValnotra"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Paramétrage Suite Mobile"
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.imgLogoVALNOTRA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LBCSuperSignatairesPanier, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LBCPanier, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnValider As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAnnuler As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControlInfoActivation As DevExpress.XtraEditors.LabelControl
    Friend WithEvents imgLogoVALNOTRA As System.Windows.Forms.PictureBox
    Friend WithEvents Panel2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents imgLogoTurbo As System.Windows.Forms.PictureBox
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LBCSuperSignatairesPanier As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents LBCPanier As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ImageListValid As System.Windows.Forms.ImageList
    Friend WithEvents TimerUpdateGrid As System.Windows.Forms.Timer
    Friend WithEvents bgwActivationVALNOTRA As System.ComponentModel.BackgroundWorker
    Friend WithEvents lblMessageConflit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents rbRestauration As System.Windows.Forms.RadioButton
    Friend WithEvents rbReinit As System.Windows.Forms.RadioButton
End Class
