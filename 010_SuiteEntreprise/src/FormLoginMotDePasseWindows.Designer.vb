<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormLoginMotDePasseWindows
    Inherits DevExpress.XtraEditors.XtraForm

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit
        Me.TextEdit2 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.sbOK = New DevExpress.XtraEditors.SimpleButton
        Me.sbAnnuler = New DevExpress.XtraEditors.SimpleButton
        Me.txtDomaine = New DevExpress.XtraEditors.TextEdit
        Me.chkDomaine = New DevExpress.XtraEditors.CheckEdit
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDomaine.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDomaine.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 71)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(78, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Login Windows :"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(12, 123)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(71, 13)
        Me.LabelControl2.TabIndex = 1
        Me.LabelControl2.Text = "Mot de passe :"
        '
        'TextEdit1
        '
        Me.TextEdit1.Location = New System.Drawing.Point(125, 68)
        Me.TextEdit1.Name = "TextEdit1"
        Me.TextEdit1.Size = New System.Drawing.Size(279, 20)
        Me.TextEdit1.TabIndex = 2
        '
        'TextEdit2
        '
        Me.TextEdit2.Location = New System.Drawing.Point(125, 120)
        Me.TextEdit2.Name = "TextEdit2"
        Me.TextEdit2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextEdit2.Size = New System.Drawing.Size(279, 20)
        Me.TextEdit2.TabIndex = 5
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Options.UseTextOptions = True
        Me.LabelControl3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl3.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Location = New System.Drawing.Point(47, 12)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(332, 50)
        Me.LabelControl3.TabIndex = 4
        Me.LabelControl3.Text = "Veuillez saisir vos idenfiants Windows afin d'inscrire la tâche planifiée dans le " & _
            "planificateur de tâches"
        '
        'sbOK
        '
        Me.sbOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sbOK.Location = New System.Drawing.Point(329, 157)
        Me.sbOK.Name = "sbOK"
        Me.sbOK.Size = New System.Drawing.Size(75, 23)
        Me.sbOK.TabIndex = 6
        Me.sbOK.Text = "OK"
        '
        'sbAnnuler
        '
        Me.sbAnnuler.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sbAnnuler.Location = New System.Drawing.Point(248, 157)
        Me.sbAnnuler.Name = "sbAnnuler"
        Me.sbAnnuler.Size = New System.Drawing.Size(75, 23)
        Me.sbAnnuler.TabIndex = 7
        Me.sbAnnuler.Text = "Annuler"
        '
        'txtDomaine
        '
        Me.txtDomaine.Enabled = False
        Me.txtDomaine.Location = New System.Drawing.Point(125, 94)
        Me.txtDomaine.Name = "txtDomaine"
        Me.txtDomaine.Size = New System.Drawing.Size(134, 20)
        Me.txtDomaine.TabIndex = 4
        '
        'chkDomaine
        '
        Me.chkDomaine.Location = New System.Drawing.Point(10, 94)
        Me.chkDomaine.Name = "chkDomaine"
        Me.chkDomaine.Properties.Caption = "Domaine :"
        Me.chkDomaine.Size = New System.Drawing.Size(75, 19)
        Me.chkDomaine.TabIndex = 3
        '
        'FormLoginMotDePasseWindows
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(427, 192)
        Me.Controls.Add(Me.chkDomaine)
        Me.Controls.Add(Me.txtDomaine)
        Me.Controls.Add(Me.sbAnnuler)
        Me.Controls.Add(Me.sbOK)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.TextEdit2)
        Me.Controls.Add(Me.TextEdit1)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormLoginMotDePasseWindows"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Identifiants Windows"
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDomaine.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDomaine.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit2 As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents sbOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sbAnnuler As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtDomaine As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkDomaine As DevExpress.XtraEditors.CheckEdit
End Class
