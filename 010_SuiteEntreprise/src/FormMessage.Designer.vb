<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormMessage
    Inherits DevExpress.XtraEditors.XtraForm

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents pnlMessage As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblMessage As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnlBoutons As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnToutForcer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnToutAnnuler As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnForcer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAnnuler As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

    'Requis par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMessage))
        Me.pnlMessage = New DevExpress.XtraEditors.PanelControl
        Me.lblMessage = New DevExpress.XtraEditors.LabelControl
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.pnlBoutons = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.btnAnnuler = New DevExpress.XtraEditors.SimpleButton
        Me.btnForcer = New DevExpress.XtraEditors.SimpleButton
        Me.btnToutAnnuler = New DevExpress.XtraEditors.SimpleButton
        Me.btnToutForcer = New DevExpress.XtraEditors.SimpleButton
        CType(Me.pnlMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMessage.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlBoutons, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBoutons.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlMessage
        '
        Me.pnlMessage.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlMessage.Controls.Add(Me.lblMessage)
        Me.pnlMessage.Controls.Add(Me.PictureBox1)
        Me.pnlMessage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMessage.Location = New System.Drawing.Point(4, 4)
        Me.pnlMessage.Name = "pnlMessage"
        Me.pnlMessage.Size = New System.Drawing.Size(484, 176)
        Me.pnlMessage.TabIndex = 999
        '
        'lblMessage
        '
        Me.lblMessage.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblMessage.Appearance.Options.UseBackColor = True
        Me.lblMessage.Appearance.Options.UseTextOptions = True
        Me.lblMessage.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblMessage.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblMessage.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblMessage.Location = New System.Drawing.Point(126, 3)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(305, 170)
        Me.lblMessage.TabIndex = 999
        Me.lblMessage.Text = "Cette intégration entrainera une erreur de calcul de vos soldes. Souhaitez-vous fo" & _
            "rcer l'intégration ?"
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(176, 176)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 999
        Me.PictureBox1.TabStop = False
        '
        'pnlBoutons
        '
        Me.pnlBoutons.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlBoutons.Controls.Add(Me.LabelControl4)
        Me.pnlBoutons.Controls.Add(Me.btnAnnuler)
        Me.pnlBoutons.Controls.Add(Me.btnForcer)
        Me.pnlBoutons.Controls.Add(Me.btnToutAnnuler)
        Me.pnlBoutons.Controls.Add(Me.btnToutForcer)
        Me.pnlBoutons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBoutons.Location = New System.Drawing.Point(4, 180)
        Me.pnlBoutons.Name = "pnlBoutons"
        Me.pnlBoutons.Size = New System.Drawing.Size(484, 40)
        Me.pnlBoutons.TabIndex = 999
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
        Me.LabelControl4.Size = New System.Drawing.Size(484, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'btnAnnuler
        '
        Me.btnAnnuler.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnAnnuler.Location = New System.Drawing.Point(385, 6)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(96, 25)
        Me.btnAnnuler.TabIndex = 3
        Me.btnAnnuler.Text = "Annuler"
        '
        'btnForcer
        '
        Me.btnForcer.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnForcer.Location = New System.Drawing.Point(283, 6)
        Me.btnForcer.Name = "btnForcer"
        Me.btnForcer.Size = New System.Drawing.Size(96, 25)
        Me.btnForcer.TabIndex = 2
        Me.btnForcer.Text = "Forcer"
        '
        'btnToutAnnuler
        '
        Me.btnToutAnnuler.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnToutAnnuler.Location = New System.Drawing.Point(173, 6)
        Me.btnToutAnnuler.Name = "btnToutAnnuler"
        Me.btnToutAnnuler.Size = New System.Drawing.Size(104, 25)
        Me.btnToutAnnuler.TabIndex = 1
        Me.btnToutAnnuler.Text = "Tout Annuler"
        '
        'btnToutForcer
        '
        Me.btnToutForcer.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnToutForcer.Location = New System.Drawing.Point(63, 6)
        Me.btnToutForcer.Name = "btnToutForcer"
        Me.btnToutForcer.Size = New System.Drawing.Size(104, 25)
        Me.btnToutForcer.TabIndex = 0
        Me.btnToutForcer.Text = "Tout Forcer"
        '
        'FormMessage
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.CancelButton = Me.btnAnnuler
        Me.ClientSize = New System.Drawing.Size(492, 220)
        Me.Controls.Add(Me.pnlMessage)
        Me.Controls.Add(Me.pnlBoutons)
        Me.Name = "FormMessage"
        Me.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Suite Entreprise v2"
        CType(Me.pnlMessage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMessage.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlBoutons, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBoutons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
