Partial Class FormCreditTransfert
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormCreditTransfert))
        Me.gbxBenef = New DevExpress.XtraEditors.PanelControl
        Me.pnlGroupe = New DevExpress.XtraEditors.PanelControl
        Me.cboFiltre = New ControlUtil.ComboAlphaNum
        Me.chkFiltre = New DevExpress.XtraEditors.CheckEdit
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.pnlBeneficiaire = New DevExpress.XtraEditors.PanelControl
        Me.PanelControlBeneficiaire1 = New DevExpress.XtraEditors.PanelControl
        Me.lblRaisonSociale = New DevExpress.XtraEditors.LabelControl
        Me.pnlUltimate = New DevExpress.XtraEditors.PanelControl
        Me.cbosUltimateCreditor = New ControlUtil.ComboAlphaNum
        Me.lblUltimateCreditor = New DevExpress.XtraEditors.LabelControl
        Me.txtRaisonSociale = New ControlUtil.TextboxAlphaNum
        Me.txtReferenceBenef = New ControlUtil.TextboxAlphaNum
        Me.lblCodePays = New DevExpress.XtraEditors.LabelControl
        Me.lblAdresse2 = New DevExpress.XtraEditors.LabelControl
        Me.lblEmail = New DevExpress.XtraEditors.LabelControl
        Me.lblAdresse1 = New DevExpress.XtraEditors.LabelControl
        Me.txtAdresse2 = New ControlUtil.TextboxAlphaNum
        Me.lblIdentification = New DevExpress.XtraEditors.LabelControl
        Me.txtAdresse1 = New ControlUtil.TextboxAlphaNum
        Me.txtMail = New ControlUtil.TextboxAlphaNum
        Me.cboCodePays = New ControlUtil.ComboAlphaNum
        Me.pnlDomiciliationBanqueIBAN = New DevExpress.XtraEditors.PanelControl
        Me.txtNomBanque = New DevExpress.XtraEditors.TextEdit
        Me.lblCodeBic = New DevExpress.XtraEditors.LabelControl
        Me.pnlIbanBban = New DevExpress.XtraEditors.PanelControl
        Me.lblIBAN = New DevExpress.XtraEditors.LabelControl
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
        Me.BoutonTooltip1 = New ControlUtil.BoutonTooltip(Me.components)
        Me.txtCodeBic = New ControlUtil.TextboxAlphaNum
        Me.btnListeBanques = New DevExpress.XtraEditors.SimpleButton
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        Me.lblPaysBanque = New DevExpress.XtraEditors.LabelControl
        Me.cbosCompte = New ControlUtil.ComboAlphaNum
        Me.cboCodePaysBanque = New ControlUtil.ComboAlphaNum
        Me.lblCompte = New DevExpress.XtraEditors.LabelControl
        Me.lblCode = New DevExpress.XtraEditors.LabelControl
        Me.cbosCodeBenef = New ControlUtil.ComboAlphaNum
        Me.txtCodeBenef = New ControlUtil.TextboxAlphaNum
        Me.pnlBoutonsNouveau = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.btnNouveau = New DevExpress.XtraEditors.SimpleButton
        Me.btnEnrEtNouveau = New DevExpress.XtraEditors.SimpleButton
        Me.btnEnregistrer = New DevExpress.XtraEditors.SimpleButton
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton
        Me.pnlBoutonsModifier = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.btnEnregistrerModif = New DevExpress.XtraEditors.SimpleButton
        Me.btnAnnuler = New DevExpress.XtraEditors.SimpleButton
        Me.gbxEurovirement = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.pnlCreditTransfert = New DevExpress.XtraEditors.PanelControl
        Me.txtMotif1 = New ControlUtil.MemoEditSuite
        Me.lblRefCT = New DevExpress.XtraEditors.LabelControl
        Me.lblMotif = New DevExpress.XtraEditors.LabelControl
        Me.txtMontant = New ControlUtil.TextboxMontantEq
        Me.lblMontant = New DevExpress.XtraEditors.LabelControl
        Me.pnlDateExecution = New DevExpress.XtraEditors.PanelControl
        Me.txtDateExecution = New DevExpress.XtraEditors.TextEdit
        Me.dtpDateExecution = New ControlUtil.DateEditSuite
        Me.txtReferencePaiement = New ControlUtil.TextboxAlphaNum
        Me.chkDateExecution = New DevExpress.XtraEditors.CheckEdit
        Me.GroupBox1 = New DevExpress.XtraEditors.GroupControl
        Me.Label1 = New DevExpress.XtraEditors.LabelControl
        Me.lblPaysBDF = New DevExpress.XtraEditors.LabelControl
        Me.lblCodeEco = New DevExpress.XtraEditors.LabelControl
        Me.cboEco = New ControlUtil.ComboAlphaNum
        Me.cboPaysBDF = New ControlUtil.ComboAlphaNum
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        CType(Me.gbxBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxBenef.SuspendLayout()
        CType(Me.pnlGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlGroupe.SuspendLayout()
        CType(Me.cboFiltre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFiltre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlBeneficiaire, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBeneficiaire.SuspendLayout()
        CType(Me.PanelControlBeneficiaire1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlBeneficiaire1.SuspendLayout()
        CType(Me.pnlUltimate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlUltimate.SuspendLayout()
        CType(Me.cbosUltimateCreditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRaisonSociale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReferenceBenef.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdresse2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdresse1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboCodePays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlDomiciliationBanqueIBAN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDomiciliationBanqueIBAN.SuspendLayout()
        CType(Me.txtNomBanque.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlIbanBban, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlIbanBban.SuspendLayout()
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
        CType(Me.txtCodeBic.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbosCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboCodePaysBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbosCodeBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodeBenef.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlBoutonsNouveau, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBoutonsNouveau.SuspendLayout()
        CType(Me.pnlBoutonsModifier, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBoutonsModifier.SuspendLayout()
        CType(Me.gbxEurovirement, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxEurovirement.SuspendLayout()
        CType(Me.pnlCreditTransfert, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCreditTransfert.SuspendLayout()
        CType(Me.txtMotif1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlDateExecution, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDateExecution.SuspendLayout()
        CType(Me.txtDateExecution.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDateExecution.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDateExecution.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReferencePaiement.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDateExecution.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.cboEco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPaysBDF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbxBenef
        '
        Me.gbxBenef.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxBenef.Controls.Add(Me.pnlGroupe)
        Me.gbxBenef.Controls.Add(Me.LabelControl1)
        Me.gbxBenef.Controls.Add(Me.pnlBeneficiaire)
        Me.gbxBenef.Location = New System.Drawing.Point(19, 19)
        Me.gbxBenef.Name = "gbxBenef"
        Me.gbxBenef.Size = New System.Drawing.Size(423, 425)
        Me.gbxBenef.TabIndex = 0
        '
        'pnlGroupe
        '
        Me.pnlGroupe.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlGroupe.Controls.Add(Me.cboFiltre)
        Me.pnlGroupe.Controls.Add(Me.chkFiltre)
        Me.pnlGroupe.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlGroupe.Location = New System.Drawing.Point(0, 23)
        Me.pnlGroupe.Name = "pnlGroupe"
        Me.pnlGroupe.Size = New System.Drawing.Size(423, 27)
        Me.pnlGroupe.TabIndex = 0
        '
        'cboFiltre
        '
        Me.cboFiltre.AutoriserAutoCompletion = True
        Me.cboFiltre.AutoriserCaractAlpha = True
        Me.cboFiltre.AutoriserCaractEspace = True
        Me.cboFiltre.AutoriserCaractNonAlphaNum = True
        Me.cboFiltre.AutoriserCaractNonAlphaNumSEPA = False
        Me.cboFiltre.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cboFiltre.CausesValidation = False
        Me.cboFiltre.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboFiltre.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFiltre.DropDownWidth = 320
        Me.cboFiltre.Location = New System.Drawing.Point(98, 0)
        Me.cboFiltre.MaxDropDownItems = 6
        Me.cboFiltre.MaxLength = 70
        Me.cboFiltre.Name = "cboFiltre"
        Me.cboFiltre.Size = New System.Drawing.Size(281, 21)
        Me.cboFiltre.TabIndex = 1
        '
        'chkFiltre
        '
        Me.chkFiltre.Location = New System.Drawing.Point(0, 1)
        Me.chkFiltre.Name = "chkFiltre"
        Me.chkFiltre.Properties.Caption = "Pour le groupe :"
        Me.chkFiltre.Size = New System.Drawing.Size(104, 19)
        Me.chkFiltre.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl1.LineVisible = True
        Me.LabelControl1.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(423, 21)
        Me.LabelControl1.TabIndex = 999
        Me.LabelControl1.Text = "Bénéficiaire"
        '
        'pnlBeneficiaire
        '
        Me.pnlBeneficiaire.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlBeneficiaire.Controls.Add(Me.PanelControlBeneficiaire1)
        Me.pnlBeneficiaire.Controls.Add(Me.pnlDomiciliationBanqueIBAN)
        Me.pnlBeneficiaire.Controls.Add(Me.lblCode)
        Me.pnlBeneficiaire.Controls.Add(Me.cbosCodeBenef)
        Me.pnlBeneficiaire.Controls.Add(Me.txtCodeBenef)
        Me.pnlBeneficiaire.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBeneficiaire.Location = New System.Drawing.Point(0, 50)
        Me.pnlBeneficiaire.Name = "pnlBeneficiaire"
        Me.pnlBeneficiaire.Size = New System.Drawing.Size(423, 375)
        Me.pnlBeneficiaire.TabIndex = 1
        '
        'PanelControlBeneficiaire1
        '
        Me.PanelControlBeneficiaire1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlBeneficiaire1.Controls.Add(Me.lblRaisonSociale)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.pnlUltimate)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.txtRaisonSociale)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.txtReferenceBenef)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.lblCodePays)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.lblAdresse2)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.lblEmail)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.lblAdresse1)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.txtAdresse2)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.lblIdentification)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.txtAdresse1)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.txtMail)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.cboCodePays)
        Me.PanelControlBeneficiaire1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControlBeneficiaire1.Location = New System.Drawing.Point(0, 26)
        Me.PanelControlBeneficiaire1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.PanelControlBeneficiaire1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControlBeneficiaire1.Name = "PanelControlBeneficiaire1"
        Me.PanelControlBeneficiaire1.Size = New System.Drawing.Size(423, 179)
        Me.PanelControlBeneficiaire1.TabIndex = 2
        '
        'lblRaisonSociale
        '
        Me.lblRaisonSociale.Location = New System.Drawing.Point(0, 4)
        Me.lblRaisonSociale.Name = "lblRaisonSociale"
        Me.lblRaisonSociale.Size = New System.Drawing.Size(77, 13)
        Me.lblRaisonSociale.TabIndex = 999
        Me.lblRaisonSociale.Text = "Raison Sociale *"
        '
        'pnlUltimate
        '
        Me.pnlUltimate.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlUltimate.Controls.Add(Me.cbosUltimateCreditor)
        Me.pnlUltimate.Controls.Add(Me.lblUltimateCreditor)
        Me.pnlUltimate.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlUltimate.Location = New System.Drawing.Point(0, 153)
        Me.pnlUltimate.Name = "pnlUltimate"
        Me.pnlUltimate.Size = New System.Drawing.Size(423, 26)
        Me.pnlUltimate.TabIndex = 8
        '
        'cbosUltimateCreditor
        '
        Me.cbosUltimateCreditor.AutoriserAutoCompletion = True
        Me.cbosUltimateCreditor.AutoriserCaractAlpha = True
        Me.cbosUltimateCreditor.AutoriserCaractEspace = True
        Me.cbosUltimateCreditor.AutoriserCaractNonAlphaNum = True
        Me.cbosUltimateCreditor.AutoriserCaractNonAlphaNumSEPA = False
        Me.cbosUltimateCreditor.AutoriserCaractSpeciaux = New String(-1) {}
        Me.cbosUltimateCreditor.CausesValidation = False
        Me.cbosUltimateCreditor.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cbosUltimateCreditor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbosUltimateCreditor.DropDownWidth = 121
        Me.cbosUltimateCreditor.Location = New System.Drawing.Point(98, 3)
        Me.cbosUltimateCreditor.MaxLength = 70
        Me.cbosUltimateCreditor.Name = "cbosUltimateCreditor"
        Me.cbosUltimateCreditor.Size = New System.Drawing.Size(281, 21)
        Me.cbosUltimateCreditor.TabIndex = 0
        '
        'lblUltimateCreditor
        '
        Me.lblUltimateCreditor.Location = New System.Drawing.Point(0, 6)
        Me.lblUltimateCreditor.Name = "lblUltimateCreditor"
        Me.lblUltimateCreditor.Size = New System.Drawing.Size(78, 13)
        Me.lblUltimateCreditor.TabIndex = 999
        Me.lblUltimateCreditor.Text = "Bénéficiaire final"
        '
        'txtRaisonSociale
        '
        Me.txtRaisonSociale.AutoriserCaractEspace = True
        Me.txtRaisonSociale.AutoriserCaractNonAlphaNum = False
        Me.txtRaisonSociale.AutoriserCaractNonAlphaNumSEPA = True
        Me.txtRaisonSociale.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtRaisonSociale.CharacterCasing = "Upper"
        Me.txtRaisonSociale.EditValue = ""
        Me.txtRaisonSociale.Location = New System.Drawing.Point(98, 0)
        Me.txtRaisonSociale.MaxLength = 70
        Me.txtRaisonSociale.Name = "txtRaisonSociale"
        Me.txtRaisonSociale.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtRaisonSociale.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRaisonSociale.Properties.MaxLength = 70
        Me.txtRaisonSociale.ReadOnlyTexte = False
        Me.txtRaisonSociale.Size = New System.Drawing.Size(281, 20)
        Me.txtRaisonSociale.TabIndex = 2
        Me.txtRaisonSociale.TextAlign = ""
        '
        'txtReferenceBenef
        '
        Me.txtReferenceBenef.AutoriserCaractEspace = True
        Me.txtReferenceBenef.AutoriserCaractNonAlphaNum = False
        Me.txtReferenceBenef.AutoriserCaractNonAlphaNumSEPA = True
        Me.txtReferenceBenef.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtReferenceBenef.CharacterCasing = "Upper"
        Me.txtReferenceBenef.EditValue = ""
        Me.txtReferenceBenef.Location = New System.Drawing.Point(98, 130)
        Me.txtReferenceBenef.MaxLength = 35
        Me.txtReferenceBenef.Name = "txtReferenceBenef"
        Me.txtReferenceBenef.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtReferenceBenef.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtReferenceBenef.Properties.MaxLength = 35
        Me.txtReferenceBenef.ReadOnlyTexte = False
        Me.txtReferenceBenef.Size = New System.Drawing.Size(281, 20)
        Me.txtReferenceBenef.TabIndex = 7
        Me.txtReferenceBenef.TextAlign = ""
        '
        'lblCodePays
        '
        Me.lblCodePays.Location = New System.Drawing.Point(0, 82)
        Me.lblCodePays.Name = "lblCodePays"
        Me.lblCodePays.Size = New System.Drawing.Size(32, 13)
        Me.lblCodePays.TabIndex = 999
        Me.lblCodePays.Text = "Pays *"
        '
        'lblAdresse2
        '
        Me.lblAdresse2.Location = New System.Drawing.Point(0, 56)
        Me.lblAdresse2.Name = "lblAdresse2"
        Me.lblAdresse2.Size = New System.Drawing.Size(41, 13)
        Me.lblAdresse2.TabIndex = 999
        Me.lblAdresse2.Text = "CP - Ville"
        '
        'lblEmail
        '
        Me.lblEmail.Location = New System.Drawing.Point(0, 107)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(24, 13)
        Me.lblEmail.TabIndex = 999
        Me.lblEmail.Text = "Email"
        '
        'lblAdresse1
        '
        Me.lblAdresse1.Location = New System.Drawing.Point(0, 30)
        Me.lblAdresse1.Name = "lblAdresse1"
        Me.lblAdresse1.Size = New System.Drawing.Size(47, 13)
        Me.lblAdresse1.TabIndex = 999
        Me.lblAdresse1.Text = "N° et Rue"
        '
        'txtAdresse2
        '
        Me.txtAdresse2.AutoriserCaractEspace = True
        Me.txtAdresse2.AutoriserCaractNonAlphaNum = False
        Me.txtAdresse2.AutoriserCaractNonAlphaNumSEPA = True
        Me.txtAdresse2.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtAdresse2.CharacterCasing = "Upper"
        Me.txtAdresse2.EditValue = ""
        Me.txtAdresse2.Location = New System.Drawing.Point(98, 52)
        Me.txtAdresse2.MaxLength = 70
        Me.txtAdresse2.Name = "txtAdresse2"
        Me.txtAdresse2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtAdresse2.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAdresse2.Properties.MaxLength = 70
        Me.txtAdresse2.ReadOnlyTexte = False
        Me.txtAdresse2.Size = New System.Drawing.Size(281, 20)
        Me.txtAdresse2.TabIndex = 4
        Me.txtAdresse2.TextAlign = ""
        '
        'lblIdentification
        '
        Me.lblIdentification.Location = New System.Drawing.Point(0, 134)
        Me.lblIdentification.Name = "lblIdentification"
        Me.lblIdentification.Size = New System.Drawing.Size(50, 13)
        Me.lblIdentification.TabIndex = 999
        Me.lblIdentification.Text = "Identifiant"
        '
        'txtAdresse1
        '
        Me.txtAdresse1.AutoriserCaractEspace = True
        Me.txtAdresse1.AutoriserCaractNonAlphaNum = False
        Me.txtAdresse1.AutoriserCaractNonAlphaNumSEPA = True
        Me.txtAdresse1.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtAdresse1.CharacterCasing = "Upper"
        Me.txtAdresse1.EditValue = ""
        Me.txtAdresse1.Location = New System.Drawing.Point(98, 26)
        Me.txtAdresse1.MaxLength = 70
        Me.txtAdresse1.Name = "txtAdresse1"
        Me.txtAdresse1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtAdresse1.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAdresse1.Properties.MaxLength = 70
        Me.txtAdresse1.ReadOnlyTexte = False
        Me.txtAdresse1.Size = New System.Drawing.Size(281, 20)
        Me.txtAdresse1.TabIndex = 3
        Me.txtAdresse1.TextAlign = ""
        '
        'txtMail
        '
        Me.txtMail.AutoriserCaractEspace = True
        Me.txtMail.AutoriserCaractNonAlphaNum = False
        Me.txtMail.AutoriserCaractNonAlphaNumSEPA = True
        Me.txtMail.AutoriserCaractSpeciaux = New String() {"a", "b", "c", "d", "e", "f", "g", "h", "i", "j", "k", "l", "m", "n", "o", "p", "q", "r", "s", "t", "u", "v", "w", "x", "y", "z", "-", "_", ".", "@"}
        Me.txtMail.CharacterCasing = "Normal"
        Me.txtMail.EditValue = ""
        Me.txtMail.Location = New System.Drawing.Point(98, 104)
        Me.txtMail.MaxLength = 255
        Me.txtMail.Name = "txtMail"
        Me.txtMail.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtMail.Properties.MaxLength = 255
        Me.txtMail.ReadOnlyTexte = False
        Me.txtMail.Size = New System.Drawing.Size(281, 20)
        Me.txtMail.TabIndex = 6
        Me.txtMail.TextAlign = ""
        '
        'cboCodePays
        '
        Me.cboCodePays.AutoriserAutoCompletion = True
        Me.cboCodePays.AutoriserCaractAlpha = True
        Me.cboCodePays.AutoriserCaractEspace = True
        Me.cboCodePays.AutoriserCaractNonAlphaNum = True
        Me.cboCodePays.AutoriserCaractNonAlphaNumSEPA = False
        Me.cboCodePays.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cboCodePays.CausesValidation = False
        Me.cboCodePays.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboCodePays.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCodePays.DropDownWidth = 320
        Me.cboCodePays.Location = New System.Drawing.Point(98, 78)
        Me.cboCodePays.MaxDropDownItems = 6
        Me.cboCodePays.MaxLength = 24
        Me.cboCodePays.Name = "cboCodePays"
        Me.cboCodePays.Size = New System.Drawing.Size(281, 21)
        Me.cboCodePays.TabIndex = 5
        '
        'pnlDomiciliationBanqueIBAN
        '
        Me.pnlDomiciliationBanqueIBAN.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlDomiciliationBanqueIBAN.Controls.Add(Me.txtNomBanque)
        Me.pnlDomiciliationBanqueIBAN.Controls.Add(Me.lblCodeBic)
        Me.pnlDomiciliationBanqueIBAN.Controls.Add(Me.pnlIbanBban)
        Me.pnlDomiciliationBanqueIBAN.Controls.Add(Me.BoutonTooltip1)
        Me.pnlDomiciliationBanqueIBAN.Controls.Add(Me.btnListeBanques)
        Me.pnlDomiciliationBanqueIBAN.Controls.Add(Me.lblPaysBanque)
        Me.pnlDomiciliationBanqueIBAN.Controls.Add(Me.cbosCompte)
        Me.pnlDomiciliationBanqueIBAN.Controls.Add(Me.cboCodePaysBanque)
        Me.pnlDomiciliationBanqueIBAN.Controls.Add(Me.lblCompte)
        Me.pnlDomiciliationBanqueIBAN.Controls.Add(Me.txtCodeBic)
        Me.pnlDomiciliationBanqueIBAN.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlDomiciliationBanqueIBAN.Location = New System.Drawing.Point(0, 205)
        Me.pnlDomiciliationBanqueIBAN.Name = "pnlDomiciliationBanqueIBAN"
        Me.pnlDomiciliationBanqueIBAN.Size = New System.Drawing.Size(423, 170)
        Me.pnlDomiciliationBanqueIBAN.TabIndex = 3
        '
        'txtNomBanque
        '
        Me.txtNomBanque.Enabled = False
        Me.txtNomBanque.Location = New System.Drawing.Point(98, 136)
        Me.txtNomBanque.Name = "txtNomBanque"
        Me.txtNomBanque.Size = New System.Drawing.Size(56, 20)
        Me.txtNomBanque.TabIndex = 1001
        Me.txtNomBanque.TabStop = False
        Me.txtNomBanque.Visible = False
        '
        'lblCodeBic
        '
        Me.lblCodeBic.Location = New System.Drawing.Point(0, 98)
        Me.lblCodeBic.Name = "lblCodeBic"
        Me.lblCodeBic.Size = New System.Drawing.Size(54, 13)
        Me.lblCodeBic.TabIndex = 999
        Me.lblCodeBic.Text = "Code BIC *"
        '
        'pnlIbanBban
        '
        Me.pnlIbanBban.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlIbanBban.Controls.Add(Me.lblIBAN)
        Me.pnlIbanBban.Controls.Add(Me.pnlIban)
        Me.pnlIbanBban.Location = New System.Drawing.Point(0, 63)
        Me.pnlIbanBban.Name = "pnlIbanBban"
        Me.pnlIbanBban.Size = New System.Drawing.Size(423, 26)
        Me.pnlIbanBban.TabIndex = 2
        '
        'lblIBAN
        '
        Me.lblIBAN.Location = New System.Drawing.Point(0, 10)
        Me.lblIBAN.Name = "lblIBAN"
        Me.lblIBAN.Size = New System.Drawing.Size(33, 13)
        Me.lblIBAN.TabIndex = 999
        Me.lblIBAN.Text = "IBAN *"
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
        Me.pnlIban.Location = New System.Drawing.Point(69, 0)
        Me.pnlIban.Name = "pnlIban"
        Me.pnlIban.Size = New System.Drawing.Size(354, 26)
        Me.pnlIban.TabIndex = 0
        '
        'txtIban10
        '
        Me.txtIban10.AutoriserCaractAlphaMaj = True
        Me.txtIban10.AutoriserCaractEspace = False
        Me.txtIban10.AutoriserCaractNonAlphaNum = False
        Me.txtIban10.AutoriserCaractNum = True
        Me.txtIban10.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIban10.CharacterCasing = Nothing
        Me.txtIban10.Location = New System.Drawing.Point(415, 2)
        Me.txtIban10.Name = "txtIban10"
        Me.txtIban10.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban10.Properties.MaxLength = 2
        Me.txtIban10.Size = New System.Drawing.Size(28, 20)
        Me.txtIban10.TabIndex = 9
        Me.txtIban10.TextAlign = ""
        '
        'txtIban9
        '
        Me.txtIban9.AutoriserCaractAlphaMaj = True
        Me.txtIban9.AutoriserCaractEspace = False
        Me.txtIban9.AutoriserCaractNonAlphaNum = False
        Me.txtIban9.AutoriserCaractNum = True
        Me.txtIban9.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIban9.CharacterCasing = Nothing
        Me.txtIban9.Location = New System.Drawing.Point(310, 2)
        Me.txtIban9.Name = "txtIban9"
        Me.txtIban9.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban9.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban9.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban9.Properties.MaxLength = 4
        Me.txtIban9.Size = New System.Drawing.Size(44, 20)
        Me.txtIban9.TabIndex = 8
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
        Me.txtIban8.Location = New System.Drawing.Point(268, 2)
        Me.txtIban8.Name = "txtIban8"
        Me.txtIban8.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban8.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban8.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban8.Properties.MaxLength = 4
        Me.txtIban8.Size = New System.Drawing.Size(42, 20)
        Me.txtIban8.TabIndex = 7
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
        Me.txtIban7.Location = New System.Drawing.Point(226, 2)
        Me.txtIban7.Name = "txtIban7"
        Me.txtIban7.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban7.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban7.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban7.Properties.MaxLength = 4
        Me.txtIban7.Size = New System.Drawing.Size(42, 20)
        Me.txtIban7.TabIndex = 6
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
        Me.txtIban6.Location = New System.Drawing.Point(184, 2)
        Me.txtIban6.Name = "txtIban6"
        Me.txtIban6.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban6.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban6.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban6.Properties.MaxLength = 4
        Me.txtIban6.Size = New System.Drawing.Size(42, 20)
        Me.txtIban6.TabIndex = 5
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
        Me.txtIban5.Location = New System.Drawing.Point(142, 2)
        Me.txtIban5.Name = "txtIban5"
        Me.txtIban5.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban5.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban5.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban5.Properties.MaxLength = 4
        Me.txtIban5.Size = New System.Drawing.Size(42, 20)
        Me.txtIban5.TabIndex = 4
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
        Me.txtIban4.Location = New System.Drawing.Point(100, 2)
        Me.txtIban4.Name = "txtIban4"
        Me.txtIban4.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban4.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban4.Properties.MaxLength = 4
        Me.txtIban4.Size = New System.Drawing.Size(42, 20)
        Me.txtIban4.TabIndex = 3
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
        Me.txtIban3.Location = New System.Drawing.Point(58, 2)
        Me.txtIban3.Name = "txtIban3"
        Me.txtIban3.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban3.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban3.Properties.MaxLength = 4
        Me.txtIban3.Size = New System.Drawing.Size(42, 20)
        Me.txtIban3.TabIndex = 2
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
        Me.txtIban2.Location = New System.Drawing.Point(29, 2)
        Me.txtIban2.Name = "txtIban2"
        Me.txtIban2.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban2.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban2.Properties.MaxLength = 2
        Me.txtIban2.Size = New System.Drawing.Size(29, 20)
        Me.txtIban2.TabIndex = 1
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
        Me.txtIban1.Size = New System.Drawing.Size(29, 20)
        Me.txtIban1.TabIndex = 0
        Me.txtIban1.TabStop = False
        Me.txtIban1.TextAlign = "Center"
        '
        'BoutonTooltip1
        '
        Me.BoutonTooltip1.ControlSuivant = Me.txtCodeBic
        Me.BoutonTooltip1.Image = CType(resources.GetObject("BoutonTooltip1.Image"), System.Drawing.Image)
        Me.BoutonTooltip1.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.BoutonTooltip1.Location = New System.Drawing.Point(72, 93)
        Me.BoutonTooltip1.Name = "BoutonTooltip1"
        Me.BoutonTooltip1.Size = New System.Drawing.Size(20, 22)
        Me.BoutonTooltip1.TabIndex = 999
        Me.BoutonTooltip1.TabStop = False
        Me.BoutonTooltip1.Texte = "BIC"
        Me.BoutonTooltip1.ToolTip = "Saisissez l'IBAN, le BIC de la banque apparaîtra" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "automatiquement si celui-ci n" & _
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
        Me.txtCodeBic.Location = New System.Drawing.Point(98, 95)
        Me.txtCodeBic.MaxLength = 11
        Me.txtCodeBic.Name = "txtCodeBic"
        Me.txtCodeBic.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtCodeBic.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodeBic.Properties.MaxLength = 11
        Me.txtCodeBic.ReadOnlyTexte = False
        Me.txtCodeBic.Size = New System.Drawing.Size(281, 20)
        Me.txtCodeBic.TabIndex = 0
        Me.txtCodeBic.TabStop = False
        Me.txtCodeBic.TextAlign = ""
        '
        'btnListeBanques
        '
        Me.btnListeBanques.Image = Global.SuiteEntreprise.My.Resources.Resources.selection_find
        Me.btnListeBanques.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.btnListeBanques.Location = New System.Drawing.Point(396, 5)
        Me.btnListeBanques.Name = "btnListeBanques"
        Me.btnListeBanques.Size = New System.Drawing.Size(24, 24)
        Me.btnListeBanques.TabIndex = 1
        Me.btnListeBanques.TabStop = False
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
        Me.ToolTipController1.ToolTipLocation = DevExpress.Utils.ToolTipLocation.Default
        Me.ToolTipController1.ToolTipType = DevExpress.Utils.ToolTipType.Standard
        '
        'lblPaysBanque
        '
        Me.lblPaysBanque.Location = New System.Drawing.Point(0, 40)
        Me.lblPaysBanque.Name = "lblPaysBanque"
        Me.lblPaysBanque.Size = New System.Drawing.Size(32, 13)
        Me.lblPaysBanque.TabIndex = 999
        Me.lblPaysBanque.Text = "Pays *"
        '
        'cbosCompte
        '
        Me.cbosCompte.AutoriserAutoCompletion = True
        Me.cbosCompte.AutoriserCaractAlpha = True
        Me.cbosCompte.AutoriserCaractEspace = True
        Me.cbosCompte.AutoriserCaractNonAlphaNum = True
        Me.cbosCompte.AutoriserCaractNonAlphaNumSEPA = False
        Me.cbosCompte.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cbosCompte.CausesValidation = False
        Me.cbosCompte.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cbosCompte.DropDownWidth = 320
        Me.cbosCompte.Location = New System.Drawing.Point(98, 7)
        Me.cbosCompte.MaxDropDownItems = 6
        Me.cbosCompte.MaxLength = 70
        Me.cbosCompte.Name = "cbosCompte"
        Me.cbosCompte.Size = New System.Drawing.Size(281, 21)
        Me.cbosCompte.TabIndex = 0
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
        Me.cboCodePaysBanque.DropDownWidth = 322
        Me.cboCodePaysBanque.Location = New System.Drawing.Point(98, 36)
        Me.cboCodePaysBanque.MaxDropDownItems = 6
        Me.cboCodePaysBanque.MaxLength = 24
        Me.cboCodePaysBanque.Name = "cboCodePaysBanque"
        Me.cboCodePaysBanque.Size = New System.Drawing.Size(281, 21)
        Me.cboCodePaysBanque.TabIndex = 1
        '
        'lblCompte
        '
        Me.lblCompte.Appearance.Options.UseTextOptions = True
        Me.lblCompte.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblCompte.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.lblCompte.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblCompte.Location = New System.Drawing.Point(0, 6)
        Me.lblCompte.Name = "lblCompte"
        Me.lblCompte.Size = New System.Drawing.Size(64, 28)
        Me.lblCompte.TabIndex = 999
        Me.lblCompte.Text = "Domiciliation*"
        '
        'lblCode
        '
        Me.lblCode.Location = New System.Drawing.Point(0, 4)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(34, 13)
        Me.lblCode.TabIndex = 999
        Me.lblCode.Text = "Code *"
        '
        'cbosCodeBenef
        '
        Me.cbosCodeBenef.AutoriserAutoCompletion = True
        Me.cbosCodeBenef.AutoriserCaractAlpha = True
        Me.cbosCodeBenef.AutoriserCaractEspace = True
        Me.cbosCodeBenef.AutoriserCaractNonAlphaNum = True
        Me.cbosCodeBenef.AutoriserCaractNonAlphaNumSEPA = False
        Me.cbosCodeBenef.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cbosCodeBenef.CausesValidation = False
        Me.cbosCodeBenef.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cbosCodeBenef.DropDownWidth = 320
        Me.cbosCodeBenef.Location = New System.Drawing.Point(98, 0)
        Me.cbosCodeBenef.MaxLength = 70
        Me.cbosCodeBenef.Name = "cbosCodeBenef"
        Me.cbosCodeBenef.Size = New System.Drawing.Size(281, 21)
        Me.cbosCodeBenef.TabIndex = 1
        '
        'txtCodeBenef
        '
        Me.txtCodeBenef.AutoriserCaractEspace = True
        Me.txtCodeBenef.AutoriserCaractNonAlphaNum = False
        Me.txtCodeBenef.AutoriserCaractNonAlphaNumSEPA = True
        Me.txtCodeBenef.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtCodeBenef.CharacterCasing = "Upper"
        Me.txtCodeBenef.EditValue = ""
        Me.txtCodeBenef.Location = New System.Drawing.Point(98, 0)
        Me.txtCodeBenef.MaxLength = 70
        Me.txtCodeBenef.Name = "txtCodeBenef"
        Me.txtCodeBenef.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtCodeBenef.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodeBenef.Properties.MaxLength = 70
        Me.txtCodeBenef.Properties.ReadOnly = True
        Me.txtCodeBenef.ReadOnlyTexte = True
        Me.txtCodeBenef.Size = New System.Drawing.Size(281, 20)
        Me.txtCodeBenef.TabIndex = 0
        Me.txtCodeBenef.TextAlign = ""
        '
        'pnlBoutonsNouveau
        '
        Me.pnlBoutonsNouveau.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlBoutonsNouveau.Controls.Add(Me.LabelControl4)
        Me.pnlBoutonsNouveau.Controls.Add(Me.btnNouveau)
        Me.pnlBoutonsNouveau.Controls.Add(Me.btnEnrEtNouveau)
        Me.pnlBoutonsNouveau.Controls.Add(Me.btnEnregistrer)
        Me.pnlBoutonsNouveau.Controls.Add(Me.btnQuitter)
        Me.pnlBoutonsNouveau.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBoutonsNouveau.Location = New System.Drawing.Point(4, 392)
        Me.pnlBoutonsNouveau.Name = "pnlBoutonsNouveau"
        Me.pnlBoutonsNouveau.Size = New System.Drawing.Size(782, 40)
        Me.pnlBoutonsNouveau.TabIndex = 999
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl4.LineVisible = True
        Me.LabelControl4.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(782, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'btnNouveau
        '
        Me.btnNouveau.Location = New System.Drawing.Point(596, 9)
        Me.btnNouveau.Name = "btnNouveau"
        Me.btnNouveau.Size = New System.Drawing.Size(80, 24)
        Me.btnNouveau.TabIndex = 2
        Me.btnNouveau.Text = "Nouveau"
        '
        'btnEnrEtNouveau
        '
        Me.btnEnrEtNouveau.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnEnrEtNouveau.Location = New System.Drawing.Point(368, 9)
        Me.btnEnrEtNouveau.Name = "btnEnrEtNouveau"
        Me.btnEnrEtNouveau.Size = New System.Drawing.Size(136, 24)
        Me.btnEnrEtNouveau.TabIndex = 0
        Me.btnEnrEtNouveau.Text = "Enregistrer et Nouveau"
        '
        'btnEnregistrer
        '
        Me.btnEnregistrer.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnEnregistrer.Location = New System.Drawing.Point(510, 9)
        Me.btnEnregistrer.Name = "btnEnregistrer"
        Me.btnEnregistrer.Size = New System.Drawing.Size(80, 24)
        Me.btnEnregistrer.TabIndex = 1
        Me.btnEnregistrer.Text = "Enregistrer"
        '
        'btnQuitter
        '
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Location = New System.Drawing.Point(682, 9)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(80, 24)
        Me.btnQuitter.TabIndex = 3
        Me.btnQuitter.Text = "Quitter"
        '
        'pnlBoutonsModifier
        '
        Me.pnlBoutonsModifier.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlBoutonsModifier.Controls.Add(Me.LabelControl2)
        Me.pnlBoutonsModifier.Controls.Add(Me.btnEnregistrerModif)
        Me.pnlBoutonsModifier.Controls.Add(Me.btnAnnuler)
        Me.pnlBoutonsModifier.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBoutonsModifier.Location = New System.Drawing.Point(4, 432)
        Me.pnlBoutonsModifier.Name = "pnlBoutonsModifier"
        Me.pnlBoutonsModifier.Size = New System.Drawing.Size(782, 40)
        Me.pnlBoutonsModifier.TabIndex = 999
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl2.LineVisible = True
        Me.LabelControl2.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(782, 3)
        Me.LabelControl2.TabIndex = 999
        '
        'btnEnregistrerModif
        '
        Me.btnEnregistrerModif.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnEnregistrerModif.Location = New System.Drawing.Point(595, 9)
        Me.btnEnregistrerModif.Name = "btnEnregistrerModif"
        Me.btnEnregistrerModif.Size = New System.Drawing.Size(80, 24)
        Me.btnEnregistrerModif.TabIndex = 0
        Me.btnEnregistrerModif.Text = "Enregistrer"
        '
        'btnAnnuler
        '
        Me.btnAnnuler.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnuler.Location = New System.Drawing.Point(681, 9)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(80, 24)
        Me.btnAnnuler.TabIndex = 1
        Me.btnAnnuler.TabStop = False
        Me.btnAnnuler.Text = "Quitter"
        '
        'gbxEurovirement
        '
        Me.gbxEurovirement.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxEurovirement.Controls.Add(Me.LabelControl3)
        Me.gbxEurovirement.Controls.Add(Me.pnlCreditTransfert)
        Me.gbxEurovirement.Location = New System.Drawing.Point(448, 19)
        Me.gbxEurovirement.Name = "gbxEurovirement"
        Me.gbxEurovirement.Size = New System.Drawing.Size(318, 425)
        Me.gbxEurovirement.TabIndex = 1
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseTextOptions = True
        Me.LabelControl3.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl3.LineVisible = True
        Me.LabelControl3.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(318, 21)
        Me.LabelControl3.TabIndex = 999
        Me.LabelControl3.Text = "Virement SEPA"
        '
        'pnlCreditTransfert
        '
        Me.pnlCreditTransfert.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlCreditTransfert.Controls.Add(Me.txtMotif1)
        Me.pnlCreditTransfert.Controls.Add(Me.lblRefCT)
        Me.pnlCreditTransfert.Controls.Add(Me.lblMotif)
        Me.pnlCreditTransfert.Controls.Add(Me.txtMontant)
        Me.pnlCreditTransfert.Controls.Add(Me.lblMontant)
        Me.pnlCreditTransfert.Controls.Add(Me.pnlDateExecution)
        Me.pnlCreditTransfert.Controls.Add(Me.txtReferencePaiement)
        Me.pnlCreditTransfert.Controls.Add(Me.chkDateExecution)
        Me.pnlCreditTransfert.Controls.Add(Me.GroupBox1)
        Me.pnlCreditTransfert.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlCreditTransfert.Location = New System.Drawing.Point(0, 50)
        Me.pnlCreditTransfert.Name = "pnlCreditTransfert"
        Me.pnlCreditTransfert.Size = New System.Drawing.Size(318, 375)
        Me.pnlCreditTransfert.TabIndex = 0
        '
        'txtMotif1
        '
        Me.txtMotif1.AutoriserCaractEspace = True
        Me.txtMotif1.AutoriserCaractNonAlphaNum = False
        Me.txtMotif1.AutoriserCaractNonAlphaNumSEPA = True
        Me.txtMotif1.AutoriserCaractSpeciaux = New String(-1) {}
        Me.txtMotif1.Location = New System.Drawing.Point(0, 130)
        Me.txtMotif1.MaxLength = 140
        Me.txtMotif1.Name = "txtMotif1"
        Me.txtMotif1.Properties.AcceptsReturn = False
        Me.txtMotif1.Properties.MaxLength = 140
        Me.txtMotif1.Size = New System.Drawing.Size(308, 46)
        Me.txtMotif1.TabIndex = 2
        '
        'lblRefCT
        '
        Me.lblRefCT.Location = New System.Drawing.Point(0, 55)
        Me.lblRefCT.Name = "lblRefCT"
        Me.lblRefCT.Size = New System.Drawing.Size(59, 13)
        Me.lblRefCT.TabIndex = 999
        Me.lblRefCT.Text = "Référence *"
        '
        'lblMotif
        '
        Me.lblMotif.Location = New System.Drawing.Point(0, 107)
        Me.lblMotif.Name = "lblMotif"
        Me.lblMotif.Size = New System.Drawing.Size(119, 13)
        Me.lblMotif.TabIndex = 999
        Me.lblMotif.Text = "Libellé/Motif du paiement"
        '
        'txtMontant
        '
        Me.txtMontant.CausesValidation = False
        Me.txtMontant.CharacterCasing = "Upper"
        Me.txtMontant.color = System.Drawing.Color.Empty
        Me.txtMontant.CouleurEquivalent = System.Drawing.Color.Black
        Me.txtMontant.devise = "EUR"
        Me.txtMontant.deviseEq = "FRF"
        Me.txtMontant.equivalent = False
        Me.txtMontant.Location = New System.Drawing.Point(125, 0)
        Me.txtMontant.longueurPartieEntiereDuMontant = 9
        Me.txtMontant.masquerBorder = False
        Me.txtMontant.maxLen = 0
        Me.txtMontant.MaxLength = 0
        Me.txtMontant.Name = "txtMontant"
        Me.txtMontant.NbDecimales = 2
        Me.txtMontant.negatif = False
        Me.txtMontant.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtMontant.QualifiantMontantOrdre = -1
        Me.txtMontant.ReadOnlyTexte = False
        Me.txtMontant.Size = New System.Drawing.Size(192, 40)
        Me.txtMontant.TabIndex = 0
        Me.txtMontant.taux = 6.55957
        Me.txtMontant.TextEquivalent = "Equivalent à"
        Me.txtMontant.ToolTip = ""
        Me.txtMontant.ToolTipController = Nothing
        '
        'lblMontant
        '
        Me.lblMontant.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMontant.Appearance.Options.UseFont = True
        Me.lblMontant.Location = New System.Drawing.Point(0, 3)
        Me.lblMontant.Name = "lblMontant"
        Me.lblMontant.Size = New System.Drawing.Size(46, 13)
        Me.lblMontant.TabIndex = 999
        Me.lblMontant.Text = "Montant *"
        '
        'pnlDateExecution
        '
        Me.pnlDateExecution.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlDateExecution.Controls.Add(Me.txtDateExecution)
        Me.pnlDateExecution.Controls.Add(Me.dtpDateExecution)
        Me.pnlDateExecution.Location = New System.Drawing.Point(172, 181)
        Me.pnlDateExecution.Name = "pnlDateExecution"
        Me.pnlDateExecution.Size = New System.Drawing.Size(96, 26)
        Me.pnlDateExecution.TabIndex = 4
        '
        'txtDateExecution
        '
        Me.txtDateExecution.EditValue = "__/__/____"
        Me.txtDateExecution.Enabled = False
        Me.txtDateExecution.Location = New System.Drawing.Point(2, 2)
        Me.txtDateExecution.Name = "txtDateExecution"
        Me.txtDateExecution.Size = New System.Drawing.Size(92, 20)
        Me.txtDateExecution.TabIndex = 0
        Me.txtDateExecution.TabStop = False
        '
        'dtpDateExecution
        '
        Me.dtpDateExecution.EditValue = Nothing
        Me.dtpDateExecution.Location = New System.Drawing.Point(2, 2)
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
        Me.dtpDateExecution.TabIndex = 1
        '
        'txtReferencePaiement
        '
        Me.txtReferencePaiement.AutoriserCaractEspace = True
        Me.txtReferencePaiement.AutoriserCaractNonAlphaNum = False
        Me.txtReferencePaiement.AutoriserCaractNonAlphaNumSEPA = True
        Me.txtReferencePaiement.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtReferencePaiement.CharacterCasing = "Upper"
        Me.txtReferencePaiement.EditValue = ""
        Me.txtReferencePaiement.Location = New System.Drawing.Point(0, 78)
        Me.txtReferencePaiement.MaxLength = 35
        Me.txtReferencePaiement.Name = "txtReferencePaiement"
        Me.txtReferencePaiement.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtReferencePaiement.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtReferencePaiement.Properties.MaxLength = 35
        Me.txtReferencePaiement.ReadOnlyTexte = False
        Me.txtReferencePaiement.Size = New System.Drawing.Size(308, 20)
        Me.txtReferencePaiement.TabIndex = 1
        Me.txtReferencePaiement.TextAlign = ""
        '
        'chkDateExecution
        '
        Me.chkDateExecution.Location = New System.Drawing.Point(0, 183)
        Me.chkDateExecution.Name = "chkDateExecution"
        Me.chkDateExecution.Properties.Caption = "Saisie d'une date d'exécution :"
        Me.chkDateExecution.Size = New System.Drawing.Size(176, 19)
        Me.chkDateExecution.TabIndex = 3
        Me.chkDateExecution.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox1.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.GroupBox1.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.GroupBox1.Appearance.Options.UseBorderColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.GroupBox1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.lblPaysBDF)
        Me.GroupBox1.Controls.Add(Me.lblCodeEco)
        Me.GroupBox1.Controls.Add(Me.cboEco)
        Me.GroupBox1.Controls.Add(Me.cboPaysBDF)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 208)
        Me.GroupBox1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.GroupBox1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(317, 147)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.Text = "Déclaration à la Balance des paiements"
        Me.GroupBox1.Visible = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(258, 13)
        Me.Label1.TabIndex = 999
        Me.Label1.Text = "(opérations >50.000€ vers l'UE et >12.500€ hors UE)"
        '
        'lblPaysBDF
        '
        Me.lblPaysBDF.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPaysBDF.Appearance.Options.UseFont = True
        Me.lblPaysBDF.Location = New System.Drawing.Point(8, 97)
        Me.lblPaysBDF.Name = "lblPaysBDF"
        Me.lblPaysBDF.Size = New System.Drawing.Size(235, 13)
        Me.lblPaysBDF.TabIndex = 999
        Me.lblPaysBDF.Text = "Pays pour déclaration à la Balance des paiements"
        '
        'lblCodeEco
        '
        Me.lblCodeEco.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodeEco.Appearance.Options.UseFont = True
        Me.lblCodeEco.Location = New System.Drawing.Point(8, 46)
        Me.lblCodeEco.Name = "lblCodeEco"
        Me.lblCodeEco.Size = New System.Drawing.Size(86, 13)
        Me.lblCodeEco.TabIndex = 999
        Me.lblCodeEco.Text = "Code économique"
        '
        'cboEco
        '
        Me.cboEco.AutoriserAutoCompletion = True
        Me.cboEco.AutoriserCaractAlpha = True
        Me.cboEco.AutoriserCaractEspace = True
        Me.cboEco.AutoriserCaractNonAlphaNum = True
        Me.cboEco.AutoriserCaractNonAlphaNumSEPA = False
        Me.cboEco.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cboEco.CausesValidation = False
        Me.cboEco.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboEco.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEco.DropDownWidth = 300
        Me.cboEco.Location = New System.Drawing.Point(8, 69)
        Me.cboEco.MaxDropDownItems = 6
        Me.cboEco.MaxLength = 24
        Me.cboEco.Name = "cboEco"
        Me.cboEco.Size = New System.Drawing.Size(300, 21)
        Me.cboEco.TabIndex = 0
        '
        'cboPaysBDF
        '
        Me.cboPaysBDF.AutoriserAutoCompletion = True
        Me.cboPaysBDF.AutoriserCaractAlpha = True
        Me.cboPaysBDF.AutoriserCaractEspace = True
        Me.cboPaysBDF.AutoriserCaractNonAlphaNum = True
        Me.cboPaysBDF.AutoriserCaractNonAlphaNumSEPA = False
        Me.cboPaysBDF.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cboPaysBDF.CausesValidation = False
        Me.cboPaysBDF.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboPaysBDF.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPaysBDF.DropDownWidth = 300
        Me.cboPaysBDF.Location = New System.Drawing.Point(8, 123)
        Me.cboPaysBDF.MaxDropDownItems = 6
        Me.cboPaysBDF.MaxLength = 24
        Me.cboPaysBDF.Name = "cboPaysBDF"
        Me.cboPaysBDF.Size = New System.Drawing.Size(300, 21)
        Me.cboPaysBDF.TabIndex = 1
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        Me.ErrorProvider1.Icon = CType(resources.GetObject("ErrorProvider1.Icon"), System.Drawing.Icon)
        '
        'FormCreditTransfert
        '
        Me.AllowDrop = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.CancelButton = Me.btnQuitter
        Me.ClientSize = New System.Drawing.Size(790, 472)
        Me.Controls.Add(Me.pnlBoutonsNouveau)
        Me.Controls.Add(Me.pnlBoutonsModifier)
        Me.Controls.Add(Me.gbxEurovirement)
        Me.Controls.Add(Me.gbxBenef)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormCreditTransfert"
        Me.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Virement SEPA"
        CType(Me.gbxBenef, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxBenef.ResumeLayout(False)
        CType(Me.pnlGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlGroupe.ResumeLayout(False)
        CType(Me.cboFiltre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFiltre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlBeneficiaire, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBeneficiaire.ResumeLayout(False)
        Me.pnlBeneficiaire.PerformLayout()
        CType(Me.PanelControlBeneficiaire1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlBeneficiaire1.ResumeLayout(False)
        Me.PanelControlBeneficiaire1.PerformLayout()
        CType(Me.pnlUltimate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlUltimate.ResumeLayout(False)
        Me.pnlUltimate.PerformLayout()
        CType(Me.cbosUltimateCreditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRaisonSociale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReferenceBenef.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdresse2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdresse1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboCodePays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlDomiciliationBanqueIBAN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDomiciliationBanqueIBAN.ResumeLayout(False)
        Me.pnlDomiciliationBanqueIBAN.PerformLayout()
        CType(Me.txtNomBanque.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlIbanBban, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlIbanBban.ResumeLayout(False)
        Me.pnlIbanBban.PerformLayout()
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
        CType(Me.txtCodeBic.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbosCompte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboCodePaysBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbosCodeBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodeBenef.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlBoutonsNouveau, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBoutonsNouveau.ResumeLayout(False)
        CType(Me.pnlBoutonsModifier, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBoutonsModifier.ResumeLayout(False)
        CType(Me.gbxEurovirement, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxEurovirement.ResumeLayout(False)
        CType(Me.pnlCreditTransfert, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCreditTransfert.ResumeLayout(False)
        Me.pnlCreditTransfert.PerformLayout()
        CType(Me.txtMotif1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlDateExecution, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDateExecution.ResumeLayout(False)
        CType(Me.txtDateExecution.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDateExecution.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDateExecution.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReferencePaiement.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDateExecution.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.cboEco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPaysBDF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
