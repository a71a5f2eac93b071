Partial Class FormPrepRemiseVirementEuropeen
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents dtpDateExecution As ControlUtil.DateEditSuite
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnAnnuler As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnValider As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl

    ' REQUIS POUR LE CONCEPTEUR WINDOWS FORMS.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    ' Déclaration requise par le Concepteur
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    Friend WithEvents Button1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gbxCaracteristiques As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblSociete As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblMontant As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCompte As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblEmetteur As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRefRemise As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboCompte As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents txtEmetteur As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblTotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRefRemise As ControlUtil.TextboxAlphaNum
    Friend WithEvents gbxDateExec As DevExpress.XtraEditors.GroupControl
    Friend WithEvents radDate1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents radDate2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtSociete As DevExpress.XtraEditors.TextEdit
    Friend WithEvents pnlIban As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtIban3 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtIban4 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtIban5 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtIban6 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtIban7 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtIban8 As ControlUtil.TextboxAlphaNum
    Friend WithEvents lblIBAN As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtIban1 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtIban2 As ControlUtil.TextboxNum
    Friend WithEvents txtCodeBic As ControlUtil.TextboxAlphaNum

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.gbxCaracteristiques = New DevExpress.XtraEditors.PanelControl()
        Me.txtRefRemise = New ControlUtil.TextboxAlphaNum()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCodeBic = New ControlUtil.TextboxAlphaNum()
        Me.pnlIban = New DevExpress.XtraEditors.PanelControl()
        Me.txtIban3 = New ControlUtil.TextboxAlphaNum()
        Me.txtIban4 = New ControlUtil.TextboxAlphaNum()
        Me.txtIban5 = New ControlUtil.TextboxAlphaNum()
        Me.txtIban6 = New ControlUtil.TextboxAlphaNum()
        Me.txtIban7 = New ControlUtil.TextboxAlphaNum()
        Me.txtIban8 = New ControlUtil.TextboxAlphaNum()
        Me.lblIBAN = New DevExpress.XtraEditors.LabelControl()
        Me.txtIban1 = New ControlUtil.TextboxAlphaNum()
        Me.txtIban2 = New ControlUtil.TextboxNum()
        Me.gbxDateExec = New DevExpress.XtraEditors.GroupControl()
        Me.dtpDateExecution = New ControlUtil.DateEditSuite()
        Me.radDate2 = New DevExpress.XtraEditors.CheckEdit()
        Me.radDate1 = New DevExpress.XtraEditors.CheckEdit()
        Me.lblTotal = New DevExpress.XtraEditors.LabelControl()
        Me.txtEmetteur = New DevExpress.XtraEditors.TextEdit()
        Me.cboCompte = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.txtSociete = New DevExpress.XtraEditors.TextEdit()
        Me.lblEmetteur = New DevExpress.XtraEditors.LabelControl()
        Me.lblCompte = New DevExpress.XtraEditors.LabelControl()
        Me.lblMontant = New DevExpress.XtraEditors.LabelControl()
        Me.lblSociete = New DevExpress.XtraEditors.LabelControl()
        Me.lblRefRemise = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.btnAnnuler = New DevExpress.XtraEditors.SimpleButton()
        Me.btnValider = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.gbxCaracteristiques, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxCaracteristiques.SuspendLayout()
        CType(Me.txtRefRemise.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodeBic.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlIban, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlIban.SuspendLayout()
        CType(Me.txtIban3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIban4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIban5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIban6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIban7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIban8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIban1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIban2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxDateExec, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxDateExec.SuspendLayout()
        CType(Me.dtpDateExecution.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDateExecution.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radDate2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radDate1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmetteur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSociete.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbxCaracteristiques
        '
        Me.gbxCaracteristiques.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxCaracteristiques.Appearance.Options.UseBackColor = True
        Me.gbxCaracteristiques.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxCaracteristiques.Controls.Add(Me.txtRefRemise)
        Me.gbxCaracteristiques.Controls.Add(Me.LabelControl2)
        Me.gbxCaracteristiques.Controls.Add(Me.txtCodeBic)
        Me.gbxCaracteristiques.Controls.Add(Me.pnlIban)
        Me.gbxCaracteristiques.Controls.Add(Me.gbxDateExec)
        Me.gbxCaracteristiques.Controls.Add(Me.lblTotal)
        Me.gbxCaracteristiques.Controls.Add(Me.txtEmetteur)
        Me.gbxCaracteristiques.Controls.Add(Me.cboCompte)
        Me.gbxCaracteristiques.Controls.Add(Me.txtSociete)
        Me.gbxCaracteristiques.Controls.Add(Me.lblEmetteur)
        Me.gbxCaracteristiques.Controls.Add(Me.lblCompte)
        Me.gbxCaracteristiques.Controls.Add(Me.lblMontant)
        Me.gbxCaracteristiques.Controls.Add(Me.lblSociete)
        Me.gbxCaracteristiques.Controls.Add(Me.lblRefRemise)
        Me.gbxCaracteristiques.Location = New System.Drawing.Point(19, 19)
        Me.gbxCaracteristiques.Name = "gbxCaracteristiques"
        Me.gbxCaracteristiques.Size = New System.Drawing.Size(422, 294)
        Me.gbxCaracteristiques.TabIndex = 0
        '
        'txtRefRemise
        '
        Me.txtRefRemise.AutoriserCaractEspace = True
        Me.txtRefRemise.AutoriserCaractNonAlphaNum = True
        Me.txtRefRemise.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtRefRemise.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtRefRemise.CharacterCasing = "Upper"
        Me.txtRefRemise.EditValue = ""
        Me.txtRefRemise.Location = New System.Drawing.Point(110, 268)
        Me.txtRefRemise.MaxLength = 16
        Me.txtRefRemise.Name = "txtRefRemise"
        Me.txtRefRemise.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtRefRemise.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRefRemise.Properties.MaxLength = 16
        Me.txtRefRemise.ReadOnlyTexte = False
        Me.txtRefRemise.Size = New System.Drawing.Size(288, 20)
        Me.txtRefRemise.TabIndex = 5
        Me.txtRefRemise.TextAlign = ""
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl2.Appearance.Options.UseBackColor = True
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseTextOptions = True
        Me.LabelControl2.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl2.LineVisible = True
        Me.LabelControl2.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(422, 21)
        Me.LabelControl2.TabIndex = 999
        Me.LabelControl2.Text = "Caractéristiques"
        '
        'txtCodeBic
        '
        Me.txtCodeBic.AutoriserCaractEspace = False
        Me.txtCodeBic.AutoriserCaractNonAlphaNum = False
        Me.txtCodeBic.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtCodeBic.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtCodeBic.CharacterCasing = "Upper"
        Me.txtCodeBic.EditValue = ""
        Me.txtCodeBic.Location = New System.Drawing.Point(326, 268)
        Me.txtCodeBic.MaxLength = 11
        Me.txtCodeBic.Name = "txtCodeBic"
        Me.txtCodeBic.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtCodeBic.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodeBic.Properties.MaxLength = 11
        Me.txtCodeBic.Properties.ReadOnly = True
        Me.txtCodeBic.ReadOnlyTexte = True
        Me.txtCodeBic.Size = New System.Drawing.Size(72, 20)
        Me.txtCodeBic.TabIndex = 999
        Me.txtCodeBic.TextAlign = ""
        Me.txtCodeBic.Visible = False
        '
        'pnlIban
        '
        Me.pnlIban.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlIban.Controls.Add(Me.txtIban3)
        Me.pnlIban.Controls.Add(Me.txtIban4)
        Me.pnlIban.Controls.Add(Me.txtIban5)
        Me.pnlIban.Controls.Add(Me.txtIban6)
        Me.pnlIban.Controls.Add(Me.txtIban7)
        Me.pnlIban.Controls.Add(Me.txtIban8)
        Me.pnlIban.Controls.Add(Me.lblIBAN)
        Me.pnlIban.Controls.Add(Me.txtIban1)
        Me.pnlIban.Controls.Add(Me.txtIban2)
        Me.pnlIban.Location = New System.Drawing.Point(0, 216)
        Me.pnlIban.Name = "pnlIban"
        Me.pnlIban.Size = New System.Drawing.Size(398, 26)
        Me.pnlIban.TabIndex = 3
        '
        'txtIban3
        '
        Me.txtIban3.AutoriserCaractEspace = False
        Me.txtIban3.AutoriserCaractNonAlphaNum = False
        Me.txtIban3.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtIban3.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIban3.CharacterCasing = "Upper"
        Me.txtIban3.EditValue = ""
        Me.txtIban3.Location = New System.Drawing.Point(164, 0)
        Me.txtIban3.MaxLength = 4
        Me.txtIban3.Name = "txtIban3"
        Me.txtIban3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtIban3.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban3.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban3.Properties.MaxLength = 4
        Me.txtIban3.Properties.ReadOnly = True
        Me.txtIban3.ReadOnlyTexte = True
        Me.txtIban3.Size = New System.Drawing.Size(39, 20)
        Me.txtIban3.TabIndex = 3
        Me.txtIban3.TextAlign = "Center"
        '
        'txtIban4
        '
        Me.txtIban4.AutoriserCaractEspace = False
        Me.txtIban4.AutoriserCaractNonAlphaNum = False
        Me.txtIban4.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtIban4.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIban4.CharacterCasing = "Upper"
        Me.txtIban4.EditValue = ""
        Me.txtIban4.Location = New System.Drawing.Point(203, 0)
        Me.txtIban4.MaxLength = 4
        Me.txtIban4.Name = "txtIban4"
        Me.txtIban4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtIban4.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban4.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban4.Properties.MaxLength = 4
        Me.txtIban4.Properties.ReadOnly = True
        Me.txtIban4.ReadOnlyTexte = True
        Me.txtIban4.Size = New System.Drawing.Size(39, 20)
        Me.txtIban4.TabIndex = 4
        Me.txtIban4.TextAlign = "Center"
        '
        'txtIban5
        '
        Me.txtIban5.AutoriserCaractEspace = False
        Me.txtIban5.AutoriserCaractNonAlphaNum = False
        Me.txtIban5.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtIban5.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIban5.CharacterCasing = "Upper"
        Me.txtIban5.EditValue = ""
        Me.txtIban5.Location = New System.Drawing.Point(242, 0)
        Me.txtIban5.MaxLength = 4
        Me.txtIban5.Name = "txtIban5"
        Me.txtIban5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtIban5.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban5.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban5.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban5.Properties.MaxLength = 4
        Me.txtIban5.Properties.ReadOnly = True
        Me.txtIban5.ReadOnlyTexte = True
        Me.txtIban5.Size = New System.Drawing.Size(39, 20)
        Me.txtIban5.TabIndex = 5
        Me.txtIban5.TextAlign = "Center"
        '
        'txtIban6
        '
        Me.txtIban6.AutoriserCaractEspace = False
        Me.txtIban6.AutoriserCaractNonAlphaNum = False
        Me.txtIban6.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtIban6.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIban6.CharacterCasing = "Upper"
        Me.txtIban6.EditValue = ""
        Me.txtIban6.Location = New System.Drawing.Point(281, 0)
        Me.txtIban6.MaxLength = 4
        Me.txtIban6.Name = "txtIban6"
        Me.txtIban6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtIban6.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban6.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban6.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban6.Properties.MaxLength = 4
        Me.txtIban6.Properties.ReadOnly = True
        Me.txtIban6.ReadOnlyTexte = True
        Me.txtIban6.Size = New System.Drawing.Size(39, 20)
        Me.txtIban6.TabIndex = 6
        Me.txtIban6.TextAlign = "Center"
        '
        'txtIban7
        '
        Me.txtIban7.AutoriserCaractEspace = False
        Me.txtIban7.AutoriserCaractNonAlphaNum = False
        Me.txtIban7.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtIban7.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIban7.CharacterCasing = "Upper"
        Me.txtIban7.EditValue = ""
        Me.txtIban7.Location = New System.Drawing.Point(320, 0)
        Me.txtIban7.MaxLength = 4
        Me.txtIban7.Name = "txtIban7"
        Me.txtIban7.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtIban7.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban7.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban7.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban7.Properties.MaxLength = 4
        Me.txtIban7.Properties.ReadOnly = True
        Me.txtIban7.ReadOnlyTexte = True
        Me.txtIban7.Size = New System.Drawing.Size(39, 20)
        Me.txtIban7.TabIndex = 7
        Me.txtIban7.TextAlign = "Center"
        '
        'txtIban8
        '
        Me.txtIban8.AutoriserCaractEspace = False
        Me.txtIban8.AutoriserCaractNonAlphaNum = False
        Me.txtIban8.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtIban8.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIban8.CharacterCasing = "Upper"
        Me.txtIban8.EditValue = ""
        Me.txtIban8.Location = New System.Drawing.Point(359, 0)
        Me.txtIban8.MaxLength = 3
        Me.txtIban8.Name = "txtIban8"
        Me.txtIban8.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtIban8.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban8.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban8.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban8.Properties.MaxLength = 3
        Me.txtIban8.Properties.ReadOnly = True
        Me.txtIban8.ReadOnlyTexte = True
        Me.txtIban8.Size = New System.Drawing.Size(39, 20)
        Me.txtIban8.TabIndex = 8
        Me.txtIban8.TextAlign = "Center"
        '
        'lblIBAN
        '
        Me.lblIBAN.Location = New System.Drawing.Point(0, 3)
        Me.lblIBAN.Name = "lblIBAN"
        Me.lblIBAN.Size = New System.Drawing.Size(33, 13)
        Me.lblIBAN.TabIndex = 999
        Me.lblIBAN.Text = "IBAN *"
        '
        'txtIban1
        '
        Me.txtIban1.AutoriserCaractEspace = False
        Me.txtIban1.AutoriserCaractNonAlphaNum = False
        Me.txtIban1.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtIban1.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIban1.CharacterCasing = "Upper"
        Me.txtIban1.EditValue = ""
        Me.txtIban1.Enabled = False
        Me.txtIban1.Location = New System.Drawing.Point(110, 0)
        Me.txtIban1.MaxLength = 2
        Me.txtIban1.Name = "txtIban1"
        Me.txtIban1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtIban1.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban1.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban1.Properties.MaxLength = 2
        Me.txtIban1.Properties.ReadOnly = True
        Me.txtIban1.ReadOnlyTexte = True
        Me.txtIban1.Size = New System.Drawing.Size(27, 20)
        Me.txtIban1.TabIndex = 1
        Me.txtIban1.TextAlign = "Center"
        '
        'txtIban2
        '
        Me.txtIban2.AutoriserCaractEspace = False
        Me.txtIban2.AutoriserDecimales = False
        Me.txtIban2.CharacterCasing = "Upper"
        Me.txtIban2.EditValue = ""
        Me.txtIban2.Location = New System.Drawing.Point(137, 0)
        Me.txtIban2.LongPartieEntiere = 0
        Me.txtIban2.MaxLength = 2
        Me.txtIban2.Name = "txtIban2"
        Me.txtIban2.NbDecimales = 0
        Me.txtIban2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtIban2.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban2.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban2.Properties.MaxLength = 2
        Me.txtIban2.Properties.ReadOnly = True
        Me.txtIban2.ReadOnlyTexte = True
        Me.txtIban2.Size = New System.Drawing.Size(27, 20)
        Me.txtIban2.TabIndex = 2
        Me.txtIban2.TextAlign = "Center"
        '
        'gbxDateExec
        '
        Me.gbxDateExec.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gbxDateExec.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.gbxDateExec.Appearance.Options.UseBackColor = Global.TurboDLL.General.gblnAfficherLogoTurbo
        Me.gbxDateExec.Appearance.Options.UseBorderColor = Global.TurboDLL.General.gblnAfficherLogoTurbo
        Me.gbxDateExec.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gbxDateExec.Controls.Add(Me.dtpDateExecution)
        Me.gbxDateExec.Controls.Add(Me.radDate2)
        Me.gbxDateExec.Controls.Add(Me.radDate1)
        Me.gbxDateExec.Location = New System.Drawing.Point(0, 98)
        Me.gbxDateExec.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.gbxDateExec.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gbxDateExec.Name = "gbxDateExec"
        Me.gbxDateExec.Size = New System.Drawing.Size(422, 86)
        Me.gbxDateExec.TabIndex = 1
        Me.gbxDateExec.Text = "Date d'exécution"
        '
        'dtpDateExecution
        '
        Me.dtpDateExecution.EditValue = Nothing
        Me.dtpDateExecution.Location = New System.Drawing.Point(10, 34)
        Me.dtpDateExecution.Masque = "dd/MM/yyyy"
        Me.dtpDateExecution.Name = "dtpDateExecution"
        Me.dtpDateExecution.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDateExecution.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.dtpDateExecution.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpDateExecution.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.dtpDateExecution.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpDateExecution.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.dtpDateExecution.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.dtpDateExecution.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.dtpDateExecution.Size = New System.Drawing.Size(92, 20)
        Me.dtpDateExecution.TabIndex = 0
        '
        'radDate2
        '
        Me.radDate2.Location = New System.Drawing.Point(108, 46)
        Me.radDate2.Name = "radDate2"
        Me.radDate2.Properties.Caption = "Uniquement pour les virements sélectionnés n'ayant pas de date d'exécution prévis" & _
    "ionnelle"
        Me.radDate2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radDate2.Properties.RadioGroupIndex = 1
        Me.radDate2.Size = New System.Drawing.Size(280, 31)
        Me.radDate2.TabIndex = 2
        Me.radDate2.TabStop = False
        '
        'radDate1
        '
        Me.radDate1.EditValue = True
        Me.radDate1.Location = New System.Drawing.Point(108, 22)
        Me.radDate1.Name = "radDate1"
        Me.radDate1.Properties.Caption = "Pour l'ensemble des virements de la remise"
        Me.radDate1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radDate1.Properties.RadioGroupIndex = 1
        Me.radDate1.Size = New System.Drawing.Size(280, 18)
        Me.radDate1.TabIndex = 1
        '
        'lblTotal
        '
        Me.lblTotal.Appearance.Options.UseTextOptions = True
        Me.lblTotal.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblTotal.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblTotal.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblTotal.Location = New System.Drawing.Point(110, 52)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(288, 40)
        Me.lblTotal.TabIndex = 999
        Me.lblTotal.Text = "0 effet "
        '
        'txtEmetteur
        '
        Me.txtEmetteur.Location = New System.Drawing.Point(110, 242)
        Me.txtEmetteur.Name = "txtEmetteur"
        Me.txtEmetteur.Properties.ReadOnly = True
        Me.txtEmetteur.Size = New System.Drawing.Size(288, 20)
        Me.txtEmetteur.TabIndex = 4
        Me.txtEmetteur.TabStop = False
        '
        'cboCompte
        '
        Me.cboCompte.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCompte.DropDownWidth = 288
        Me.cboCompte.Location = New System.Drawing.Point(110, 190)
        Me.cboCompte.Name = "cboCompte"
        Me.cboCompte.Size = New System.Drawing.Size(288, 20)
        Me.cboCompte.TabIndex = 2
        '
        'txtSociete
        '
        Me.txtSociete.Location = New System.Drawing.Point(110, 26)
        Me.txtSociete.Name = "txtSociete"
        Me.txtSociete.Properties.MaxLength = 35
        Me.txtSociete.Properties.ReadOnly = True
        Me.txtSociete.Size = New System.Drawing.Size(288, 20)
        Me.txtSociete.TabIndex = 0
        Me.txtSociete.TabStop = False
        '
        'lblEmetteur
        '
        Me.lblEmetteur.Location = New System.Drawing.Point(0, 248)
        Me.lblEmetteur.Name = "lblEmetteur"
        Me.lblEmetteur.Size = New System.Drawing.Size(97, 13)
        Me.lblEmetteur.TabIndex = 999
        Me.lblEmetteur.Text = "Référence Emetteur"
        '
        'lblCompte
        '
        Me.lblCompte.Appearance.Options.UseTextOptions = True
        Me.lblCompte.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblCompte.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblCompte.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblCompte.Location = New System.Drawing.Point(0, 186)
        Me.lblCompte.Name = "lblCompte"
        Me.lblCompte.Size = New System.Drawing.Size(67, 28)
        Me.lblCompte.TabIndex = 999
        Me.lblCompte.Text = "Domiciliation *"
        '
        'lblMontant
        '
        Me.lblMontant.Location = New System.Drawing.Point(0, 52)
        Me.lblMontant.Name = "lblMontant"
        Me.lblMontant.Size = New System.Drawing.Size(40, 13)
        Me.lblMontant.TabIndex = 999
        Me.lblMontant.Text = "Montant"
        '
        'lblSociete
        '
        Me.lblSociete.Location = New System.Drawing.Point(0, 29)
        Me.lblSociete.Name = "lblSociete"
        Me.lblSociete.Size = New System.Drawing.Size(35, 13)
        Me.lblSociete.TabIndex = 999
        Me.lblSociete.Text = "Société"
        '
        'lblRefRemise
        '
        Me.lblRefRemise.Location = New System.Drawing.Point(0, 271)
        Me.lblRefRemise.Name = "lblRefRemise"
        Me.lblRefRemise.Size = New System.Drawing.Size(93, 13)
        Me.lblRefRemise.TabIndex = 999
        Me.lblRefRemise.Text = "Référence remise *"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.LabelControl4)
        Me.PanelControl1.Controls.Add(Me.btnAnnuler)
        Me.PanelControl1.Controls.Add(Me.btnValider)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(4, 313)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(457, 40)
        Me.PanelControl1.TabIndex = 999
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl4.LineVisible = True
        Me.LabelControl4.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(457, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'btnAnnuler
        '
        Me.btnAnnuler.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnnuler.Appearance.Options.UseFont = True
        Me.btnAnnuler.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnuler.Location = New System.Drawing.Point(333, 9)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(104, 25)
        Me.btnAnnuler.TabIndex = 1
        Me.btnAnnuler.Text = "Annuler"
        '
        'btnValider
        '
        Me.btnValider.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnValider.Appearance.Options.UseFont = True
        Me.btnValider.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnValider.Location = New System.Drawing.Point(218, 9)
        Me.btnValider.Name = "btnValider"
        Me.btnValider.Size = New System.Drawing.Size(104, 25)
        Me.btnValider.TabIndex = 0
        Me.btnValider.Text = "Valider"
        '
        'FormPrepRemiseVirementEuropeen
        '
        Me.AllowDrop = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(465, 353)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.gbxCaracteristiques)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormPrepRemiseVirementEuropeen"
        Me.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Création de la remise de virements européens"
        CType(Me.gbxCaracteristiques, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxCaracteristiques.ResumeLayout(False)
        Me.gbxCaracteristiques.PerformLayout()
        CType(Me.txtRefRemise.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodeBic.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlIban, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlIban.ResumeLayout(False)
        Me.pnlIban.PerformLayout()
        CType(Me.txtIban3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIban4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIban5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIban6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIban7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIban8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIban1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIban2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxDateExec, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxDateExec.ResumeLayout(False)
        CType(Me.dtpDateExecution.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDateExecution.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radDate2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radDate1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmetteur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboCompte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSociete.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
