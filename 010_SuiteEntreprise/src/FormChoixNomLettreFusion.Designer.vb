Partial Class FormChoixNomLettreFusion
    Inherits DevExpress.XtraEditors.XtraForm

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents PanelInfos As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelBoutons As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TextEditFile As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PanelInfos = New DevExpress.XtraEditors.PanelControl()
        Me.PanelBoutons = New DevExpress.XtraEditors.PanelControl()
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditFile = New DevExpress.XtraEditors.TextEdit()
        CType(Me.PanelInfos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelInfos.SuspendLayout()
        CType(Me.PanelBoutons, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBoutons.SuspendLayout()
        CType(Me.TextEditFile.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelInfos
        '
        Me.PanelInfos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelInfos.Controls.Add(Me.TextEditFile)
        Me.PanelInfos.Controls.Add(Me.LabelControl1)
        Me.PanelInfos.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelInfos.Location = New System.Drawing.Point(4, 4)
        Me.PanelInfos.Name = "PanelInfos"
        Me.PanelInfos.Size = New System.Drawing.Size(325, 293)
        Me.PanelInfos.TabIndex = 0
        '
        'PanelBoutons
        '
        Me.PanelBoutons.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelBoutons.Controls.Add(Me.btnQuitter)
        Me.PanelBoutons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBoutons.Location = New System.Drawing.Point(4, 54)
        Me.PanelBoutons.Name = "PanelBoutons"
        Me.PanelBoutons.Size = New System.Drawing.Size(325, 40)
        Me.PanelBoutons.TabIndex = 999
        '
        'btnQuitter
        '
        Me.btnQuitter.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnQuitter.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQuitter.Appearance.Options.UseFont = True
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnQuitter.Location = New System.Drawing.Point(234, 9)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(88, 24)
        Me.btnQuitter.TabIndex = 999
        Me.btnQuitter.Text = "Valider"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(3, 3)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(75, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Nom du fichier :"
        '
        'TextEditFile
        '
        Me.TextEditFile.Location = New System.Drawing.Point(3, 22)
        Me.TextEditFile.Name = "TextEditFile"
        Me.TextEditFile.Size = New System.Drawing.Size(317, 20)
        Me.TextEditFile.TabIndex = 1
        '
        'FormChoixNomLettreFusion
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(333, 94)
        Me.Controls.Add(Me.PanelBoutons)
        Me.Controls.Add(Me.PanelInfos)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormChoixNomLettreFusion"
        Me.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Choix d'un nom de fichier"
        CType(Me.PanelInfos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelInfos.ResumeLayout(False)
        Me.PanelInfos.PerformLayout()
        CType(Me.PanelBoutons, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBoutons.ResumeLayout(False)
        CType(Me.TextEditFile.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
