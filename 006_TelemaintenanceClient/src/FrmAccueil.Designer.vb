<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAccueil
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

    Friend WithEvents pbGroupe As System.Windows.Forms.PictureBox
    Friend WithEvents BtnAnnuler As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnSuivant As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents RadioEnvoi As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents RadioReception As System.Windows.Forms.RadioButton
    Friend WithEvents LblEnvoiEnCours As System.Windows.Forms.Label
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents Button1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Panel2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pbLogo As System.Windows.Forms.PictureBox
    Friend WithEvents lblBordureBase As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAccueil))
        Me.pbGroupe = New System.Windows.Forms.PictureBox()
        Me.BtnAnnuler = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnSuivant = New DevExpress.XtraEditors.SimpleButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.RadioEnvoi = New System.Windows.Forms.RadioButton()
        Me.RadioReception = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl()
        Me.lblBordureBase = New DevExpress.XtraEditors.LabelControl()
        Me.Button1 = New DevExpress.XtraEditors.SimpleButton()
        Me.LblEnvoiEnCours = New System.Windows.Forms.Label()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.Panel2 = New DevExpress.XtraEditors.PanelControl()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.pbLogo = New System.Windows.Forms.PictureBox()
        CType(Me.pbGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pbGroupe
        '
        Me.pbGroupe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbGroupe.Image = CType(resources.GetObject("pbGroupe.Image"), System.Drawing.Image)
        Me.pbGroupe.Location = New System.Drawing.Point(322, 0)
        Me.pbGroupe.Name = "pbGroupe"
        Me.pbGroupe.Size = New System.Drawing.Size(248, 52)
        Me.pbGroupe.TabIndex = 5
        Me.pbGroupe.TabStop = False
        '
        'BtnAnnuler
        '
        Me.BtnAnnuler.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnAnnuler.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnAnnuler.Location = New System.Drawing.Point(492, 11)
        Me.BtnAnnuler.Name = "BtnAnnuler"
        Me.BtnAnnuler.Size = New System.Drawing.Size(64, 25)
        Me.BtnAnnuler.TabIndex = 6
        Me.BtnAnnuler.Text = "Annuler"
        '
        'BtnSuivant
        '
        Me.BtnSuivant.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnSuivant.Location = New System.Drawing.Point(389, 11)
        Me.BtnSuivant.Name = "BtnSuivant"
        Me.BtnSuivant.Size = New System.Drawing.Size(79, 25)
        Me.BtnSuivant.TabIndex = 0
        Me.BtnSuivant.Text = "Suivant >>"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(136, 60)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(432, 26)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Turbo Maintenance v2"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(152, 138)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(352, 17)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Quelle opération souhaitez-vous réaliser ?"
        '
        'RadioEnvoi
        '
        Me.RadioEnvoi.Checked = True
        Me.RadioEnvoi.Location = New System.Drawing.Point(176, 181)
        Me.RadioEnvoi.Name = "RadioEnvoi"
        Me.RadioEnvoi.Size = New System.Drawing.Size(344, 26)
        Me.RadioEnvoi.TabIndex = 10
        Me.RadioEnvoi.TabStop = True
        Me.RadioEnvoi.Text = "Envoyer vos données pour une réparation/mise à jour"
        '
        'RadioReception
        '
        Me.RadioReception.Location = New System.Drawing.Point(176, 233)
        Me.RadioReception.Name = "RadioReception"
        Me.RadioReception.Size = New System.Drawing.Size(344, 25)
        Me.RadioReception.TabIndex = 12
        Me.RadioReception.Text = "Réceptionner vos données réparées/mises à jour par la banque"
        '
        'Panel1
        '
        Me.Panel1.Appearance.BackColor = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.Panel1.Appearance.Options.UseBackColor = True
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.lblBordureBase)
        Me.Panel1.Controls.Add(Me.BtnSuivant)
        Me.Panel1.Controls.Add(Me.BtnAnnuler)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 333)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(570, 43)
        Me.Panel1.TabIndex = 39
        '
        'lblBordureBase
        '
        Me.lblBordureBase.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblBordureBase.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblBordureBase.LineVisible = True
        Me.lblBordureBase.Location = New System.Drawing.Point(0, 0)
        Me.lblBordureBase.Margin = New System.Windows.Forms.Padding(0)
        Me.lblBordureBase.Name = "lblBordureBase"
        Me.lblBordureBase.Size = New System.Drawing.Size(570, 3)
        Me.lblBordureBase.TabIndex = 96
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(16, 9)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(88, 25)
        Me.Button1.TabIndex = 42
        Me.Button1.Text = "A propos..."
        '
        'LblEnvoiEnCours
        '
        Me.LblEnvoiEnCours.ForeColor = System.Drawing.Color.Red
        Me.LblEnvoiEnCours.Location = New System.Drawing.Point(176, 276)
        Me.LblEnvoiEnCours.Name = "LblEnvoiEnCours"
        Me.LblEnvoiEnCours.Size = New System.Drawing.Size(344, 43)
        Me.LblEnvoiEnCours.TabIndex = 41
        '
        'Panel2
        '
        Me.Panel2.Appearance.BackColor = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.Panel2.Appearance.BackColor2 = System.Drawing.Color.White
        Me.Panel2.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Panel2.Appearance.Options.UseBackColor = True
        Me.Panel2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel2.Controls.Add(Me.PictureBox4)
        Me.Panel2.Controls.Add(Me.pbLogo)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(128, 333)
        Me.Panel2.TabIndex = 70
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(0, 298)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(128, 35)
        Me.PictureBox4.TabIndex = 6
        Me.PictureBox4.TabStop = False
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
        'FrmAccueil
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.CancelButton = Me.BtnAnnuler
        Me.ClientSize = New System.Drawing.Size(570, 376)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.LblEnvoiEnCours)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.RadioReception)
        Me.Controls.Add(Me.RadioEnvoi)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.pbGroupe)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmAccueil"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TurboMaintenance v2 - Etape 1/3"
        CType(Me.pbGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class 'FrmAccueil
