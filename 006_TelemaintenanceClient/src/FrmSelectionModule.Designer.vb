<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSelectionModule
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSelectionModule))
        Me.Label4 = New System.Windows.Forms.Label
        Me.RadioUniquement = New System.Windows.Forms.RadioButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.RadioToutes = New System.Windows.Forms.RadioButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.pbGroupe = New System.Windows.Forms.PictureBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.CheckEffets = New System.Windows.Forms.CheckBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.CheckVirements = New System.Windows.Forms.CheckBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.CheckPrelevement = New System.Windows.Forms.CheckBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.CheckTransmission = New System.Windows.Forms.CheckBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.CheckVirementsEuro = New System.Windows.Forms.CheckBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.CheckReleve = New System.Windows.Forms.CheckBox
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl
        Me.lblBordureBase = New DevExpress.XtraEditors.LabelControl
        Me.BtnPrecedent = New DevExpress.XtraEditors.SimpleButton
        Me.BtnAnnuler = New DevExpress.XtraEditors.SimpleButton
        Me.BtnSuivant = New DevExpress.XtraEditors.SimpleButton
        Me.Societe = New System.Windows.Forms.CheckBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel2 = New DevExpress.XtraEditors.PanelControl
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.pbLogo = New System.Windows.Forms.PictureBox
        Me.LblMessage = New System.Windows.Forms.Label
        Me.LblRepertoireBases = New System.Windows.Forms.Label
        Me.bgwSelection = New System.ComponentModel.BackgroundWorker
        Me.chkTSS = New DevExpress.XtraEditors.CheckEdit
        CType(Me.pbGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTSS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(576, 267)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(184, 26)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "Uniquement les modules suivants :"
        Me.Label4.Visible = False
        '
        'RadioUniquement
        '
        Me.RadioUniquement.Location = New System.Drawing.Point(560, 267)
        Me.RadioUniquement.Name = "RadioUniquement"
        Me.RadioUniquement.Size = New System.Drawing.Size(16, 17)
        Me.RadioUniquement.TabIndex = 22
        Me.RadioUniquement.Text = "RadioButton1"
        Me.RadioUniquement.Visible = False
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(576, 233)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 25)
        Me.Label3.TabIndex = 21
        Me.Label3.Text = "Tous les modules"
        Me.Label3.Visible = False
        '
        'RadioToutes
        '
        Me.RadioToutes.Checked = True
        Me.RadioToutes.Location = New System.Drawing.Point(560, 233)
        Me.RadioToutes.Name = "RadioToutes"
        Me.RadioToutes.Size = New System.Drawing.Size(16, 17)
        Me.RadioToutes.TabIndex = 20
        Me.RadioToutes.TabStop = True
        Me.RadioToutes.Text = "RadioButton1"
        Me.RadioToutes.Visible = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(152, 138)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(352, 26)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Récapitulatif des données à envoyer :"
        '
        'pbGroupe
        '
        Me.pbGroupe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbGroupe.Location = New System.Drawing.Point(298, 0)
        Me.pbGroupe.Name = "pbGroupe"
        Me.pbGroupe.Size = New System.Drawing.Size(248, 52)
        Me.pbGroupe.TabIndex = 15
        Me.pbGroupe.TabStop = False
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(600, 293)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 17)
        Me.Label6.TabIndex = 27
        Me.Label6.Text = "Effets"
        Me.Label6.Visible = False
        '
        'CheckEffets
        '
        Me.CheckEffets.Enabled = False
        Me.CheckEffets.Location = New System.Drawing.Point(584, 293)
        Me.CheckEffets.Name = "CheckEffets"
        Me.CheckEffets.Size = New System.Drawing.Size(16, 17)
        Me.CheckEffets.TabIndex = 26
        Me.CheckEffets.Text = "CheckBox2"
        Me.CheckEffets.Visible = False
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(600, 310)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 17)
        Me.Label7.TabIndex = 29
        Me.Label7.Text = "Virements"
        Me.Label7.Visible = False
        '
        'CheckVirements
        '
        Me.CheckVirements.Enabled = False
        Me.CheckVirements.Location = New System.Drawing.Point(584, 310)
        Me.CheckVirements.Name = "CheckVirements"
        Me.CheckVirements.Size = New System.Drawing.Size(16, 17)
        Me.CheckVirements.TabIndex = 28
        Me.CheckVirements.Text = "CheckBox3"
        Me.CheckVirements.Visible = False
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(600, 327)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 18)
        Me.Label8.TabIndex = 31
        Me.Label8.Text = "Prélèvements"
        Me.Label8.Visible = False
        '
        'CheckPrelevement
        '
        Me.CheckPrelevement.Enabled = False
        Me.CheckPrelevement.Location = New System.Drawing.Point(584, 327)
        Me.CheckPrelevement.Name = "CheckPrelevement"
        Me.CheckPrelevement.Size = New System.Drawing.Size(16, 18)
        Me.CheckPrelevement.TabIndex = 30
        Me.CheckPrelevement.Text = "CheckBox4"
        Me.CheckPrelevement.Visible = False
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(712, 310)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(96, 17)
        Me.Label9.TabIndex = 33
        Me.Label9.Text = "Télétransmission"
        Me.Label9.Visible = False
        '
        'CheckTransmission
        '
        Me.CheckTransmission.Enabled = False
        Me.CheckTransmission.Location = New System.Drawing.Point(696, 310)
        Me.CheckTransmission.Name = "CheckTransmission"
        Me.CheckTransmission.Size = New System.Drawing.Size(16, 17)
        Me.CheckTransmission.TabIndex = 32
        Me.CheckTransmission.Text = "CheckBox5"
        Me.CheckTransmission.Visible = False
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(712, 327)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(120, 18)
        Me.Label10.TabIndex = 35
        Me.Label10.Text = "Virements Européeens"
        Me.Label10.Visible = False
        '
        'CheckVirementsEuro
        '
        Me.CheckVirementsEuro.Enabled = False
        Me.CheckVirementsEuro.Location = New System.Drawing.Point(696, 327)
        Me.CheckVirementsEuro.Name = "CheckVirementsEuro"
        Me.CheckVirementsEuro.Size = New System.Drawing.Size(16, 18)
        Me.CheckVirementsEuro.TabIndex = 34
        Me.CheckVirementsEuro.Text = "CheckBox6"
        Me.CheckVirementsEuro.Visible = False
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(712, 293)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(96, 17)
        Me.Label5.TabIndex = 37
        Me.Label5.Text = "Relevé"
        Me.Label5.Visible = False
        '
        'CheckReleve
        '
        Me.CheckReleve.Enabled = False
        Me.CheckReleve.Location = New System.Drawing.Point(696, 293)
        Me.CheckReleve.Name = "CheckReleve"
        Me.CheckReleve.Size = New System.Drawing.Size(16, 17)
        Me.CheckReleve.TabIndex = 36
        Me.CheckReleve.Text = "CheckBox5"
        Me.CheckReleve.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.Appearance.Options.UseBackColor = True
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.lblBordureBase)
        Me.Panel1.Controls.Add(Me.BtnPrecedent)
        Me.Panel1.Controls.Add(Me.BtnAnnuler)
        Me.Panel1.Controls.Add(Me.BtnSuivant)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 353)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(546, 43)
        Me.Panel1.TabIndex = 38
        '
        'lblBordureBase
        '
        Me.lblBordureBase.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblBordureBase.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblBordureBase.LineVisible = True
        Me.lblBordureBase.Location = New System.Drawing.Point(0, 0)
        Me.lblBordureBase.Margin = New System.Windows.Forms.Padding(0)
        Me.lblBordureBase.Name = "lblBordureBase"
        Me.lblBordureBase.Size = New System.Drawing.Size(546, 3)
        Me.lblBordureBase.TabIndex = 96
        '
        'BtnPrecedent
        '
        Me.BtnPrecedent.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnPrecedent.Location = New System.Drawing.Point(10, 11)
        Me.BtnPrecedent.Name = "BtnPrecedent"
        Me.BtnPrecedent.Size = New System.Drawing.Size(97, 25)
        Me.BtnPrecedent.TabIndex = 21
        Me.BtnPrecedent.Text = "<< Précédent"
        '
        'BtnAnnuler
        '
        Me.BtnAnnuler.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnAnnuler.Location = New System.Drawing.Point(468, 11)
        Me.BtnAnnuler.Name = "BtnAnnuler"
        Me.BtnAnnuler.Size = New System.Drawing.Size(64, 25)
        Me.BtnAnnuler.TabIndex = 19
        Me.BtnAnnuler.Text = "Annuler"
        '
        'BtnSuivant
        '
        Me.BtnSuivant.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnSuivant.Enabled = False
        Me.BtnSuivant.Location = New System.Drawing.Point(372, 11)
        Me.BtnSuivant.Name = "BtnSuivant"
        Me.BtnSuivant.Size = New System.Drawing.Size(72, 25)
        Me.BtnSuivant.TabIndex = 18
        Me.BtnSuivant.Text = "Envoi >>"
        '
        'Societe
        '
        Me.Societe.Checked = True
        Me.Societe.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Societe.Enabled = False
        Me.Societe.Location = New System.Drawing.Point(584, 345)
        Me.Societe.Name = "Societe"
        Me.Societe.Size = New System.Drawing.Size(16, 17)
        Me.Societe.TabIndex = 43
        Me.Societe.Text = "CheckBox1"
        Me.Societe.Visible = False
        '
        'Label11
        '
        Me.Label11.Enabled = False
        Me.Label11.Location = New System.Drawing.Point(600, 345)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 17)
        Me.Label11.TabIndex = 44
        Me.Label11.Text = "Société"
        Me.Label11.Visible = False
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(112, 60)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(432, 26)
        Me.Label1.TabIndex = 50
        Me.Label1.Text = "TurboMaintenance v2"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel2.Appearance.BackColor2 = System.Drawing.Color.White
        Me.Panel2.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Panel2.Appearance.Options.UseBackColor = True
        Me.Panel2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel2.Controls.Add(Me.PictureBox1)
        Me.Panel2.Controls.Add(Me.pbLogo)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(128, 353)
        Me.Panel2.TabIndex = 74
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 318)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(128, 35)
        Me.PictureBox1.TabIndex = 5
        Me.PictureBox1.TabStop = False
        '
        'pbLogo
        '
        Me.pbLogo.BackColor = System.Drawing.Color.Transparent
        Me.pbLogo.Location = New System.Drawing.Point(16, 17)
        Me.pbLogo.Name = "pbLogo"
        Me.pbLogo.Size = New System.Drawing.Size(104, 112)
        Me.pbLogo.TabIndex = 4
        Me.pbLogo.TabStop = False
        '
        'LblMessage
        '
        Me.LblMessage.Location = New System.Drawing.Point(152, 233)
        Me.LblMessage.Name = "LblMessage"
        Me.LblMessage.Size = New System.Drawing.Size(384, 86)
        Me.LblMessage.TabIndex = 75
        '
        'LblRepertoireBases
        '
        Me.LblRepertoireBases.Location = New System.Drawing.Point(152, 172)
        Me.LblRepertoireBases.Name = "LblRepertoireBases"
        Me.LblRepertoireBases.Size = New System.Drawing.Size(384, 43)
        Me.LblRepertoireBases.TabIndex = 76
        '
        'bgwSelection
        '
        Me.bgwSelection.WorkerReportsProgress = True
        '
        'chkTSS
        '
        Me.chkTSS.Location = New System.Drawing.Point(153, 328)
        Me.chkTSS.Name = "chkTSS"
        Me.chkTSS.Properties.Caption = "Envoyer également les bases Suite Entreprise Mobile"
        Me.chkTSS.Size = New System.Drawing.Size(291, 19)
        Me.chkTSS.TabIndex = 77
        '
        'FrmSelectionModule
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(546, 396)
        Me.Controls.Add(Me.chkTSS)
        Me.Controls.Add(Me.LblRepertoireBases)
        Me.Controls.Add(Me.LblMessage)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Societe)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.CheckReleve)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.CheckVirementsEuro)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.CheckTransmission)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.CheckPrelevement)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.CheckVirements)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.CheckEffets)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.RadioUniquement)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.RadioToutes)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.pbGroupe)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmSelectionModule"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TurboMaintenance v2 - Etape 2/3"
        CType(Me.pbGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTSS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents pbGroupe As System.Windows.Forms.PictureBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents RadioUniquement As System.Windows.Forms.RadioButton
    Friend WithEvents RadioToutes As System.Windows.Forms.RadioButton
    Friend WithEvents CheckEffets As System.Windows.Forms.CheckBox
    Friend WithEvents CheckVirements As System.Windows.Forms.CheckBox
    Friend WithEvents CheckPrelevement As System.Windows.Forms.CheckBox
    Friend WithEvents CheckTransmission As System.Windows.Forms.CheckBox
    Friend WithEvents CheckVirementsEuro As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CheckReleve As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnSuivant As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnAnnuler As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Societe As System.Windows.Forms.CheckBox
    Friend WithEvents BtnPrecedent As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents pbLogo As System.Windows.Forms.PictureBox
    Friend WithEvents LblMessage As System.Windows.Forms.Label
    Friend WithEvents bgwSelection As System.ComponentModel.BackgroundWorker
    Friend WithEvents lblBordureBase As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkTSS As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LblRepertoireBases As System.Windows.Forms.Label
End Class
