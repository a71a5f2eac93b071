Partial Class FormSuppCpte
    Inherits DevExpress.XtraEditors.XtraForm

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbcCompte As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSupprimerCompte As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Button1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblTelephone1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAdresse11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRaisonSociale1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCode1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRaisonSociale As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAdresse1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAdresse2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTelephone As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCompte As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gbxCompte As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cboCompte As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents lblRib2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gbxElement As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblAdresse3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnlIbanBban As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlIban As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtIban10 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban9 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban8 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban7 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban6 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban5 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban4 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban3 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban2 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban1 As ControlUtil.TextboxUtil
    Friend WithEvents pnlBbanConnu As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtBban4 As ControlUtil.TextboxUtil
    Friend WithEvents txtBban3 As ControlUtil.TextboxUtil
    Friend WithEvents txtBban2 As ControlUtil.TextboxUtil
    Friend WithEvents txtBban1 As ControlUtil.TextboxUtil
    Friend WithEvents pnlBbanInconnu As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtBban0 As ControlUtil.TextboxUtil
    Friend WithEvents lblRIB As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnlRib As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtnumRib1 As ControlUtil.TextboxNum
    Friend WithEvents txtnumRib2 As ControlUtil.TextboxNum
    Friend WithEvents txtRib3 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtnumRib4 As ControlUtil.TextboxNum

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.gbxElement = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.lblTelephone = New DevExpress.XtraEditors.LabelControl
        Me.lblAdresse3 = New DevExpress.XtraEditors.LabelControl
        Me.lblAdresse2 = New DevExpress.XtraEditors.LabelControl
        Me.lblAdresse1 = New DevExpress.XtraEditors.LabelControl
        Me.lblRaisonSociale = New DevExpress.XtraEditors.LabelControl
        Me.lblCode = New DevExpress.XtraEditors.LabelControl
        Me.lblTelephone1 = New DevExpress.XtraEditors.LabelControl
        Me.lblAdresse11 = New DevExpress.XtraEditors.LabelControl
        Me.lblRaisonSociale1 = New DevExpress.XtraEditors.LabelControl
        Me.lblCode1 = New DevExpress.XtraEditors.LabelControl
        Me.lblCompte = New DevExpress.XtraEditors.LabelControl
        Me.gbxCompte = New DevExpress.XtraEditors.PanelControl
        Me.lbcCompte = New DevExpress.XtraEditors.LabelControl
        Me.pnlIbanBban = New DevExpress.XtraEditors.PanelControl
        Me.pnlRib = New DevExpress.XtraEditors.PanelControl
        Me.txtnumRib1 = New ControlUtil.TextboxNum
        Me.txtnumRib2 = New ControlUtil.TextboxNum
        Me.txtRib3 = New ControlUtil.TextboxAlphaNum
        Me.txtnumRib4 = New ControlUtil.TextboxNum
        Me.pnlIban = New DevExpress.XtraEditors.PanelControl
        Me.txtIban10 = New ControlUtil.TextboxUtil
        Me.txtIban9 = New ControlUtil.TextboxUtil
        Me.txtIban8 = New ControlUtil.TextboxUtil
        Me.txtIban7 = New ControlUtil.TextboxUtil
        Me.txtIban6 = New ControlUtil.TextboxUtil
        Me.txtIban5 = New ControlUtil.TextboxUtil
        Me.txtIban4 = New ControlUtil.TextboxUtil
        Me.txtIban3 = New ControlUtil.TextboxUtil
        Me.txtIban2 = New ControlUtil.TextboxUtil
        Me.txtIban1 = New ControlUtil.TextboxUtil
        Me.pnlBbanConnu = New DevExpress.XtraEditors.PanelControl
        Me.txtBban4 = New ControlUtil.TextboxUtil
        Me.txtBban3 = New ControlUtil.TextboxUtil
        Me.txtBban2 = New ControlUtil.TextboxUtil
        Me.txtBban1 = New ControlUtil.TextboxUtil
        Me.pnlBbanInconnu = New DevExpress.XtraEditors.PanelControl
        Me.txtBban0 = New ControlUtil.TextboxUtil
        Me.lblRIB = New DevExpress.XtraEditors.LabelControl
        Me.cboCompte = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        Me.lblRib2 = New DevExpress.XtraEditors.LabelControl
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton
        Me.btnSupprimerCompte = New DevExpress.XtraEditors.SimpleButton
        CType(Me.gbxElement, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxElement.SuspendLayout()
        CType(Me.gbxCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxCompte.SuspendLayout()
        CType(Me.pnlIbanBban, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlIbanBban.SuspendLayout()
        CType(Me.pnlRib, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRib.SuspendLayout()
        CType(Me.txtnumRib1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumRib2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRib3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumRib4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlIban, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlIban.SuspendLayout()
        CType(Me.txtIban10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIban9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIban8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIban7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIban6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIban5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIban4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIban3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIban2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIban1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlBbanConnu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBbanConnu.SuspendLayout()
        CType(Me.txtBban4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBban3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBban2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBban1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlBbanInconnu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBbanInconnu.SuspendLayout()
        CType(Me.txtBban0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbxElement
        '
        Me.gbxElement.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxElement.Appearance.Options.UseBackColor = True
        Me.gbxElement.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxElement.Controls.Add(Me.LabelControl2)
        Me.gbxElement.Controls.Add(Me.lblTelephone)
        Me.gbxElement.Controls.Add(Me.lblAdresse3)
        Me.gbxElement.Controls.Add(Me.lblAdresse2)
        Me.gbxElement.Controls.Add(Me.lblAdresse1)
        Me.gbxElement.Controls.Add(Me.lblRaisonSociale)
        Me.gbxElement.Controls.Add(Me.lblCode)
        Me.gbxElement.Controls.Add(Me.lblTelephone1)
        Me.gbxElement.Controls.Add(Me.lblAdresse11)
        Me.gbxElement.Controls.Add(Me.lblRaisonSociale1)
        Me.gbxElement.Controls.Add(Me.lblCode1)
        Me.gbxElement.Location = New System.Drawing.Point(19, 19)
        Me.gbxElement.Name = "gbxElement"
        Me.gbxElement.Size = New System.Drawing.Size(538, 224)
        Me.gbxElement.TabIndex = 0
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
        Me.LabelControl2.Size = New System.Drawing.Size(538, 21)
        Me.LabelControl2.TabIndex = 999
        Me.LabelControl2.Text = "Element"
        '
        'lblTelephone
        '
        Me.lblTelephone.Appearance.Options.UseTextOptions = True
        Me.lblTelephone.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblTelephone.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblTelephone.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblTelephone.Location = New System.Drawing.Point(74, 189)
        Me.lblTelephone.Name = "lblTelephone"
        Me.lblTelephone.Size = New System.Drawing.Size(462, 20)
        Me.lblTelephone.TabIndex = 999
        Me.lblTelephone.Text = "Téléphone"
        '
        'lblAdresse3
        '
        Me.lblAdresse3.Appearance.Options.UseTextOptions = True
        Me.lblAdresse3.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblAdresse3.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblAdresse3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblAdresse3.Location = New System.Drawing.Point(74, 145)
        Me.lblAdresse3.Name = "lblAdresse3"
        Me.lblAdresse3.Size = New System.Drawing.Size(462, 40)
        Me.lblAdresse3.TabIndex = 999
        Me.lblAdresse3.Text = "CP- Ville"
        '
        'lblAdresse2
        '
        Me.lblAdresse2.Appearance.Options.UseTextOptions = True
        Me.lblAdresse2.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblAdresse2.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblAdresse2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblAdresse2.Location = New System.Drawing.Point(74, 120)
        Me.lblAdresse2.Name = "lblAdresse2"
        Me.lblAdresse2.Size = New System.Drawing.Size(462, 20)
        Me.lblAdresse2.TabIndex = 999
        Me.lblAdresse2.Text = "Complément"
        '
        'lblAdresse1
        '
        Me.lblAdresse1.Appearance.Options.UseTextOptions = True
        Me.lblAdresse1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblAdresse1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblAdresse1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblAdresse1.Location = New System.Drawing.Point(74, 94)
        Me.lblAdresse1.Name = "lblAdresse1"
        Me.lblAdresse1.Size = New System.Drawing.Size(462, 20)
        Me.lblAdresse1.TabIndex = 999
        Me.lblAdresse1.Text = "Adresse"
        '
        'lblRaisonSociale
        '
        Me.lblRaisonSociale.Appearance.Options.UseTextOptions = True
        Me.lblRaisonSociale.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblRaisonSociale.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblRaisonSociale.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRaisonSociale.Location = New System.Drawing.Point(74, 51)
        Me.lblRaisonSociale.Name = "lblRaisonSociale"
        Me.lblRaisonSociale.Size = New System.Drawing.Size(462, 40)
        Me.lblRaisonSociale.TabIndex = 999
        Me.lblRaisonSociale.Text = "Raison Sociale"
        '
        'lblCode
        '
        Me.lblCode.Appearance.Options.UseTextOptions = True
        Me.lblCode.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblCode.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblCode.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblCode.Location = New System.Drawing.Point(74, 25)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(462, 20)
        Me.lblCode.TabIndex = 999
        Me.lblCode.Text = "Code"
        '
        'lblTelephone1
        '
        Me.lblTelephone1.Location = New System.Drawing.Point(0, 188)
        Me.lblTelephone1.Name = "lblTelephone1"
        Me.lblTelephone1.Size = New System.Drawing.Size(50, 13)
        Me.lblTelephone1.TabIndex = 999
        Me.lblTelephone1.Text = "Téléphone"
        '
        'lblAdresse11
        '
        Me.lblAdresse11.Location = New System.Drawing.Point(0, 93)
        Me.lblAdresse11.Name = "lblAdresse11"
        Me.lblAdresse11.Size = New System.Drawing.Size(39, 13)
        Me.lblAdresse11.TabIndex = 999
        Me.lblAdresse11.Text = "Adresse"
        '
        'lblRaisonSociale1
        '
        Me.lblRaisonSociale1.Location = New System.Drawing.Point(0, 51)
        Me.lblRaisonSociale1.Name = "lblRaisonSociale1"
        Me.lblRaisonSociale1.Size = New System.Drawing.Size(68, 13)
        Me.lblRaisonSociale1.TabIndex = 999
        Me.lblRaisonSociale1.Text = "Raison Sociale"
        '
        'lblCode1
        '
        Me.lblCode1.Location = New System.Drawing.Point(0, 24)
        Me.lblCode1.Name = "lblCode1"
        Me.lblCode1.Size = New System.Drawing.Size(25, 13)
        Me.lblCode1.TabIndex = 999
        Me.lblCode1.Text = "Code"
        '
        'lblCompte
        '
        Me.lblCompte.Location = New System.Drawing.Point(0, 29)
        Me.lblCompte.Name = "lblCompte"
        Me.lblCompte.Size = New System.Drawing.Size(58, 13)
        Me.lblCompte.TabIndex = 999
        Me.lblCompte.Text = "Domiciliation"
        '
        'gbxCompte
        '
        Me.gbxCompte.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxCompte.Appearance.Options.UseBackColor = True
        Me.gbxCompte.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxCompte.Controls.Add(Me.lbcCompte)
        Me.gbxCompte.Controls.Add(Me.pnlIbanBban)
        Me.gbxCompte.Controls.Add(Me.cboCompte)
        Me.gbxCompte.Controls.Add(Me.lblCompte)
        Me.gbxCompte.Location = New System.Drawing.Point(19, 249)
        Me.gbxCompte.Name = "gbxCompte"
        Me.gbxCompte.Size = New System.Drawing.Size(538, 86)
        Me.gbxCompte.TabIndex = 1
        '
        'lbcCompte
        '
        Me.lbcCompte.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lbcCompte.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbcCompte.Appearance.Options.UseBackColor = True
        Me.lbcCompte.Appearance.Options.UseFont = True
        Me.lbcCompte.Appearance.Options.UseTextOptions = True
        Me.lbcCompte.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lbcCompte.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lbcCompte.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbcCompte.LineVisible = True
        Me.lbcCompte.Location = New System.Drawing.Point(0, 0)
        Me.lbcCompte.Name = "lbcCompte"
        Me.lbcCompte.Size = New System.Drawing.Size(538, 21)
        Me.lbcCompte.TabIndex = 999
        Me.lbcCompte.Text = "Comptes bancaires associés"
        '
        'pnlIbanBban
        '
        Me.pnlIbanBban.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlIbanBban.Controls.Add(Me.pnlRib)
        Me.pnlIbanBban.Controls.Add(Me.pnlIban)
        Me.pnlIbanBban.Controls.Add(Me.pnlBbanConnu)
        Me.pnlIbanBban.Controls.Add(Me.pnlBbanInconnu)
        Me.pnlIbanBban.Controls.Add(Me.lblRIB)
        Me.pnlIbanBban.Location = New System.Drawing.Point(0, 54)
        Me.pnlIbanBban.Name = "pnlIbanBban"
        Me.pnlIbanBban.Size = New System.Drawing.Size(538, 27)
        Me.pnlIbanBban.TabIndex = 1
        '
        'pnlRib
        '
        Me.pnlRib.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlRib.Controls.Add(Me.txtnumRib1)
        Me.pnlRib.Controls.Add(Me.txtnumRib2)
        Me.pnlRib.Controls.Add(Me.txtRib3)
        Me.pnlRib.Controls.Add(Me.txtnumRib4)
        Me.pnlRib.Location = New System.Drawing.Point(104, 0)
        Me.pnlRib.Name = "pnlRib"
        Me.pnlRib.Size = New System.Drawing.Size(434, 26)
        Me.pnlRib.TabIndex = 0
        '
        'txtnumRib1
        '
        Me.txtnumRib1.AutoriserCaractEspace = False
        Me.txtnumRib1.AutoriserDecimales = False
        Me.txtnumRib1.CharacterCasing = "Upper"
        Me.txtnumRib1.EditValue = ""
        Me.txtnumRib1.Location = New System.Drawing.Point(0, 2)
        Me.txtnumRib1.LongPartieEntiere = 0
        Me.txtnumRib1.MaxLength = 5
        Me.txtnumRib1.Name = "txtnumRib1"
        Me.txtnumRib1.NbDecimales = 0
        Me.txtnumRib1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtnumRib1.Properties.Appearance.Options.UseTextOptions = True
        Me.txtnumRib1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtnumRib1.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnumRib1.Properties.MaxLength = 5
        Me.txtnumRib1.Properties.ReadOnly = True
        Me.txtnumRib1.ReadOnlyTexte = True
        Me.txtnumRib1.Size = New System.Drawing.Size(68, 20)
        Me.txtnumRib1.TabIndex = 1
        Me.txtnumRib1.TextAlign = "Center"
        '
        'txtnumRib2
        '
        Me.txtnumRib2.AutoriserCaractEspace = False
        Me.txtnumRib2.AutoriserDecimales = False
        Me.txtnumRib2.CharacterCasing = "Upper"
        Me.txtnumRib2.EditValue = ""
        Me.txtnumRib2.Location = New System.Drawing.Point(68, 2)
        Me.txtnumRib2.LongPartieEntiere = 0
        Me.txtnumRib2.MaxLength = 5
        Me.txtnumRib2.Name = "txtnumRib2"
        Me.txtnumRib2.NbDecimales = 0
        Me.txtnumRib2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtnumRib2.Properties.Appearance.Options.UseTextOptions = True
        Me.txtnumRib2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtnumRib2.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnumRib2.Properties.MaxLength = 5
        Me.txtnumRib2.Properties.ReadOnly = True
        Me.txtnumRib2.ReadOnlyTexte = True
        Me.txtnumRib2.Size = New System.Drawing.Size(68, 20)
        Me.txtnumRib2.TabIndex = 2
        Me.txtnumRib2.TextAlign = "Center"
        '
        'txtRib3
        '
        Me.txtRib3.AutoriserCaractEspace = False
        Me.txtRib3.AutoriserCaractNonAlphaNum = False
        Me.txtRib3.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtRib3.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtRib3.CharacterCasing = "Upper"
        Me.txtRib3.EditValue = ""
        Me.txtRib3.Location = New System.Drawing.Point(136, 2)
        Me.txtRib3.MaxLength = 11
        Me.txtRib3.Name = "txtRib3"
        Me.txtRib3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtRib3.Properties.Appearance.Options.UseTextOptions = True
        Me.txtRib3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtRib3.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRib3.Properties.MaxLength = 11
        Me.txtRib3.Properties.ReadOnly = True
        Me.txtRib3.ReadOnlyTexte = True
        Me.txtRib3.Size = New System.Drawing.Size(254, 20)
        Me.txtRib3.TabIndex = 3
        Me.txtRib3.TextAlign = "Center"
        '
        'txtnumRib4
        '
        Me.txtnumRib4.AutoriserCaractEspace = False
        Me.txtnumRib4.AutoriserDecimales = False
        Me.txtnumRib4.CharacterCasing = "Upper"
        Me.txtnumRib4.EditValue = ""
        Me.txtnumRib4.Location = New System.Drawing.Point(390, 2)
        Me.txtnumRib4.LongPartieEntiere = 0
        Me.txtnumRib4.MaxLength = 2
        Me.txtnumRib4.Name = "txtnumRib4"
        Me.txtnumRib4.NbDecimales = 0
        Me.txtnumRib4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtnumRib4.Properties.Appearance.Options.UseTextOptions = True
        Me.txtnumRib4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtnumRib4.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnumRib4.Properties.MaxLength = 2
        Me.txtnumRib4.Properties.ReadOnly = True
        Me.txtnumRib4.ReadOnlyTexte = True
        Me.txtnumRib4.Size = New System.Drawing.Size(44, 20)
        Me.txtnumRib4.TabIndex = 4
        Me.txtnumRib4.TextAlign = "Center"
        '
        'pnlIban
        '
        Me.pnlIban.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlIban.Controls.Add(Me.txtIban10)
        Me.pnlIban.Controls.Add(Me.txtIban9)
        Me.pnlIban.Controls.Add(Me.txtIban8)
        Me.pnlIban.Controls.Add(Me.txtIban7)
        Me.pnlIban.Controls.Add(Me.txtIban6)
        Me.pnlIban.Controls.Add(Me.txtIban5)
        Me.pnlIban.Controls.Add(Me.txtIban4)
        Me.pnlIban.Controls.Add(Me.txtIban3)
        Me.pnlIban.Controls.Add(Me.txtIban2)
        Me.pnlIban.Controls.Add(Me.txtIban1)
        Me.pnlIban.Location = New System.Drawing.Point(104, 0)
        Me.pnlIban.Name = "pnlIban"
        Me.pnlIban.Size = New System.Drawing.Size(434, 26)
        Me.pnlIban.TabIndex = 1
        '
        'txtIban10
        '
        Me.txtIban10.AutoriserCaractAlphaMaj = True
        Me.txtIban10.AutoriserCaractEspace = False
        Me.txtIban10.AutoriserCaractNonAlphaNum = False
        Me.txtIban10.AutoriserCaractNum = True
        Me.txtIban10.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIban10.CharacterCasing = Nothing
        Me.txtIban10.Location = New System.Drawing.Point(406, 2)
        Me.txtIban10.Name = "txtIban10"
        Me.txtIban10.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban10.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban10.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban10.Properties.MaxLength = 2
        Me.txtIban10.Properties.ReadOnly = True
        Me.txtIban10.Size = New System.Drawing.Size(28, 20)
        Me.txtIban10.TabIndex = 10
        Me.txtIban10.TextAlign = "Center"
        '
        'txtIban9
        '
        Me.txtIban9.AutoriserCaractAlphaMaj = True
        Me.txtIban9.AutoriserCaractEspace = False
        Me.txtIban9.AutoriserCaractNonAlphaNum = False
        Me.txtIban9.AutoriserCaractNum = True
        Me.txtIban9.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIban9.CharacterCasing = Nothing
        Me.txtIban9.Location = New System.Drawing.Point(356, 2)
        Me.txtIban9.Name = "txtIban9"
        Me.txtIban9.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban9.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban9.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban9.Properties.MaxLength = 4
        Me.txtIban9.Properties.ReadOnly = True
        Me.txtIban9.Size = New System.Drawing.Size(50, 20)
        Me.txtIban9.TabIndex = 9
        Me.txtIban9.TextAlign = "Center"
        '
        'txtIban8
        '
        Me.txtIban8.AutoriserCaractAlphaMaj = True
        Me.txtIban8.AutoriserCaractEspace = False
        Me.txtIban8.AutoriserCaractNonAlphaNum = False
        Me.txtIban8.AutoriserCaractNum = True
        Me.txtIban8.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIban8.CharacterCasing = Nothing
        Me.txtIban8.Location = New System.Drawing.Point(306, 2)
        Me.txtIban8.Name = "txtIban8"
        Me.txtIban8.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban8.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban8.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban8.Properties.MaxLength = 4
        Me.txtIban8.Properties.ReadOnly = True
        Me.txtIban8.Size = New System.Drawing.Size(50, 20)
        Me.txtIban8.TabIndex = 8
        Me.txtIban8.TextAlign = "Center"
        '
        'txtIban7
        '
        Me.txtIban7.AutoriserCaractAlphaMaj = True
        Me.txtIban7.AutoriserCaractEspace = False
        Me.txtIban7.AutoriserCaractNonAlphaNum = False
        Me.txtIban7.AutoriserCaractNum = True
        Me.txtIban7.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIban7.CharacterCasing = Nothing
        Me.txtIban7.Location = New System.Drawing.Point(256, 2)
        Me.txtIban7.Name = "txtIban7"
        Me.txtIban7.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban7.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban7.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban7.Properties.MaxLength = 4
        Me.txtIban7.Properties.ReadOnly = True
        Me.txtIban7.Size = New System.Drawing.Size(50, 20)
        Me.txtIban7.TabIndex = 7
        Me.txtIban7.TextAlign = "Center"
        '
        'txtIban6
        '
        Me.txtIban6.AutoriserCaractAlphaMaj = True
        Me.txtIban6.AutoriserCaractEspace = False
        Me.txtIban6.AutoriserCaractNonAlphaNum = False
        Me.txtIban6.AutoriserCaractNum = True
        Me.txtIban6.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIban6.CharacterCasing = Nothing
        Me.txtIban6.Location = New System.Drawing.Point(206, 2)
        Me.txtIban6.Name = "txtIban6"
        Me.txtIban6.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban6.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban6.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban6.Properties.MaxLength = 4
        Me.txtIban6.Properties.ReadOnly = True
        Me.txtIban6.Size = New System.Drawing.Size(50, 20)
        Me.txtIban6.TabIndex = 6
        Me.txtIban6.TextAlign = "Center"
        '
        'txtIban5
        '
        Me.txtIban5.AutoriserCaractAlphaMaj = True
        Me.txtIban5.AutoriserCaractEspace = False
        Me.txtIban5.AutoriserCaractNonAlphaNum = False
        Me.txtIban5.AutoriserCaractNum = True
        Me.txtIban5.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIban5.CharacterCasing = Nothing
        Me.txtIban5.Location = New System.Drawing.Point(156, 2)
        Me.txtIban5.Name = "txtIban5"
        Me.txtIban5.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban5.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban5.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban5.Properties.MaxLength = 4
        Me.txtIban5.Properties.ReadOnly = True
        Me.txtIban5.Size = New System.Drawing.Size(50, 20)
        Me.txtIban5.TabIndex = 5
        Me.txtIban5.TextAlign = "Center"
        '
        'txtIban4
        '
        Me.txtIban4.AutoriserCaractAlphaMaj = True
        Me.txtIban4.AutoriserCaractEspace = False
        Me.txtIban4.AutoriserCaractNonAlphaNum = False
        Me.txtIban4.AutoriserCaractNum = True
        Me.txtIban4.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIban4.CharacterCasing = Nothing
        Me.txtIban4.Location = New System.Drawing.Point(106, 2)
        Me.txtIban4.Name = "txtIban4"
        Me.txtIban4.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban4.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban4.Properties.MaxLength = 4
        Me.txtIban4.Properties.ReadOnly = True
        Me.txtIban4.Size = New System.Drawing.Size(50, 20)
        Me.txtIban4.TabIndex = 4
        Me.txtIban4.TextAlign = "Center"
        '
        'txtIban3
        '
        Me.txtIban3.AutoriserCaractAlphaMaj = True
        Me.txtIban3.AutoriserCaractEspace = False
        Me.txtIban3.AutoriserCaractNonAlphaNum = False
        Me.txtIban3.AutoriserCaractNum = True
        Me.txtIban3.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIban3.CharacterCasing = Nothing
        Me.txtIban3.Location = New System.Drawing.Point(56, 2)
        Me.txtIban3.Name = "txtIban3"
        Me.txtIban3.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban3.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban3.Properties.MaxLength = 4
        Me.txtIban3.Properties.ReadOnly = True
        Me.txtIban3.Size = New System.Drawing.Size(50, 20)
        Me.txtIban3.TabIndex = 3
        Me.txtIban3.TextAlign = "Center"
        '
        'txtIban2
        '
        Me.txtIban2.AutoriserCaractAlphaMaj = True
        Me.txtIban2.AutoriserCaractEspace = False
        Me.txtIban2.AutoriserCaractNonAlphaNum = False
        Me.txtIban2.AutoriserCaractNum = True
        Me.txtIban2.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIban2.CharacterCasing = Nothing
        Me.txtIban2.Location = New System.Drawing.Point(28, 2)
        Me.txtIban2.Name = "txtIban2"
        Me.txtIban2.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban2.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban2.Properties.MaxLength = 2
        Me.txtIban2.Properties.ReadOnly = True
        Me.txtIban2.Size = New System.Drawing.Size(28, 20)
        Me.txtIban2.TabIndex = 2
        Me.txtIban2.TextAlign = "Center"
        '
        'txtIban1
        '
        Me.txtIban1.AutoriserCaractAlphaMaj = True
        Me.txtIban1.AutoriserCaractEspace = False
        Me.txtIban1.AutoriserCaractNonAlphaNum = False
        Me.txtIban1.AutoriserCaractNum = True
        Me.txtIban1.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIban1.CharacterCasing = Nothing
        Me.txtIban1.Location = New System.Drawing.Point(0, 2)
        Me.txtIban1.Name = "txtIban1"
        Me.txtIban1.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban1.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban1.Properties.MaxLength = 2
        Me.txtIban1.Properties.ReadOnly = True
        Me.txtIban1.Size = New System.Drawing.Size(28, 20)
        Me.txtIban1.TabIndex = 1
        Me.txtIban1.TabStop = False
        Me.txtIban1.TextAlign = "Center"
        '
        'pnlBbanConnu
        '
        Me.pnlBbanConnu.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlBbanConnu.Controls.Add(Me.txtBban4)
        Me.pnlBbanConnu.Controls.Add(Me.txtBban3)
        Me.pnlBbanConnu.Controls.Add(Me.txtBban2)
        Me.pnlBbanConnu.Controls.Add(Me.txtBban1)
        Me.pnlBbanConnu.Location = New System.Drawing.Point(104, 0)
        Me.pnlBbanConnu.Name = "pnlBbanConnu"
        Me.pnlBbanConnu.Size = New System.Drawing.Size(434, 26)
        Me.pnlBbanConnu.TabIndex = 2
        '
        'txtBban4
        '
        Me.txtBban4.AutoriserCaractAlphaMaj = True
        Me.txtBban4.AutoriserCaractEspace = False
        Me.txtBban4.AutoriserCaractNonAlphaNum = False
        Me.txtBban4.AutoriserCaractNum = True
        Me.txtBban4.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtBban4.CharacterCasing = Nothing
        Me.txtBban4.Location = New System.Drawing.Point(406, 2)
        Me.txtBban4.Name = "txtBban4"
        Me.txtBban4.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBban4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtBban4.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBban4.Properties.MaxLength = 2
        Me.txtBban4.Properties.ReadOnly = True
        Me.txtBban4.Size = New System.Drawing.Size(28, 20)
        Me.txtBban4.TabIndex = 4
        Me.txtBban4.TextAlign = "Center"
        '
        'txtBban3
        '
        Me.txtBban3.AutoriserCaractAlphaMaj = True
        Me.txtBban3.AutoriserCaractEspace = False
        Me.txtBban3.AutoriserCaractNonAlphaNum = False
        Me.txtBban3.AutoriserCaractNum = True
        Me.txtBban3.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtBban3.CharacterCasing = Nothing
        Me.txtBban3.Location = New System.Drawing.Point(150, 2)
        Me.txtBban3.Name = "txtBban3"
        Me.txtBban3.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBban3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtBban3.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBban3.Properties.MaxLength = 24
        Me.txtBban3.Properties.ReadOnly = True
        Me.txtBban3.Size = New System.Drawing.Size(256, 20)
        Me.txtBban3.TabIndex = 3
        Me.txtBban3.TextAlign = "Center"
        '
        'txtBban2
        '
        Me.txtBban2.AutoriserCaractAlphaMaj = True
        Me.txtBban2.AutoriserCaractEspace = False
        Me.txtBban2.AutoriserCaractNonAlphaNum = False
        Me.txtBban2.AutoriserCaractNum = True
        Me.txtBban2.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtBban2.CharacterCasing = Nothing
        Me.txtBban2.Location = New System.Drawing.Point(100, 2)
        Me.txtBban2.Name = "txtBban2"
        Me.txtBban2.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBban2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtBban2.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBban2.Properties.MaxLength = 8
        Me.txtBban2.Properties.ReadOnly = True
        Me.txtBban2.Size = New System.Drawing.Size(50, 20)
        Me.txtBban2.TabIndex = 2
        Me.txtBban2.TextAlign = "Center"
        '
        'txtBban1
        '
        Me.txtBban1.AutoriserCaractAlphaMaj = True
        Me.txtBban1.AutoriserCaractEspace = False
        Me.txtBban1.AutoriserCaractNonAlphaNum = False
        Me.txtBban1.AutoriserCaractNum = True
        Me.txtBban1.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtBban1.CharacterCasing = Nothing
        Me.txtBban1.Location = New System.Drawing.Point(0, 2)
        Me.txtBban1.Name = "txtBban1"
        Me.txtBban1.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBban1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtBban1.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBban1.Properties.MaxLength = 8
        Me.txtBban1.Properties.ReadOnly = True
        Me.txtBban1.Size = New System.Drawing.Size(100, 20)
        Me.txtBban1.TabIndex = 1
        Me.txtBban1.TextAlign = "Center"
        '
        'pnlBbanInconnu
        '
        Me.pnlBbanInconnu.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlBbanInconnu.Controls.Add(Me.txtBban0)
        Me.pnlBbanInconnu.Location = New System.Drawing.Point(104, 0)
        Me.pnlBbanInconnu.Name = "pnlBbanInconnu"
        Me.pnlBbanInconnu.Size = New System.Drawing.Size(434, 26)
        Me.pnlBbanInconnu.TabIndex = 3
        '
        'txtBban0
        '
        Me.txtBban0.AutoriserCaractAlphaMaj = True
        Me.txtBban0.AutoriserCaractEspace = False
        Me.txtBban0.AutoriserCaractNonAlphaNum = False
        Me.txtBban0.AutoriserCaractNum = True
        Me.txtBban0.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtBban0.CharacterCasing = Nothing
        Me.txtBban0.Location = New System.Drawing.Point(0, 2)
        Me.txtBban0.Name = "txtBban0"
        Me.txtBban0.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBban0.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtBban0.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBban0.Properties.MaxLength = 30
        Me.txtBban0.Properties.ReadOnly = True
        Me.txtBban0.Size = New System.Drawing.Size(434, 20)
        Me.txtBban0.TabIndex = 0
        Me.txtBban0.TextAlign = "Left"
        '
        'lblRIB
        '
        Me.lblRIB.Location = New System.Drawing.Point(2, 5)
        Me.lblRIB.Name = "lblRIB"
        Me.lblRIB.Size = New System.Drawing.Size(17, 13)
        Me.lblRIB.TabIndex = 999
        Me.lblRIB.Text = "RIB"
        '
        'cboCompte
        '
        Me.cboCompte.CausesValidation = False
        Me.cboCompte.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCompte.DropDownWidth = 272
        Me.cboCompte.Location = New System.Drawing.Point(104, 26)
        Me.cboCompte.MaxDropDownItems = 4
        Me.cboCompte.Name = "cboCompte"
        Me.cboCompte.Size = New System.Drawing.Size(434, 20)
        Me.cboCompte.TabIndex = 0
        '
        'lblRib2
        '
        Me.lblRib2.Location = New System.Drawing.Point(176, 48)
        Me.lblRib2.Name = "lblRib2"
        Me.lblRib2.Size = New System.Drawing.Size(0, 13)
        Me.lblRib2.TabIndex = 999
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.LabelControl4)
        Me.PanelControl1.Controls.Add(Me.btnQuitter)
        Me.PanelControl1.Controls.Add(Me.btnSupprimerCompte)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(4, 337)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(566, 40)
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
        Me.LabelControl4.Size = New System.Drawing.Size(566, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'btnQuitter
        '
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Location = New System.Drawing.Point(473, 9)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(80, 25)
        Me.btnQuitter.TabIndex = 1
        Me.btnQuitter.Text = "Annuler"
        '
        'btnSupprimerCompte
        '
        Me.btnSupprimerCompte.CausesValidation = False
        Me.btnSupprimerCompte.Location = New System.Drawing.Point(355, 9)
        Me.btnSupprimerCompte.Name = "btnSupprimerCompte"
        Me.btnSupprimerCompte.Size = New System.Drawing.Size(112, 25)
        Me.btnSupprimerCompte.TabIndex = 0
        Me.btnSupprimerCompte.Text = "Supprimer compte"
        '
        'FormSuppCpte
        '
        Me.AllowDrop = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(574, 377)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.gbxCompte)
        Me.Controls.Add(Me.gbxElement)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormSuppCpte"
        Me.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Suppression d'un compte"
        CType(Me.gbxElement, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxElement.ResumeLayout(False)
        Me.gbxElement.PerformLayout()
        CType(Me.gbxCompte, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxCompte.ResumeLayout(False)
        Me.gbxCompte.PerformLayout()
        CType(Me.pnlIbanBban, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlIbanBban.ResumeLayout(False)
        Me.pnlIbanBban.PerformLayout()
        CType(Me.pnlRib, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRib.ResumeLayout(False)
        CType(Me.txtnumRib1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumRib2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRib3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumRib4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlIban, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlIban.ResumeLayout(False)
        CType(Me.txtIban10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIban9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIban8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIban7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIban6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIban5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIban4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIban3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIban2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIban1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlBbanConnu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBbanConnu.ResumeLayout(False)
        CType(Me.txtBban4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBban3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBban2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBban1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlBbanInconnu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBbanInconnu.ResumeLayout(False)
        CType(Me.txtBban0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboCompte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
