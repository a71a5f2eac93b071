<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormPaysDevises
    Inherits DevExpress.XtraEditors.XtraForm

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnEnregistrer = New DevExpress.XtraEditors.SimpleButton
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton
        Me.gbxDevise = New DevExpress.XtraEditors.PanelControl
        Me.lblNomDevise = New DevExpress.XtraEditors.LabelControl
        Me.cbosIntituleDevise = New ControlUtil.ComboAlphaNum
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.LblWarning = New DevExpress.XtraEditors.LabelControl
        Me.txtCours = New ControlUtil.TextboxNum
        Me.Label5 = New DevExpress.XtraEditors.LabelControl
        Me.txtDecimales = New ControlUtil.TextboxNum
        Me.Label4 = New DevExpress.XtraEditors.LabelControl
        Me.txtIsoDevise = New ControlUtil.TextboxAlphaNum
        Me.Label3 = New DevExpress.XtraEditors.LabelControl
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.btnEnrEtNouveau = New DevExpress.XtraEditors.SimpleButton
        Me.gbxPays = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.txtIntitulePays = New ControlUtil.TextboxAlphaNum
        Me.txtIsoPays = New ControlUtil.TextboxAlphaNum
        Me.Label2 = New DevExpress.XtraEditors.LabelControl
        Me.Label1 = New DevExpress.XtraEditors.LabelControl
        CType(Me.gbxDevise, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxDevise.SuspendLayout()
        CType(Me.cbosIntituleDevise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCours.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDecimales.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIsoDevise.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.gbxPays, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxPays.SuspendLayout()
        CType(Me.txtIntitulePays.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIsoPays.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnEnregistrer
        '
        Me.btnEnregistrer.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnEnregistrer.Location = New System.Drawing.Point(251, 9)
        Me.btnEnregistrer.Name = "btnEnregistrer"
        Me.btnEnregistrer.Size = New System.Drawing.Size(80, 25)
        Me.btnEnregistrer.TabIndex = 1
        Me.btnEnregistrer.Text = "Enregistrer"
        '
        'btnQuitter
        '
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Location = New System.Drawing.Point(337, 9)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(72, 25)
        Me.btnQuitter.TabIndex = 2
        Me.btnQuitter.Text = "Quitter"
        '
        'gbxDevise
        '
        Me.gbxDevise.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxDevise.Appearance.Options.UseBackColor = True
        Me.gbxDevise.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxDevise.Controls.Add(Me.lblNomDevise)
        Me.gbxDevise.Controls.Add(Me.cbosIntituleDevise)
        Me.gbxDevise.Controls.Add(Me.LabelControl1)
        Me.gbxDevise.Controls.Add(Me.LblWarning)
        Me.gbxDevise.Controls.Add(Me.txtCours)
        Me.gbxDevise.Controls.Add(Me.Label5)
        Me.gbxDevise.Controls.Add(Me.txtDecimales)
        Me.gbxDevise.Controls.Add(Me.Label4)
        Me.gbxDevise.Controls.Add(Me.txtIsoDevise)
        Me.gbxDevise.Controls.Add(Me.Label3)
        Me.gbxDevise.Location = New System.Drawing.Point(26, 103)
        Me.gbxDevise.Name = "gbxDevise"
        Me.gbxDevise.Size = New System.Drawing.Size(387, 130)
        Me.gbxDevise.TabIndex = 1
        '
        'lblNomDevise
        '
        Me.lblNomDevise.Location = New System.Drawing.Point(0, 28)
        Me.lblNomDevise.Name = "lblNomDevise"
        Me.lblNomDevise.Size = New System.Drawing.Size(43, 13)
        Me.lblNomDevise.TabIndex = 999
        Me.lblNomDevise.Text = "Intitulé *"
        '
        'cbosIntituleDevise
        '
        Me.cbosIntituleDevise.AutoriserCaractAlpha = True
        Me.cbosIntituleDevise.AutoriserCaractEspace = True
        Me.cbosIntituleDevise.AutoriserCaractNonAlphaNum = True
        Me.cbosIntituleDevise.AutoriserCaractNonAlphaNumSEPA = False
        Me.cbosIntituleDevise.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cbosIntituleDevise.CausesValidation = False
        Me.cbosIntituleDevise.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cbosIntituleDevise.DropDownWidth = 304
        Me.cbosIntituleDevise.Items.AddRange(New Object() {"aaa", "bbb"})
        Me.cbosIntituleDevise.Location = New System.Drawing.Point(83, 26)
        Me.cbosIntituleDevise.MaxLength = 35
        Me.cbosIntituleDevise.Name = "cbosIntituleDevise"
        Me.cbosIntituleDevise.Size = New System.Drawing.Size(304, 20)
        Me.cbosIntituleDevise.StateCommon.ComboBox.Back.Color1 = System.Drawing.SystemColors.Window
        Me.cbosIntituleDevise.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl1.LineVisible = True
        Me.LabelControl1.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(387, 21)
        Me.LabelControl1.TabIndex = 999
        Me.LabelControl1.Text = "Devise"
        '
        'LblWarning
        '
        Me.LblWarning.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.LblWarning.Appearance.Options.UseForeColor = True
        Me.LblWarning.Location = New System.Drawing.Point(180, 41)
        Me.LblWarning.Name = "LblWarning"
        Me.LblWarning.Size = New System.Drawing.Size(0, 13)
        Me.LblWarning.TabIndex = 999
        '
        'txtCours
        '
        Me.txtCours.AutoriserCaractEspace = False
        Me.txtCours.AutoriserDecimales = True
        Me.txtCours.CharacterCasing = "Upper"
        Me.txtCours.EditValue = ""
        Me.txtCours.Location = New System.Drawing.Point(83, 104)
        Me.txtCours.LongPartieEntiere = 5
        Me.txtCours.MaxLength = 10
        Me.txtCours.Name = "txtCours"
        Me.txtCours.NbDecimales = 5
        Me.txtCours.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtCours.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCours.Properties.MaxLength = 10
        Me.txtCours.ReadOnlyTexte = False
        Me.txtCours.Size = New System.Drawing.Size(80, 20)
        Me.txtCours.TabIndex = 3
        Me.txtCours.TextAlign = ""
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(0, 107)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(77, 13)
        Me.Label5.TabIndex = 999
        Me.Label5.Text = "Cours en Euro *"
        '
        'txtDecimales
        '
        Me.txtDecimales.AutoriserCaractEspace = False
        Me.txtDecimales.AutoriserDecimales = False
        Me.txtDecimales.CharacterCasing = "Upper"
        Me.txtDecimales.EditValue = ""
        Me.txtDecimales.Location = New System.Drawing.Point(83, 78)
        Me.txtDecimales.LongPartieEntiere = 0
        Me.txtDecimales.MaxLength = 1
        Me.txtDecimales.Name = "txtDecimales"
        Me.txtDecimales.NbDecimales = 0
        Me.txtDecimales.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtDecimales.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDecimales.Properties.MaxLength = 1
        Me.txtDecimales.ReadOnlyTexte = False
        Me.txtDecimales.Size = New System.Drawing.Size(80, 20)
        Me.txtDecimales.TabIndex = 2
        Me.txtDecimales.TextAlign = ""
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(0, 81)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 13)
        Me.Label4.TabIndex = 999
        Me.Label4.Text = "Décimales *"
        '
        'txtIsoDevise
        '
        Me.txtIsoDevise.AutoriserCaractEspace = False
        Me.txtIsoDevise.AutoriserCaractNonAlphaNum = False
        Me.txtIsoDevise.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtIsoDevise.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIsoDevise.CharacterCasing = "Upper"
        Me.txtIsoDevise.EditValue = ""
        Me.txtIsoDevise.Location = New System.Drawing.Point(83, 52)
        Me.txtIsoDevise.MaxLength = 3
        Me.txtIsoDevise.Name = "txtIsoDevise"
        Me.txtIsoDevise.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtIsoDevise.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIsoDevise.Properties.MaxLength = 3
        Me.txtIsoDevise.ReadOnlyTexte = False
        Me.txtIsoDevise.Size = New System.Drawing.Size(80, 20)
        Me.txtIsoDevise.TabIndex = 1
        Me.txtIsoDevise.TextAlign = ""
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(0, 55)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 13)
        Me.Label3.TabIndex = 999
        Me.Label3.Text = "Code ISO *"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.LabelControl4)
        Me.Panel1.Controls.Add(Me.btnEnrEtNouveau)
        Me.Panel1.Controls.Add(Me.btnEnregistrer)
        Me.Panel1.Controls.Add(Me.btnQuitter)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(4, 246)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(436, 40)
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
        Me.LabelControl4.Size = New System.Drawing.Size(436, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'btnEnrEtNouveau
        '
        Me.btnEnrEtNouveau.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnEnrEtNouveau.Location = New System.Drawing.Point(109, 9)
        Me.btnEnrEtNouveau.Name = "btnEnrEtNouveau"
        Me.btnEnrEtNouveau.Size = New System.Drawing.Size(136, 25)
        Me.btnEnrEtNouveau.TabIndex = 0
        Me.btnEnrEtNouveau.Text = "Enregistrer et Nouveau"
        '
        'gbxPays
        '
        Me.gbxPays.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxPays.Appearance.Options.UseBackColor = True
        Me.gbxPays.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxPays.Controls.Add(Me.LabelControl2)
        Me.gbxPays.Controls.Add(Me.txtIntitulePays)
        Me.gbxPays.Controls.Add(Me.txtIsoPays)
        Me.gbxPays.Controls.Add(Me.Label2)
        Me.gbxPays.Controls.Add(Me.Label1)
        Me.gbxPays.Location = New System.Drawing.Point(26, 9)
        Me.gbxPays.Name = "gbxPays"
        Me.gbxPays.Size = New System.Drawing.Size(387, 86)
        Me.gbxPays.TabIndex = 0
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl2.Appearance.Options.UseBackColor = True
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseTextOptions = True
        Me.LabelControl2.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl2.LineVisible = True
        Me.LabelControl2.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(387, 21)
        Me.LabelControl2.TabIndex = 999
        Me.LabelControl2.Text = "Pays"
        '
        'txtIntitulePays
        '
        Me.txtIntitulePays.AutoriserCaractEspace = True
        Me.txtIntitulePays.AutoriserCaractNonAlphaNum = True
        Me.txtIntitulePays.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtIntitulePays.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIntitulePays.CharacterCasing = "Upper"
        Me.txtIntitulePays.EditValue = ""
        Me.txtIntitulePays.Location = New System.Drawing.Point(83, 26)
        Me.txtIntitulePays.MaxLength = 35
        Me.txtIntitulePays.Name = "txtIntitulePays"
        Me.txtIntitulePays.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtIntitulePays.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIntitulePays.Properties.MaxLength = 35
        Me.txtIntitulePays.ReadOnlyTexte = False
        Me.txtIntitulePays.Size = New System.Drawing.Size(304, 20)
        Me.txtIntitulePays.TabIndex = 0
        Me.txtIntitulePays.TextAlign = ""
        '
        'txtIsoPays
        '
        Me.txtIsoPays.AutoriserCaractEspace = False
        Me.txtIsoPays.AutoriserCaractNonAlphaNum = False
        Me.txtIsoPays.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtIsoPays.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIsoPays.CharacterCasing = "Upper"
        Me.txtIsoPays.EditValue = ""
        Me.txtIsoPays.Location = New System.Drawing.Point(83, 52)
        Me.txtIsoPays.MaxLength = 2
        Me.txtIsoPays.Name = "txtIsoPays"
        Me.txtIsoPays.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtIsoPays.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIsoPays.Properties.MaxLength = 2
        Me.txtIsoPays.ReadOnlyTexte = False
        Me.txtIsoPays.Size = New System.Drawing.Size(80, 20)
        Me.txtIsoPays.TabIndex = 1
        Me.txtIsoPays.TextAlign = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(0, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 13)
        Me.Label2.TabIndex = 999
        Me.Label2.Text = "Code ISO *"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(0, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 13)
        Me.Label1.TabIndex = 999
        Me.Label1.Text = "Intitulé *"
        '
        'FormPaysDevises
        '
        Me.AllowDrop = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.CancelButton = Me.btnQuitter
        Me.ClientSize = New System.Drawing.Size(444, 286)
        Me.Controls.Add(Me.gbxPays)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.gbxDevise)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormPaysDevises"
        Me.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pays - Devise"
        CType(Me.gbxDevise, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxDevise.ResumeLayout(False)
        Me.gbxDevise.PerformLayout()
        CType(Me.cbosIntituleDevise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCours.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDecimales.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIsoDevise.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.gbxPays, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxPays.ResumeLayout(False)
        Me.gbxPays.PerformLayout()
        CType(Me.txtIntitulePays.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIsoPays.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnEnregistrer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Button1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnEnrEtNouveau As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gbxDevise As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblNomDevise As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gbxPays As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtIsoPays As ControlUtil.TextboxAlphaNum
    Friend WithEvents Label3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtIsoDevise As ControlUtil.TextboxAlphaNum
    Friend WithEvents Label4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDecimales As ControlUtil.TextboxNum
    Friend WithEvents Label5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCours As ControlUtil.TextboxNum
    Friend WithEvents cbosIntituleDevise As ControlUtil.ComboAlphaNum
    Friend WithEvents txtIntitulePays As ControlUtil.TextboxAlphaNum
    Friend WithEvents LblWarning As DevExpress.XtraEditors.LabelControl

End Class
