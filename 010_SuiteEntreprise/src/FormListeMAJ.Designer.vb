Partial Class FormListeMAJ
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents PanelBas As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents rtbListeMAJ As System.Windows.Forms.RichTextBox
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GroupBox1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnImprimer As DevExpress.XtraEditors.SimpleButton

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PanelBas = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.btnImprimer = New DevExpress.XtraEditors.SimpleButton
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton
        Me.rtbListeMAJ = New System.Windows.Forms.RichTextBox
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl
        Me.GroupBox1 = New DevExpress.XtraEditors.PanelControl
        CType(Me.PanelBas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBas.SuspendLayout()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.GroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelBas
        '
        Me.PanelBas.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelBas.Appearance.Options.UseBackColor = True
        Me.PanelBas.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelBas.Controls.Add(Me.LabelControl4)
        Me.PanelBas.Controls.Add(Me.btnImprimer)
        Me.PanelBas.Controls.Add(Me.btnOK)
        Me.PanelBas.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBas.Location = New System.Drawing.Point(4, 426)
        Me.PanelBas.Name = "PanelBas"
        Me.PanelBas.Size = New System.Drawing.Size(516, 40)
        Me.PanelBas.TabIndex = 0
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
        Me.LabelControl4.Size = New System.Drawing.Size(516, 3)
        Me.LabelControl4.TabIndex = 49
        '
        'btnImprimer
        '
        Me.btnImprimer.Location = New System.Drawing.Point(15, 9)
        Me.btnImprimer.Name = "btnImprimer"
        Me.btnImprimer.Size = New System.Drawing.Size(69, 25)
        Me.btnImprimer.TabIndex = 0
        Me.btnImprimer.Text = "Imprimer"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(220, 9)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 25)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "OK"
        '
        'rtbListeMAJ
        '
        Me.rtbListeMAJ.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rtbListeMAJ.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbListeMAJ.DetectUrls = False
        Me.rtbListeMAJ.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbListeMAJ.Location = New System.Drawing.Point(0, 0)
        Me.rtbListeMAJ.Name = "rtbListeMAJ"
        Me.rtbListeMAJ.ReadOnly = True
        Me.rtbListeMAJ.Size = New System.Drawing.Size(465, 399)
        Me.rtbListeMAJ.TabIndex = 1
        Me.rtbListeMAJ.Text = ""
        '
        'Panel1
        '
        Me.Panel1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Appearance.Options.UseBackColor = True
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Location = New System.Drawing.Point(19, 19)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(484, 408)
        Me.Panel1.TabIndex = 3
        '
        'GroupBox1
        '
        Me.GroupBox1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Appearance.Options.UseBackColor = True
        Me.GroupBox1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GroupBox1.Controls.Add(Me.rtbListeMAJ)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(465, 399)
        Me.GroupBox1.TabIndex = 2
        '
        'FormListeMAJ
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(524, 466)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanelBas)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormListeMAJ"
        Me.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Liste des mises à jour"
        Me.TopMost = True
        CType(Me.PanelBas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBas.ResumeLayout(False)
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.GroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
