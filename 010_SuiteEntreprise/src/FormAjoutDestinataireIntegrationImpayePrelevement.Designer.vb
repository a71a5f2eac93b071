Partial Class FormAjoutDestinataireIntegrationImpayePrelevement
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnEnregistrer = New DevExpress.XtraEditors.SimpleButton
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.lblProbleme = New DevExpress.XtraEditors.LabelControl
        Me.lblQuestion = New DevExpress.XtraEditors.LabelControl
        Me.rbCreation = New System.Windows.Forms.RadioButton
        Me.rbAjouterDom = New System.Windows.Forms.RadioButton
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.TextEditCodeDest = New DevExpress.XtraEditors.TextEdit
        Me.TextEditNomDest = New DevExpress.XtraEditors.TextEdit
        Me.lblDom = New DevExpress.XtraEditors.LabelControl
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit
        Me.PictureEditWarning = New DevExpress.XtraEditors.PictureEdit
        Me.ceSeRapellerDeMonChoix = New DevExpress.XtraEditors.CheckEdit
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.TextEditCodeDest.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditNomDest.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEditWarning.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceSeRapellerDeMonChoix.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnEnregistrer
        '
        Me.btnEnregistrer.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnEnregistrer.Location = New System.Drawing.Point(292, 9)
        Me.btnEnregistrer.Name = "btnEnregistrer"
        Me.btnEnregistrer.Size = New System.Drawing.Size(80, 25)
        Me.btnEnregistrer.TabIndex = 1
        Me.btnEnregistrer.Text = "Enregistrer"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.LabelControl4)
        Me.Panel1.Controls.Add(Me.btnEnregistrer)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(4, 224)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(375, 40)
        Me.Panel1.TabIndex = 999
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
        Me.LabelControl4.Size = New System.Drawing.Size(375, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'lblProbleme
        '
        Me.lblProbleme.Location = New System.Drawing.Point(7, 7)
        Me.lblProbleme.Name = "lblProbleme"
        Me.lblProbleme.Size = New System.Drawing.Size(241, 13)
        Me.lblProbleme.TabIndex = 1000
        Me.lblProbleme.Text = "Un destinataire utilisant le même code existe déjà."
        '
        'lblQuestion
        '
        Me.lblQuestion.Location = New System.Drawing.Point(8, 27)
        Me.lblQuestion.Name = "lblQuestion"
        Me.lblQuestion.Size = New System.Drawing.Size(65, 13)
        Me.lblQuestion.TabIndex = 1001
        Me.lblQuestion.Text = "Voulez-vous :"
        '
        'rbCreation
        '
        Me.rbCreation.AutoSize = True
        Me.rbCreation.Checked = True
        Me.rbCreation.Location = New System.Drawing.Point(8, 47)
        Me.rbCreation.Name = "rbCreation"
        Me.rbCreation.Size = New System.Drawing.Size(172, 17)
        Me.rbCreation.TabIndex = 1002
        Me.rbCreation.TabStop = True
        Me.rbCreation.Text = "Créer un nouveau destinataire"
        Me.rbCreation.UseVisualStyleBackColor = True
        '
        'rbAjouterDom
        '
        Me.rbAjouterDom.AutoSize = True
        Me.rbAjouterDom.Location = New System.Drawing.Point(8, 137)
        Me.rbAjouterDom.Name = "rbAjouterDom"
        Me.rbAjouterDom.Size = New System.Drawing.Size(215, 17)
        Me.rbAjouterDom.TabIndex = 1003
        Me.rbAjouterDom.TabStop = True
        Me.rbAjouterDom.Text = "Ajouter la domiciliation à ce destinataire"
        Me.rbAjouterDom.UseVisualStyleBackColor = True
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(58, 107)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(88, 13)
        Me.LabelControl1.TabIndex = 1004
        Me.LabelControl1.Text = "Nom destinataire :"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(58, 79)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(92, 13)
        Me.LabelControl2.TabIndex = 1005
        Me.LabelControl2.Text = "Code destinataire :"
        '
        'TextEditCodeDest
        '
        Me.TextEditCodeDest.Location = New System.Drawing.Point(169, 78)
        Me.TextEditCodeDest.Name = "TextEditCodeDest"
        Me.TextEditCodeDest.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextEditCodeDest.Properties.MaxLength = 20
        Me.TextEditCodeDest.Size = New System.Drawing.Size(181, 20)
        Me.TextEditCodeDest.TabIndex = 1006
        '
        'TextEditNomDest
        '
        Me.TextEditNomDest.Location = New System.Drawing.Point(169, 104)
        Me.TextEditNomDest.Name = "TextEditNomDest"
        Me.TextEditNomDest.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextEditNomDest.Properties.MaxLength = 24
        Me.TextEditNomDest.Size = New System.Drawing.Size(181, 20)
        Me.TextEditNomDest.TabIndex = 1007
        '
        'lblDom
        '
        Me.lblDom.Location = New System.Drawing.Point(58, 172)
        Me.lblDom.Name = "lblDom"
        Me.lblDom.Size = New System.Drawing.Size(105, 13)
        Me.lblDom.TabIndex = 1008
        Me.lblDom.Text = "Domiciliation ajoutée :"
        '
        'TextEdit1
        '
        Me.TextEdit1.Enabled = False
        Me.TextEdit1.Location = New System.Drawing.Point(169, 169)
        Me.TextEdit1.Name = "TextEdit1"
        Me.TextEdit1.Size = New System.Drawing.Size(210, 20)
        Me.TextEdit1.TabIndex = 1009
        '
        'PictureEditWarning
        '
        Me.PictureEditWarning.EditValue = My.Resources.Resources.warning_32px
        Me.PictureEditWarning.Location = New System.Drawing.Point(254, 7)
        Me.PictureEditWarning.Name = "PictureEditWarning"
        Me.PictureEditWarning.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEditWarning.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEditWarning.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEditWarning.Size = New System.Drawing.Size(43, 42)
        Me.PictureEditWarning.TabIndex = 1010
        '
        'ceSeRapellerDeMonChoix
        '
        Me.ceSeRapellerDeMonChoix.Location = New System.Drawing.Point(167, 199)
        Me.ceSeRapellerDeMonChoix.Name = "ceSeRapellerDeMonChoix"
        Me.ceSeRapellerDeMonChoix.Properties.Caption = "Se rappeler de mon choix"
        Me.ceSeRapellerDeMonChoix.Size = New System.Drawing.Size(151, 19)
        Me.ceSeRapellerDeMonChoix.TabIndex = 1011
        '
        'FormAjoutDestinataireIntegrationImpayePrelevement
        '
        Me.AllowDrop = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(383, 264)
        Me.Controls.Add(Me.ceSeRapellerDeMonChoix)
        Me.Controls.Add(Me.PictureEditWarning)
        Me.Controls.Add(Me.TextEdit1)
        Me.Controls.Add(Me.lblDom)
        Me.Controls.Add(Me.TextEditNomDest)
        Me.Controls.Add(Me.TextEditCodeDest)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.rbAjouterDom)
        Me.Controls.Add(Me.rbCreation)
        Me.Controls.Add(Me.lblQuestion)
        Me.Controls.Add(Me.lblProbleme)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormAjoutDestinataireIntegrationImpayePrelevement"
        Me.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Conflit d'intégration de prélèvement impayé"
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.TextEditCodeDest.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditNomDest.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEditWarning.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceSeRapellerDeMonChoix.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnEnregistrer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Button1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblProbleme As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblQuestion As DevExpress.XtraEditors.LabelControl
    Friend WithEvents rbCreation As System.Windows.Forms.RadioButton
    Friend WithEvents rbAjouterDom As System.Windows.Forms.RadioButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditCodeDest As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEditNomDest As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblDom As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PictureEditWarning As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ceSeRapellerDeMonChoix As DevExpress.XtraEditors.CheckEdit
End Class
