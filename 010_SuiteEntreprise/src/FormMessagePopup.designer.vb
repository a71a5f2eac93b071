<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormMessagePopup
    Inherits DevExpress.XtraEditors.XtraForm

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents lblIndiceMessage As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTitre As System.Windows.Forms.Label
    Friend WithEvents lblDatePeremption As System.Windows.Forms.Label
    Friend WithEvents PictureBoxIcon As System.Windows.Forms.PictureBox
    'REMARQUE : la procédure suivante est requise par le concepteur Windows Form
    'Elle peut être modifiée à l'aide du concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Panel2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Logo As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnSuiv As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnPrec As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RtbMessage As System.Windows.Forms.RichTextBox
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMessagePopup))
        Me.PanelBas = New DevExpress.XtraEditors.PanelControl()
        Me.BtnSuiv = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnPrec = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.sbLirePlusTard = New DevExpress.XtraEditors.SimpleButton()
        Me.sbLut = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.lblIndiceMessage = New DevExpress.XtraEditors.LabelControl()
        Me.lblTitre = New System.Windows.Forms.Label()
        Me.lblDatePeremption = New System.Windows.Forms.Label()
        Me.PictureBoxIcon = New System.Windows.Forms.PictureBox()
        Me.Panel2 = New DevExpress.XtraEditors.PanelControl()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Logo = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.RtbMessage = New System.Windows.Forms.RichTextBox()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        CType(Me.PanelBas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBas.SuspendLayout()
        CType(Me.PictureBoxIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelBas
        '
        Me.PanelBas.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelBas.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.PanelBas.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelBas.Controls.Add(Me.BtnSuiv)
        Me.PanelBas.Controls.Add(Me.BtnPrec)
        Me.PanelBas.Controls.Add(Me.SimpleButton1)
        Me.PanelBas.Controls.Add(Me.sbLirePlusTard)
        Me.PanelBas.Controls.Add(Me.sbLut)
        Me.PanelBas.Controls.Add(Me.LabelControl4)
        Me.PanelBas.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBas.Location = New System.Drawing.Point(0, 537)
        Me.PanelBas.Name = "PanelBas"
        Me.PanelBas.Size = New System.Drawing.Size(882, 40)
        Me.PanelBas.TabIndex = 0
        '
        'BtnSuiv
        '
        Me.BtnSuiv.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.BtnSuiv.DialogResult = System.Windows.Forms.DialogResult.Yes
        Me.BtnSuiv.Location = New System.Drawing.Point(190, 9)
        Me.BtnSuiv.Name = "BtnSuiv"
        Me.BtnSuiv.Size = New System.Drawing.Size(35, 23)
        Me.BtnSuiv.TabIndex = 1008
        Me.BtnSuiv.Text = ">"
        Me.BtnSuiv.Visible = False
        '
        'BtnPrec
        '
        Me.BtnPrec.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.BtnPrec.DialogResult = System.Windows.Forms.DialogResult.No
        Me.BtnPrec.Location = New System.Drawing.Point(149, 9)
        Me.BtnPrec.Name = "BtnPrec"
        Me.BtnPrec.Size = New System.Drawing.Size(35, 23)
        Me.BtnPrec.TabIndex = 1007
        Me.BtnPrec.Text = "<"
        Me.BtnPrec.Visible = False
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.SimpleButton1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.SimpleButton1.Image = Global.SuiteEntreprise.My.Resources.Resources.mail16x16
        Me.SimpleButton1.Location = New System.Drawing.Point(630, 9)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(119, 23)
        Me.SimpleButton1.TabIndex = 52
        Me.SimpleButton1.Text = "Transférer par mail"
        '
        'sbLirePlusTard
        '
        Me.sbLirePlusTard.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.sbLirePlusTard.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.sbLirePlusTard.Location = New System.Drawing.Point(755, 9)
        Me.sbLirePlusTard.Name = "sbLirePlusTard"
        Me.sbLirePlusTard.Size = New System.Drawing.Size(112, 23)
        Me.sbLirePlusTard.TabIndex = 51
        Me.sbLirePlusTard.Text = "Lire plus tard"
        '
        'sbLut
        '
        Me.sbLut.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.sbLut.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.sbLut.Location = New System.Drawing.Point(506, 9)
        Me.sbLut.Name = "sbLut"
        Me.sbLut.Size = New System.Drawing.Size(118, 23)
        Me.sbLut.TabIndex = 50
        Me.sbLut.Text = "Marquer comme lu"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl4.LineVisible = True
        Me.LabelControl4.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(882, 3)
        Me.LabelControl4.TabIndex = 49
        '
        'lblIndiceMessage
        '
        Me.lblIndiceMessage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblIndiceMessage.Location = New System.Drawing.Point(475, 512)
        Me.lblIndiceMessage.Name = "lblIndiceMessage"
        Me.lblIndiceMessage.Size = New System.Drawing.Size(66, 13)
        Me.lblIndiceMessage.TabIndex = 1
        Me.lblIndiceMessage.Text = "LabelControl1"
        '
        'lblTitre
        '
        Me.lblTitre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTitre.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitre.Location = New System.Drawing.Point(206, 47)
        Me.lblTitre.Name = "lblTitre"
        Me.lblTitre.Size = New System.Drawing.Size(658, 18)
        Me.lblTitre.TabIndex = 2
        Me.lblTitre.Text = "Label_1"
        Me.lblTitre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDatePeremption
        '
        Me.lblDatePeremption.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblDatePeremption.AutoSize = True
        Me.lblDatePeremption.Location = New System.Drawing.Point(189, 512)
        Me.lblDatePeremption.Name = "lblDatePeremption"
        Me.lblDatePeremption.Size = New System.Drawing.Size(38, 13)
        Me.lblDatePeremption.TabIndex = 0
        Me.lblDatePeremption.Text = "Label_1"
        Me.lblDatePeremption.Visible = False
        '
        'PictureBoxIcon
        '
        Me.PictureBoxIcon.Image = Global.SuiteEntreprise.My.Resources.Resources.alert
        Me.PictureBoxIcon.Location = New System.Drawing.Point(149, 17)
        Me.PictureBoxIcon.Name = "PictureBoxIcon"
        Me.PictureBoxIcon.Size = New System.Drawing.Size(48, 48)
        Me.PictureBoxIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxIcon.TabIndex = 4
        Me.PictureBoxIcon.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel2.Appearance.BackColor2 = System.Drawing.Color.White
        Me.Panel2.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Panel2.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.Panel2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel2.Controls.Add(Me.PictureBox1)
        Me.Panel2.Controls.Add(Me.Logo)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.Panel2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(132, 537)
        Me.Panel2.TabIndex = 1000
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 502)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(132, 35)
        Me.PictureBox1.TabIndex = 999
        Me.PictureBox1.TabStop = False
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
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(206, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(661, 18)
        Me.Label1.TabIndex = 1006
        Me.Label1.Text = "Information Banque"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RtbMessage
        '
        Me.RtbMessage.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RtbMessage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RtbMessage.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.RtbMessage.Location = New System.Drawing.Point(2, 2)
        Me.RtbMessage.Name = "RtbMessage"
        Me.RtbMessage.Size = New System.Drawing.Size(714, 430)
        Me.RtbMessage.TabIndex = 1007
        Me.RtbMessage.Text = ""
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl1.Controls.Add(Me.RtbMessage)
        Me.PanelControl1.Location = New System.Drawing.Point(149, 72)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(718, 434)
        Me.PanelControl1.TabIndex = 1008
        '
        'FormMessagePopup
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(882, 577)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.lblDatePeremption)
        Me.Controls.Add(Me.lblTitre)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBoxIcon)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.lblIndiceMessage)
        Me.Controls.Add(Me.PanelBas)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormMessagePopup"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Message d'avertissement"
        Me.TopMost = True
        CType(Me.PanelBas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBas.ResumeLayout(False)
        CType(Me.PictureBoxIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PanelBas As DevExpress.XtraEditors.PanelControl
    Friend WithEvents sbLirePlusTard As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sbLut As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
End Class
