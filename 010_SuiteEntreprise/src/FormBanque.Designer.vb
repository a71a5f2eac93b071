<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormBanque
    Inherits DevExpress.XtraEditors.XtraForm

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnEnregistrer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Button1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnEnrEtNouveau As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gbxBanque As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblNomBanque As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPaysBanque As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAdresseBanque As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCodeBic As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboCodePaysBanque As ControlUtil.ComboAlphaNum
    Friend WithEvents txtAdresseBanque1 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtAdresseBanque2 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtAdresseBanque3 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtCodeBic As ControlUtil.TextboxAlphaNum
    Friend WithEvents pnlBanque As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cbosBanque As ControlUtil.ComboAlphaNum
    Friend WithEvents btnNouveau As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BoutonTooltip1 As ControlUtil.BoutonTooltip
    Friend WithEvents btnListeBanques As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents ToolTipController1 As DevExpress.Utils.ToolTipController
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Forms
    'Elle peut être modifiée à l'aide du Concepteur Windows Forms.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormBanque))
        Me.btnEnregistrer = New DevExpress.XtraEditors.SimpleButton
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton
        Me.gbxBanque = New DevExpress.XtraEditors.PanelControl
        Me.btnListeBanques = New DevExpress.XtraEditors.SimpleButton
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        Me.BoutonTooltip1 = New ControlUtil.BoutonTooltip(Me.components)
        Me.txtCodeBic = New ControlUtil.TextboxAlphaNum
        Me.cbosBanque = New ControlUtil.ComboAlphaNum
        Me.lblNomBanque = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.pnlBanque = New DevExpress.XtraEditors.PanelControl
        Me.lblAdresseBanque = New DevExpress.XtraEditors.LabelControl
        Me.txtAdresseBanque1 = New ControlUtil.TextboxAlphaNum
        Me.txtAdresseBanque2 = New ControlUtil.TextboxAlphaNum
        Me.txtAdresseBanque3 = New ControlUtil.TextboxAlphaNum
        Me.lblCodeBic = New DevExpress.XtraEditors.LabelControl
        Me.lblPaysBanque = New DevExpress.XtraEditors.LabelControl
        Me.cboCodePaysBanque = New ControlUtil.ComboAlphaNum
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.btnNouveau = New DevExpress.XtraEditors.SimpleButton
        Me.btnEnrEtNouveau = New DevExpress.XtraEditors.SimpleButton
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        CType(Me.gbxBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxBanque.SuspendLayout()
        CType(Me.txtCodeBic.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbosBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBanque.SuspendLayout()
        CType(Me.txtAdresseBanque1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdresseBanque2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdresseBanque3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboCodePaysBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnEnregistrer
        '
        Me.btnEnregistrer.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnEnregistrer.Location = New System.Drawing.Point(164, 9)
        Me.btnEnregistrer.Name = "btnEnregistrer"
        Me.btnEnregistrer.Size = New System.Drawing.Size(80, 25)
        Me.btnEnregistrer.TabIndex = 1
        Me.btnEnregistrer.Text = "Enregistrer"
        '
        'btnQuitter
        '
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Location = New System.Drawing.Point(381, 9)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(72, 25)
        Me.btnQuitter.TabIndex = 3
        Me.btnQuitter.Text = "Quitter"
        '
        'gbxBanque
        '
        Me.gbxBanque.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxBanque.Appearance.Options.UseBackColor = True
        Me.gbxBanque.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxBanque.Controls.Add(Me.btnListeBanques)
        Me.gbxBanque.Controls.Add(Me.BoutonTooltip1)
        Me.gbxBanque.Controls.Add(Me.cbosBanque)
        Me.gbxBanque.Controls.Add(Me.lblNomBanque)
        Me.gbxBanque.Controls.Add(Me.LabelControl3)
        Me.gbxBanque.Controls.Add(Me.pnlBanque)
        Me.gbxBanque.Location = New System.Drawing.Point(26, 12)
        Me.gbxBanque.Name = "gbxBanque"
        Me.gbxBanque.Size = New System.Drawing.Size(431, 179)
        Me.gbxBanque.TabIndex = 0
        '
        'btnListeBanques
        '
        Me.btnListeBanques.Image = My.Resources.Resources.selection_find
        Me.btnListeBanques.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnListeBanques.Location = New System.Drawing.Point(407, 21)
        Me.btnListeBanques.Name = "btnListeBanques"
        Me.btnListeBanques.Size = New System.Drawing.Size(24, 24)
        Me.btnListeBanques.TabIndex = 1
        Me.btnListeBanques.ToolTip = "Afficher la liste des banques SEPA"
        Me.btnListeBanques.ToolTipController = Me.ToolTipController1
        '
        'ToolTipController1
        '
        Me.ToolTipController1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.ToolTipController1.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.ToolTipController1.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(101, Byte), Integer))
        Me.ToolTipController1.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.ToolTipController1.Appearance.Options.UseBackColor = True
        Me.ToolTipController1.Appearance.Options.UseBorderColor = True
        Me.ToolTipController1.Appearance.Options.UseTextOptions = True
        Me.ToolTipController1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ToolTipController1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ToolTipController1.Rounded = True
        Me.ToolTipController1.RoundRadius = 3
        Me.ToolTipController1.ToolTipLocation = DevExpress.Utils.ToolTipLocation.BottomLeft
        Me.ToolTipController1.ToolTipType = DevExpress.Utils.ToolTipType.Standard
        '
        'BoutonTooltip1
        '
        Me.BoutonTooltip1.ControlSuivant = Me.txtCodeBic
        Me.BoutonTooltip1.Image = CType(resources.GetObject("BoutonTooltip1.Image"), System.Drawing.Image)
        Me.BoutonTooltip1.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BoutonTooltip1.Location = New System.Drawing.Point(67, 22)
        Me.BoutonTooltip1.Name = "BoutonTooltip1"
        Me.BoutonTooltip1.Size = New System.Drawing.Size(20, 22)
        Me.BoutonTooltip1.TabIndex = 999
        Me.BoutonTooltip1.TabStop = False
        Me.BoutonTooltip1.Texte = "BIC"
        Me.BoutonTooltip1.ToolTip = "Saisissez le BIC, le libellé de la banque apparaîtra" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "automatiquement si celui-ci n" & _
            "'est pas déjà renseigné."
        '
        'txtCodeBic
        '
        Me.txtCodeBic.AutoriserCaractEspace = False
        Me.txtCodeBic.AutoriserCaractNonAlphaNum = False
        Me.txtCodeBic.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtCodeBic.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtCodeBic.CharacterCasing = "Upper"
        Me.txtCodeBic.EditValue = ""
        Me.txtCodeBic.Location = New System.Drawing.Point(88, 0)
        Me.txtCodeBic.MaxLength = 11
        Me.txtCodeBic.Name = "txtCodeBic"
        Me.txtCodeBic.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtCodeBic.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodeBic.Properties.MaxLength = 11
        Me.txtCodeBic.ReadOnlyTexte = False
        Me.txtCodeBic.Size = New System.Drawing.Size(318, 20)
        Me.txtCodeBic.TabIndex = 0
        Me.txtCodeBic.TextAlign = ControlUtil.TextboxAlphaNum.HorizontalAlignment.OptionGauche
        '
        'cbosBanque
        '
        Me.cbosBanque.AutoriserCaractAlpha = True
        Me.cbosBanque.AutoriserCaractEspace = True
        Me.cbosBanque.AutoriserCaractNonAlphaNum = True
        Me.cbosBanque.AutoriserCaractNonAlphaNumSEPA = False
        Me.cbosBanque.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cbosBanque.CausesValidation = False
        Me.cbosBanque.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cbosBanque.DropDownWidth = 272
        Me.cbosBanque.Location = New System.Drawing.Point(88, 23)
        Me.cbosBanque.MaxDropDownItems = 6
        Me.cbosBanque.MaxLength = 35
        Me.cbosBanque.Name = "cbosBanque"
        Me.cbosBanque.Size = New System.Drawing.Size(318, 22)
        Me.cbosBanque.TabIndex = 0
        '
        'lblNomBanque
        '
        Me.lblNomBanque.Location = New System.Drawing.Point(0, 26)
        Me.lblNomBanque.Name = "lblNomBanque"
        Me.lblNomBanque.Size = New System.Drawing.Size(30, 13)
        Me.lblNomBanque.TabIndex = 999
        Me.lblNomBanque.Text = "Nom *"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl3.Appearance.Options.UseBackColor = True
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseTextOptions = True
        Me.LabelControl3.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl3.LineVisible = True
        Me.LabelControl3.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(431, 21)
        Me.LabelControl3.TabIndex = 999
        Me.LabelControl3.Text = "Banque"
        '
        'pnlBanque
        '
        Me.pnlBanque.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlBanque.Controls.Add(Me.lblAdresseBanque)
        Me.pnlBanque.Controls.Add(Me.txtAdresseBanque1)
        Me.pnlBanque.Controls.Add(Me.txtAdresseBanque2)
        Me.pnlBanque.Controls.Add(Me.txtAdresseBanque3)
        Me.pnlBanque.Controls.Add(Me.txtCodeBic)
        Me.pnlBanque.Controls.Add(Me.lblCodeBic)
        Me.pnlBanque.Controls.Add(Me.lblPaysBanque)
        Me.pnlBanque.Controls.Add(Me.cboCodePaysBanque)
        Me.pnlBanque.Location = New System.Drawing.Point(0, 49)
        Me.pnlBanque.Name = "pnlBanque"
        Me.pnlBanque.Size = New System.Drawing.Size(431, 126)
        Me.pnlBanque.TabIndex = 2
        '
        'lblAdresseBanque
        '
        Me.lblAdresseBanque.Location = New System.Drawing.Point(0, 55)
        Me.lblAdresseBanque.Name = "lblAdresseBanque"
        Me.lblAdresseBanque.Size = New System.Drawing.Size(39, 13)
        Me.lblAdresseBanque.TabIndex = 999
        Me.lblAdresseBanque.Text = "Adresse"
        '
        'txtAdresseBanque1
        '
        Me.txtAdresseBanque1.AutoriserCaractEspace = True
        Me.txtAdresseBanque1.AutoriserCaractNonAlphaNum = True
        Me.txtAdresseBanque1.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtAdresseBanque1.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtAdresseBanque1.CharacterCasing = "Upper"
        Me.txtAdresseBanque1.EditValue = ""
        Me.txtAdresseBanque1.Location = New System.Drawing.Point(88, 52)
        Me.txtAdresseBanque1.MaxLength = 35
        Me.txtAdresseBanque1.Name = "txtAdresseBanque1"
        Me.txtAdresseBanque1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtAdresseBanque1.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAdresseBanque1.Properties.MaxLength = 35
        Me.txtAdresseBanque1.ReadOnlyTexte = False
        Me.txtAdresseBanque1.Size = New System.Drawing.Size(318, 20)
        Me.txtAdresseBanque1.TabIndex = 2
        Me.txtAdresseBanque1.TextAlign = ControlUtil.TextboxAlphaNum.HorizontalAlignment.OptionGauche
        '
        'txtAdresseBanque2
        '
        Me.txtAdresseBanque2.AutoriserCaractEspace = True
        Me.txtAdresseBanque2.AutoriserCaractNonAlphaNum = True
        Me.txtAdresseBanque2.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtAdresseBanque2.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtAdresseBanque2.CharacterCasing = "Upper"
        Me.txtAdresseBanque2.EditValue = ""
        Me.txtAdresseBanque2.Location = New System.Drawing.Point(88, 78)
        Me.txtAdresseBanque2.MaxLength = 35
        Me.txtAdresseBanque2.Name = "txtAdresseBanque2"
        Me.txtAdresseBanque2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtAdresseBanque2.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAdresseBanque2.Properties.MaxLength = 35
        Me.txtAdresseBanque2.ReadOnlyTexte = False
        Me.txtAdresseBanque2.Size = New System.Drawing.Size(318, 20)
        Me.txtAdresseBanque2.TabIndex = 3
        Me.txtAdresseBanque2.TextAlign = ControlUtil.TextboxAlphaNum.HorizontalAlignment.OptionGauche
        '
        'txtAdresseBanque3
        '
        Me.txtAdresseBanque3.AutoriserCaractEspace = True
        Me.txtAdresseBanque3.AutoriserCaractNonAlphaNum = True
        Me.txtAdresseBanque3.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtAdresseBanque3.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtAdresseBanque3.CharacterCasing = "Upper"
        Me.txtAdresseBanque3.EditValue = ""
        Me.txtAdresseBanque3.Location = New System.Drawing.Point(88, 104)
        Me.txtAdresseBanque3.MaxLength = 35
        Me.txtAdresseBanque3.Name = "txtAdresseBanque3"
        Me.txtAdresseBanque3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtAdresseBanque3.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAdresseBanque3.Properties.MaxLength = 35
        Me.txtAdresseBanque3.ReadOnlyTexte = False
        Me.txtAdresseBanque3.Size = New System.Drawing.Size(318, 20)
        Me.txtAdresseBanque3.TabIndex = 4
        Me.txtAdresseBanque3.TextAlign = ControlUtil.TextboxAlphaNum.HorizontalAlignment.OptionGauche
        '
        'lblCodeBic
        '
        Me.lblCodeBic.Location = New System.Drawing.Point(0, 3)
        Me.lblCodeBic.Name = "lblCodeBic"
        Me.lblCodeBic.Size = New System.Drawing.Size(45, 13)
        Me.lblCodeBic.TabIndex = 999
        Me.lblCodeBic.Text = "Code BIC"
        '
        'lblPaysBanque
        '
        Me.lblPaysBanque.Location = New System.Drawing.Point(0, 29)
        Me.lblPaysBanque.Name = "lblPaysBanque"
        Me.lblPaysBanque.Size = New System.Drawing.Size(32, 13)
        Me.lblPaysBanque.TabIndex = 999
        Me.lblPaysBanque.Text = "Pays *"
        '
        'cboCodePaysBanque
        '
        Me.cboCodePaysBanque.AutoriserAutoCompletion = True
        Me.cboCodePaysBanque.AutoriserCaractAlpha = True
        Me.cboCodePaysBanque.AutoriserCaractEspace = True
        Me.cboCodePaysBanque.AutoriserCaractNonAlphaNum = True
        Me.cboCodePaysBanque.AutoriserCaractNonAlphaNumSEPA = False
        Me.cboCodePaysBanque.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cboCodePaysBanque.CausesValidation = False
        Me.cboCodePaysBanque.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboCodePaysBanque.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCodePaysBanque.DropDownWidth = 208
        Me.cboCodePaysBanque.Location = New System.Drawing.Point(88, 26)
        Me.cboCodePaysBanque.MaxDropDownItems = 6
        Me.cboCodePaysBanque.MaxLength = 24
        Me.cboCodePaysBanque.Name = "cboCodePaysBanque"
        Me.cboCodePaysBanque.Size = New System.Drawing.Size(318, 22)
        Me.cboCodePaysBanque.TabIndex = 1
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.LabelControl4)
        Me.Panel1.Controls.Add(Me.btnNouveau)
        Me.Panel1.Controls.Add(Me.btnEnrEtNouveau)
        Me.Panel1.Controls.Add(Me.btnEnregistrer)
        Me.Panel1.Controls.Add(Me.btnQuitter)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(4, 191)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(473, 40)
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
        Me.LabelControl4.Size = New System.Drawing.Size(473, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'btnNouveau
        '
        Me.btnNouveau.CausesValidation = False
        Me.btnNouveau.Location = New System.Drawing.Point(300, 9)
        Me.btnNouveau.Name = "btnNouveau"
        Me.btnNouveau.Size = New System.Drawing.Size(75, 25)
        Me.btnNouveau.TabIndex = 2
        Me.btnNouveau.TabStop = False
        Me.btnNouveau.Text = "Nouveau"
        '
        'btnEnrEtNouveau
        '
        Me.btnEnrEtNouveau.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnEnrEtNouveau.Location = New System.Drawing.Point(22, 9)
        Me.btnEnrEtNouveau.Name = "btnEnrEtNouveau"
        Me.btnEnrEtNouveau.Size = New System.Drawing.Size(136, 25)
        Me.btnEnrEtNouveau.TabIndex = 0
        Me.btnEnrEtNouveau.Text = "Enregistrer et Nouveau"
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        Me.ErrorProvider1.Icon = CType(resources.GetObject("ErrorProvider1.Icon"), System.Drawing.Icon)
        '
        'FormBanque
        '
        Me.AllowDrop = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.CancelButton = Me.btnQuitter
        Me.ClientSize = New System.Drawing.Size(481, 231)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.gbxBanque)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormBanque"
        Me.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Banque"
        CType(Me.gbxBanque, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxBanque.ResumeLayout(False)
        Me.gbxBanque.PerformLayout()
        CType(Me.txtCodeBic.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbosBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlBanque, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBanque.ResumeLayout(False)
        Me.pnlBanque.PerformLayout()
        CType(Me.txtAdresseBanque1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdresseBanque2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdresseBanque3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboCodePaysBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
