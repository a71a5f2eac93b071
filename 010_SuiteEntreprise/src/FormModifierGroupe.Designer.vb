<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormModifierGroupe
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

    Friend WithEvents lblTexte As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNouveauGroupe As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtAncienGroupe As ControlUtil.TextboxAlphaNum
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnValider As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label1 As DevExpress.XtraEditors.LabelControl
    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtNouveauGroupe = New ControlUtil.TextboxAlphaNum
        Me.lblTexte = New DevExpress.XtraEditors.LabelControl
        Me.txtAncienGroupe = New ControlUtil.TextboxAlphaNum
        Me.Label1 = New DevExpress.XtraEditors.LabelControl
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton
        Me.btnValider = New DevExpress.XtraEditors.SimpleButton
        CType(Me.txtNouveauGroupe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAncienGroupe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtNouveauGroupe
        '
        Me.txtNouveauGroupe.AutoriserCaractEspace = True
        Me.txtNouveauGroupe.AutoriserCaractNonAlphaNum = True
        Me.txtNouveauGroupe.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtNouveauGroupe.AutoriserCaractSpeciaux = New String(0) {Nothing}
        Me.txtNouveauGroupe.CharacterCasing = "Upper"
        Me.txtNouveauGroupe.EditValue = ""
        Me.txtNouveauGroupe.Location = New System.Drawing.Point(218, 69)
        Me.txtNouveauGroupe.MaxLength = 10
        Me.txtNouveauGroupe.Name = "txtNouveauGroupe"
        Me.txtNouveauGroupe.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtNouveauGroupe.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNouveauGroupe.Properties.MaxLength = 10
        Me.txtNouveauGroupe.ReadOnlyTexte = False
        Me.txtNouveauGroupe.Size = New System.Drawing.Size(280, 20)
        Me.txtNouveauGroupe.TabIndex = 1
        Me.txtNouveauGroupe.TabStop = False
        Me.txtNouveauGroupe.TextAlign = ""
        '
        'lblTexte
        '
        Me.lblTexte.Location = New System.Drawing.Point(32, 72)
        Me.lblTexte.Name = "lblTexte"
        Me.lblTexte.Size = New System.Drawing.Size(180, 13)
        Me.lblTexte.TabIndex = 999
        Me.lblTexte.Text = "Saisissez le nouveau nom du groupe :"
        '
        'txtAncienGroupe
        '
        Me.txtAncienGroupe.AutoriserCaractEspace = True
        Me.txtAncienGroupe.AutoriserCaractNonAlphaNum = True
        Me.txtAncienGroupe.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtAncienGroupe.AutoriserCaractSpeciaux = New String(0) {Nothing}
        Me.txtAncienGroupe.CharacterCasing = "Upper"
        Me.txtAncienGroupe.EditValue = ""
        Me.txtAncienGroupe.Location = New System.Drawing.Point(218, 43)
        Me.txtAncienGroupe.MaxLength = 10
        Me.txtAncienGroupe.Name = "txtAncienGroupe"
        Me.txtAncienGroupe.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtAncienGroupe.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAncienGroupe.Properties.MaxLength = 10
        Me.txtAncienGroupe.Properties.ReadOnly = True
        Me.txtAncienGroupe.ReadOnlyTexte = True
        Me.txtAncienGroupe.Size = New System.Drawing.Size(280, 20)
        Me.txtAncienGroupe.TabIndex = 0
        Me.txtAncienGroupe.TabStop = False
        Me.txtAncienGroupe.TextAlign = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(32, 46)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 13)
        Me.Label1.TabIndex = 999
        Me.Label1.Text = "Nom actuel du groupe :"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.LabelControl4)
        Me.PanelControl1.Controls.Add(Me.btnQuitter)
        Me.PanelControl1.Controls.Add(Me.btnValider)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(4, 117)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(539, 40)
        Me.PanelControl1.TabIndex = 999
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
        Me.LabelControl4.Size = New System.Drawing.Size(539, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'btnQuitter
        '
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Location = New System.Drawing.Point(414, 9)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(80, 25)
        Me.btnQuitter.TabIndex = 1
        Me.btnQuitter.Text = "Annuler"
        '
        'btnValider
        '
        Me.btnValider.CausesValidation = False
        Me.btnValider.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnValider.Location = New System.Drawing.Point(328, 9)
        Me.btnValider.Name = "btnValider"
        Me.btnValider.Size = New System.Drawing.Size(80, 25)
        Me.btnValider.TabIndex = 0
        Me.btnValider.Text = "Valider"
        '
        'FormModifierGroupe
        '
        Me.AllowDrop = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(547, 157)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtAncienGroupe)
        Me.Controls.Add(Me.lblTexte)
        Me.Controls.Add(Me.txtNouveauGroupe)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormModifierGroupe"
        Me.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Modification du Nom d'un groupe"
        CType(Me.txtNouveauGroupe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAncienGroupe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
