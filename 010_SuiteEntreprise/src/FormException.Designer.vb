<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormException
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

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PanelPrincipal = New DevExpress.XtraEditors.PanelControl
        Me.PanelInfos = New DevExpress.XtraEditors.PanelControl
        Me.RichTextBoxInfos = New System.Windows.Forms.RichTextBox
        Me.PanelBouttons = New DevExpress.XtraEditors.PanelControl
        Me.SimpleButtonSendMail = New DevExpress.XtraEditors.SimpleButton
        Me.btnDetails = New DevExpress.XtraEditors.SimpleButton
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton
        Me.PanelDetail = New DevExpress.XtraEditors.PanelControl
        Me.GroupBoxDetails = New DevExpress.XtraEditors.PanelControl
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.RichTextBoxDetails = New System.Windows.Forms.RichTextBox
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.lblTitre = New DevExpress.XtraEditors.LabelControl
        CType(Me.PanelPrincipal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelPrincipal.SuspendLayout()
        CType(Me.PanelInfos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelInfos.SuspendLayout()
        CType(Me.PanelBouttons, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBouttons.SuspendLayout()
        CType(Me.PanelDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelDetail.SuspendLayout()
        CType(Me.GroupBoxDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxDetails.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelPrincipal
        '
        Me.PanelPrincipal.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelPrincipal.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.PanelPrincipal.Appearance.Options.UseBackColor = True
        Me.PanelPrincipal.Appearance.Options.UseBorderColor = True
        Me.PanelPrincipal.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelPrincipal.Controls.Add(Me.PanelInfos)
        Me.PanelPrincipal.Controls.Add(Me.PanelBouttons)
        Me.PanelPrincipal.Controls.Add(Me.PanelDetail)
        Me.PanelPrincipal.Controls.Add(Me.lblTitre)
        Me.PanelPrincipal.Location = New System.Drawing.Point(0, 0)
        Me.PanelPrincipal.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.PanelPrincipal.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelPrincipal.Name = "PanelPrincipal"
        Me.PanelPrincipal.Padding = New System.Windows.Forms.Padding(4)
        Me.PanelPrincipal.Size = New System.Drawing.Size(440, 400)
        Me.PanelPrincipal.TabIndex = 999
        '
        'PanelInfos
        '
        Me.PanelInfos.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.PanelInfos.Appearance.Options.UseBackColor = True
        Me.PanelInfos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelInfos.Controls.Add(Me.RichTextBoxInfos)
        Me.PanelInfos.Location = New System.Drawing.Point(4, 27)
        Me.PanelInfos.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.PanelInfos.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelInfos.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelInfos.Name = "PanelInfos"
        Me.PanelInfos.Padding = New System.Windows.Forms.Padding(1)
        Me.PanelInfos.Size = New System.Drawing.Size(344, 162)
        Me.PanelInfos.TabIndex = 999
        '
        'RichTextBoxInfos
        '
        Me.RichTextBoxInfos.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RichTextBoxInfos.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBoxInfos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBoxInfos.Location = New System.Drawing.Point(1, 1)
        Me.RichTextBoxInfos.Name = "RichTextBoxInfos"
        Me.RichTextBoxInfos.ReadOnly = True
        Me.RichTextBoxInfos.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.RichTextBoxInfos.ShowSelectionMargin = True
        Me.RichTextBoxInfos.Size = New System.Drawing.Size(342, 160)
        Me.RichTextBoxInfos.TabIndex = 999
        Me.RichTextBoxInfos.Text = ""
        '
        'PanelBouttons
        '
        Me.PanelBouttons.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelBouttons.Appearance.Options.UseBackColor = True
        Me.PanelBouttons.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelBouttons.Controls.Add(Me.SimpleButtonSendMail)
        Me.PanelBouttons.Controls.Add(Me.btnDetails)
        Me.PanelBouttons.Controls.Add(Me.btnQuitter)
        Me.PanelBouttons.Controls.Add(Me.btnOK)
        Me.PanelBouttons.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelBouttons.Location = New System.Drawing.Point(346, 29)
        Me.PanelBouttons.Name = "PanelBouttons"
        Me.PanelBouttons.Size = New System.Drawing.Size(88, 158)
        Me.PanelBouttons.TabIndex = 0
        '
        'SimpleButtonSendMail
        '
        Me.SimpleButtonSendMail.DialogResult = System.Windows.Forms.DialogResult.Abort
        Me.SimpleButtonSendMail.Location = New System.Drawing.Point(8, 88)
        Me.SimpleButtonSendMail.Name = "SimpleButtonSendMail"
        Me.SimpleButtonSendMail.Size = New System.Drawing.Size(72, 26)
        Me.SimpleButtonSendMail.TabIndex = 3
        Me.SimpleButtonSendMail.Text = "Envoyer"
        '
        'btnDetails
        '
        Me.btnDetails.Location = New System.Drawing.Point(8, 120)
        Me.btnDetails.Name = "btnDetails"
        Me.btnDetails.Size = New System.Drawing.Size(72, 25)
        Me.btnDetails.TabIndex = 1
        Me.btnDetails.Text = "Détails >>"
        '
        'btnQuitter
        '
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Abort
        Me.btnQuitter.Location = New System.Drawing.Point(8, 46)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(72, 26)
        Me.btnQuitter.TabIndex = 0
        Me.btnQuitter.Text = "Quitter"
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.Ignore
        Me.btnOK.Location = New System.Drawing.Point(8, 14)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(72, 26)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        '
        'PanelDetail
        '
        Me.PanelDetail.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelDetail.Appearance.Options.UseBackColor = True
        Me.PanelDetail.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelDetail.Controls.Add(Me.GroupBoxDetails)
        Me.PanelDetail.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelDetail.Location = New System.Drawing.Point(6, 187)
        Me.PanelDetail.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.PanelDetail.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelDetail.Name = "PanelDetail"
        Me.PanelDetail.Size = New System.Drawing.Size(428, 207)
        Me.PanelDetail.TabIndex = 999
        '
        'GroupBoxDetails
        '
        Me.GroupBoxDetails.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GroupBoxDetails.Controls.Add(Me.PanelControl1)
        Me.GroupBoxDetails.Controls.Add(Me.LabelControl1)
        Me.GroupBoxDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBoxDetails.Location = New System.Drawing.Point(0, 0)
        Me.GroupBoxDetails.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.GroupBoxDetails.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupBoxDetails.Name = "GroupBoxDetails"
        Me.GroupBoxDetails.Size = New System.Drawing.Size(428, 207)
        Me.GroupBoxDetails.TabIndex = 999
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.RichTextBoxDetails)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 24)
        Me.PanelControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.PanelControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Padding = New System.Windows.Forms.Padding(1)
        Me.PanelControl1.Size = New System.Drawing.Size(428, 183)
        Me.PanelControl1.TabIndex = 999
        '
        'RichTextBoxDetails
        '
        Me.RichTextBoxDetails.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RichTextBoxDetails.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBoxDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBoxDetails.Location = New System.Drawing.Point(1, 1)
        Me.RichTextBoxDetails.Name = "RichTextBoxDetails"
        Me.RichTextBoxDetails.ReadOnly = True
        Me.RichTextBoxDetails.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.RichTextBoxDetails.ShowSelectionMargin = True
        Me.RichTextBoxDetails.Size = New System.Drawing.Size(426, 181)
        Me.RichTextBoxDetails.TabIndex = 999
        Me.RichTextBoxDetails.Text = ""
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl1.LineVisible = True
        Me.LabelControl1.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(428, 21)
        Me.LabelControl1.TabIndex = 999
        Me.LabelControl1.Text = "Détails"
        '
        'lblTitre
        '
        Me.lblTitre.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblTitre.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitre.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblTitre.Appearance.Options.UseBackColor = True
        Me.lblTitre.Appearance.Options.UseFont = True
        Me.lblTitre.Appearance.Options.UseForeColor = True
        Me.lblTitre.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitre.Location = New System.Drawing.Point(6, 6)
        Me.lblTitre.Name = "lblTitre"
        Me.lblTitre.Size = New System.Drawing.Size(201, 23)
        Me.lblTitre.TabIndex = 999
        Me.lblTitre.Text = "DOC Suite Entreprise v2"
        '
        'FormException
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.CancelButton = Me.btnOK
        Me.ClientSize = New System.Drawing.Size(440, 400)
        Me.Controls.Add(Me.PanelPrincipal)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FormException"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        CType(Me.PanelPrincipal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelPrincipal.ResumeLayout(False)
        Me.PanelPrincipal.PerformLayout()
        CType(Me.PanelInfos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelInfos.ResumeLayout(False)
        CType(Me.PanelBouttons, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBouttons.ResumeLayout(False)
        CType(Me.PanelDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelDetail.ResumeLayout(False)
        CType(Me.GroupBoxDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxDetails.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelPrincipal As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblTitre As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelDetail As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelBouttons As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnDetails As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelInfos As DevExpress.XtraEditors.PanelControl
    Friend WithEvents RichTextBoxInfos As System.Windows.Forms.RichTextBox
    Friend WithEvents GroupBoxDetails As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents RichTextBoxDetails As System.Windows.Forms.RichTextBox
    Friend WithEvents SimpleButtonSendMail As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton
End Class
