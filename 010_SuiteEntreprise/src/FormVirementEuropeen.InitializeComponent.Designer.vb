Imports ControlUtil

Partial Class FormVirementEuropeen
    Inherits DevExpress.XtraEditors.XtraForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormVirementEuropeen))
        Me.gbxBenef = New DevExpress.XtraEditors.PanelControl
        Me.pnlGroupe = New DevExpress.XtraEditors.PanelControl
        Me.cboFiltre = New ControlUtil.ComboAlphaNum
        Me.chkFiltre = New DevExpress.XtraEditors.CheckEdit
        Me.pnlBeneficiaire = New DevExpress.XtraEditors.PanelControl
        Me.cbosCompte = New ComboAlphaNum
        Me.lblCompte = New DevExpress.XtraEditors.LabelControl
        Me.gbxBanque = New DevExpress.XtraEditors.GroupControl
        Me.PanelControlBeneficiaire2 = New DevExpress.XtraEditors.PanelControl
        Me.pnlBanque = New DevExpress.XtraEditors.PanelControl
        Me.lblCodeBic = New DevExpress.XtraEditors.LabelControl
        Me.lblAdresseBanque = New DevExpress.XtraEditors.LabelControl
        Me.lblPaysBanque = New DevExpress.XtraEditors.LabelControl
        Me.cboCodePaysBanque = New ControlUtil.ComboAlphaNum
        Me.txtAdresseBanque1 = New ControlUtil.TextboxAlphaNum
        Me.txtAdresseBanque2 = New ControlUtil.TextboxAlphaNum
        Me.txtAdresseBanque3 = New ControlUtil.TextboxAlphaNum
        Me.txtCodeBic = New ControlUtil.TextboxAlphaNum
        Me.btnListeBanques = New DevExpress.XtraEditors.SimpleButton
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        Me.lblNomBanque = New DevExpress.XtraEditors.LabelControl
        Me.BoutonTooltip1 = New ControlUtil.BoutonTooltip(Me.components)
        Me.cbosBanque = New ControlUtil.ComboAlphaNum
        Me.PanelControlBeneficiaire1 = New DevExpress.XtraEditors.PanelControl
        Me.lblRaisonSociale = New DevExpress.XtraEditors.LabelControl
        Me.lblTelephone = New DevExpress.XtraEditors.LabelControl
        Me.lblCodePostal = New DevExpress.XtraEditors.LabelControl
        Me.lblAdresse2 = New DevExpress.XtraEditors.LabelControl
        Me.lblIdentification = New DevExpress.XtraEditors.LabelControl
        Me.lblCodePays = New DevExpress.XtraEditors.LabelControl
        Me.lblAdresse1 = New DevExpress.XtraEditors.LabelControl
        Me.txtRaisonSociale = New ControlUtil.TextboxAlphaNum
        Me.txtAdresse1 = New ControlUtil.TextboxAlphaNum
        Me.txtIdentification = New ControlUtil.TextboxAlphaNum
        Me.cboCodePays = New ControlUtil.ComboAlphaNum
        Me.txtnumTelephone = New ControlUtil.TextboxNum
        Me.txtAdresse2 = New ControlUtil.TextboxAlphaNum
        Me.txtAdresse3 = New ControlUtil.TextboxAlphaNum
        Me.cbosCodeBenef = New ControlUtil.ComboAlphaNum
        Me.lblCode = New DevExpress.XtraEditors.LabelControl
        Me.txtCodeBenef = New ControlUtil.TextboxAlphaNum
        Me.pnlIbanBban = New DevExpress.XtraEditors.PanelControl
        Me.pnlIban = New DevExpress.XtraEditors.PanelControl
        Me.txtIban9 = New ControlUtil.TextboxUtil
        Me.txtIban3 = New ControlUtil.TextboxUtil
        Me.txtIban4 = New ControlUtil.TextboxUtil
        Me.txtIban5 = New ControlUtil.TextboxUtil
        Me.txtIban6 = New ControlUtil.TextboxUtil
        Me.txtIban7 = New ControlUtil.TextboxUtil
        Me.txtIban8 = New ControlUtil.TextboxUtil
        Me.txtIban1 = New ControlUtil.TextboxUtil
        Me.txtIban2 = New ControlUtil.TextboxUtil
        Me.lblIBAN = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.pnlBoutonsNouveau = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.btnNouveau = New DevExpress.XtraEditors.SimpleButton
        Me.btnEnrEtNouveau = New DevExpress.XtraEditors.SimpleButton
        Me.btnEnregistrer = New DevExpress.XtraEditors.SimpleButton
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton
        Me.gbxVirement = New DevExpress.XtraEditors.PanelControl
        Me.pnlVirement = New DevExpress.XtraEditors.PanelControl
        Me.gbxInfosCompl = New DevExpress.XtraEditors.GroupControl
        Me.cboModeReg = New ControlUtil.ComboAlphaNum
        Me.cboFrais = New ControlUtil.ComboAlphaNum
        Me.cboEco = New ControlUtil.ComboAlphaNum
        Me.Label11 = New DevExpress.XtraEditors.LabelControl
        Me.Label10 = New DevExpress.XtraEditors.LabelControl
        Me.Label9 = New DevExpress.XtraEditors.LabelControl
        Me.chkCodePaysBDF = New DevExpress.XtraEditors.CheckEdit
        Me.pnlDateExecution = New DevExpress.XtraEditors.PanelControl
        Me.txtDateExecution = New DevExpress.XtraEditors.TextEdit
        Me.dtpDateExecution = New ControlUtil.DateEditSuite
        Me.lblReference = New DevExpress.XtraEditors.LabelControl
        Me.txtMontant = New ControlUtil.TextboxMontantEq
        Me.lblMontant = New DevExpress.XtraEditors.LabelControl
        Me.txtReference = New ControlUtil.TextboxAlphaNum
        Me.gbxMotifRegl = New DevExpress.XtraEditors.GroupControl
        Me.txtMotif4 = New ControlUtil.TextboxAlphaNum
        Me.txtMotif3 = New ControlUtil.TextboxAlphaNum
        Me.txtMotif2 = New ControlUtil.TextboxAlphaNum
        Me.txtMotif1 = New ControlUtil.TextboxAlphaNum
        Me.chkDateExecution = New DevExpress.XtraEditors.CheckEdit
        Me.cboPaysBDF = New ControlUtil.ComboAlphaNum
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.pnlBoutonsModifier = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.btnEnregistrerModif = New DevExpress.XtraEditors.SimpleButton
        Me.btnAnnuler = New DevExpress.XtraEditors.SimpleButton
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl
        CType(Me.gbxBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxBenef.SuspendLayout()
        CType(Me.pnlGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlGroupe.SuspendLayout()
        CType(Me.cboFiltre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFiltre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlBeneficiaire, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBeneficiaire.SuspendLayout()
        CType(Me.cbosCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxBanque.SuspendLayout()
        CType(Me.PanelControlBeneficiaire2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlBeneficiaire2.SuspendLayout()
        CType(Me.pnlBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBanque.SuspendLayout()
        CType(Me.cboCodePaysBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdresseBanque1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdresseBanque2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdresseBanque3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodeBic.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbosBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControlBeneficiaire1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlBeneficiaire1.SuspendLayout()
        CType(Me.txtRaisonSociale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdresse1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIdentification.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboCodePays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumTelephone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdresse2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdresse3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbosCodeBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodeBenef.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlIbanBban, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlIbanBban.SuspendLayout()
        CType(Me.pnlIban, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlIban.SuspendLayout()
        CType(Me.txtIban9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIban3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIban4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIban5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIban6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIban7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIban8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIban1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIban2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlBoutonsNouveau, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBoutonsNouveau.SuspendLayout()
        CType(Me.gbxVirement, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxVirement.SuspendLayout()
        CType(Me.pnlVirement, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlVirement.SuspendLayout()
        CType(Me.gbxInfosCompl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxInfosCompl.SuspendLayout()
        CType(Me.cboModeReg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboFrais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboEco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCodePaysBDF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlDateExecution, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDateExecution.SuspendLayout()
        CType(Me.txtDateExecution.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDateExecution.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDateExecution.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReference.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxMotifRegl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxMotifRegl.SuspendLayout()
        CType(Me.txtMotif4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMotif3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMotif2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMotif1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDateExecution.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPaysBDF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlBoutonsModifier, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBoutonsModifier.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraScrollableControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbxBenef
        '
        Me.gbxBenef.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxBenef.Controls.Add(Me.pnlGroupe)
        Me.gbxBenef.Controls.Add(Me.pnlBeneficiaire)
        Me.gbxBenef.Controls.Add(Me.LabelControl2)
        Me.gbxBenef.Location = New System.Drawing.Point(19, -21)
        Me.gbxBenef.Name = "gbxBenef"
        Me.gbxBenef.Size = New System.Drawing.Size(422, 508)
        Me.gbxBenef.TabIndex = 0
        '
        'pnlGroupe
        '
        Me.pnlGroupe.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlGroupe.Controls.Add(Me.cboFiltre)
        Me.pnlGroupe.Controls.Add(Me.chkFiltre)
        Me.pnlGroupe.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlGroupe.Location = New System.Drawing.Point(0, 21)
        Me.pnlGroupe.Name = "pnlGroupe"
        Me.pnlGroupe.Size = New System.Drawing.Size(422, 27)
        Me.pnlGroupe.TabIndex = 0
        '
        'cboFiltre
        '
        Me.cboFiltre.AutoriserCaractAlpha = True
        Me.cboFiltre.AutoriserCaractEspace = True
        Me.cboFiltre.AutoriserCaractNonAlphaNum = True
        Me.cboFiltre.AutoriserCaractNonAlphaNumSEPA = False
        Me.cboFiltre.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cboFiltre.CausesValidation = False
        Me.cboFiltre.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboFiltre.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFiltre.DropDownWidth = 208
        Me.cboFiltre.Location = New System.Drawing.Point(102, 0)
        Me.cboFiltre.MaxDropDownItems = 6
        Me.cboFiltre.MaxLength = 10
        Me.cboFiltre.Name = "cboFiltre"
        Me.cboFiltre.Size = New System.Drawing.Size(284, 29)
        Me.cboFiltre.TabIndex = 1
        '
        'chkFiltre
        '
        Me.chkFiltre.Location = New System.Drawing.Point(8, 0)
        Me.chkFiltre.Name = "chkFiltre"
        Me.chkFiltre.Properties.Caption = "Pour le groupe :"
        Me.chkFiltre.Size = New System.Drawing.Size(104, 19)
        Me.chkFiltre.TabIndex = 0
        '
        'pnlBeneficiaire
        '
        Me.pnlBeneficiaire.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlBeneficiaire.Controls.Add(Me.cbosCompte)
        Me.pnlBeneficiaire.Controls.Add(Me.lblCompte)
        Me.pnlBeneficiaire.Controls.Add(Me.gbxBanque)
        Me.pnlBeneficiaire.Controls.Add(Me.PanelControlBeneficiaire1)
        Me.pnlBeneficiaire.Controls.Add(Me.cbosCodeBenef)
        Me.pnlBeneficiaire.Controls.Add(Me.lblCode)
        Me.pnlBeneficiaire.Controls.Add(Me.txtCodeBenef)
        Me.pnlBeneficiaire.Controls.Add(Me.pnlIbanBban)
        Me.pnlBeneficiaire.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBeneficiaire.Location = New System.Drawing.Point(0, 48)
        Me.pnlBeneficiaire.Name = "pnlBeneficiaire"
        Me.pnlBeneficiaire.Size = New System.Drawing.Size(422, 460)
        Me.pnlBeneficiaire.TabIndex = 1
        '
        'cbosCompte
        '
        Me.cbosCompte.AutoriserCaractAlpha = True
        Me.cbosCompte.AutoriserCaractEspace = True
        Me.cbosCompte.AutoriserCaractNonAlphaNum = True
        Me.cbosCompte.AutoriserCaractNonAlphaNumSEPA = False
        Me.cbosCompte.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cbosCompte.CausesValidation = False
        Me.cbosCompte.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cbosCompte.DropDownWidth = 288
        Me.cbosCompte.Location = New System.Drawing.Point(102, 211)
        Me.cbosCompte.MaxDropDownItems = 6
        Me.cbosCompte.MaxLength = 35
        Me.cbosCompte.Name = "cbosCompte"
        Me.cbosCompte.Size = New System.Drawing.Size(284, 29)
        Me.cbosCompte.TabIndex = 3
        '
        'lblCompte
        '
        Me.lblCompte.Appearance.Options.UseTextOptions = True
        Me.lblCompte.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblCompte.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblCompte.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblCompte.Location = New System.Drawing.Point(0, 204)
        Me.lblCompte.Name = "lblCompte"
        Me.lblCompte.Size = New System.Drawing.Size(64, 28)
        Me.lblCompte.TabIndex = 999
        Me.lblCompte.Text = "Domiciliation*"
        '
        'gbxBanque
        '
        Me.gbxBanque.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gbxBanque.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.gbxBanque.Appearance.Options.UseBackColor = True
        Me.gbxBanque.Appearance.Options.UseBorderColor = True
        Me.gbxBanque.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gbxBanque.Controls.Add(Me.PanelControlBeneficiaire2)
        Me.gbxBanque.Location = New System.Drawing.Point(0, 232)
        Me.gbxBanque.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.gbxBanque.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gbxBanque.Name = "gbxBanque"
        Me.gbxBanque.Size = New System.Drawing.Size(422, 180)
        Me.gbxBanque.TabIndex = 4
        Me.gbxBanque.Text = "Banque"
        '
        'PanelControlBeneficiaire2
        '
        Me.PanelControlBeneficiaire2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControlBeneficiaire2.Appearance.Options.UseBackColor = True
        Me.PanelControlBeneficiaire2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlBeneficiaire2.Controls.Add(Me.pnlBanque)
        Me.PanelControlBeneficiaire2.Controls.Add(Me.btnListeBanques)
        Me.PanelControlBeneficiaire2.Controls.Add(Me.lblNomBanque)
        Me.PanelControlBeneficiaire2.Controls.Add(Me.BoutonTooltip1)
        Me.PanelControlBeneficiaire2.Controls.Add(Me.cbosBanque)
        Me.PanelControlBeneficiaire2.Location = New System.Drawing.Point(10, 20)
        Me.PanelControlBeneficiaire2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.PanelControlBeneficiaire2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControlBeneficiaire2.Name = "PanelControlBeneficiaire2"
        Me.PanelControlBeneficiaire2.Size = New System.Drawing.Size(401, 152)
        Me.PanelControlBeneficiaire2.TabIndex = 0
        '
        'pnlBanque
        '
        Me.pnlBanque.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlBanque.Controls.Add(Me.lblCodeBic)
        Me.pnlBanque.Controls.Add(Me.lblAdresseBanque)
        Me.pnlBanque.Controls.Add(Me.lblPaysBanque)
        Me.pnlBanque.Controls.Add(Me.cboCodePaysBanque)
        Me.pnlBanque.Controls.Add(Me.txtAdresseBanque1)
        Me.pnlBanque.Controls.Add(Me.txtAdresseBanque2)
        Me.pnlBanque.Controls.Add(Me.txtAdresseBanque3)
        Me.pnlBanque.Controls.Add(Me.txtCodeBic)
        Me.pnlBanque.Location = New System.Drawing.Point(0, 28)
        Me.pnlBanque.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.pnlBanque.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlBanque.Name = "pnlBanque"
        Me.pnlBanque.Size = New System.Drawing.Size(401, 124)
        Me.pnlBanque.TabIndex = 2
        '
        'lblCodeBic
        '
        Me.lblCodeBic.Location = New System.Drawing.Point(0, 3)
        Me.lblCodeBic.Name = "lblCodeBic"
        Me.lblCodeBic.Size = New System.Drawing.Size(54, 13)
        Me.lblCodeBic.TabIndex = 999
        Me.lblCodeBic.Text = "Code BIC *"
        '
        'lblAdresseBanque
        '
        Me.lblAdresseBanque.Location = New System.Drawing.Point(0, 55)
        Me.lblAdresseBanque.Name = "lblAdresseBanque"
        Me.lblAdresseBanque.Size = New System.Drawing.Size(39, 13)
        Me.lblAdresseBanque.TabIndex = 999
        Me.lblAdresseBanque.Text = "Adresse"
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
        Me.cboCodePaysBanque.AutoriserCaractAlpha = True
        Me.cboCodePaysBanque.AutoriserCaractEspace = True
        Me.cboCodePaysBanque.AutoriserCaractNonAlphaNum = True
        Me.cboCodePaysBanque.AutoriserAutoCompletion = True
        Me.cboCodePaysBanque.AutoriserCaractNonAlphaNumSEPA = False
        Me.cboCodePaysBanque.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cboCodePaysBanque.CausesValidation = False
        Me.cboCodePaysBanque.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboCodePaysBanque.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCodePaysBanque.DropDownWidth = 208
        Me.cboCodePaysBanque.Location = New System.Drawing.Point(92, 26)
        Me.cboCodePaysBanque.MaxDropDownItems = 6
        Me.cboCodePaysBanque.MaxLength = 24
        Me.cboCodePaysBanque.Name = "cboCodePaysBanque"
        Me.cboCodePaysBanque.Size = New System.Drawing.Size(284, 29)
        Me.cboCodePaysBanque.TabIndex = 1
        '
        'txtAdresseBanque1
        '
        Me.txtAdresseBanque1.AutoriserCaractEspace = True
        Me.txtAdresseBanque1.AutoriserCaractNonAlphaNum = True
        Me.txtAdresseBanque1.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtAdresseBanque1.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtAdresseBanque1.CharacterCasing = "Upper"
        Me.txtAdresseBanque1.EditValue = ""
        Me.txtAdresseBanque1.Location = New System.Drawing.Point(92, 52)
        Me.txtAdresseBanque1.MaxLength = 35
        Me.txtAdresseBanque1.Name = "txtAdresseBanque1"
        Me.txtAdresseBanque1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtAdresseBanque1.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAdresseBanque1.Properties.MaxLength = 35
        Me.txtAdresseBanque1.ReadOnlyTexte = False
        Me.txtAdresseBanque1.Size = New System.Drawing.Size(284, 20)
        Me.txtAdresseBanque1.TabIndex = 2
        Me.txtAdresseBanque1.TextAlign = ""
        '
        'txtAdresseBanque2
        '
        Me.txtAdresseBanque2.AutoriserCaractEspace = True
        Me.txtAdresseBanque2.AutoriserCaractNonAlphaNum = True
        Me.txtAdresseBanque2.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtAdresseBanque2.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtAdresseBanque2.CharacterCasing = "Upper"
        Me.txtAdresseBanque2.EditValue = ""
        Me.txtAdresseBanque2.Location = New System.Drawing.Point(92, 78)
        Me.txtAdresseBanque2.MaxLength = 35
        Me.txtAdresseBanque2.Name = "txtAdresseBanque2"
        Me.txtAdresseBanque2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtAdresseBanque2.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAdresseBanque2.Properties.MaxLength = 35
        Me.txtAdresseBanque2.ReadOnlyTexte = False
        Me.txtAdresseBanque2.Size = New System.Drawing.Size(284, 20)
        Me.txtAdresseBanque2.TabIndex = 3
        Me.txtAdresseBanque2.TextAlign = ""
        '
        'txtAdresseBanque3
        '
        Me.txtAdresseBanque3.AutoriserCaractEspace = True
        Me.txtAdresseBanque3.AutoriserCaractNonAlphaNum = True
        Me.txtAdresseBanque3.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtAdresseBanque3.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtAdresseBanque3.CharacterCasing = "Upper"
        Me.txtAdresseBanque3.EditValue = ""
        Me.txtAdresseBanque3.Location = New System.Drawing.Point(92, 104)
        Me.txtAdresseBanque3.MaxLength = 35
        Me.txtAdresseBanque3.Name = "txtAdresseBanque3"
        Me.txtAdresseBanque3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtAdresseBanque3.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAdresseBanque3.Properties.MaxLength = 35
        Me.txtAdresseBanque3.ReadOnlyTexte = False
        Me.txtAdresseBanque3.Size = New System.Drawing.Size(284, 20)
        Me.txtAdresseBanque3.TabIndex = 4
        Me.txtAdresseBanque3.TextAlign = ""
        '
        'txtCodeBic
        '
        Me.txtCodeBic.AutoriserCaractEspace = False
        Me.txtCodeBic.AutoriserCaractNonAlphaNum = False
        Me.txtCodeBic.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtCodeBic.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtCodeBic.CharacterCasing = "Upper"
        Me.txtCodeBic.EditValue = ""
        Me.txtCodeBic.Location = New System.Drawing.Point(92, 0)
        Me.txtCodeBic.MaxLength = 11
        Me.txtCodeBic.Name = "txtCodeBic"
        Me.txtCodeBic.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtCodeBic.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodeBic.Properties.MaxLength = 11
        Me.txtCodeBic.ReadOnlyTexte = False
        Me.txtCodeBic.Size = New System.Drawing.Size(284, 20)
        Me.txtCodeBic.TabIndex = 0
        Me.txtCodeBic.TextAlign = ""
        '
        'btnListeBanques
        '
        Me.btnListeBanques.Image = My.Resources.Resources.selection_find
        Me.btnListeBanques.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnListeBanques.Location = New System.Drawing.Point(377, 0)
        Me.btnListeBanques.Name = "btnListeBanques"
        Me.btnListeBanques.Size = New System.Drawing.Size(24, 24)
        Me.btnListeBanques.TabIndex = 1
        Me.btnListeBanques.ToolTip = "Afficher la liste des banques européennes"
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
        Me.ToolTipController1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ToolTipController1.Rounded = True
        Me.ToolTipController1.RoundRadius = 3
        Me.ToolTipController1.ToolTipLocation = DevExpress.Utils.ToolTipLocation.BottomLeft
        Me.ToolTipController1.ToolTipType = DevExpress.Utils.ToolTipType.Standard
        '
        'lblNomBanque
        '
        Me.lblNomBanque.Location = New System.Drawing.Point(0, 3)
        Me.lblNomBanque.Name = "lblNomBanque"
        Me.lblNomBanque.Size = New System.Drawing.Size(30, 13)
        Me.lblNomBanque.TabIndex = 999
        Me.lblNomBanque.Text = "Nom *"
        '
        'BoutonTooltip1
        '
        Me.BoutonTooltip1.ControlSuivant = Me.txtCodeBic
        Me.BoutonTooltip1.Image = CType(resources.GetObject("BoutonTooltip1.Image"), System.Drawing.Image)
        Me.BoutonTooltip1.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BoutonTooltip1.Location = New System.Drawing.Point(71, 0)
        Me.BoutonTooltip1.Name = "BoutonTooltip1"
        Me.BoutonTooltip1.Size = New System.Drawing.Size(20, 22)
        Me.BoutonTooltip1.TabIndex = 999
        Me.BoutonTooltip1.TabStop = False
        Me.BoutonTooltip1.Texte = "BIC"
        Me.BoutonTooltip1.ToolTip = "Saisissez le BIC, le libellé de la banque apparaîtra" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "automatiquement si celui-ci n'est p" & _
            "as déjà renseigné."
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
        Me.cbosBanque.Location = New System.Drawing.Point(92, 1)
        Me.cbosBanque.MaxDropDownItems = 6
        Me.cbosBanque.MaxLength = 35
        Me.cbosBanque.Name = "cbosBanque"
        Me.cbosBanque.Size = New System.Drawing.Size(284, 29)
        Me.cbosBanque.TabIndex = 0
        '
        'PanelControlBeneficiaire1
        '
        Me.PanelControlBeneficiaire1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlBeneficiaire1.Controls.Add(Me.lblRaisonSociale)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.lblTelephone)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.lblCodePostal)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.lblAdresse2)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.lblIdentification)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.lblCodePays)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.lblAdresse1)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.txtRaisonSociale)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.txtAdresse1)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.txtIdentification)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.cboCodePays)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.txtnumTelephone)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.txtAdresse2)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.txtAdresse3)
        Me.PanelControlBeneficiaire1.Location = New System.Drawing.Point(0, 26)
        Me.PanelControlBeneficiaire1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.PanelControlBeneficiaire1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControlBeneficiaire1.Name = "PanelControlBeneficiaire1"
        Me.PanelControlBeneficiaire1.Size = New System.Drawing.Size(422, 176)
        Me.PanelControlBeneficiaire1.TabIndex = 2
        '
        'lblRaisonSociale
        '
        Me.lblRaisonSociale.Location = New System.Drawing.Point(0, 3)
        Me.lblRaisonSociale.Name = "lblRaisonSociale"
        Me.lblRaisonSociale.Size = New System.Drawing.Size(77, 13)
        Me.lblRaisonSociale.TabIndex = 999
        Me.lblRaisonSociale.Text = "Raison Sociale *"
        '
        'lblTelephone
        '
        Me.lblTelephone.Location = New System.Drawing.Point(0, 107)
        Me.lblTelephone.Name = "lblTelephone"
        Me.lblTelephone.Size = New System.Drawing.Size(50, 13)
        Me.lblTelephone.TabIndex = 999
        Me.lblTelephone.Text = "Telephone"
        '
        'lblCodePostal
        '
        Me.lblCodePostal.Location = New System.Drawing.Point(0, 81)
        Me.lblCodePostal.Name = "lblCodePostal"
        Me.lblCodePostal.Size = New System.Drawing.Size(59, 13)
        Me.lblCodePostal.TabIndex = 999
        Me.lblCodePostal.Text = "Complément"
        '
        'lblAdresse2
        '
        Me.lblAdresse2.Location = New System.Drawing.Point(0, 55)
        Me.lblAdresse2.Name = "lblAdresse2"
        Me.lblAdresse2.Size = New System.Drawing.Size(41, 13)
        Me.lblAdresse2.TabIndex = 999
        Me.lblAdresse2.Text = "CP - Ville"
        '
        'lblIdentification
        '
        Me.lblIdentification.Location = New System.Drawing.Point(0, 159)
        Me.lblIdentification.Name = "lblIdentification"
        Me.lblIdentification.Size = New System.Drawing.Size(77, 13)
        Me.lblIdentification.TabIndex = 999
        Me.lblIdentification.Text = "Ident. nationale"
        '
        'lblCodePays
        '
        Me.lblCodePays.Location = New System.Drawing.Point(0, 133)
        Me.lblCodePays.Name = "lblCodePays"
        Me.lblCodePays.Size = New System.Drawing.Size(60, 13)
        Me.lblCodePays.TabIndex = 999
        Me.lblCodePays.Text = "Code pays *"
        '
        'lblAdresse1
        '
        Me.lblAdresse1.Location = New System.Drawing.Point(0, 29)
        Me.lblAdresse1.Name = "lblAdresse1"
        Me.lblAdresse1.Size = New System.Drawing.Size(47, 13)
        Me.lblAdresse1.TabIndex = 999
        Me.lblAdresse1.Text = "N° et Rue"
        '
        'txtRaisonSociale
        '
        Me.txtRaisonSociale.AutoriserCaractEspace = True
        Me.txtRaisonSociale.AutoriserCaractNonAlphaNum = True
        Me.txtRaisonSociale.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtRaisonSociale.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtRaisonSociale.CharacterCasing = "Upper"
        Me.txtRaisonSociale.EditValue = ""
        Me.txtRaisonSociale.Location = New System.Drawing.Point(102, 0)
        Me.txtRaisonSociale.MaxLength = 35
        Me.txtRaisonSociale.Name = "txtRaisonSociale"
        Me.txtRaisonSociale.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtRaisonSociale.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRaisonSociale.Properties.MaxLength = 35
        Me.txtRaisonSociale.ReadOnlyTexte = False
        Me.txtRaisonSociale.Size = New System.Drawing.Size(284, 20)
        Me.txtRaisonSociale.TabIndex = 0
        Me.txtRaisonSociale.TextAlign = ""
        '
        'txtAdresse1
        '
        Me.txtAdresse1.AutoriserCaractEspace = True
        Me.txtAdresse1.AutoriserCaractNonAlphaNum = True
        Me.txtAdresse1.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtAdresse1.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtAdresse1.CharacterCasing = "Upper"
        Me.txtAdresse1.EditValue = ""
        Me.txtAdresse1.Location = New System.Drawing.Point(102, 26)
        Me.txtAdresse1.MaxLength = 35
        Me.txtAdresse1.Name = "txtAdresse1"
        Me.txtAdresse1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtAdresse1.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAdresse1.Properties.MaxLength = 35
        Me.txtAdresse1.ReadOnlyTexte = False
        Me.txtAdresse1.Size = New System.Drawing.Size(284, 20)
        Me.txtAdresse1.TabIndex = 1
        Me.txtAdresse1.TextAlign = ""
        '
        'txtIdentification
        '
        Me.txtIdentification.AutoriserCaractEspace = True
        Me.txtIdentification.AutoriserCaractNonAlphaNum = True
        Me.txtIdentification.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtIdentification.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIdentification.CharacterCasing = "Upper"
        Me.txtIdentification.EditValue = ""
        Me.txtIdentification.Location = New System.Drawing.Point(102, 156)
        Me.txtIdentification.MaxLength = 17
        Me.txtIdentification.Name = "txtIdentification"
        Me.txtIdentification.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtIdentification.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIdentification.Properties.MaxLength = 17
        Me.txtIdentification.ReadOnlyTexte = False
        Me.txtIdentification.Size = New System.Drawing.Size(284, 20)
        Me.txtIdentification.TabIndex = 6
        Me.txtIdentification.TextAlign = ""
        '
        'cboCodePays
        '
        Me.cboCodePays.AutoriserCaractAlpha = True
        Me.cboCodePays.AutoriserCaractEspace = True
        Me.cboCodePays.AutoriserCaractNonAlphaNum = True
        Me.cboCodePays.AutoriserAutoCompletion = True
        Me.cboCodePays.AutoriserCaractNonAlphaNumSEPA = False
        Me.cboCodePays.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cboCodePays.CausesValidation = False
        Me.cboCodePays.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboCodePays.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCodePays.DropDownWidth = 208
        Me.cboCodePays.Location = New System.Drawing.Point(102, 130)
        Me.cboCodePays.MaxDropDownItems = 6
        Me.cboCodePays.MaxLength = 24
        Me.cboCodePays.Name = "cboCodePays"
        Me.cboCodePays.Size = New System.Drawing.Size(284, 29)
        Me.cboCodePays.TabIndex = 5
        '
        'txtnumTelephone
        '
        Me.txtnumTelephone.AutoriserCaractEspace = False
        Me.txtnumTelephone.AutoriserDecimales = False
        Me.txtnumTelephone.CharacterCasing = "Upper"
        Me.txtnumTelephone.EditValue = ""
        Me.txtnumTelephone.Location = New System.Drawing.Point(102, 104)
        Me.txtnumTelephone.LongPartieEntiere = CType(0, Long)
        Me.txtnumTelephone.MaxLength = 20
        Me.txtnumTelephone.Name = "txtnumTelephone"
        Me.txtnumTelephone.NbDecimales = CType(0, Long)
        Me.txtnumTelephone.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtnumTelephone.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnumTelephone.Properties.MaxLength = 20
        Me.txtnumTelephone.ReadOnlyTexte = False
        Me.txtnumTelephone.Size = New System.Drawing.Size(284, 20)
        Me.txtnumTelephone.TabIndex = 4
        Me.txtnumTelephone.TextAlign = ""
        '
        'txtAdresse2
        '
        Me.txtAdresse2.AutoriserCaractEspace = True
        Me.txtAdresse2.AutoriserCaractNonAlphaNum = True
        Me.txtAdresse2.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtAdresse2.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtAdresse2.CharacterCasing = "Upper"
        Me.txtAdresse2.EditValue = ""
        Me.txtAdresse2.Location = New System.Drawing.Point(102, 52)
        Me.txtAdresse2.MaxLength = 35
        Me.txtAdresse2.Name = "txtAdresse2"
        Me.txtAdresse2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtAdresse2.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAdresse2.Properties.MaxLength = 35
        Me.txtAdresse2.ReadOnlyTexte = False
        Me.txtAdresse2.Size = New System.Drawing.Size(284, 20)
        Me.txtAdresse2.TabIndex = 2
        Me.txtAdresse2.TextAlign = ""
        '
        'txtAdresse3
        '
        Me.txtAdresse3.AllowDrop = True
        Me.txtAdresse3.AutoriserCaractEspace = True
        Me.txtAdresse3.AutoriserCaractNonAlphaNum = True
        Me.txtAdresse3.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtAdresse3.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtAdresse3.CharacterCasing = "Upper"
        Me.txtAdresse3.EditValue = ""
        Me.txtAdresse3.Location = New System.Drawing.Point(102, 78)
        Me.txtAdresse3.MaxLength = 35
        Me.txtAdresse3.Name = "txtAdresse3"
        Me.txtAdresse3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtAdresse3.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAdresse3.Properties.MaxLength = 35
        Me.txtAdresse3.ReadOnlyTexte = False
        Me.txtAdresse3.Size = New System.Drawing.Size(284, 20)
        Me.txtAdresse3.TabIndex = 3
        Me.txtAdresse3.TextAlign = ""
        '
        'cbosCodeBenef
        '
        Me.cbosCodeBenef.AutoriserCaractAlpha = True
        Me.cbosCodeBenef.AutoriserCaractEspace = True
        Me.cbosCodeBenef.AutoriserCaractNonAlphaNum = True
        Me.cbosCodeBenef.AutoriserCaractNonAlphaNumSEPA = False
        Me.cbosCodeBenef.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cbosCodeBenef.CausesValidation = False
        Me.cbosCodeBenef.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cbosCodeBenef.DropDownWidth = 284
        Me.cbosCodeBenef.Location = New System.Drawing.Point(102, 0)
        Me.cbosCodeBenef.MaxLength = 35
        Me.cbosCodeBenef.Name = "cbosCodeBenef"
        Me.cbosCodeBenef.Size = New System.Drawing.Size(284, 29)
        Me.cbosCodeBenef.TabIndex = 1
        '
        'lblCode
        '
        Me.lblCode.Location = New System.Drawing.Point(0, 3)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(34, 13)
        Me.lblCode.TabIndex = 999
        Me.lblCode.Text = "Code *"
        '
        'txtCodeBenef
        '
        Me.txtCodeBenef.AutoriserCaractEspace = True
        Me.txtCodeBenef.AutoriserCaractNonAlphaNum = True
        Me.txtCodeBenef.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtCodeBenef.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtCodeBenef.CharacterCasing = "Upper"
        Me.txtCodeBenef.EditValue = ""
        Me.txtCodeBenef.Location = New System.Drawing.Point(102, 0)
        Me.txtCodeBenef.MaxLength = 20
        Me.txtCodeBenef.Name = "txtCodeBenef"
        Me.txtCodeBenef.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtCodeBenef.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodeBenef.Properties.MaxLength = 20
        Me.txtCodeBenef.Properties.ReadOnly = True
        Me.txtCodeBenef.ReadOnlyTexte = True
        Me.txtCodeBenef.Size = New System.Drawing.Size(284, 20)
        Me.txtCodeBenef.TabIndex = 0
        Me.txtCodeBenef.TextAlign = ""
        '
        'pnlIbanBban
        '
        Me.pnlIbanBban.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlIbanBban.Controls.Add(Me.pnlIban)
        Me.pnlIbanBban.Controls.Add(Me.lblIBAN)
        Me.pnlIbanBban.Location = New System.Drawing.Point(0, 414)
        Me.pnlIbanBban.Name = "pnlIbanBban"
        Me.pnlIbanBban.Size = New System.Drawing.Size(641, 26)
        Me.pnlIbanBban.TabIndex = 5
        '
        'pnlIban
        '
        Me.pnlIban.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlIban.Controls.Add(Me.txtIban9)
        Me.pnlIban.Controls.Add(Me.txtIban3)
        Me.pnlIban.Controls.Add(Me.txtIban4)
        Me.pnlIban.Controls.Add(Me.txtIban5)
        Me.pnlIban.Controls.Add(Me.txtIban6)
        Me.pnlIban.Controls.Add(Me.txtIban7)
        Me.pnlIban.Controls.Add(Me.txtIban8)
        Me.pnlIban.Controls.Add(Me.txtIban1)
        Me.pnlIban.Controls.Add(Me.txtIban2)
        Me.pnlIban.Location = New System.Drawing.Point(51, 0)
        Me.pnlIban.Name = "pnlIban"
        Me.pnlIban.Size = New System.Drawing.Size(371, 26)
        Me.pnlIban.TabIndex = 0
        '
        'txtIban9
        '
        Me.txtIban9.AutoriserCaractAlphaMaj = True
        Me.txtIban9.AutoriserCaractEspace = False
        Me.txtIban9.AutoriserCaractNonAlphaNum = False
        Me.txtIban9.AutoriserCaractNum = True
        Me.txtIban9.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIban9.CharacterCasing = Nothing
        Me.txtIban9.Location = New System.Drawing.Point(326, 2)
        Me.txtIban9.Name = "txtIban9"
        Me.txtIban9.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban9.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban9.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban9.Properties.MaxLength = 4
        Me.txtIban9.Size = New System.Drawing.Size(45, 20)
        Me.txtIban9.TabIndex = 9
        Me.txtIban9.TextAlign = "Center"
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
        Me.txtIban3.Size = New System.Drawing.Size(45, 20)
        Me.txtIban3.TabIndex = 3
        Me.txtIban3.TextAlign = "Center"
        '
        'txtIban4
        '
        Me.txtIban4.AutoriserCaractAlphaMaj = True
        Me.txtIban4.AutoriserCaractEspace = False
        Me.txtIban4.AutoriserCaractNonAlphaNum = False
        Me.txtIban4.AutoriserCaractNum = True
        Me.txtIban4.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIban4.CharacterCasing = Nothing
        Me.txtIban4.Location = New System.Drawing.Point(101, 2)
        Me.txtIban4.Name = "txtIban4"
        Me.txtIban4.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban4.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban4.Properties.MaxLength = 4
        Me.txtIban4.Size = New System.Drawing.Size(45, 20)
        Me.txtIban4.TabIndex = 4
        Me.txtIban4.TextAlign = "Center"
        '
        'txtIban5
        '
        Me.txtIban5.AutoriserCaractAlphaMaj = True
        Me.txtIban5.AutoriserCaractEspace = False
        Me.txtIban5.AutoriserCaractNonAlphaNum = False
        Me.txtIban5.AutoriserCaractNum = True
        Me.txtIban5.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIban5.CharacterCasing = Nothing
        Me.txtIban5.Location = New System.Drawing.Point(146, 2)
        Me.txtIban5.Name = "txtIban5"
        Me.txtIban5.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban5.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban5.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban5.Properties.MaxLength = 4
        Me.txtIban5.Size = New System.Drawing.Size(45, 20)
        Me.txtIban5.TabIndex = 5
        Me.txtIban5.TextAlign = "Center"
        '
        'txtIban6
        '
        Me.txtIban6.AutoriserCaractAlphaMaj = True
        Me.txtIban6.AutoriserCaractEspace = False
        Me.txtIban6.AutoriserCaractNonAlphaNum = False
        Me.txtIban6.AutoriserCaractNum = True
        Me.txtIban6.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIban6.CharacterCasing = Nothing
        Me.txtIban6.Location = New System.Drawing.Point(191, 2)
        Me.txtIban6.Name = "txtIban6"
        Me.txtIban6.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban6.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban6.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban6.Properties.MaxLength = 4
        Me.txtIban6.Size = New System.Drawing.Size(45, 20)
        Me.txtIban6.TabIndex = 6
        Me.txtIban6.TextAlign = "Center"
        '
        'txtIban7
        '
        Me.txtIban7.AutoriserCaractAlphaMaj = True
        Me.txtIban7.AutoriserCaractEspace = False
        Me.txtIban7.AutoriserCaractNonAlphaNum = False
        Me.txtIban7.AutoriserCaractNum = True
        Me.txtIban7.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIban7.CharacterCasing = Nothing
        Me.txtIban7.Location = New System.Drawing.Point(236, 2)
        Me.txtIban7.Name = "txtIban7"
        Me.txtIban7.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban7.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban7.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban7.Properties.MaxLength = 4
        Me.txtIban7.Size = New System.Drawing.Size(45, 20)
        Me.txtIban7.TabIndex = 7
        Me.txtIban7.TextAlign = "Center"
        '
        'txtIban8
        '
        Me.txtIban8.AutoriserCaractAlphaMaj = True
        Me.txtIban8.AutoriserCaractEspace = False
        Me.txtIban8.AutoriserCaractNonAlphaNum = False
        Me.txtIban8.AutoriserCaractNum = True
        Me.txtIban8.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIban8.CharacterCasing = Nothing
        Me.txtIban8.Location = New System.Drawing.Point(281, 2)
        Me.txtIban8.Name = "txtIban8"
        Me.txtIban8.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban8.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban8.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban8.Properties.MaxLength = 4
        Me.txtIban8.Size = New System.Drawing.Size(45, 20)
        Me.txtIban8.TabIndex = 8
        Me.txtIban8.TextAlign = "Center"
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
        Me.txtIban2.Size = New System.Drawing.Size(28, 20)
        Me.txtIban2.TabIndex = 2
        Me.txtIban2.TextAlign = "Center"
        '
        'lblIBAN
        '
        Me.lblIBAN.Location = New System.Drawing.Point(0, 5)
        Me.lblIBAN.Name = "lblIBAN"
        Me.lblIBAN.Size = New System.Drawing.Size(33, 13)
        Me.lblIBAN.TabIndex = 999
        Me.lblIBAN.Text = "IBAN *"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl2.LineVisible = True
        Me.LabelControl2.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(422, 21)
        Me.LabelControl2.TabIndex = 999
        Me.LabelControl2.Text = "Bénéficiaire"
        '
        'pnlBoutonsNouveau
        '
        Me.pnlBoutonsNouveau.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlBoutonsNouveau.Controls.Add(Me.LabelControl3)
        Me.pnlBoutonsNouveau.Controls.Add(Me.btnNouveau)
        Me.pnlBoutonsNouveau.Controls.Add(Me.btnEnrEtNouveau)
        Me.pnlBoutonsNouveau.Controls.Add(Me.btnEnregistrer)
        Me.pnlBoutonsNouveau.Controls.Add(Me.btnQuitter)
        Me.pnlBoutonsNouveau.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBoutonsNouveau.Location = New System.Drawing.Point(4, 491)
        Me.pnlBoutonsNouveau.Name = "pnlBoutonsNouveau"
        Me.pnlBoutonsNouveau.Size = New System.Drawing.Size(782, 40)
        Me.pnlBoutonsNouveau.TabIndex = 999
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl3.LineVisible = True
        Me.LabelControl3.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(782, 3)
        Me.LabelControl3.TabIndex = 999
        '
        'btnNouveau
        '
        Me.btnNouveau.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnNouveau.Location = New System.Drawing.Point(594, 9)
        Me.btnNouveau.Name = "btnNouveau"
        Me.btnNouveau.Size = New System.Drawing.Size(80, 25)
        Me.btnNouveau.TabIndex = 2
        Me.btnNouveau.Text = "Nouveau"
        '
        'btnEnrEtNouveau
        '
        Me.btnEnrEtNouveau.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnEnrEtNouveau.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnEnrEtNouveau.Location = New System.Drawing.Point(366, 9)
        Me.btnEnrEtNouveau.Name = "btnEnrEtNouveau"
        Me.btnEnrEtNouveau.Size = New System.Drawing.Size(136, 25)
        Me.btnEnrEtNouveau.TabIndex = 0
        Me.btnEnrEtNouveau.Text = "Enregistrer et Nouveau"
        '
        'btnEnregistrer
        '
        Me.btnEnregistrer.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnEnregistrer.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnEnregistrer.Location = New System.Drawing.Point(508, 9)
        Me.btnEnregistrer.Name = "btnEnregistrer"
        Me.btnEnregistrer.Size = New System.Drawing.Size(80, 25)
        Me.btnEnregistrer.TabIndex = 1
        Me.btnEnregistrer.Text = "Enregistrer"
        '
        'btnQuitter
        '
        Me.btnQuitter.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Location = New System.Drawing.Point(681, 9)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(79, 25)
        Me.btnQuitter.TabIndex = 3
        Me.btnQuitter.Text = "Quitter"
        '
        'gbxVirement
        '
        Me.gbxVirement.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxVirement.Controls.Add(Me.pnlVirement)
        Me.gbxVirement.Controls.Add(Me.LabelControl1)
        Me.gbxVirement.Location = New System.Drawing.Point(457, -21)
        Me.gbxVirement.Name = "gbxVirement"
        Me.gbxVirement.Size = New System.Drawing.Size(307, 508)
        Me.gbxVirement.TabIndex = 1
        '
        'pnlVirement
        '
        Me.pnlVirement.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlVirement.Controls.Add(Me.gbxInfosCompl)
        Me.pnlVirement.Controls.Add(Me.chkCodePaysBDF)
        Me.pnlVirement.Controls.Add(Me.pnlDateExecution)
        Me.pnlVirement.Controls.Add(Me.lblReference)
        Me.pnlVirement.Controls.Add(Me.txtMontant)
        Me.pnlVirement.Controls.Add(Me.lblMontant)
        Me.pnlVirement.Controls.Add(Me.txtReference)
        Me.pnlVirement.Controls.Add(Me.gbxMotifRegl)
        Me.pnlVirement.Controls.Add(Me.chkDateExecution)
        Me.pnlVirement.Controls.Add(Me.cboPaysBDF)
        Me.pnlVirement.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlVirement.Location = New System.Drawing.Point(0, 48)
        Me.pnlVirement.Name = "pnlVirement"
        Me.pnlVirement.Size = New System.Drawing.Size(307, 460)
        Me.pnlVirement.TabIndex = 0
        '
        'gbxInfosCompl
        '
        Me.gbxInfosCompl.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gbxInfosCompl.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.gbxInfosCompl.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.gbxInfosCompl.Appearance.Options.UseBorderColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.gbxInfosCompl.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gbxInfosCompl.Controls.Add(Me.cboModeReg)
        Me.gbxInfosCompl.Controls.Add(Me.cboFrais)
        Me.gbxInfosCompl.Controls.Add(Me.cboEco)
        Me.gbxInfosCompl.Controls.Add(Me.Label11)
        Me.gbxInfosCompl.Controls.Add(Me.Label10)
        Me.gbxInfosCompl.Controls.Add(Me.Label9)
        Me.gbxInfosCompl.Location = New System.Drawing.Point(0, 324)
        Me.gbxInfosCompl.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.gbxInfosCompl.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gbxInfosCompl.Name = "gbxInfosCompl"
        Me.gbxInfosCompl.Size = New System.Drawing.Size(307, 134)
        Me.gbxInfosCompl.TabIndex = 7
        Me.gbxInfosCompl.Text = "Informations complémentaires"
        '
        'cboModeReg
        '
        Me.cboModeReg.AutoriserCaractAlpha = True
        Me.cboModeReg.AutoriserCaractEspace = True
        Me.cboModeReg.AutoriserCaractNonAlphaNum = True
        Me.cboModeReg.AutoriserCaractNonAlphaNumSEPA = False
        Me.cboModeReg.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cboModeReg.CausesValidation = False
        Me.cboModeReg.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboModeReg.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboModeReg.DropDownWidth = 248
        Me.cboModeReg.Enabled = False
        Me.cboModeReg.Location = New System.Drawing.Point(68, 104)
        Me.cboModeReg.MaxDropDownItems = 6
        Me.cboModeReg.MaxLength = 24
        Me.cboModeReg.Name = "cboModeReg"
        Me.cboModeReg.Size = New System.Drawing.Size(200, 29)
        Me.cboModeReg.TabIndex = 2
        '
        'cboFrais
        '
        Me.cboFrais.AutoriserCaractAlpha = True
        Me.cboFrais.AutoriserCaractEspace = True
        Me.cboFrais.AutoriserCaractNonAlphaNum = True
        Me.cboFrais.AutoriserCaractNonAlphaNumSEPA = False
        Me.cboFrais.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cboFrais.CausesValidation = False
        Me.cboFrais.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboFrais.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFrais.DropDownWidth = 248
        Me.cboFrais.Enabled = False
        Me.cboFrais.Location = New System.Drawing.Point(68, 78)
        Me.cboFrais.MaxDropDownItems = 6
        Me.cboFrais.MaxLength = 24
        Me.cboFrais.Name = "cboFrais"
        Me.cboFrais.Size = New System.Drawing.Size(200, 29)
        Me.cboFrais.TabIndex = 1
        '
        'cboEco
        '
        Me.cboEco.AutoriserCaractAlpha = True
        Me.cboEco.AutoriserCaractEspace = True
        Me.cboEco.AutoriserCaractNonAlphaNum = True
        Me.cboEco.AutoriserCaractNonAlphaNumSEPA = False
        Me.cboEco.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cboEco.CausesValidation = False
        Me.cboEco.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboEco.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEco.DropDownWidth = 248
        Me.cboEco.Location = New System.Drawing.Point(19, 52)
        Me.cboEco.MaxDropDownItems = 6
        Me.cboEco.MaxLength = 24
        Me.cboEco.Name = "cboEco"
        Me.cboEco.Size = New System.Drawing.Size(249, 29)
        Me.cboEco.TabIndex = 0
        '
        'Label11
        '
        Me.Label11.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Appearance.Options.UseFont = True
        Me.Label11.Appearance.Options.UseTextOptions = True
        Me.Label11.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.Label11.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.Label11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.Label11.Location = New System.Drawing.Point(10, 103)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(46, 26)
        Me.Label11.TabIndex = 999
        Me.Label11.Text = "Mode de règlement"
        '
        'Label10
        '
        Me.Label10.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Appearance.Options.UseFont = True
        Me.Label10.Location = New System.Drawing.Point(10, 81)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(22, 13)
        Me.Label10.TabIndex = 999
        Me.Label10.Text = "Frais"
        '
        'Label9
        '
        Me.Label9.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Appearance.Options.UseFont = True
        Me.Label9.Location = New System.Drawing.Point(10, 29)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(89, 13)
        Me.Label9.TabIndex = 999
        Me.Label9.Text = "Code économique "
        '
        'chkCodePaysBDF
        '
        Me.chkCodePaysBDF.Location = New System.Drawing.Point(0, 273)
        Me.chkCodePaysBDF.Name = "chkCodePaysBDF"
        Me.chkCodePaysBDF.Properties.Caption = "Code pays pour déclaration Banque de France :"
        Me.chkCodePaysBDF.Size = New System.Drawing.Size(272, 19)
        Me.chkCodePaysBDF.TabIndex = 5
        '
        'pnlDateExecution
        '
        Me.pnlDateExecution.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlDateExecution.Controls.Add(Me.txtDateExecution)
        Me.pnlDateExecution.Controls.Add(Me.dtpDateExecution)
        Me.pnlDateExecution.Location = New System.Drawing.Point(176, 244)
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
        'lblReference
        '
        Me.lblReference.Location = New System.Drawing.Point(0, 55)
        Me.lblReference.Name = "lblReference"
        Me.lblReference.Size = New System.Drawing.Size(59, 13)
        Me.lblReference.TabIndex = 999
        Me.lblReference.Text = "Référence *"
        '
        'txtMontant
        '
        Me.txtMontant.CausesValidation = False
        Me.txtMontant.CharacterCasing = "Upper"
        Me.txtMontant.color = System.Drawing.Color.Empty
        Me.txtMontant.CouleurEquivalent = System.Drawing.Color.Black
        Me.txtMontant.devise = "EUR"
        Me.txtMontant.deviseEq = "FRF"
        Me.txtMontant.equivalent = True
        Me.txtMontant.Location = New System.Drawing.Point(70, 0)
        Me.txtMontant.longueurPartieEntiereDuMontant = 10
        Me.txtMontant.masquerBorder = False
        Me.txtMontant.maxLen = 0
        Me.txtMontant.MaxLength = 0
        Me.txtMontant.Name = "txtMontant"
        Me.txtMontant.NbDecimales = 2
        Me.txtMontant.negatif = False
        Me.txtMontant.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtMontant.QualifiantMontantOrdre = -1
        Me.txtMontant.ReadOnlyTexte = False
        Me.txtMontant.Size = New System.Drawing.Size(192, 43)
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
        Me.lblMontant.Location = New System.Drawing.Point(0, 6)
        Me.lblMontant.Name = "lblMontant"
        Me.lblMontant.Size = New System.Drawing.Size(46, 13)
        Me.lblMontant.TabIndex = 999
        Me.lblMontant.Text = "Montant *"
        '
        'txtReference
        '
        Me.txtReference.AutoriserCaractEspace = True
        Me.txtReference.AutoriserCaractNonAlphaNum = True
        Me.txtReference.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtReference.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtReference.CharacterCasing = "Upper"
        Me.txtReference.EditValue = ""
        Me.txtReference.Location = New System.Drawing.Point(70, 52)
        Me.txtReference.MaxLength = 16
        Me.txtReference.Name = "txtReference"
        Me.txtReference.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtReference.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtReference.Properties.MaxLength = 16
        Me.txtReference.ReadOnlyTexte = False
        Me.txtReference.Size = New System.Drawing.Size(200, 20)
        Me.txtReference.TabIndex = 1
        Me.txtReference.TextAlign = ""
        '
        'gbxMotifRegl
        '
        Me.gbxMotifRegl.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gbxMotifRegl.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.gbxMotifRegl.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.gbxMotifRegl.Appearance.Options.UseBorderColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.gbxMotifRegl.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gbxMotifRegl.Controls.Add(Me.txtMotif4)
        Me.gbxMotifRegl.Controls.Add(Me.txtMotif3)
        Me.gbxMotifRegl.Controls.Add(Me.txtMotif2)
        Me.gbxMotifRegl.Controls.Add(Me.txtMotif1)
        Me.gbxMotifRegl.Location = New System.Drawing.Point(0, 92)
        Me.gbxMotifRegl.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.gbxMotifRegl.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gbxMotifRegl.Name = "gbxMotifRegl"
        Me.gbxMotifRegl.Size = New System.Drawing.Size(307, 147)
        Me.gbxMotifRegl.TabIndex = 2
        Me.gbxMotifRegl.Text = "Motif du réglement *"
        '
        'txtMotif4
        '
        Me.txtMotif4.AutoriserCaractEspace = True
        Me.txtMotif4.AutoriserCaractNonAlphaNum = True
        Me.txtMotif4.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtMotif4.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtMotif4.CharacterCasing = "Upper"
        Me.txtMotif4.EditValue = ""
        Me.txtMotif4.Location = New System.Drawing.Point(14, 116)
        Me.txtMotif4.MaxLength = 35
        Me.txtMotif4.Name = "txtMotif4"
        Me.txtMotif4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtMotif4.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMotif4.Properties.MaxLength = 35
        Me.txtMotif4.ReadOnlyTexte = False
        Me.txtMotif4.Size = New System.Drawing.Size(256, 20)
        Me.txtMotif4.TabIndex = 3
        Me.txtMotif4.TextAlign = ""
        '
        'txtMotif3
        '
        Me.txtMotif3.AutoriserCaractEspace = True
        Me.txtMotif3.AutoriserCaractNonAlphaNum = True
        Me.txtMotif3.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtMotif3.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtMotif3.CharacterCasing = "Upper"
        Me.txtMotif3.EditValue = ""
        Me.txtMotif3.Location = New System.Drawing.Point(14, 90)
        Me.txtMotif3.MaxLength = 35
        Me.txtMotif3.Name = "txtMotif3"
        Me.txtMotif3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtMotif3.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMotif3.Properties.MaxLength = 35
        Me.txtMotif3.ReadOnlyTexte = False
        Me.txtMotif3.Size = New System.Drawing.Size(256, 20)
        Me.txtMotif3.TabIndex = 2
        Me.txtMotif3.TextAlign = ""
        '
        'txtMotif2
        '
        Me.txtMotif2.AutoriserCaractEspace = True
        Me.txtMotif2.AutoriserCaractNonAlphaNum = True
        Me.txtMotif2.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtMotif2.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtMotif2.CharacterCasing = "Upper"
        Me.txtMotif2.EditValue = ""
        Me.txtMotif2.Location = New System.Drawing.Point(14, 64)
        Me.txtMotif2.MaxLength = 35
        Me.txtMotif2.Name = "txtMotif2"
        Me.txtMotif2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtMotif2.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMotif2.Properties.MaxLength = 35
        Me.txtMotif2.ReadOnlyTexte = False
        Me.txtMotif2.Size = New System.Drawing.Size(256, 20)
        Me.txtMotif2.TabIndex = 1
        Me.txtMotif2.TextAlign = ""
        '
        'txtMotif1
        '
        Me.txtMotif1.AutoriserCaractEspace = True
        Me.txtMotif1.AutoriserCaractNonAlphaNum = True
        Me.txtMotif1.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtMotif1.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtMotif1.CharacterCasing = "Upper"
        Me.txtMotif1.EditValue = ""
        Me.txtMotif1.Location = New System.Drawing.Point(14, 38)
        Me.txtMotif1.MaxLength = 35
        Me.txtMotif1.Name = "txtMotif1"
        Me.txtMotif1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtMotif1.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMotif1.Properties.MaxLength = 35
        Me.txtMotif1.ReadOnlyTexte = False
        Me.txtMotif1.Size = New System.Drawing.Size(256, 20)
        Me.txtMotif1.TabIndex = 0
        Me.txtMotif1.TextAlign = ""
        '
        'chkDateExecution
        '
        Me.chkDateExecution.Location = New System.Drawing.Point(0, 248)
        Me.chkDateExecution.Name = "chkDateExecution"
        Me.chkDateExecution.Properties.Caption = "Saisie d'une date d'exécution :"
        Me.chkDateExecution.Size = New System.Drawing.Size(176, 19)
        Me.chkDateExecution.TabIndex = 3
        '
        'cboPaysBDF
        '
        Me.cboPaysBDF.AutoriserCaractAlpha = True
        Me.cboPaysBDF.AutoriserCaractEspace = True
        Me.cboPaysBDF.AutoriserCaractNonAlphaNum = True
        Me.cboPaysBDF.AutoriserAutoCompletion = True
        Me.cboPaysBDF.AutoriserCaractNonAlphaNumSEPA = False
        Me.cboPaysBDF.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cboPaysBDF.CausesValidation = False
        Me.cboPaysBDF.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboPaysBDF.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPaysBDF.DropDownWidth = 200
        Me.cboPaysBDF.Enabled = False
        Me.cboPaysBDF.Location = New System.Drawing.Point(11, 297)
        Me.cboPaysBDF.MaxDropDownItems = 6
        Me.cboPaysBDF.MaxLength = 24
        Me.cboPaysBDF.Name = "cboPaysBDF"
        Me.cboPaysBDF.Size = New System.Drawing.Size(259, 29)
        Me.cboPaysBDF.TabIndex = 6
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl1.LineVisible = True
        Me.LabelControl1.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(307, 21)
        Me.LabelControl1.TabIndex = 999
        Me.LabelControl1.Text = "Virement européen"
        '
        'pnlBoutonsModifier
        '
        Me.pnlBoutonsModifier.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlBoutonsModifier.Controls.Add(Me.LabelControl4)
        Me.pnlBoutonsModifier.Controls.Add(Me.btnEnregistrerModif)
        Me.pnlBoutonsModifier.Controls.Add(Me.btnAnnuler)
        Me.pnlBoutonsModifier.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBoutonsModifier.Location = New System.Drawing.Point(4, 531)
        Me.pnlBoutonsModifier.Name = "pnlBoutonsModifier"
        Me.pnlBoutonsModifier.Size = New System.Drawing.Size(782, 40)
        Me.pnlBoutonsModifier.TabIndex = 999
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl4.LineVisible = True
        Me.LabelControl4.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(782, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'btnEnregistrerModif
        '
        Me.btnEnregistrerModif.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnEnregistrerModif.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnEnregistrerModif.Location = New System.Drawing.Point(594, 9)
        Me.btnEnregistrerModif.Name = "btnEnregistrerModif"
        Me.btnEnregistrerModif.Size = New System.Drawing.Size(80, 25)
        Me.btnEnregistrerModif.TabIndex = 0
        Me.btnEnregistrerModif.Text = "Enregistrer"
        '
        'btnAnnuler
        '
        Me.btnAnnuler.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnAnnuler.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnuler.Location = New System.Drawing.Point(680, 9)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(80, 25)
        Me.btnAnnuler.TabIndex = 1
        Me.btnAnnuler.Text = "Quitter"
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        Me.ErrorProvider1.Icon = CType(resources.GetObject("ErrorProvider1.Icon"), System.Drawing.Icon)
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Controls.Add(Me.gbxBenef)
        Me.XtraScrollableControl1.Controls.Add(Me.gbxVirement)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(4, 4)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(782, 487)
        Me.XtraScrollableControl1.TabIndex = 1000
        '
        'FormVirementEuropeen
        '
        Me.AllowDrop = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(790, 571)
        Me.Controls.Add(Me.XtraScrollableControl1)
        Me.Controls.Add(Me.pnlBoutonsNouveau)
        Me.Controls.Add(Me.pnlBoutonsModifier)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormVirementEuropeen"
        Me.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Virement européen"
        CType(Me.gbxBenef, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxBenef.ResumeLayout(False)
        CType(Me.pnlGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlGroupe.ResumeLayout(False)
        CType(Me.cboFiltre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFiltre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlBeneficiaire, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBeneficiaire.ResumeLayout(False)
        Me.pnlBeneficiaire.PerformLayout()
        CType(Me.cbosCompte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxBanque, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxBanque.ResumeLayout(False)
        CType(Me.PanelControlBeneficiaire2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlBeneficiaire2.ResumeLayout(False)
        Me.PanelControlBeneficiaire2.PerformLayout()
        CType(Me.pnlBanque, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBanque.ResumeLayout(False)
        Me.pnlBanque.PerformLayout()
        CType(Me.cboCodePaysBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdresseBanque1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdresseBanque2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdresseBanque3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodeBic.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbosBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControlBeneficiaire1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlBeneficiaire1.ResumeLayout(False)
        Me.PanelControlBeneficiaire1.PerformLayout()
        CType(Me.txtRaisonSociale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdresse1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIdentification.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboCodePays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumTelephone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdresse2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdresse3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbosCodeBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodeBenef.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlIbanBban, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlIbanBban.ResumeLayout(False)
        Me.pnlIbanBban.PerformLayout()
        CType(Me.pnlIban, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlIban.ResumeLayout(False)
        CType(Me.txtIban9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIban3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIban4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIban5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIban6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIban7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIban8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIban1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIban2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlBoutonsNouveau, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBoutonsNouveau.ResumeLayout(False)
        CType(Me.gbxVirement, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxVirement.ResumeLayout(False)
        CType(Me.pnlVirement, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlVirement.ResumeLayout(False)
        Me.pnlVirement.PerformLayout()
        CType(Me.gbxInfosCompl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxInfosCompl.ResumeLayout(False)
        Me.gbxInfosCompl.PerformLayout()
        CType(Me.cboModeReg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboFrais, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboEco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCodePaysBDF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlDateExecution, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDateExecution.ResumeLayout(False)
        CType(Me.txtDateExecution.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDateExecution.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDateExecution.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReference.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxMotifRegl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxMotifRegl.ResumeLayout(False)
        CType(Me.txtMotif4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMotif3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMotif2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMotif1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDateExecution.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPaysBDF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlBoutonsModifier, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBoutonsModifier.ResumeLayout(False)
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
