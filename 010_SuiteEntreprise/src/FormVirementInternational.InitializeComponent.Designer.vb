Partial Class FormVirementInternational
    Inherits DevExpress.XtraEditors.XtraForm


    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormVirementInternational))
        Me.gbxBenef = New DevExpress.XtraEditors.PanelControl
        Me.pnlGroupe = New DevExpress.XtraEditors.PanelControl
        Me.cboFiltre = New ControlUtil.ComboAlphaNum
        Me.chkFiltre = New DevExpress.XtraEditors.CheckEdit
        Me.pnlBeneficiaire = New DevExpress.XtraEditors.PanelControl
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
        Me.lblNomBanque = New DevExpress.XtraEditors.LabelControl
        Me.btnListeBanques = New DevExpress.XtraEditors.SimpleButton
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        Me.cbosBanque = New ControlUtil.ComboAlphaNum
        Me.BoutonTooltip1 = New ControlUtil.BoutonTooltip(Me.components)
        Me.cbosCompte = New ControlUtil.ComboAlphaNum
        Me.PanelControlBeneficiaire1 = New DevExpress.XtraEditors.PanelControl
        Me.lblTelephone = New DevExpress.XtraEditors.LabelControl
        Me.lblCodePostal = New DevExpress.XtraEditors.LabelControl
        Me.lblAdresse2 = New DevExpress.XtraEditors.LabelControl
        Me.lblIdentification = New DevExpress.XtraEditors.LabelControl
        Me.lblCodePays = New DevExpress.XtraEditors.LabelControl
        Me.lblAdresse1 = New DevExpress.XtraEditors.LabelControl
        Me.lblRaisonSociale = New DevExpress.XtraEditors.LabelControl
        Me.txtRaisonSociale = New ControlUtil.TextboxAlphaNum
        Me.txtAdresse1 = New ControlUtil.TextboxAlphaNum
        Me.txtAdresse2 = New ControlUtil.TextboxAlphaNum
        Me.txtIdentification = New ControlUtil.TextboxAlphaNum
        Me.txtAdresse3 = New ControlUtil.TextboxAlphaNum
        Me.cboCodePays = New ControlUtil.ComboAlphaNum
        Me.txtnumTelephone = New ControlUtil.TextboxNum
        Me.lblCompte = New DevExpress.XtraEditors.LabelControl
        Me.pnlIbanBban = New DevExpress.XtraEditors.PanelControl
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
        Me.radIBAN = New DevExpress.XtraEditors.CheckEdit
        Me.radBBAN = New DevExpress.XtraEditors.CheckEdit
        Me.cbosCodeBenef = New ControlUtil.ComboAlphaNum
        Me.lblCode = New DevExpress.XtraEditors.LabelControl
        Me.txtCodeBenef = New ControlUtil.TextboxAlphaNum
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.pnlBoutonsNouveau = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.btnNouveau = New DevExpress.XtraEditors.SimpleButton
        Me.btnEnrEtNouveau = New DevExpress.XtraEditors.SimpleButton
        Me.btnEnregistrer = New DevExpress.XtraEditors.SimpleButton
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton
        Me.pnlBoutonsModifier = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.btnEnregistrerModif = New DevExpress.XtraEditors.SimpleButton
        Me.btnAnnuler = New DevExpress.XtraEditors.SimpleButton
        Me.gbxVirement = New DevExpress.XtraEditors.PanelControl
        Me.PnlQualifiantMontantOrdre = New DevExpress.XtraEditors.PanelControl
        Me.chkDeviseCompteDebiter = New DevExpress.XtraEditors.CheckEdit
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.pnlVirement = New DevExpress.XtraEditors.PanelControl
        Me.Label8 = New DevExpress.XtraEditors.LabelControl
        Me.txtMontant = New ControlUtil.TextboxMontantEq
        Me.cboDevise = New ControlUtil.ComboAlphaNum
        Me.chkCodePaysBDF = New DevExpress.XtraEditors.CheckEdit
        Me.pnlDateExecution = New DevExpress.XtraEditors.PanelControl
        Me.txtDateExecution = New DevExpress.XtraEditors.TextEdit
        Me.dtpDateExecution = New ControlUtil.DateEditSuite
        Me.lblReference = New DevExpress.XtraEditors.LabelControl
        Me.lblMontant = New DevExpress.XtraEditors.LabelControl
        Me.txtReference = New ControlUtil.TextboxAlphaNum
        Me.gbxMotifRegl = New DevExpress.XtraEditors.GroupControl
        Me.txtMotif4 = New ControlUtil.TextboxAlphaNum
        Me.txtMotif3 = New ControlUtil.TextboxAlphaNum
        Me.txtMotif2 = New ControlUtil.TextboxAlphaNum
        Me.txtMotif1 = New ControlUtil.TextboxAlphaNum
        Me.chkDateExecution = New DevExpress.XtraEditors.CheckEdit
        Me.cboPaysBDF = New ControlUtil.ComboAlphaNum
        Me.gbxInfosCompl = New DevExpress.XtraEditors.GroupControl
        Me.cboModeReg = New ControlUtil.ComboAlphaNum
        Me.cboFrais = New ControlUtil.ComboAlphaNum
        Me.cboEco = New ControlUtil.ComboAlphaNum
        Me.Label11 = New DevExpress.XtraEditors.LabelControl
        Me.Label10 = New DevExpress.XtraEditors.LabelControl
        Me.Label9 = New DevExpress.XtraEditors.LabelControl
        Me.GroupBox4 = New DevExpress.XtraEditors.PanelControl
        Me.chkBanqueInterm = New DevExpress.XtraEditors.CheckEdit
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.pnlBanqueInterm = New DevExpress.XtraEditors.PanelControl
        Me.Label4 = New DevExpress.XtraEditors.LabelControl
        Me.Label5 = New DevExpress.XtraEditors.LabelControl
        Me.Label6 = New DevExpress.XtraEditors.LabelControl
        Me.cboPaysBanqueInterm = New ControlUtil.ComboAlphaNum
        Me.txtAdresse1BanqueInterm = New ControlUtil.TextboxAlphaNum
        Me.txtAdresse2BanqueInterm = New ControlUtil.TextboxAlphaNum
        Me.txtAdresse3BanqueInterm = New ControlUtil.TextboxAlphaNum
        Me.txtCodeBICBanqueInterm = New ControlUtil.TextboxAlphaNum
        Me.cbosBanqueInterm = New ControlUtil.ComboAlphaNum
        Me.Label7 = New DevExpress.XtraEditors.LabelControl
        Me.gbxAchatDevise = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.radAchatDevise2 = New DevExpress.XtraEditors.CheckEdit
        Me.radAchatDevise = New DevExpress.XtraEditors.CheckEdit
        Me.pnlAchatDevise = New DevExpress.XtraEditors.PanelControl
        Me.pnlDateAchat = New DevExpress.XtraEditors.PanelControl
        Me.dtpDateAchat = New ControlUtil.DateEditSuite
        Me.txtRefContrat = New ControlUtil.TextboxAlphaNum
        Me.Label3 = New DevExpress.XtraEditors.LabelControl
        Me.Label2 = New DevExpress.XtraEditors.LabelControl
        Me.Label1 = New DevExpress.XtraEditors.LabelControl
        Me.txtCoursChange = New ControlUtil.TextboxNum
        Me.gbxRenseignements = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.cboOption3 = New ControlUtil.ComboAlphaNum
        Me.cboOption2 = New ControlUtil.ComboAlphaNum
        Me.cboOption1 = New ControlUtil.ComboAlphaNum
        Me.txtRC3 = New ControlUtil.TextboxAlphaNum
        Me.txtRC2 = New ControlUtil.TextboxAlphaNum
        Me.txtRC1 = New ControlUtil.TextboxAlphaNum
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TabControl1 = New DevExpress.XtraTab.XtraTabControl
        Me.TabPage1 = New DevExpress.XtraTab.XtraTabPage
        Me.TabPage2 = New DevExpress.XtraTab.XtraTabPage
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl
        CType(Me.gbxBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxBenef.SuspendLayout()
        CType(Me.pnlGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlGroupe.SuspendLayout()
        CType(Me.cboFiltre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFiltre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlBeneficiaire, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBeneficiaire.SuspendLayout()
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
        CType(Me.cbosCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControlBeneficiaire1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlBeneficiaire1.SuspendLayout()
        CType(Me.txtRaisonSociale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdresse1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdresse2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIdentification.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdresse3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboCodePays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumTelephone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.pnlBbanConnu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBbanConnu.SuspendLayout()
        CType(Me.txtBban4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBban3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBban2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBban1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlBbanInconnu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBbanInconnu.SuspendLayout()
        CType(Me.txtBban0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radIBAN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radBBAN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbosCodeBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodeBenef.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlBoutonsNouveau, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBoutonsNouveau.SuspendLayout()
        CType(Me.pnlBoutonsModifier, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBoutonsModifier.SuspendLayout()
        CType(Me.gbxVirement, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxVirement.SuspendLayout()
        CType(Me.PnlQualifiantMontantOrdre, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlQualifiantMontantOrdre.SuspendLayout()
        CType(Me.chkDeviseCompteDebiter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlVirement, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlVirement.SuspendLayout()
        CType(Me.cboDevise, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.gbxInfosCompl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxInfosCompl.SuspendLayout()
        CType(Me.cboModeReg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboFrais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboEco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.chkBanqueInterm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlBanqueInterm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBanqueInterm.SuspendLayout()
        CType(Me.cboPaysBanqueInterm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdresse1BanqueInterm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdresse2BanqueInterm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdresse3BanqueInterm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodeBICBanqueInterm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbosBanqueInterm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxAchatDevise, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxAchatDevise.SuspendLayout()
        CType(Me.radAchatDevise2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radAchatDevise.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlAchatDevise, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlAchatDevise.SuspendLayout()
        CType(Me.pnlDateAchat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDateAchat.SuspendLayout()
        CType(Me.dtpDateAchat.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDateAchat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRefContrat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCoursChange.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxRenseignements, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxRenseignements.SuspendLayout()
        CType(Me.cboOption3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboOption2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboOption1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRC3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRC2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRC1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.XtraScrollableControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbxBenef
        '
        Me.gbxBenef.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxBenef.Controls.Add(Me.pnlGroupe)
        Me.gbxBenef.Controls.Add(Me.pnlBeneficiaire)
        Me.gbxBenef.Controls.Add(Me.LabelControl1)
        Me.gbxBenef.Location = New System.Drawing.Point(8, 10)
        Me.gbxBenef.Name = "gbxBenef"
        Me.gbxBenef.Size = New System.Drawing.Size(416, 520)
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
        Me.pnlGroupe.Size = New System.Drawing.Size(416, 27)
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
        Me.cboFiltre.DropDownWidth = 208
        Me.cboFiltre.Location = New System.Drawing.Point(96, 0)
        Me.cboFiltre.MaxDropDownItems = 6
        Me.cboFiltre.MaxLength = 10
        Me.cboFiltre.Name = "cboFiltre"
        Me.cboFiltre.Size = New System.Drawing.Size(288, 21)
        Me.cboFiltre.TabIndex = 1
        '
        'chkFiltre
        '
        Me.chkFiltre.Location = New System.Drawing.Point(-2, 0)
        Me.chkFiltre.Name = "chkFiltre"
        Me.chkFiltre.Properties.Caption = "Pour le groupe :"
        Me.chkFiltre.Size = New System.Drawing.Size(104, 19)
        Me.chkFiltre.TabIndex = 0
        '
        'pnlBeneficiaire
        '
        Me.pnlBeneficiaire.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlBeneficiaire.Controls.Add(Me.gbxBanque)
        Me.pnlBeneficiaire.Controls.Add(Me.cbosCompte)
        Me.pnlBeneficiaire.Controls.Add(Me.PanelControlBeneficiaire1)
        Me.pnlBeneficiaire.Controls.Add(Me.lblCompte)
        Me.pnlBeneficiaire.Controls.Add(Me.pnlIbanBban)
        Me.pnlBeneficiaire.Controls.Add(Me.cbosCodeBenef)
        Me.pnlBeneficiaire.Controls.Add(Me.lblCode)
        Me.pnlBeneficiaire.Controls.Add(Me.txtCodeBenef)
        Me.pnlBeneficiaire.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBeneficiaire.Location = New System.Drawing.Point(0, 50)
        Me.pnlBeneficiaire.Name = "pnlBeneficiaire"
        Me.pnlBeneficiaire.Size = New System.Drawing.Size(416, 470)
        Me.pnlBeneficiaire.TabIndex = 1
        '
        'gbxBanque
        '
        Me.gbxBanque.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gbxBanque.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.gbxBanque.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.gbxBanque.Appearance.Options.UseBorderColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.gbxBanque.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gbxBanque.Controls.Add(Me.PanelControlBeneficiaire2)
        Me.gbxBanque.Location = New System.Drawing.Point(0, 235)
        Me.gbxBanque.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.gbxBanque.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gbxBanque.Name = "gbxBanque"
        Me.gbxBanque.Size = New System.Drawing.Size(416, 179)
        Me.gbxBanque.TabIndex = 4
        Me.gbxBanque.Text = "Banque"
        '
        'PanelControlBeneficiaire2
        '
        Me.PanelControlBeneficiaire2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControlBeneficiaire2.Appearance.Options.UseBackColor = True
        Me.PanelControlBeneficiaire2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlBeneficiaire2.Controls.Add(Me.pnlBanque)
        Me.PanelControlBeneficiaire2.Controls.Add(Me.lblNomBanque)
        Me.PanelControlBeneficiaire2.Controls.Add(Me.btnListeBanques)
        Me.PanelControlBeneficiaire2.Controls.Add(Me.cbosBanque)
        Me.PanelControlBeneficiaire2.Controls.Add(Me.BoutonTooltip1)
        Me.PanelControlBeneficiaire2.Location = New System.Drawing.Point(10, 20)
        Me.PanelControlBeneficiaire2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.PanelControlBeneficiaire2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControlBeneficiaire2.Name = "PanelControlBeneficiaire2"
        Me.PanelControlBeneficiaire2.Size = New System.Drawing.Size(399, 154)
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
        Me.pnlBanque.Location = New System.Drawing.Point(0, 27)
        Me.pnlBanque.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.pnlBanque.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlBanque.Name = "pnlBanque"
        Me.pnlBanque.Size = New System.Drawing.Size(399, 124)
        Me.pnlBanque.TabIndex = 2
        '
        'lblCodeBic
        '
        Me.lblCodeBic.Location = New System.Drawing.Point(1, 3)
        Me.lblCodeBic.Name = "lblCodeBic"
        Me.lblCodeBic.Size = New System.Drawing.Size(54, 13)
        Me.lblCodeBic.TabIndex = 999
        Me.lblCodeBic.Text = "Code BIC *"
        '
        'lblAdresseBanque
        '
        Me.lblAdresseBanque.Location = New System.Drawing.Point(1, 55)
        Me.lblAdresseBanque.Name = "lblAdresseBanque"
        Me.lblAdresseBanque.Size = New System.Drawing.Size(39, 13)
        Me.lblAdresseBanque.TabIndex = 999
        Me.lblAdresseBanque.Text = "Adresse"
        '
        'lblPaysBanque
        '
        Me.lblPaysBanque.Location = New System.Drawing.Point(1, 29)
        Me.lblPaysBanque.Name = "lblPaysBanque"
        Me.lblPaysBanque.Size = New System.Drawing.Size(23, 13)
        Me.lblPaysBanque.TabIndex = 999
        Me.lblPaysBanque.Text = "Pays"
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
        Me.cboCodePaysBanque.Location = New System.Drawing.Point(86, 26)
        Me.cboCodePaysBanque.MaxDropDownItems = 6
        Me.cboCodePaysBanque.MaxLength = 24
        Me.cboCodePaysBanque.Name = "cboCodePaysBanque"
        Me.cboCodePaysBanque.Size = New System.Drawing.Size(288, 21)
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
        Me.txtAdresseBanque1.Location = New System.Drawing.Point(86, 52)
        Me.txtAdresseBanque1.MaxLength = 35
        Me.txtAdresseBanque1.Name = "txtAdresseBanque1"
        Me.txtAdresseBanque1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtAdresseBanque1.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAdresseBanque1.Properties.MaxLength = 35
        Me.txtAdresseBanque1.ReadOnlyTexte = False
        Me.txtAdresseBanque1.Size = New System.Drawing.Size(288, 20)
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
        Me.txtAdresseBanque2.Location = New System.Drawing.Point(86, 78)
        Me.txtAdresseBanque2.MaxLength = 35
        Me.txtAdresseBanque2.Name = "txtAdresseBanque2"
        Me.txtAdresseBanque2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtAdresseBanque2.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAdresseBanque2.Properties.MaxLength = 35
        Me.txtAdresseBanque2.ReadOnlyTexte = False
        Me.txtAdresseBanque2.Size = New System.Drawing.Size(288, 20)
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
        Me.txtAdresseBanque3.Location = New System.Drawing.Point(86, 104)
        Me.txtAdresseBanque3.MaxLength = 35
        Me.txtAdresseBanque3.Name = "txtAdresseBanque3"
        Me.txtAdresseBanque3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtAdresseBanque3.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAdresseBanque3.Properties.MaxLength = 35
        Me.txtAdresseBanque3.ReadOnlyTexte = False
        Me.txtAdresseBanque3.Size = New System.Drawing.Size(288, 20)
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
        Me.txtCodeBic.Location = New System.Drawing.Point(86, 0)
        Me.txtCodeBic.MaxLength = 11
        Me.txtCodeBic.Name = "txtCodeBic"
        Me.txtCodeBic.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtCodeBic.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodeBic.Properties.MaxLength = 11
        Me.txtCodeBic.ReadOnlyTexte = False
        Me.txtCodeBic.Size = New System.Drawing.Size(288, 20)
        Me.txtCodeBic.TabIndex = 0
        Me.txtCodeBic.TextAlign = ""
        '
        'lblNomBanque
        '
        Me.lblNomBanque.Location = New System.Drawing.Point(0, 3)
        Me.lblNomBanque.Name = "lblNomBanque"
        Me.lblNomBanque.Size = New System.Drawing.Size(21, 13)
        Me.lblNomBanque.TabIndex = 999
        Me.lblNomBanque.Text = "Nom"
        '
        'btnListeBanques
        '
        Me.btnListeBanques.Image = My.Resources.Resources.selection_find
        Me.btnListeBanques.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnListeBanques.Location = New System.Drawing.Point(375, 0)
        Me.btnListeBanques.Name = "btnListeBanques"
        Me.btnListeBanques.Size = New System.Drawing.Size(24, 24)
        Me.btnListeBanques.TabIndex = 1
        Me.btnListeBanques.ToolTip = "Afficher la liste des banques internationales"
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
        Me.ToolTipController1.ToolTipLocation = DevExpress.Utils.ToolTipLocation.Default
        Me.ToolTipController1.ToolTipType = DevExpress.Utils.ToolTipType.Standard
        '
        'cbosBanque
        '
        Me.cbosBanque.AutoriserAutoCompletion = True
        Me.cbosBanque.AutoriserCaractAlpha = True
        Me.cbosBanque.AutoriserCaractEspace = True
        Me.cbosBanque.AutoriserCaractNonAlphaNum = True
        Me.cbosBanque.AutoriserCaractNonAlphaNumSEPA = False
        Me.cbosBanque.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cbosBanque.CausesValidation = False
        Me.cbosBanque.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cbosBanque.DropDownWidth = 272
        Me.cbosBanque.Location = New System.Drawing.Point(86, 1)
        Me.cbosBanque.MaxDropDownItems = 6
        Me.cbosBanque.MaxLength = 35
        Me.cbosBanque.Name = "cbosBanque"
        Me.cbosBanque.Size = New System.Drawing.Size(288, 21)
        Me.cbosBanque.TabIndex = 0
        '
        'BoutonTooltip1
        '
        Me.BoutonTooltip1.ControlSuivant = Me.txtCodeBic
        Me.BoutonTooltip1.Image = CType(resources.GetObject("BoutonTooltip1.Image"), System.Drawing.Image)
        Me.BoutonTooltip1.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BoutonTooltip1.Location = New System.Drawing.Point(65, 0)
        Me.BoutonTooltip1.Name = "BoutonTooltip1"
        Me.BoutonTooltip1.Size = New System.Drawing.Size(20, 22)
        Me.BoutonTooltip1.TabIndex = 999
        Me.BoutonTooltip1.TabStop = False
        Me.BoutonTooltip1.Texte = "BIC"
        Me.BoutonTooltip1.ToolTip = "Saisissez le BIC, le libellé de la banque apparaîtra" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "automatiquement si celui-c" & _
            "i n'est pas déjà renseigné."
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
        Me.cbosCompte.DropDownWidth = 288
        Me.cbosCompte.Location = New System.Drawing.Point(96, 208)
        Me.cbosCompte.MaxDropDownItems = 6
        Me.cbosCompte.MaxLength = 35
        Me.cbosCompte.Name = "cbosCompte"
        Me.cbosCompte.Size = New System.Drawing.Size(288, 21)
        Me.cbosCompte.TabIndex = 3
        '
        'PanelControlBeneficiaire1
        '
        Me.PanelControlBeneficiaire1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlBeneficiaire1.Controls.Add(Me.lblTelephone)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.lblCodePostal)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.lblAdresse2)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.lblIdentification)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.lblCodePays)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.lblAdresse1)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.lblRaisonSociale)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.txtRaisonSociale)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.txtAdresse1)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.txtAdresse2)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.txtIdentification)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.txtAdresse3)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.cboCodePays)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.txtnumTelephone)
        Me.PanelControlBeneficiaire1.Location = New System.Drawing.Point(0, 26)
        Me.PanelControlBeneficiaire1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.PanelControlBeneficiaire1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControlBeneficiaire1.Name = "PanelControlBeneficiaire1"
        Me.PanelControlBeneficiaire1.Size = New System.Drawing.Size(416, 177)
        Me.PanelControlBeneficiaire1.TabIndex = 2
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
        'lblRaisonSociale
        '
        Me.lblRaisonSociale.Location = New System.Drawing.Point(0, 3)
        Me.lblRaisonSociale.Name = "lblRaisonSociale"
        Me.lblRaisonSociale.Size = New System.Drawing.Size(77, 13)
        Me.lblRaisonSociale.TabIndex = 999
        Me.lblRaisonSociale.Text = "Raison Sociale *"
        '
        'txtRaisonSociale
        '
        Me.txtRaisonSociale.AutoriserCaractEspace = True
        Me.txtRaisonSociale.AutoriserCaractNonAlphaNum = True
        Me.txtRaisonSociale.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtRaisonSociale.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtRaisonSociale.CharacterCasing = "Upper"
        Me.txtRaisonSociale.EditValue = ""
        Me.txtRaisonSociale.Location = New System.Drawing.Point(96, 0)
        Me.txtRaisonSociale.MaxLength = 35
        Me.txtRaisonSociale.Name = "txtRaisonSociale"
        Me.txtRaisonSociale.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtRaisonSociale.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRaisonSociale.Properties.MaxLength = 35
        Me.txtRaisonSociale.ReadOnlyTexte = False
        Me.txtRaisonSociale.Size = New System.Drawing.Size(288, 20)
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
        Me.txtAdresse1.Location = New System.Drawing.Point(96, 26)
        Me.txtAdresse1.MaxLength = 35
        Me.txtAdresse1.Name = "txtAdresse1"
        Me.txtAdresse1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtAdresse1.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAdresse1.Properties.MaxLength = 35
        Me.txtAdresse1.ReadOnlyTexte = False
        Me.txtAdresse1.Size = New System.Drawing.Size(288, 20)
        Me.txtAdresse1.TabIndex = 1
        Me.txtAdresse1.TextAlign = ""
        '
        'txtAdresse2
        '
        Me.txtAdresse2.AutoriserCaractEspace = True
        Me.txtAdresse2.AutoriserCaractNonAlphaNum = True
        Me.txtAdresse2.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtAdresse2.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtAdresse2.CharacterCasing = "Upper"
        Me.txtAdresse2.EditValue = ""
        Me.txtAdresse2.Location = New System.Drawing.Point(96, 52)
        Me.txtAdresse2.MaxLength = 35
        Me.txtAdresse2.Name = "txtAdresse2"
        Me.txtAdresse2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtAdresse2.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAdresse2.Properties.MaxLength = 35
        Me.txtAdresse2.ReadOnlyTexte = False
        Me.txtAdresse2.Size = New System.Drawing.Size(288, 20)
        Me.txtAdresse2.TabIndex = 2
        Me.txtAdresse2.TextAlign = ""
        '
        'txtIdentification
        '
        Me.txtIdentification.AutoriserCaractEspace = True
        Me.txtIdentification.AutoriserCaractNonAlphaNum = True
        Me.txtIdentification.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtIdentification.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIdentification.CharacterCasing = "Upper"
        Me.txtIdentification.EditValue = ""
        Me.txtIdentification.Location = New System.Drawing.Point(96, 156)
        Me.txtIdentification.MaxLength = 9
        Me.txtIdentification.Name = "txtIdentification"
        Me.txtIdentification.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtIdentification.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIdentification.Properties.MaxLength = 9
        Me.txtIdentification.ReadOnlyTexte = False
        Me.txtIdentification.Size = New System.Drawing.Size(288, 20)
        Me.txtIdentification.TabIndex = 6
        Me.txtIdentification.TextAlign = ""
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
        Me.txtAdresse3.Location = New System.Drawing.Point(96, 78)
        Me.txtAdresse3.MaxLength = 35
        Me.txtAdresse3.Name = "txtAdresse3"
        Me.txtAdresse3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtAdresse3.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAdresse3.Properties.MaxLength = 35
        Me.txtAdresse3.ReadOnlyTexte = False
        Me.txtAdresse3.Size = New System.Drawing.Size(288, 20)
        Me.txtAdresse3.TabIndex = 3
        Me.txtAdresse3.TextAlign = ""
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
        Me.cboCodePays.DropDownWidth = 208
        Me.cboCodePays.Location = New System.Drawing.Point(96, 130)
        Me.cboCodePays.MaxDropDownItems = 6
        Me.cboCodePays.MaxLength = 24
        Me.cboCodePays.Name = "cboCodePays"
        Me.cboCodePays.Size = New System.Drawing.Size(288, 21)
        Me.cboCodePays.TabIndex = 5
        '
        'txtnumTelephone
        '
        Me.txtnumTelephone.AutoriserCaractEspace = False
        Me.txtnumTelephone.AutoriserDecimales = False
        Me.txtnumTelephone.CharacterCasing = "Upper"
        Me.txtnumTelephone.EditValue = ""
        Me.txtnumTelephone.Location = New System.Drawing.Point(96, 104)
        Me.txtnumTelephone.LongPartieEntiere = 0
        Me.txtnumTelephone.MaxLength = 20
        Me.txtnumTelephone.Name = "txtnumTelephone"
        Me.txtnumTelephone.NbDecimales = 2
        Me.txtnumTelephone.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtnumTelephone.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnumTelephone.Properties.MaxLength = 20
        Me.txtnumTelephone.ReadOnlyTexte = False
        Me.txtnumTelephone.Size = New System.Drawing.Size(288, 20)
        Me.txtnumTelephone.TabIndex = 4
        Me.txtnumTelephone.TextAlign = ""
        '
        'lblCompte
        '
        Me.lblCompte.Appearance.Options.UseTextOptions = True
        Me.lblCompte.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblCompte.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblCompte.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblCompte.Location = New System.Drawing.Point(0, 205)
        Me.lblCompte.Name = "lblCompte"
        Me.lblCompte.Size = New System.Drawing.Size(64, 28)
        Me.lblCompte.TabIndex = 999
        Me.lblCompte.Text = "Domiciliation*"
        '
        'pnlIbanBban
        '
        Me.pnlIbanBban.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlIbanBban.Controls.Add(Me.pnlIban)
        Me.pnlIbanBban.Controls.Add(Me.pnlBbanConnu)
        Me.pnlIbanBban.Controls.Add(Me.pnlBbanInconnu)
        Me.pnlIbanBban.Controls.Add(Me.radIBAN)
        Me.pnlIbanBban.Controls.Add(Me.radBBAN)
        Me.pnlIbanBban.Location = New System.Drawing.Point(0, 421)
        Me.pnlIbanBban.Name = "pnlIbanBban"
        Me.pnlIbanBban.Size = New System.Drawing.Size(424, 49)
        Me.pnlIbanBban.TabIndex = 5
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
        Me.pnlIban.Location = New System.Drawing.Point(0, 23)
        Me.pnlIban.Name = "pnlIban"
        Me.pnlIban.Size = New System.Drawing.Size(414, 26)
        Me.pnlIban.TabIndex = 2
        Me.pnlIban.TabStop = True
        '
        'txtIban10
        '
        Me.txtIban10.AutoriserCaractAlphaMaj = True
        Me.txtIban10.AutoriserCaractEspace = False
        Me.txtIban10.AutoriserCaractNonAlphaNum = False
        Me.txtIban10.AutoriserCaractNum = True
        Me.txtIban10.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIban10.CharacterCasing = Nothing
        Me.txtIban10.Location = New System.Drawing.Point(388, 2)
        Me.txtIban10.Name = "txtIban10"
        Me.txtIban10.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban10.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban10.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban10.Properties.MaxLength = 2
        Me.txtIban10.Size = New System.Drawing.Size(26, 20)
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
        Me.txtIban9.Location = New System.Drawing.Point(340, 2)
        Me.txtIban9.Name = "txtIban9"
        Me.txtIban9.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban9.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban9.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban9.Properties.MaxLength = 4
        Me.txtIban9.Size = New System.Drawing.Size(48, 20)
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
        Me.txtIban8.Location = New System.Drawing.Point(292, 2)
        Me.txtIban8.Name = "txtIban8"
        Me.txtIban8.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban8.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban8.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban8.Properties.MaxLength = 4
        Me.txtIban8.Size = New System.Drawing.Size(48, 20)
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
        Me.txtIban7.Location = New System.Drawing.Point(244, 2)
        Me.txtIban7.Name = "txtIban7"
        Me.txtIban7.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban7.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban7.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban7.Properties.MaxLength = 4
        Me.txtIban7.Size = New System.Drawing.Size(48, 20)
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
        Me.txtIban6.EditValue = ""
        Me.txtIban6.Location = New System.Drawing.Point(196, 2)
        Me.txtIban6.Name = "txtIban6"
        Me.txtIban6.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban6.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban6.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban6.Properties.MaxLength = 4
        Me.txtIban6.Size = New System.Drawing.Size(48, 20)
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
        Me.txtIban5.Location = New System.Drawing.Point(148, 2)
        Me.txtIban5.Name = "txtIban5"
        Me.txtIban5.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban5.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban5.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban5.Properties.MaxLength = 4
        Me.txtIban5.Size = New System.Drawing.Size(48, 20)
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
        Me.txtIban4.Location = New System.Drawing.Point(100, 2)
        Me.txtIban4.Name = "txtIban4"
        Me.txtIban4.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban4.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban4.Properties.MaxLength = 4
        Me.txtIban4.Size = New System.Drawing.Size(48, 20)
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
        Me.txtIban3.Location = New System.Drawing.Point(52, 2)
        Me.txtIban3.Name = "txtIban3"
        Me.txtIban3.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban3.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban3.Properties.MaxLength = 4
        Me.txtIban3.Size = New System.Drawing.Size(48, 20)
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
        Me.txtIban2.Location = New System.Drawing.Point(26, 2)
        Me.txtIban2.Name = "txtIban2"
        Me.txtIban2.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban2.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban2.Properties.MaxLength = 2
        Me.txtIban2.Size = New System.Drawing.Size(26, 20)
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
        Me.txtIban1.Size = New System.Drawing.Size(26, 20)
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
        Me.pnlBbanConnu.Location = New System.Drawing.Point(0, 23)
        Me.pnlBbanConnu.Name = "pnlBbanConnu"
        Me.pnlBbanConnu.Size = New System.Drawing.Size(414, 26)
        Me.pnlBbanConnu.TabIndex = 3
        '
        'txtBban4
        '
        Me.txtBban4.AutoriserCaractAlphaMaj = True
        Me.txtBban4.AutoriserCaractEspace = False
        Me.txtBban4.AutoriserCaractNonAlphaNum = False
        Me.txtBban4.AutoriserCaractNum = True
        Me.txtBban4.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtBban4.CharacterCasing = Nothing
        Me.txtBban4.Location = New System.Drawing.Point(388, 2)
        Me.txtBban4.Name = "txtBban4"
        Me.txtBban4.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBban4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtBban4.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBban4.Properties.MaxLength = 2
        Me.txtBban4.Size = New System.Drawing.Size(26, 20)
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
        Me.txtBban3.Size = New System.Drawing.Size(238, 20)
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
        Me.txtBban1.Size = New System.Drawing.Size(100, 20)
        Me.txtBban1.TabIndex = 1
        Me.txtBban1.TextAlign = "Center"
        '
        'pnlBbanInconnu
        '
        Me.pnlBbanInconnu.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlBbanInconnu.Controls.Add(Me.txtBban0)
        Me.pnlBbanInconnu.Location = New System.Drawing.Point(0, 23)
        Me.pnlBbanInconnu.Name = "pnlBbanInconnu"
        Me.pnlBbanInconnu.Size = New System.Drawing.Size(414, 26)
        Me.pnlBbanInconnu.TabIndex = 4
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
        Me.txtBban0.Size = New System.Drawing.Size(414, 20)
        Me.txtBban0.TabIndex = 0
        Me.txtBban0.TextAlign = "Left"
        '
        'radIBAN
        '
        Me.radIBAN.Location = New System.Drawing.Point(74, 0)
        Me.radIBAN.Name = "radIBAN"
        Me.radIBAN.Properties.Caption = "IBAN"
        Me.radIBAN.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radIBAN.Properties.RadioGroupIndex = 1
        Me.radIBAN.Size = New System.Drawing.Size(60, 19)
        Me.radIBAN.TabIndex = 1
        Me.radIBAN.TabStop = False
        '
        'radBBAN
        '
        Me.radBBAN.Location = New System.Drawing.Point(10, 0)
        Me.radBBAN.Name = "radBBAN"
        Me.radBBAN.Properties.Caption = "BBAN"
        Me.radBBAN.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radBBAN.Properties.RadioGroupIndex = 1
        Me.radBBAN.Size = New System.Drawing.Size(60, 19)
        Me.radBBAN.TabIndex = 0
        Me.radBBAN.TabStop = False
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
        Me.cbosCodeBenef.DropDownWidth = 288
        Me.cbosCodeBenef.Location = New System.Drawing.Point(96, 0)
        Me.cbosCodeBenef.MaxLength = 35
        Me.cbosCodeBenef.Name = "cbosCodeBenef"
        Me.cbosCodeBenef.Size = New System.Drawing.Size(288, 21)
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
        Me.txtCodeBenef.Location = New System.Drawing.Point(96, 0)
        Me.txtCodeBenef.MaxLength = 20
        Me.txtCodeBenef.Name = "txtCodeBenef"
        Me.txtCodeBenef.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtCodeBenef.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodeBenef.Properties.MaxLength = 20
        Me.txtCodeBenef.Properties.ReadOnly = True
        Me.txtCodeBenef.ReadOnlyTexte = True
        Me.txtCodeBenef.Size = New System.Drawing.Size(288, 20)
        Me.txtCodeBenef.TabIndex = 0
        Me.txtCodeBenef.TextAlign = ""
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl1.LineVisible = True
        Me.LabelControl1.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(416, 21)
        Me.LabelControl1.TabIndex = 999
        Me.LabelControl1.Text = "Bénéficiaire"
        '
        'pnlBoutonsNouveau
        '
        Me.pnlBoutonsNouveau.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlBoutonsNouveau.Controls.Add(Me.LabelControl6)
        Me.pnlBoutonsNouveau.Controls.Add(Me.btnNouveau)
        Me.pnlBoutonsNouveau.Controls.Add(Me.btnEnrEtNouveau)
        Me.pnlBoutonsNouveau.Controls.Add(Me.btnEnregistrer)
        Me.pnlBoutonsNouveau.Controls.Add(Me.btnQuitter)
        Me.pnlBoutonsNouveau.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBoutonsNouveau.Location = New System.Drawing.Point(4, 551)
        Me.pnlBoutonsNouveau.Name = "pnlBoutonsNouveau"
        Me.pnlBoutonsNouveau.Size = New System.Drawing.Size(765, 40)
        Me.pnlBoutonsNouveau.TabIndex = 999
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl6.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl6.LineVisible = True
        Me.LabelControl6.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(765, 3)
        Me.LabelControl6.TabIndex = 999
        '
        'btnNouveau
        '
        Me.btnNouveau.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnNouveau.Location = New System.Drawing.Point(559, 9)
        Me.btnNouveau.Name = "btnNouveau"
        Me.btnNouveau.Size = New System.Drawing.Size(80, 25)
        Me.btnNouveau.TabIndex = 2
        Me.btnNouveau.Text = "Nouveau"
        '
        'btnEnrEtNouveau
        '
        Me.btnEnrEtNouveau.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnEnrEtNouveau.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnEnrEtNouveau.Location = New System.Drawing.Point(331, 9)
        Me.btnEnrEtNouveau.Name = "btnEnrEtNouveau"
        Me.btnEnrEtNouveau.Size = New System.Drawing.Size(136, 25)
        Me.btnEnrEtNouveau.TabIndex = 0
        Me.btnEnrEtNouveau.Text = "Enregistrer et Nouveau"
        '
        'btnEnregistrer
        '
        Me.btnEnregistrer.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnEnregistrer.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnEnregistrer.Location = New System.Drawing.Point(473, 9)
        Me.btnEnregistrer.Name = "btnEnregistrer"
        Me.btnEnregistrer.Size = New System.Drawing.Size(80, 25)
        Me.btnEnregistrer.TabIndex = 1
        Me.btnEnregistrer.Text = "Enregistrer"
        '
        'btnQuitter
        '
        Me.btnQuitter.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Location = New System.Drawing.Point(645, 9)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(80, 25)
        Me.btnQuitter.TabIndex = 3
        Me.btnQuitter.Text = "Quitter"
        '
        'pnlBoutonsModifier
        '
        Me.pnlBoutonsModifier.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlBoutonsModifier.Controls.Add(Me.LabelControl7)
        Me.pnlBoutonsModifier.Controls.Add(Me.btnEnregistrerModif)
        Me.pnlBoutonsModifier.Controls.Add(Me.btnAnnuler)
        Me.pnlBoutonsModifier.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBoutonsModifier.Location = New System.Drawing.Point(4, 591)
        Me.pnlBoutonsModifier.Name = "pnlBoutonsModifier"
        Me.pnlBoutonsModifier.Size = New System.Drawing.Size(765, 40)
        Me.pnlBoutonsModifier.TabIndex = 999
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl7.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl7.LineVisible = True
        Me.LabelControl7.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(765, 3)
        Me.LabelControl7.TabIndex = 999
        '
        'btnEnregistrerModif
        '
        Me.btnEnregistrerModif.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnEnregistrerModif.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnEnregistrerModif.Location = New System.Drawing.Point(559, 9)
        Me.btnEnregistrerModif.Name = "btnEnregistrerModif"
        Me.btnEnregistrerModif.Size = New System.Drawing.Size(80, 25)
        Me.btnEnregistrerModif.TabIndex = 0
        Me.btnEnregistrerModif.Text = "Enregistrer"
        '
        'btnAnnuler
        '
        Me.btnAnnuler.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnAnnuler.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnuler.Location = New System.Drawing.Point(645, 9)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(80, 25)
        Me.btnAnnuler.TabIndex = 1
        Me.btnAnnuler.Text = "Quitter"
        '
        'gbxVirement
        '
        Me.gbxVirement.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxVirement.Controls.Add(Me.PnlQualifiantMontantOrdre)
        Me.gbxVirement.Controls.Add(Me.LabelControl2)
        Me.gbxVirement.Controls.Add(Me.pnlVirement)
        Me.gbxVirement.Location = New System.Drawing.Point(430, 10)
        Me.gbxVirement.Name = "gbxVirement"
        Me.gbxVirement.Size = New System.Drawing.Size(309, 520)
        Me.gbxVirement.TabIndex = 1
        '
        'PnlQualifiantMontantOrdre
        '
        Me.PnlQualifiantMontantOrdre.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PnlQualifiantMontantOrdre.Controls.Add(Me.chkDeviseCompteDebiter)
        Me.PnlQualifiantMontantOrdre.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlQualifiantMontantOrdre.Location = New System.Drawing.Point(0, 23)
        Me.PnlQualifiantMontantOrdre.Name = "PnlQualifiantMontantOrdre"
        Me.PnlQualifiantMontantOrdre.Size = New System.Drawing.Size(309, 27)
        Me.PnlQualifiantMontantOrdre.TabIndex = 999
        '
        'chkDeviseCompteDebiter
        '
        Me.chkDeviseCompteDebiter.Location = New System.Drawing.Point(0, 0)
        Me.chkDeviseCompteDebiter.Name = "chkDeviseCompteDebiter"
        Me.chkDeviseCompteDebiter.Properties.Caption = "Montant exprimé dans la devise du compte à débiter"
        Me.chkDeviseCompteDebiter.Size = New System.Drawing.Size(288, 19)
        Me.chkDeviseCompteDebiter.TabIndex = 0
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseTextOptions = True
        Me.LabelControl2.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl2.LineVisible = True
        Me.LabelControl2.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(309, 21)
        Me.LabelControl2.TabIndex = 999
        Me.LabelControl2.Text = "Virement international"
        '
        'pnlVirement
        '
        Me.pnlVirement.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlVirement.Controls.Add(Me.Label8)
        Me.pnlVirement.Controls.Add(Me.txtMontant)
        Me.pnlVirement.Controls.Add(Me.cboDevise)
        Me.pnlVirement.Controls.Add(Me.chkCodePaysBDF)
        Me.pnlVirement.Controls.Add(Me.pnlDateExecution)
        Me.pnlVirement.Controls.Add(Me.lblReference)
        Me.pnlVirement.Controls.Add(Me.lblMontant)
        Me.pnlVirement.Controls.Add(Me.txtReference)
        Me.pnlVirement.Controls.Add(Me.gbxMotifRegl)
        Me.pnlVirement.Controls.Add(Me.chkDateExecution)
        Me.pnlVirement.Controls.Add(Me.cboPaysBDF)
        Me.pnlVirement.Controls.Add(Me.gbxInfosCompl)
        Me.pnlVirement.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlVirement.Location = New System.Drawing.Point(0, 50)
        Me.pnlVirement.Name = "pnlVirement"
        Me.pnlVirement.Size = New System.Drawing.Size(309, 470)
        Me.pnlVirement.TabIndex = 999
        '
        'Label8
        '
        Me.Label8.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Appearance.Options.UseFont = True
        Me.Label8.Location = New System.Drawing.Point(0, 3)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(40, 13)
        Me.Label8.TabIndex = 999
        Me.Label8.Text = "Devise *"
        '
        'txtMontant
        '
        Me.txtMontant.CausesValidation = False
        Me.txtMontant.CharacterCasing = "Upper"
        Me.txtMontant.color = System.Drawing.Color.Empty
        Me.txtMontant.CouleurEquivalent = System.Drawing.Color.Black
        Me.txtMontant.devise = ""
        Me.txtMontant.deviseEq = "EUR"
        Me.txtMontant.equivalent = True
        Me.txtMontant.Location = New System.Drawing.Point(70, 27)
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
        Me.txtMontant.Size = New System.Drawing.Size(188, 44)
        Me.txtMontant.TabIndex = 1
        Me.txtMontant.taux = 6.55957R
        Me.txtMontant.TextEquivalent = "Equivalent à"
        Me.txtMontant.ToolTip = ""
        Me.txtMontant.ToolTipController = Nothing
        '
        'cboDevise
        '
        Me.cboDevise.AutoriserAutoCompletion = True
        Me.cboDevise.AutoriserCaractAlpha = True
        Me.cboDevise.AutoriserCaractEspace = True
        Me.cboDevise.AutoriserCaractNonAlphaNum = True
        Me.cboDevise.AutoriserCaractNonAlphaNumSEPA = False
        Me.cboDevise.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cboDevise.CausesValidation = False
        Me.cboDevise.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboDevise.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDevise.DropDownWidth = 192
        Me.cboDevise.Location = New System.Drawing.Point(70, 0)
        Me.cboDevise.MaxDropDownItems = 6
        Me.cboDevise.MaxLength = 24
        Me.cboDevise.Name = "cboDevise"
        Me.cboDevise.Size = New System.Drawing.Size(207, 21)
        Me.cboDevise.TabIndex = 0
        '
        'chkCodePaysBDF
        '
        Me.chkCodePaysBDF.Location = New System.Drawing.Point(0, 284)
        Me.chkCodePaysBDF.Name = "chkCodePaysBDF"
        Me.chkCodePaysBDF.Properties.Caption = "Code pays pour déclaration Banque de France :"
        Me.chkCodePaysBDF.Size = New System.Drawing.Size(272, 19)
        Me.chkCodePaysBDF.TabIndex = 6
        '
        'pnlDateExecution
        '
        Me.pnlDateExecution.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlDateExecution.Controls.Add(Me.txtDateExecution)
        Me.pnlDateExecution.Controls.Add(Me.dtpDateExecution)
        Me.pnlDateExecution.Location = New System.Drawing.Point(185, 254)
        Me.pnlDateExecution.Name = "pnlDateExecution"
        Me.pnlDateExecution.Size = New System.Drawing.Size(96, 26)
        Me.pnlDateExecution.TabIndex = 5
        '
        'txtDateExecution
        '
        Me.txtDateExecution.EditValue = "__/__/____"
        Me.txtDateExecution.Enabled = False
        Me.txtDateExecution.Location = New System.Drawing.Point(2, 2)
        Me.txtDateExecution.Name = "txtDateExecution"
        Me.txtDateExecution.Size = New System.Drawing.Size(90, 20)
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
        Me.dtpDateExecution.Size = New System.Drawing.Size(90, 20)
        Me.dtpDateExecution.TabIndex = 1
        '
        'lblReference
        '
        Me.lblReference.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblReference.Location = New System.Drawing.Point(0, 82)
        Me.lblReference.Name = "lblReference"
        Me.lblReference.Size = New System.Drawing.Size(65, 12)
        Me.lblReference.TabIndex = 999
        Me.lblReference.Text = "Référence *"
        '
        'lblMontant
        '
        Me.lblMontant.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMontant.Appearance.Options.UseFont = True
        Me.lblMontant.Location = New System.Drawing.Point(0, 30)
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
        Me.txtReference.Location = New System.Drawing.Point(70, 79)
        Me.txtReference.MaxLength = 16
        Me.txtReference.Name = "txtReference"
        Me.txtReference.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtReference.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtReference.Properties.MaxLength = 16
        Me.txtReference.ReadOnlyTexte = False
        Me.txtReference.Size = New System.Drawing.Size(207, 20)
        Me.txtReference.TabIndex = 2
        Me.txtReference.TextAlign = ""
        '
        'gbxMotifRegl
        '
        Me.gbxMotifRegl.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gbxMotifRegl.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.gbxMotifRegl.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.gbxMotifRegl.Appearance.Options.UseBorderColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.gbxMotifRegl.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gbxMotifRegl.Controls.Add(Me.txtMotif4)
        Me.gbxMotifRegl.Controls.Add(Me.txtMotif3)
        Me.gbxMotifRegl.Controls.Add(Me.txtMotif2)
        Me.gbxMotifRegl.Controls.Add(Me.txtMotif1)
        Me.gbxMotifRegl.Location = New System.Drawing.Point(0, 105)
        Me.gbxMotifRegl.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.gbxMotifRegl.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gbxMotifRegl.Name = "gbxMotifRegl"
        Me.gbxMotifRegl.Size = New System.Drawing.Size(309, 140)
        Me.gbxMotifRegl.TabIndex = 3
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
        Me.txtMotif4.Location = New System.Drawing.Point(21, 104)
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
        Me.txtMotif3.Location = New System.Drawing.Point(21, 78)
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
        Me.txtMotif2.Location = New System.Drawing.Point(21, 52)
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
        Me.txtMotif1.Location = New System.Drawing.Point(21, 26)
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
        Me.chkDateExecution.Location = New System.Drawing.Point(0, 258)
        Me.chkDateExecution.Name = "chkDateExecution"
        Me.chkDateExecution.Properties.Caption = "Saisie d'une date d'exécution :"
        Me.chkDateExecution.Size = New System.Drawing.Size(176, 19)
        Me.chkDateExecution.TabIndex = 4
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
        Me.cboPaysBDF.DropDownWidth = 200
        Me.cboPaysBDF.Enabled = False
        Me.cboPaysBDF.Location = New System.Drawing.Point(9, 309)
        Me.cboPaysBDF.MaxDropDownItems = 6
        Me.cboPaysBDF.MaxLength = 24
        Me.cboPaysBDF.Name = "cboPaysBDF"
        Me.cboPaysBDF.Size = New System.Drawing.Size(268, 21)
        Me.cboPaysBDF.TabIndex = 7
        '
        'gbxInfosCompl
        '
        Me.gbxInfosCompl.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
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
        Me.gbxInfosCompl.Location = New System.Drawing.Point(2, 336)
        Me.gbxInfosCompl.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.gbxInfosCompl.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gbxInfosCompl.Name = "gbxInfosCompl"
        Me.gbxInfosCompl.Size = New System.Drawing.Size(307, 134)
        Me.gbxInfosCompl.TabIndex = 8
        Me.gbxInfosCompl.Text = "Informations complémentaires"
        '
        'cboModeReg
        '
        Me.cboModeReg.AutoriserAutoCompletion = True
        Me.cboModeReg.AutoriserCaractAlpha = True
        Me.cboModeReg.AutoriserCaractEspace = True
        Me.cboModeReg.AutoriserCaractNonAlphaNum = True
        Me.cboModeReg.AutoriserCaractNonAlphaNumSEPA = False
        Me.cboModeReg.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cboModeReg.CausesValidation = False
        Me.cboModeReg.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboModeReg.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboModeReg.DropDownWidth = 248
        Me.cboModeReg.Location = New System.Drawing.Point(68, 104)
        Me.cboModeReg.MaxDropDownItems = 6
        Me.cboModeReg.MaxLength = 24
        Me.cboModeReg.Name = "cboModeReg"
        Me.cboModeReg.Size = New System.Drawing.Size(207, 21)
        Me.cboModeReg.TabIndex = 2
        '
        'cboFrais
        '
        Me.cboFrais.AutoriserAutoCompletion = True
        Me.cboFrais.AutoriserCaractAlpha = True
        Me.cboFrais.AutoriserCaractEspace = True
        Me.cboFrais.AutoriserCaractNonAlphaNum = True
        Me.cboFrais.AutoriserCaractNonAlphaNumSEPA = False
        Me.cboFrais.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cboFrais.CausesValidation = False
        Me.cboFrais.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboFrais.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFrais.DropDownWidth = 248
        Me.cboFrais.Location = New System.Drawing.Point(68, 78)
        Me.cboFrais.MaxDropDownItems = 6
        Me.cboFrais.MaxLength = 24
        Me.cboFrais.Name = "cboFrais"
        Me.cboFrais.Size = New System.Drawing.Size(207, 21)
        Me.cboFrais.TabIndex = 1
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
        Me.cboEco.DropDownWidth = 248
        Me.cboEco.Location = New System.Drawing.Point(19, 52)
        Me.cboEco.MaxDropDownItems = 6
        Me.cboEco.MaxLength = 24
        Me.cboEco.Name = "cboEco"
        Me.cboEco.Size = New System.Drawing.Size(256, 21)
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
        Me.Label11.Location = New System.Drawing.Point(10, 100)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(53, 26)
        Me.Label11.TabIndex = 999
        Me.Label11.Text = "Mode de règlement *"
        '
        'Label10
        '
        Me.Label10.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Appearance.Options.UseFont = True
        Me.Label10.Location = New System.Drawing.Point(10, 81)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(29, 13)
        Me.Label10.TabIndex = 999
        Me.Label10.Text = "Frais *"
        '
        'Label9
        '
        Me.Label9.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Appearance.Options.UseFont = True
        Me.Label9.Location = New System.Drawing.Point(10, 29)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(263, 13)
        Me.Label9.TabIndex = 999
        Me.Label9.Text = "Code économique * (hors zone SEPA et > 50000 Euros)"
        '
        'GroupBox4
        '
        Me.GroupBox4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GroupBox4.Controls.Add(Me.chkBanqueInterm)
        Me.GroupBox4.Controls.Add(Me.LabelControl5)
        Me.GroupBox4.Controls.Add(Me.pnlBanqueInterm)
        Me.GroupBox4.Location = New System.Drawing.Point(10, 263)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(730, 208)
        Me.GroupBox4.TabIndex = 2
        '
        'chkBanqueInterm
        '
        Me.chkBanqueInterm.Location = New System.Drawing.Point(0, 27)
        Me.chkBanqueInterm.Name = "chkBanqueInterm"
        Me.chkBanqueInterm.Properties.Caption = "Spécifier une banque intermédiaire"
        Me.chkBanqueInterm.Size = New System.Drawing.Size(224, 19)
        Me.chkBanqueInterm.TabIndex = 0
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Appearance.Options.UseTextOptions = True
        Me.LabelControl5.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl5.LineVisible = True
        Me.LabelControl5.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(730, 21)
        Me.LabelControl5.TabIndex = 999
        Me.LabelControl5.Text = "Banque intermédiaire"
        '
        'pnlBanqueInterm
        '
        Me.pnlBanqueInterm.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlBanqueInterm.Controls.Add(Me.Label4)
        Me.pnlBanqueInterm.Controls.Add(Me.Label5)
        Me.pnlBanqueInterm.Controls.Add(Me.Label6)
        Me.pnlBanqueInterm.Controls.Add(Me.cboPaysBanqueInterm)
        Me.pnlBanqueInterm.Controls.Add(Me.txtAdresse1BanqueInterm)
        Me.pnlBanqueInterm.Controls.Add(Me.txtAdresse2BanqueInterm)
        Me.pnlBanqueInterm.Controls.Add(Me.txtAdresse3BanqueInterm)
        Me.pnlBanqueInterm.Controls.Add(Me.txtCodeBICBanqueInterm)
        Me.pnlBanqueInterm.Controls.Add(Me.cbosBanqueInterm)
        Me.pnlBanqueInterm.Controls.Add(Me.Label7)
        Me.pnlBanqueInterm.Enabled = False
        Me.pnlBanqueInterm.Location = New System.Drawing.Point(0, 51)
        Me.pnlBanqueInterm.Name = "pnlBanqueInterm"
        Me.pnlBanqueInterm.Size = New System.Drawing.Size(707, 156)
        Me.pnlBanqueInterm.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(0, 29)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(45, 13)
        Me.Label4.TabIndex = 999
        Me.Label4.Text = "Code BIC"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(0, 80)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(39, 13)
        Me.Label5.TabIndex = 999
        Me.Label5.Text = "Adresse"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(0, 54)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(23, 13)
        Me.Label6.TabIndex = 999
        Me.Label6.Text = "Pays"
        '
        'cboPaysBanqueInterm
        '
        Me.cboPaysBanqueInterm.AutoriserAutoCompletion = True
        Me.cboPaysBanqueInterm.AutoriserCaractAlpha = True
        Me.cboPaysBanqueInterm.AutoriserCaractEspace = True
        Me.cboPaysBanqueInterm.AutoriserCaractNonAlphaNum = True
        Me.cboPaysBanqueInterm.AutoriserCaractNonAlphaNumSEPA = False
        Me.cboPaysBanqueInterm.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cboPaysBanqueInterm.CausesValidation = False
        Me.cboPaysBanqueInterm.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboPaysBanqueInterm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPaysBanqueInterm.DropDownWidth = 208
        Me.cboPaysBanqueInterm.Enabled = False
        Me.cboPaysBanqueInterm.Location = New System.Drawing.Point(112, 51)
        Me.cboPaysBanqueInterm.MaxDropDownItems = 6
        Me.cboPaysBanqueInterm.MaxLength = 24
        Me.cboPaysBanqueInterm.Name = "cboPaysBanqueInterm"
        Me.cboPaysBanqueInterm.Size = New System.Drawing.Size(284, 21)
        Me.cboPaysBanqueInterm.TabIndex = 2
        '
        'txtAdresse1BanqueInterm
        '
        Me.txtAdresse1BanqueInterm.AutoriserCaractEspace = True
        Me.txtAdresse1BanqueInterm.AutoriserCaractNonAlphaNum = True
        Me.txtAdresse1BanqueInterm.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtAdresse1BanqueInterm.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtAdresse1BanqueInterm.CharacterCasing = "Upper"
        Me.txtAdresse1BanqueInterm.EditValue = ""
        Me.txtAdresse1BanqueInterm.Enabled = False
        Me.txtAdresse1BanqueInterm.Location = New System.Drawing.Point(112, 77)
        Me.txtAdresse1BanqueInterm.MaxLength = 35
        Me.txtAdresse1BanqueInterm.Name = "txtAdresse1BanqueInterm"
        Me.txtAdresse1BanqueInterm.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtAdresse1BanqueInterm.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAdresse1BanqueInterm.Properties.MaxLength = 35
        Me.txtAdresse1BanqueInterm.ReadOnlyTexte = False
        Me.txtAdresse1BanqueInterm.Size = New System.Drawing.Size(284, 20)
        Me.txtAdresse1BanqueInterm.TabIndex = 3
        Me.txtAdresse1BanqueInterm.TextAlign = ""
        '
        'txtAdresse2BanqueInterm
        '
        Me.txtAdresse2BanqueInterm.AutoriserCaractEspace = True
        Me.txtAdresse2BanqueInterm.AutoriserCaractNonAlphaNum = True
        Me.txtAdresse2BanqueInterm.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtAdresse2BanqueInterm.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtAdresse2BanqueInterm.CharacterCasing = "Upper"
        Me.txtAdresse2BanqueInterm.EditValue = ""
        Me.txtAdresse2BanqueInterm.Enabled = False
        Me.txtAdresse2BanqueInterm.Location = New System.Drawing.Point(112, 103)
        Me.txtAdresse2BanqueInterm.MaxLength = 35
        Me.txtAdresse2BanqueInterm.Name = "txtAdresse2BanqueInterm"
        Me.txtAdresse2BanqueInterm.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtAdresse2BanqueInterm.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAdresse2BanqueInterm.Properties.MaxLength = 35
        Me.txtAdresse2BanqueInterm.ReadOnlyTexte = False
        Me.txtAdresse2BanqueInterm.Size = New System.Drawing.Size(284, 20)
        Me.txtAdresse2BanqueInterm.TabIndex = 4
        Me.txtAdresse2BanqueInterm.TextAlign = ""
        '
        'txtAdresse3BanqueInterm
        '
        Me.txtAdresse3BanqueInterm.AutoriserCaractEspace = True
        Me.txtAdresse3BanqueInterm.AutoriserCaractNonAlphaNum = True
        Me.txtAdresse3BanqueInterm.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtAdresse3BanqueInterm.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtAdresse3BanqueInterm.CharacterCasing = "Upper"
        Me.txtAdresse3BanqueInterm.EditValue = ""
        Me.txtAdresse3BanqueInterm.Enabled = False
        Me.txtAdresse3BanqueInterm.Location = New System.Drawing.Point(112, 129)
        Me.txtAdresse3BanqueInterm.MaxLength = 35
        Me.txtAdresse3BanqueInterm.Name = "txtAdresse3BanqueInterm"
        Me.txtAdresse3BanqueInterm.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtAdresse3BanqueInterm.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAdresse3BanqueInterm.Properties.MaxLength = 35
        Me.txtAdresse3BanqueInterm.ReadOnlyTexte = False
        Me.txtAdresse3BanqueInterm.Size = New System.Drawing.Size(284, 20)
        Me.txtAdresse3BanqueInterm.TabIndex = 5
        Me.txtAdresse3BanqueInterm.TextAlign = ""
        '
        'txtCodeBICBanqueInterm
        '
        Me.txtCodeBICBanqueInterm.AutoriserCaractEspace = False
        Me.txtCodeBICBanqueInterm.AutoriserCaractNonAlphaNum = False
        Me.txtCodeBICBanqueInterm.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtCodeBICBanqueInterm.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtCodeBICBanqueInterm.CharacterCasing = "Upper"
        Me.txtCodeBICBanqueInterm.EditValue = ""
        Me.txtCodeBICBanqueInterm.Enabled = False
        Me.txtCodeBICBanqueInterm.Location = New System.Drawing.Point(112, 26)
        Me.txtCodeBICBanqueInterm.MaxLength = 11
        Me.txtCodeBICBanqueInterm.Name = "txtCodeBICBanqueInterm"
        Me.txtCodeBICBanqueInterm.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtCodeBICBanqueInterm.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodeBICBanqueInterm.Properties.MaxLength = 11
        Me.txtCodeBICBanqueInterm.ReadOnlyTexte = False
        Me.txtCodeBICBanqueInterm.Size = New System.Drawing.Size(284, 20)
        Me.txtCodeBICBanqueInterm.TabIndex = 1
        Me.txtCodeBICBanqueInterm.TextAlign = ""
        '
        'cbosBanqueInterm
        '
        Me.cbosBanqueInterm.AutoriserAutoCompletion = True
        Me.cbosBanqueInterm.AutoriserCaractAlpha = True
        Me.cbosBanqueInterm.AutoriserCaractEspace = True
        Me.cbosBanqueInterm.AutoriserCaractNonAlphaNum = True
        Me.cbosBanqueInterm.AutoriserCaractNonAlphaNumSEPA = False
        Me.cbosBanqueInterm.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cbosBanqueInterm.CausesValidation = False
        Me.cbosBanqueInterm.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cbosBanqueInterm.DropDownWidth = 286
        Me.cbosBanqueInterm.Location = New System.Drawing.Point(112, 0)
        Me.cbosBanqueInterm.MaxDropDownItems = 6
        Me.cbosBanqueInterm.MaxLength = 35
        Me.cbosBanqueInterm.Name = "cbosBanqueInterm"
        Me.cbosBanqueInterm.Size = New System.Drawing.Size(284, 21)
        Me.cbosBanqueInterm.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(0, 3)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(21, 13)
        Me.Label7.TabIndex = 999
        Me.Label7.Text = "Nom"
        '
        'gbxAchatDevise
        '
        Me.gbxAchatDevise.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxAchatDevise.Controls.Add(Me.LabelControl4)
        Me.gbxAchatDevise.Controls.Add(Me.radAchatDevise2)
        Me.gbxAchatDevise.Controls.Add(Me.radAchatDevise)
        Me.gbxAchatDevise.Controls.Add(Me.pnlAchatDevise)
        Me.gbxAchatDevise.Location = New System.Drawing.Point(10, 126)
        Me.gbxAchatDevise.Name = "gbxAchatDevise"
        Me.gbxAchatDevise.Size = New System.Drawing.Size(730, 131)
        Me.gbxAchatDevise.TabIndex = 1
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Appearance.Options.UseTextOptions = True
        Me.LabelControl4.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl4.LineVisible = True
        Me.LabelControl4.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(730, 21)
        Me.LabelControl4.TabIndex = 999
        Me.LabelControl4.Text = "Achat Devise"
        '
        'radAchatDevise2
        '
        Me.radAchatDevise2.Location = New System.Drawing.Point(62, 27)
        Me.radAchatDevise2.Name = "radAchatDevise2"
        Me.radAchatDevise2.Properties.Caption = "Oui"
        Me.radAchatDevise2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radAchatDevise2.Properties.RadioGroupIndex = 1
        Me.radAchatDevise2.Size = New System.Drawing.Size(56, 19)
        Me.radAchatDevise2.TabIndex = 1
        Me.radAchatDevise2.TabStop = False
        '
        'radAchatDevise
        '
        Me.radAchatDevise.EditValue = True
        Me.radAchatDevise.Location = New System.Drawing.Point(0, 27)
        Me.radAchatDevise.Name = "radAchatDevise"
        Me.radAchatDevise.Properties.Caption = "Non"
        Me.radAchatDevise.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radAchatDevise.Properties.RadioGroupIndex = 1
        Me.radAchatDevise.Size = New System.Drawing.Size(56, 19)
        Me.radAchatDevise.TabIndex = 0
        '
        'pnlAchatDevise
        '
        Me.pnlAchatDevise.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlAchatDevise.Controls.Add(Me.pnlDateAchat)
        Me.pnlAchatDevise.Controls.Add(Me.txtRefContrat)
        Me.pnlAchatDevise.Controls.Add(Me.Label3)
        Me.pnlAchatDevise.Controls.Add(Me.Label2)
        Me.pnlAchatDevise.Controls.Add(Me.Label1)
        Me.pnlAchatDevise.Controls.Add(Me.txtCoursChange)
        Me.pnlAchatDevise.Enabled = False
        Me.pnlAchatDevise.Location = New System.Drawing.Point(0, 51)
        Me.pnlAchatDevise.Name = "pnlAchatDevise"
        Me.pnlAchatDevise.Size = New System.Drawing.Size(709, 79)
        Me.pnlAchatDevise.TabIndex = 2
        '
        'pnlDateAchat
        '
        Me.pnlDateAchat.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlDateAchat.Controls.Add(Me.dtpDateAchat)
        Me.pnlDateAchat.Location = New System.Drawing.Point(112, 22)
        Me.pnlDateAchat.Name = "pnlDateAchat"
        Me.pnlDateAchat.Size = New System.Drawing.Size(96, 30)
        Me.pnlDateAchat.TabIndex = 1
        '
        'dtpDateAchat
        '
        Me.dtpDateAchat.EditValue = Nothing
        Me.dtpDateAchat.Location = New System.Drawing.Point(2, 4)
        Me.dtpDateAchat.Masque = "dd/MM/yyyy"
        Me.dtpDateAchat.Name = "dtpDateAchat"
        Me.dtpDateAchat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDateAchat.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.dtpDateAchat.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpDateAchat.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.dtpDateAchat.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpDateAchat.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.dtpDateAchat.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.dtpDateAchat.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.dtpDateAchat.Size = New System.Drawing.Size(92, 20)
        Me.dtpDateAchat.TabIndex = 0
        '
        'txtRefContrat
        '
        Me.txtRefContrat.AutoriserCaractEspace = True
        Me.txtRefContrat.AutoriserCaractNonAlphaNum = True
        Me.txtRefContrat.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtRefContrat.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtRefContrat.CharacterCasing = "Upper"
        Me.txtRefContrat.EditValue = ""
        Me.txtRefContrat.Location = New System.Drawing.Point(114, 0)
        Me.txtRefContrat.MaxLength = 16
        Me.txtRefContrat.Name = "txtRefContrat"
        Me.txtRefContrat.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtRefContrat.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRefContrat.Properties.MaxLength = 16
        Me.txtRefContrat.ReadOnlyTexte = False
        Me.txtRefContrat.Size = New System.Drawing.Size(284, 20)
        Me.txtRefContrat.TabIndex = 0
        Me.txtRefContrat.TextAlign = ""
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(2, 55)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(81, 13)
        Me.Label3.TabIndex = 999
        Me.Label3.Text = "Cours de change"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(2, 29)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 13)
        Me.Label2.TabIndex = 999
        Me.Label2.Text = "Date d'Achat"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(2, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(106, 13)
        Me.Label1.TabIndex = 999
        Me.Label1.Text = "Référence du contrat "
        '
        'txtCoursChange
        '
        Me.txtCoursChange.AutoriserCaractEspace = False
        Me.txtCoursChange.AutoriserDecimales = True
        Me.txtCoursChange.CharacterCasing = "Upper"
        Me.txtCoursChange.EditValue = ""
        Me.txtCoursChange.Location = New System.Drawing.Point(114, 52)
        Me.txtCoursChange.LongPartieEntiere = 4
        Me.txtCoursChange.MaxLength = 12
        Me.txtCoursChange.Name = "txtCoursChange"
        Me.txtCoursChange.NbDecimales = 8
        Me.txtCoursChange.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtCoursChange.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCoursChange.Properties.MaxLength = 12
        Me.txtCoursChange.ReadOnlyTexte = False
        Me.txtCoursChange.Size = New System.Drawing.Size(284, 20)
        Me.txtCoursChange.TabIndex = 2
        Me.txtCoursChange.TextAlign = ""
        '
        'gbxRenseignements
        '
        Me.gbxRenseignements.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxRenseignements.Controls.Add(Me.LabelControl3)
        Me.gbxRenseignements.Controls.Add(Me.cboOption3)
        Me.gbxRenseignements.Controls.Add(Me.cboOption2)
        Me.gbxRenseignements.Controls.Add(Me.cboOption1)
        Me.gbxRenseignements.Controls.Add(Me.txtRC3)
        Me.gbxRenseignements.Controls.Add(Me.txtRC2)
        Me.gbxRenseignements.Controls.Add(Me.txtRC1)
        Me.gbxRenseignements.Location = New System.Drawing.Point(10, 10)
        Me.gbxRenseignements.Name = "gbxRenseignements"
        Me.gbxRenseignements.Size = New System.Drawing.Size(730, 110)
        Me.gbxRenseignements.TabIndex = 0
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseTextOptions = True
        Me.LabelControl3.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl3.LineVisible = True
        Me.LabelControl3.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(730, 21)
        Me.LabelControl3.TabIndex = 999
        Me.LabelControl3.Text = "Renseignements complémentaires"
        '
        'cboOption3
        '
        Me.cboOption3.AutoriserAutoCompletion = True
        Me.cboOption3.AutoriserCaractAlpha = True
        Me.cboOption3.AutoriserCaractEspace = True
        Me.cboOption3.AutoriserCaractNonAlphaNum = True
        Me.cboOption3.AutoriserCaractNonAlphaNumSEPA = False
        Me.cboOption3.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cboOption3.CausesValidation = False
        Me.cboOption3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboOption3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOption3.DropDownWidth = 184
        Me.cboOption3.Items.AddRange(New Object() {"Insérer un mot-clé", "BONL", "CHQB", "CORT", "HOLD", "INTC", "PHOB", "SDVA", "TELB"})
        Me.cboOption3.Location = New System.Drawing.Point(311, 79)
        Me.cboOption3.MaxLength = 240
        Me.cboOption3.Name = "cboOption3"
        Me.cboOption3.Size = New System.Drawing.Size(284, 21)
        Me.cboOption3.TabIndex = 5
        '
        'cboOption2
        '
        Me.cboOption2.AutoriserAutoCompletion = True
        Me.cboOption2.AutoriserCaractAlpha = True
        Me.cboOption2.AutoriserCaractEspace = True
        Me.cboOption2.AutoriserCaractNonAlphaNum = True
        Me.cboOption2.AutoriserCaractNonAlphaNumSEPA = False
        Me.cboOption2.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cboOption2.CausesValidation = False
        Me.cboOption2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboOption2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOption2.DropDownWidth = 184
        Me.cboOption2.Items.AddRange(New Object() {"Insérer un mot-clé", "BONL", "CHQB", "CORT", "HOLD", "INTC", "PHOB", "SDVA", "TELB"})
        Me.cboOption2.Location = New System.Drawing.Point(311, 53)
        Me.cboOption2.MaxLength = 240
        Me.cboOption2.Name = "cboOption2"
        Me.cboOption2.Size = New System.Drawing.Size(284, 21)
        Me.cboOption2.TabIndex = 3
        '
        'cboOption1
        '
        Me.cboOption1.AutoriserAutoCompletion = True
        Me.cboOption1.AutoriserCaractAlpha = True
        Me.cboOption1.AutoriserCaractEspace = True
        Me.cboOption1.AutoriserCaractNonAlphaNum = True
        Me.cboOption1.AutoriserCaractNonAlphaNumSEPA = False
        Me.cboOption1.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cboOption1.CausesValidation = False
        Me.cboOption1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboOption1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOption1.DropDownWidth = 184
        Me.cboOption1.Items.AddRange(New Object() {"Insérer un mot-clé", "BONL", "CHQB", "CORT", "HOLD", "INTC", "PHOB", "SDVA", "TELB"})
        Me.cboOption1.Location = New System.Drawing.Point(311, 27)
        Me.cboOption1.MaxLength = 240
        Me.cboOption1.Name = "cboOption1"
        Me.cboOption1.Size = New System.Drawing.Size(284, 21)
        Me.cboOption1.TabIndex = 1
        '
        'txtRC3
        '
        Me.txtRC3.AutoriserCaractEspace = True
        Me.txtRC3.AutoriserCaractNonAlphaNum = True
        Me.txtRC3.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtRC3.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtRC3.CharacterCasing = "Upper"
        Me.txtRC3.EditValue = ""
        Me.txtRC3.Location = New System.Drawing.Point(0, 79)
        Me.txtRC3.MaxLength = 30
        Me.txtRC3.Name = "txtRC3"
        Me.txtRC3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtRC3.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRC3.Properties.MaxLength = 30
        Me.txtRC3.ReadOnlyTexte = False
        Me.txtRC3.Size = New System.Drawing.Size(296, 20)
        Me.txtRC3.TabIndex = 4
        Me.txtRC3.TextAlign = ""
        '
        'txtRC2
        '
        Me.txtRC2.AutoriserCaractEspace = True
        Me.txtRC2.AutoriserCaractNonAlphaNum = True
        Me.txtRC2.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtRC2.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtRC2.CharacterCasing = "Upper"
        Me.txtRC2.EditValue = ""
        Me.txtRC2.Location = New System.Drawing.Point(0, 53)
        Me.txtRC2.MaxLength = 30
        Me.txtRC2.Name = "txtRC2"
        Me.txtRC2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtRC2.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRC2.Properties.MaxLength = 30
        Me.txtRC2.ReadOnlyTexte = False
        Me.txtRC2.Size = New System.Drawing.Size(296, 20)
        Me.txtRC2.TabIndex = 2
        Me.txtRC2.TextAlign = ""
        '
        'txtRC1
        '
        Me.txtRC1.AutoriserCaractEspace = True
        Me.txtRC1.AutoriserCaractNonAlphaNum = True
        Me.txtRC1.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtRC1.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtRC1.CharacterCasing = "Upper"
        Me.txtRC1.EditValue = ""
        Me.txtRC1.Location = New System.Drawing.Point(0, 27)
        Me.txtRC1.MaxLength = 30
        Me.txtRC1.Name = "txtRC1"
        Me.txtRC1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtRC1.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRC1.Properties.MaxLength = 30
        Me.txtRC1.ReadOnlyTexte = False
        Me.txtRC1.Size = New System.Drawing.Size(296, 20)
        Me.txtRC1.TabIndex = 0
        Me.txtRC1.TextAlign = ""
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        Me.ErrorProvider1.Icon = CType(resources.GetObject("ErrorProvider1.Icon"), System.Drawing.Icon)
        '
        'TabControl1
        '
        Me.TabControl1.Location = New System.Drawing.Point(3, 3)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedTabPage = Me.TabPage1
        Me.TabControl1.Size = New System.Drawing.Size(760, 561)
        Me.TabControl1.TabIndex = 999
        Me.TabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.TabPage1, Me.TabPage2})
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.gbxBenef)
        Me.TabPage1.Controls.Add(Me.gbxVirement)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(753, 532)
        Me.TabPage1.Text = "Virement international"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Controls.Add(Me.gbxAchatDevise)
        Me.TabPage2.Controls.Add(Me.gbxRenseignements)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(753, 532)
        Me.TabPage2.Text = "Options"
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Controls.Add(Me.TabControl1)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(4, 4)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(765, 547)
        Me.XtraScrollableControl1.TabIndex = 1000
        '
        'FormVirementInternational
        '
        Me.AllowDrop = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.CancelButton = Me.btnQuitter
        Me.ClientSize = New System.Drawing.Size(773, 631)
        Me.Controls.Add(Me.XtraScrollableControl1)
        Me.Controls.Add(Me.pnlBoutonsNouveau)
        Me.Controls.Add(Me.pnlBoutonsModifier)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormVirementInternational"
        Me.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Virement international"
        CType(Me.gbxBenef, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxBenef.ResumeLayout(False)
        CType(Me.pnlGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlGroupe.ResumeLayout(False)
        CType(Me.cboFiltre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFiltre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlBeneficiaire, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBeneficiaire.ResumeLayout(False)
        Me.pnlBeneficiaire.PerformLayout()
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
        CType(Me.cbosCompte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControlBeneficiaire1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlBeneficiaire1.ResumeLayout(False)
        Me.PanelControlBeneficiaire1.PerformLayout()
        CType(Me.txtRaisonSociale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdresse1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdresse2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIdentification.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdresse3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboCodePays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumTelephone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlIbanBban, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlIbanBban.ResumeLayout(False)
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
        CType(Me.radIBAN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radBBAN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbosCodeBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodeBenef.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlBoutonsNouveau, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBoutonsNouveau.ResumeLayout(False)
        CType(Me.pnlBoutonsModifier, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBoutonsModifier.ResumeLayout(False)
        CType(Me.gbxVirement, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxVirement.ResumeLayout(False)
        CType(Me.PnlQualifiantMontantOrdre, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlQualifiantMontantOrdre.ResumeLayout(False)
        CType(Me.chkDeviseCompteDebiter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlVirement, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlVirement.ResumeLayout(False)
        Me.pnlVirement.PerformLayout()
        CType(Me.cboDevise, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.gbxInfosCompl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxInfosCompl.ResumeLayout(False)
        Me.gbxInfosCompl.PerformLayout()
        CType(Me.cboModeReg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboFrais, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboEco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.chkBanqueInterm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlBanqueInterm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBanqueInterm.ResumeLayout(False)
        Me.pnlBanqueInterm.PerformLayout()
        CType(Me.cboPaysBanqueInterm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdresse1BanqueInterm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdresse2BanqueInterm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdresse3BanqueInterm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodeBICBanqueInterm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbosBanqueInterm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxAchatDevise, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxAchatDevise.ResumeLayout(False)
        CType(Me.radAchatDevise2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radAchatDevise.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlAchatDevise, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlAchatDevise.ResumeLayout(False)
        Me.pnlAchatDevise.PerformLayout()
        CType(Me.pnlDateAchat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDateAchat.ResumeLayout(False)
        CType(Me.dtpDateAchat.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDateAchat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRefContrat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCoursChange.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxRenseignements, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxRenseignements.ResumeLayout(False)
        CType(Me.cboOption3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboOption2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboOption1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRC3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRC2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRC1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.XtraScrollableControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
