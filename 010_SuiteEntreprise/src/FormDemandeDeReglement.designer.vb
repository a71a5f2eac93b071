Partial Class FormDemandeDeReglement
    Inherits DevExpress.XtraEditors.XtraForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormDemandeDeReglement))
        Me.pnlBoutonsModifier = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.btnEnregistrerModif = New DevExpress.XtraEditors.SimpleButton
        Me.btnAnnuler = New DevExpress.XtraEditors.SimpleButton
        Me.gbxBenef = New DevExpress.XtraEditors.PanelControl
        Me.pnlGroupe = New DevExpress.XtraEditors.PanelControl
        Me.cboFiltre = New ControlUtil.ComboAlphaNum
        Me.chkFiltre = New DevExpress.XtraEditors.CheckEdit
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.pnlDestinataire = New DevExpress.XtraEditors.PanelControl
        Me.PanelControlDestinataire1 = New DevExpress.XtraEditors.PanelControl
        Me.lblRaisonSociale = New DevExpress.XtraEditors.LabelControl
        Me.pnlUltimate = New DevExpress.XtraEditors.PanelControl
        Me.cbosUltimateCreditor = New ControlUtil.ComboAlphaNum
        Me.lblUltimateCreditor = New DevExpress.XtraEditors.LabelControl
        Me.txtRaisonSociale = New ControlUtil.TextboxAlphaNum
        Me.txtReferenceDest = New ControlUtil.TextboxAlphaNum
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
        Me.pnlQXBAN = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl
        Me.txtQXBANIdentifiantInterneBIC = New ControlUtil.TextboxUtil
        Me.txtQXBANBIC = New ControlUtil.TextboxUtil
        Me.txtQXBANCle = New ControlUtil.TextboxUtil
        Me.txtQXBANQX = New ControlUtil.TextboxUtil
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
        Me.cbosCodeDest = New ControlUtil.ComboAlphaNum
        Me.txtCodeDest = New ControlUtil.TextboxAlphaNum
        Me.btnNouveau = New DevExpress.XtraEditors.SimpleButton
        Me.gbxEurovirement = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.pnlDemandeReglement = New DevExpress.XtraEditors.PanelControl
        Me.chkPreferenceImmediate = New DevExpress.XtraEditors.CheckEdit
        Me.pnlDateExpiration = New DevExpress.XtraEditors.PanelControl
        Me.txtDateExpiration = New DevExpress.XtraEditors.TextEdit
        Me.dtpDateExpiration = New ControlUtil.DateEditSuite
        Me.chkDateExpiration = New DevExpress.XtraEditors.CheckEdit
        Me.chkPaiementImmediat = New DevExpress.XtraEditors.CheckEdit
        Me.chkModificationPaiementAcceptee = New DevExpress.XtraEditors.CheckEdit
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
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.pnlBoutonsNouveau = New DevExpress.XtraEditors.PanelControl
        Me.btnEnrEtNouveau = New DevExpress.XtraEditors.SimpleButton
        Me.btnEnregistrer = New DevExpress.XtraEditors.SimpleButton
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl
        Me.XTPDRE = New DevExpress.XtraTab.XtraTabPage
        Me.XTPPJ = New DevExpress.XtraTab.XtraTabPage
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.lblMsg = New DevExpress.XtraEditors.LabelControl
        Me.peImagePJ = New DevExpress.XtraEditors.PictureEdit
        Me.WebBrowserVisu = New System.Windows.Forms.WebBrowser
        Me.lblTaille = New DevExpress.XtraEditors.LabelControl
        Me.lblType_Value = New DevExpress.XtraEditors.LabelControl
        Me.lblType = New DevExpress.XtraEditors.LabelControl
        Me.lblTaille_Value = New DevExpress.XtraEditors.LabelControl
        Me.sbVisualiser = New DevExpress.XtraEditors.SimpleButton
        Me.sbSupprimer = New DevExpress.XtraEditors.SimpleButton
        Me.sbSelectionner = New DevExpress.XtraEditors.SimpleButton
        Me.PanelControlMandatDemat = New DevExpress.XtraEditors.PanelControl
        Me.CheckEditTrierCorrespondance = New DevExpress.XtraEditors.CheckEdit
        Me.CheckEditHide = New DevExpress.XtraEditors.CheckEdit
        Me.cbLecteur = New DevExpress.XtraEditors.ComboBoxEdit
        Me.lvBrowse = New System.Windows.Forms.ListView
        Me.clmName = New System.Windows.Forms.ColumnHeader
        Me.clmModifLe = New System.Windows.Forms.ColumnHeader
        Me.clmTaille = New System.Windows.Forms.ColumnHeader
        Me.ImageCollectionIconLarge = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageCollectionIconSmall = New System.Windows.Forms.ImageList(Me.components)
        Me.sbUp = New DevExpress.XtraEditors.SimpleButton
        Me.sbRefresh = New DevExpress.XtraEditors.SimpleButton
        Me.TextEditCurrentPath = New DevExpress.XtraEditors.TextEdit
        Me.TimerCheck = New System.Windows.Forms.Timer(Me.components)
        CType(Me.pnlBoutonsModifier, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBoutonsModifier.SuspendLayout()
        CType(Me.gbxBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxBenef.SuspendLayout()
        CType(Me.pnlGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlGroupe.SuspendLayout()
        CType(Me.cboFiltre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFiltre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlDestinataire, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDestinataire.SuspendLayout()
        CType(Me.PanelControlDestinataire1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlDestinataire1.SuspendLayout()
        CType(Me.pnlUltimate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlUltimate.SuspendLayout()
        CType(Me.cbosUltimateCreditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRaisonSociale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReferenceDest.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdresse2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdresse1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboCodePays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlDomiciliationBanqueIBAN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDomiciliationBanqueIBAN.SuspendLayout()
        CType(Me.pnlQXBAN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlQXBAN.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.txtQXBANIdentifiantInterneBIC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQXBANBIC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQXBANCle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQXBANQX.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.cbosCodeDest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodeDest.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxEurovirement, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxEurovirement.SuspendLayout()
        CType(Me.pnlDemandeReglement, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDemandeReglement.SuspendLayout()
        CType(Me.chkPreferenceImmediate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlDateExpiration, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDateExpiration.SuspendLayout()
        CType(Me.txtDateExpiration.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDateExpiration.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDateExpiration.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDateExpiration.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPaiementImmediat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkModificationPaiementAcceptee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.pnlBoutonsNouveau, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBoutonsNouveau.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XTPDRE.SuspendLayout()
        Me.XTPPJ.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.peImagePJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControlMandatDemat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlMandatDemat.SuspendLayout()
        CType(Me.CheckEditTrierCorrespondance.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditHide.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbLecteur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditCurrentPath.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlBoutonsModifier
        '
        Me.pnlBoutonsModifier.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlBoutonsModifier.Controls.Add(Me.LabelControl2)
        Me.pnlBoutonsModifier.Controls.Add(Me.btnEnregistrerModif)
        Me.pnlBoutonsModifier.Controls.Add(Me.btnAnnuler)
        Me.pnlBoutonsModifier.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBoutonsModifier.Location = New System.Drawing.Point(0, 442)
        Me.pnlBoutonsModifier.Name = "pnlBoutonsModifier"
        Me.pnlBoutonsModifier.Size = New System.Drawing.Size(890, 40)
        Me.pnlBoutonsModifier.TabIndex = 1002
        Me.pnlBoutonsModifier.Visible = False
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
        Me.LabelControl2.Size = New System.Drawing.Size(890, 3)
        Me.LabelControl2.TabIndex = 999
        '
        'btnEnregistrerModif
        '
        Me.btnEnregistrerModif.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnEnregistrerModif.Location = New System.Drawing.Point(712, 9)
        Me.btnEnregistrerModif.Name = "btnEnregistrerModif"
        Me.btnEnregistrerModif.Size = New System.Drawing.Size(80, 24)
        Me.btnEnregistrerModif.TabIndex = 0
        Me.btnEnregistrerModif.Text = "Enregistrer"
        '
        'btnAnnuler
        '
        Me.btnAnnuler.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnuler.Location = New System.Drawing.Point(798, 9)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(80, 24)
        Me.btnAnnuler.TabIndex = 1
        Me.btnAnnuler.TabStop = False
        Me.btnAnnuler.Text = "Quitter"
        '
        'gbxBenef
        '
        Me.gbxBenef.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxBenef.Controls.Add(Me.pnlGroupe)
        Me.gbxBenef.Controls.Add(Me.LabelControl1)
        Me.gbxBenef.Controls.Add(Me.pnlDestinataire)
        Me.gbxBenef.Location = New System.Drawing.Point(56, 3)
        Me.gbxBenef.Name = "gbxBenef"
        Me.gbxBenef.Size = New System.Drawing.Size(423, 425)
        Me.gbxBenef.TabIndex = 1000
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
        Me.LabelControl1.Text = "Destinataire"
        '
        'pnlDestinataire
        '
        Me.pnlDestinataire.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlDestinataire.Controls.Add(Me.PanelControlDestinataire1)
        Me.pnlDestinataire.Controls.Add(Me.pnlDomiciliationBanqueIBAN)
        Me.pnlDestinataire.Controls.Add(Me.lblCode)
        Me.pnlDestinataire.Controls.Add(Me.cbosCodeDest)
        Me.pnlDestinataire.Controls.Add(Me.txtCodeDest)
        Me.pnlDestinataire.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlDestinataire.Location = New System.Drawing.Point(0, 50)
        Me.pnlDestinataire.Name = "pnlDestinataire"
        Me.pnlDestinataire.Size = New System.Drawing.Size(423, 375)
        Me.pnlDestinataire.TabIndex = 1
        '
        'PanelControlDestinataire1
        '
        Me.PanelControlDestinataire1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlDestinataire1.Controls.Add(Me.lblRaisonSociale)
        Me.PanelControlDestinataire1.Controls.Add(Me.pnlUltimate)
        Me.PanelControlDestinataire1.Controls.Add(Me.txtRaisonSociale)
        Me.PanelControlDestinataire1.Controls.Add(Me.txtReferenceDest)
        Me.PanelControlDestinataire1.Controls.Add(Me.lblCodePays)
        Me.PanelControlDestinataire1.Controls.Add(Me.lblAdresse2)
        Me.PanelControlDestinataire1.Controls.Add(Me.lblEmail)
        Me.PanelControlDestinataire1.Controls.Add(Me.lblAdresse1)
        Me.PanelControlDestinataire1.Controls.Add(Me.txtAdresse2)
        Me.PanelControlDestinataire1.Controls.Add(Me.lblIdentification)
        Me.PanelControlDestinataire1.Controls.Add(Me.txtAdresse1)
        Me.PanelControlDestinataire1.Controls.Add(Me.txtMail)
        Me.PanelControlDestinataire1.Controls.Add(Me.cboCodePays)
        Me.PanelControlDestinataire1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControlDestinataire1.Location = New System.Drawing.Point(0, 26)
        Me.PanelControlDestinataire1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.PanelControlDestinataire1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControlDestinataire1.Name = "PanelControlDestinataire1"
        Me.PanelControlDestinataire1.Size = New System.Drawing.Size(423, 179)
        Me.PanelControlDestinataire1.TabIndex = 2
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
        Me.pnlUltimate.Visible = False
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
        Me.lblUltimateCreditor.Size = New System.Drawing.Size(91, 13)
        Me.lblUltimateCreditor.TabIndex = 999
        Me.lblUltimateCreditor.Text = "Destinatataire final"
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
        'txtReferenceDest
        '
        Me.txtReferenceDest.AutoriserCaractEspace = True
        Me.txtReferenceDest.AutoriserCaractNonAlphaNum = False
        Me.txtReferenceDest.AutoriserCaractNonAlphaNumSEPA = True
        Me.txtReferenceDest.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtReferenceDest.CharacterCasing = "Upper"
        Me.txtReferenceDest.EditValue = ""
        Me.txtReferenceDest.Location = New System.Drawing.Point(98, 130)
        Me.txtReferenceDest.MaxLength = 35
        Me.txtReferenceDest.Name = "txtReferenceDest"
        Me.txtReferenceDest.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtReferenceDest.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtReferenceDest.Properties.MaxLength = 35
        Me.txtReferenceDest.ReadOnlyTexte = False
        Me.txtReferenceDest.Size = New System.Drawing.Size(281, 20)
        Me.txtReferenceDest.TabIndex = 7
        Me.txtReferenceDest.TextAlign = ""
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
        Me.pnlDomiciliationBanqueIBAN.Controls.Add(Me.pnlQXBAN)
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
        'pnlQXBAN
        '
        Me.pnlQXBAN.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlQXBAN.Controls.Add(Me.LabelControl5)
        Me.pnlQXBAN.Controls.Add(Me.PanelControl3)
        Me.pnlQXBAN.Location = New System.Drawing.Point(0, 119)
        Me.pnlQXBAN.Name = "pnlQXBAN"
        Me.pnlQXBAN.Size = New System.Drawing.Size(423, 26)
        Me.pnlQXBAN.TabIndex = 1002
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(2, 6)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(34, 13)
        Me.LabelControl5.TabIndex = 999
        Me.LabelControl5.Text = "QXBAN"
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.txtQXBANIdentifiantInterneBIC)
        Me.PanelControl3.Controls.Add(Me.txtQXBANBIC)
        Me.PanelControl3.Controls.Add(Me.txtQXBANCle)
        Me.PanelControl3.Controls.Add(Me.txtQXBANQX)
        Me.PanelControl3.Location = New System.Drawing.Point(69, 0)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(354, 26)
        Me.PanelControl3.TabIndex = 0
        '
        'txtQXBANIdentifiantInterneBIC
        '
        Me.txtQXBANIdentifiantInterneBIC.AutoriserCaractAlphaMaj = True
        Me.txtQXBANIdentifiantInterneBIC.AutoriserCaractEspace = False
        Me.txtQXBANIdentifiantInterneBIC.AutoriserCaractNonAlphaNum = False
        Me.txtQXBANIdentifiantInterneBIC.AutoriserCaractNum = True
        Me.txtQXBANIdentifiantInterneBIC.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtQXBANIdentifiantInterneBIC.CharacterCasing = Nothing
        Me.txtQXBANIdentifiantInterneBIC.Location = New System.Drawing.Point(154, 3)
        Me.txtQXBANIdentifiantInterneBIC.Name = "txtQXBANIdentifiantInterneBIC"
        Me.txtQXBANIdentifiantInterneBIC.Properties.Appearance.Options.UseTextOptions = True
        Me.txtQXBANIdentifiantInterneBIC.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtQXBANIdentifiantInterneBIC.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtQXBANIdentifiantInterneBIC.Properties.MaxLength = 19
        Me.txtQXBANIdentifiantInterneBIC.Size = New System.Drawing.Size(156, 20)
        Me.txtQXBANIdentifiantInterneBIC.TabIndex = 3
        Me.txtQXBANIdentifiantInterneBIC.TextAlign = "Center"
        '
        'txtQXBANBIC
        '
        Me.txtQXBANBIC.AutoriserCaractAlphaMaj = True
        Me.txtQXBANBIC.AutoriserCaractEspace = False
        Me.txtQXBANBIC.AutoriserCaractNonAlphaNum = False
        Me.txtQXBANBIC.AutoriserCaractNum = True
        Me.txtQXBANBIC.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtQXBANBIC.CharacterCasing = Nothing
        Me.txtQXBANBIC.Location = New System.Drawing.Point(58, 3)
        Me.txtQXBANBIC.Name = "txtQXBANBIC"
        Me.txtQXBANBIC.Properties.Appearance.Options.UseTextOptions = True
        Me.txtQXBANBIC.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtQXBANBIC.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtQXBANBIC.Properties.MaxLength = 11
        Me.txtQXBANBIC.Size = New System.Drawing.Size(99, 20)
        Me.txtQXBANBIC.TabIndex = 2
        Me.txtQXBANBIC.TextAlign = "Center"
        '
        'txtQXBANCle
        '
        Me.txtQXBANCle.AutoriserCaractAlphaMaj = True
        Me.txtQXBANCle.AutoriserCaractEspace = False
        Me.txtQXBANCle.AutoriserCaractNonAlphaNum = False
        Me.txtQXBANCle.AutoriserCaractNum = True
        Me.txtQXBANCle.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtQXBANCle.CharacterCasing = Nothing
        Me.txtQXBANCle.Location = New System.Drawing.Point(29, 3)
        Me.txtQXBANCle.Name = "txtQXBANCle"
        Me.txtQXBANCle.Properties.Appearance.Options.UseTextOptions = True
        Me.txtQXBANCle.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtQXBANCle.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtQXBANCle.Properties.MaxLength = 2
        Me.txtQXBANCle.Size = New System.Drawing.Size(29, 20)
        Me.txtQXBANCle.TabIndex = 1
        Me.txtQXBANCle.TextAlign = "Center"
        '
        'txtQXBANQX
        '
        Me.txtQXBANQX.AutoriserCaractAlphaMaj = True
        Me.txtQXBANQX.AutoriserCaractEspace = False
        Me.txtQXBANQX.AutoriserCaractNonAlphaNum = False
        Me.txtQXBANQX.AutoriserCaractNum = True
        Me.txtQXBANQX.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtQXBANQX.CharacterCasing = Nothing
        Me.txtQXBANQX.EditValue = ""
        Me.txtQXBANQX.Location = New System.Drawing.Point(0, 3)
        Me.txtQXBANQX.Name = "txtQXBANQX"
        Me.txtQXBANQX.Properties.Appearance.Options.UseTextOptions = True
        Me.txtQXBANQX.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtQXBANQX.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtQXBANQX.Properties.MaxLength = 2
        Me.txtQXBANQX.Properties.ReadOnly = True
        Me.txtQXBANQX.Size = New System.Drawing.Size(29, 20)
        Me.txtQXBANQX.TabIndex = 0
        Me.txtQXBANQX.TabStop = False
        Me.txtQXBANQX.TextAlign = "Center"
        '
        'txtNomBanque
        '
        Me.txtNomBanque.Enabled = False
        Me.txtNomBanque.Location = New System.Drawing.Point(98, 146)
        Me.txtNomBanque.Name = "txtNomBanque"
        Me.txtNomBanque.Size = New System.Drawing.Size(56, 20)
        Me.txtNomBanque.TabIndex = 1001
        Me.txtNomBanque.TabStop = False
        Me.txtNomBanque.Visible = False
        '
        'lblCodeBic
        '
        Me.lblCodeBic.Location = New System.Drawing.Point(0, 96)
        Me.lblCodeBic.Name = "lblCodeBic"
        Me.lblCodeBic.Size = New System.Drawing.Size(45, 13)
        Me.lblCodeBic.TabIndex = 999
        Me.lblCodeBic.Text = "Code BIC"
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
        Me.lblIBAN.Location = New System.Drawing.Point(1, 10)
        Me.lblIBAN.Name = "lblIBAN"
        Me.lblIBAN.Size = New System.Drawing.Size(24, 13)
        Me.lblIBAN.TabIndex = 999
        Me.lblIBAN.Text = "IBAN"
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
        Me.BoutonTooltip1.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BoutonTooltip1.Location = New System.Drawing.Point(72, 91)
        Me.BoutonTooltip1.Name = "BoutonTooltip1"
        Me.BoutonTooltip1.Size = New System.Drawing.Size(20, 22)
        Me.BoutonTooltip1.TabIndex = 999
        Me.BoutonTooltip1.TabStop = False
        Me.BoutonTooltip1.Texte = "BIC"
        Me.BoutonTooltip1.ToolTip = "Saisissez l'IBAN, le BIC de la banque apparaîtra" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "automatiquement si celui-ci n'est pas déjà renseigné."
        '
        'txtCodeBic
        '
        Me.txtCodeBic.AutoriserCaractEspace = False
        Me.txtCodeBic.AutoriserCaractNonAlphaNum = False
        Me.txtCodeBic.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtCodeBic.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtCodeBic.CharacterCasing = "Upper"
        Me.txtCodeBic.EditValue = ""
        Me.txtCodeBic.Location = New System.Drawing.Point(98, 93)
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
        Me.btnListeBanques.Image = My.Resources.Resources.selection_find
        Me.btnListeBanques.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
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
        Me.ToolTipController1.ToolTipLocation = DevExpress.Utils.ToolTipLocation.BottomLeft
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
        'cbosCodeDest
        '
        Me.cbosCodeDest.AutoriserAutoCompletion = True
        Me.cbosCodeDest.AutoriserCaractAlpha = True
        Me.cbosCodeDest.AutoriserCaractEspace = True
        Me.cbosCodeDest.AutoriserCaractNonAlphaNum = True
        Me.cbosCodeDest.AutoriserCaractNonAlphaNumSEPA = False
        Me.cbosCodeDest.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cbosCodeDest.CausesValidation = False
        Me.cbosCodeDest.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cbosCodeDest.DropDownWidth = 320
        Me.cbosCodeDest.Location = New System.Drawing.Point(98, 0)
        Me.cbosCodeDest.MaxLength = 70
        Me.cbosCodeDest.Name = "cbosCodeDest"
        Me.cbosCodeDest.Size = New System.Drawing.Size(281, 21)
        Me.cbosCodeDest.TabIndex = 1
        '
        'txtCodeDest
        '
        Me.txtCodeDest.AutoriserCaractEspace = True
        Me.txtCodeDest.AutoriserCaractNonAlphaNum = False
        Me.txtCodeDest.AutoriserCaractNonAlphaNumSEPA = True
        Me.txtCodeDest.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtCodeDest.CharacterCasing = "Upper"
        Me.txtCodeDest.EditValue = ""
        Me.txtCodeDest.Location = New System.Drawing.Point(98, 0)
        Me.txtCodeDest.MaxLength = 70
        Me.txtCodeDest.Name = "txtCodeDest"
        Me.txtCodeDest.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtCodeDest.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodeDest.Properties.MaxLength = 70
        Me.txtCodeDest.Properties.ReadOnly = True
        Me.txtCodeDest.ReadOnlyTexte = True
        Me.txtCodeDest.Size = New System.Drawing.Size(281, 20)
        Me.txtCodeDest.TabIndex = 0
        Me.txtCodeDest.TextAlign = ""
        '
        'btnNouveau
        '
        Me.btnNouveau.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNouveau.Location = New System.Drawing.Point(712, 9)
        Me.btnNouveau.Name = "btnNouveau"
        Me.btnNouveau.Size = New System.Drawing.Size(80, 24)
        Me.btnNouveau.TabIndex = 2
        Me.btnNouveau.Text = "Nouveau"
        '
        'gbxEurovirement
        '
        Me.gbxEurovirement.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxEurovirement.Controls.Add(Me.LabelControl3)
        Me.gbxEurovirement.Controls.Add(Me.pnlDemandeReglement)
        Me.gbxEurovirement.Location = New System.Drawing.Point(485, 3)
        Me.gbxEurovirement.Name = "gbxEurovirement"
        Me.gbxEurovirement.Size = New System.Drawing.Size(318, 425)
        Me.gbxEurovirement.TabIndex = 1001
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
        Me.LabelControl3.Text = "Demande de règlement"
        '
        'pnlDemandeReglement
        '
        Me.pnlDemandeReglement.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlDemandeReglement.Controls.Add(Me.chkPreferenceImmediate)
        Me.pnlDemandeReglement.Controls.Add(Me.pnlDateExpiration)
        Me.pnlDemandeReglement.Controls.Add(Me.chkDateExpiration)
        Me.pnlDemandeReglement.Controls.Add(Me.chkPaiementImmediat)
        Me.pnlDemandeReglement.Controls.Add(Me.chkModificationPaiementAcceptee)
        Me.pnlDemandeReglement.Controls.Add(Me.txtMotif1)
        Me.pnlDemandeReglement.Controls.Add(Me.lblRefCT)
        Me.pnlDemandeReglement.Controls.Add(Me.lblMotif)
        Me.pnlDemandeReglement.Controls.Add(Me.txtMontant)
        Me.pnlDemandeReglement.Controls.Add(Me.lblMontant)
        Me.pnlDemandeReglement.Controls.Add(Me.pnlDateExecution)
        Me.pnlDemandeReglement.Controls.Add(Me.txtReferencePaiement)
        Me.pnlDemandeReglement.Controls.Add(Me.chkDateExecution)
        Me.pnlDemandeReglement.Controls.Add(Me.GroupBox1)
        Me.pnlDemandeReglement.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlDemandeReglement.Location = New System.Drawing.Point(0, 50)
        Me.pnlDemandeReglement.Name = "pnlDemandeReglement"
        Me.pnlDemandeReglement.Size = New System.Drawing.Size(318, 375)
        Me.pnlDemandeReglement.TabIndex = 0
        '
        'chkPreferenceImmediate
        '
        Me.chkPreferenceImmediate.Location = New System.Drawing.Point(0, 313)
        Me.chkPreferenceImmediate.Name = "chkPreferenceImmediate"
        Me.chkPreferenceImmediate.Properties.Caption = "Préférence immédiate"
        Me.chkPreferenceImmediate.Size = New System.Drawing.Size(207, 19)
        Me.chkPreferenceImmediate.TabIndex = 1004
        Me.chkPreferenceImmediate.Visible = False
        '
        'pnlDateExpiration
        '
        Me.pnlDateExpiration.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlDateExpiration.Controls.Add(Me.txtDateExpiration)
        Me.pnlDateExpiration.Controls.Add(Me.dtpDateExpiration)
        Me.pnlDateExpiration.Location = New System.Drawing.Point(172, 213)
        Me.pnlDateExpiration.Name = "pnlDateExpiration"
        Me.pnlDateExpiration.Size = New System.Drawing.Size(96, 26)
        Me.pnlDateExpiration.TabIndex = 1003
        '
        'txtDateExpiration
        '
        Me.txtDateExpiration.EditValue = "__/__/____"
        Me.txtDateExpiration.Enabled = False
        Me.txtDateExpiration.Location = New System.Drawing.Point(2, 2)
        Me.txtDateExpiration.Name = "txtDateExpiration"
        Me.txtDateExpiration.Size = New System.Drawing.Size(92, 20)
        Me.txtDateExpiration.TabIndex = 0
        Me.txtDateExpiration.TabStop = False
        '
        'dtpDateExpiration
        '
        Me.dtpDateExpiration.EditValue = Nothing
        Me.dtpDateExpiration.Location = New System.Drawing.Point(2, 2)
        Me.dtpDateExpiration.Masque = "dd/MM/yyyy"
        Me.dtpDateExpiration.Name = "dtpDateExpiration"
        Me.dtpDateExpiration.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDateExpiration.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.dtpDateExpiration.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpDateExpiration.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.dtpDateExpiration.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpDateExpiration.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.dtpDateExpiration.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.dtpDateExpiration.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.dtpDateExpiration.Size = New System.Drawing.Size(92, 20)
        Me.dtpDateExpiration.TabIndex = 1
        '
        'chkDateExpiration
        '
        Me.chkDateExpiration.Location = New System.Drawing.Point(0, 215)
        Me.chkDateExpiration.Name = "chkDateExpiration"
        Me.chkDateExpiration.Properties.Caption = "Date d'expiration :"
        Me.chkDateExpiration.Size = New System.Drawing.Size(176, 19)
        Me.chkDateExpiration.TabIndex = 1002
        Me.chkDateExpiration.TabStop = False
        '
        'chkPaiementImmediat
        '
        Me.chkPaiementImmediat.Location = New System.Drawing.Point(0, 279)
        Me.chkPaiementImmediat.Name = "chkPaiementImmediat"
        Me.chkPaiementImmediat.Properties.Caption = "Paiement immédiat accepté (proposé par défaut)"
        Me.chkPaiementImmediat.Size = New System.Drawing.Size(207, 19)
        Me.chkPaiementImmediat.TabIndex = 1001
        '
        'chkModificationPaiementAcceptee
        '
        Me.chkModificationPaiementAcceptee.Location = New System.Drawing.Point(0, 247)
        Me.chkModificationPaiementAcceptee.Name = "chkModificationPaiementAcceptee"
        Me.chkModificationPaiementAcceptee.Properties.Caption = "Modification de montant acceptée"
        Me.chkModificationPaiementAcceptee.Size = New System.Drawing.Size(207, 19)
        Me.chkModificationPaiementAcceptee.TabIndex = 1000
        '
        'txtMotif1
        '
        Me.txtMotif1.AutoriserCaractEspace = True
        Me.txtMotif1.AutoriserCaractNonAlphaNum = False
        Me.txtMotif1.AutoriserCaractNonAlphaNumSEPA = True
        Me.txtMotif1.AutoriserCaractSpeciaux = New String(-1) {}
        Me.txtMotif1.Location = New System.Drawing.Point(0, 130)
        Me.txtMotif1.MaxLength = 105
        Me.txtMotif1.Name = "txtMotif1"
        Me.txtMotif1.Properties.AcceptsReturn = False
        Me.txtMotif1.Properties.MaxLength = 105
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
        Me.txtReferencePaiement.Properties.MaxLength = 29
        Me.txtReferencePaiement.ReadOnlyTexte = False
        Me.txtReferencePaiement.Size = New System.Drawing.Size(308, 20)
        Me.txtReferencePaiement.TabIndex = 1
        Me.txtReferencePaiement.TextAlign = ""
        '
        'chkDateExecution
        '
        Me.chkDateExecution.Location = New System.Drawing.Point(0, 183)
        Me.chkDateExecution.Name = "chkDateExecution"
        Me.chkDateExecution.Properties.Caption = "Date de paiement demandée :"
        Me.chkDateExecution.Size = New System.Drawing.Size(176, 19)
        Me.chkDateExecution.TabIndex = 3
        Me.chkDateExecution.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox1.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.GroupBox1.Appearance.Options.UseBackColor = True
        Me.GroupBox1.Appearance.Options.UseBorderColor = True
        Me.GroupBox1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.lblPaysBDF)
        Me.GroupBox1.Controls.Add(Me.lblCodeEco)
        Me.GroupBox1.Controls.Add(Me.cboEco)
        Me.GroupBox1.Controls.Add(Me.cboPaysBDF)
        Me.GroupBox1.Location = New System.Drawing.Point(1, 353)
        Me.GroupBox1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.GroupBox1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(317, 10)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.Text = "Déclaration à la Balance des paiements"
        Me.GroupBox1.Visible = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(258, 13)
        Me.Label1.TabIndex = 999
        Me.Label1.Text = "(opérations >50.000€ vers l'UE et >12.500€ hors UE)"
        '
        'lblPaysBDF
        '
        Me.lblPaysBDF.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPaysBDF.Appearance.Options.UseFont = True
        Me.lblPaysBDF.Location = New System.Drawing.Point(8, 80)
        Me.lblPaysBDF.Name = "lblPaysBDF"
        Me.lblPaysBDF.Size = New System.Drawing.Size(235, 13)
        Me.lblPaysBDF.TabIndex = 999
        Me.lblPaysBDF.Text = "Pays pour déclaration à la Balance des paiements"
        '
        'lblCodeEco
        '
        Me.lblCodeEco.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodeEco.Appearance.Options.UseFont = True
        Me.lblCodeEco.Location = New System.Drawing.Point(8, 29)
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
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl4.LineVisible = True
        Me.LabelControl4.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(890, 3)
        Me.LabelControl4.TabIndex = 999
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
        Me.pnlBoutonsNouveau.Location = New System.Drawing.Point(0, 482)
        Me.pnlBoutonsNouveau.Name = "pnlBoutonsNouveau"
        Me.pnlBoutonsNouveau.Size = New System.Drawing.Size(890, 40)
        Me.pnlBoutonsNouveau.TabIndex = 1003
        '
        'btnEnrEtNouveau
        '
        Me.btnEnrEtNouveau.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEnrEtNouveau.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnEnrEtNouveau.Location = New System.Drawing.Point(484, 9)
        Me.btnEnrEtNouveau.Name = "btnEnrEtNouveau"
        Me.btnEnrEtNouveau.Size = New System.Drawing.Size(136, 24)
        Me.btnEnrEtNouveau.TabIndex = 0
        Me.btnEnrEtNouveau.Text = "Enregistrer et Nouveau"
        '
        'btnEnregistrer
        '
        Me.btnEnregistrer.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEnregistrer.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnEnregistrer.Location = New System.Drawing.Point(626, 9)
        Me.btnEnregistrer.Name = "btnEnregistrer"
        Me.btnEnregistrer.Size = New System.Drawing.Size(80, 24)
        Me.btnEnregistrer.TabIndex = 1
        Me.btnEnregistrer.Text = "Enregistrer"
        '
        'btnQuitter
        '
        Me.btnQuitter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Location = New System.Drawing.Point(798, 9)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(80, 24)
        Me.btnQuitter.TabIndex = 3
        Me.btnQuitter.Text = "Quitter"
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        Me.ErrorProvider1.Icon = CType(resources.GetObject("ErrorProvider1.Icon"), System.Drawing.Icon)
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Location = New System.Drawing.Point(12, 12)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XTPDRE
        Me.XtraTabControl1.Size = New System.Drawing.Size(866, 463)
        Me.XtraTabControl1.TabIndex = 1004
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XTPDRE, Me.XTPPJ})
        '
        'XTPDRE
        '
        Me.XTPDRE.Controls.Add(Me.gbxBenef)
        Me.XTPDRE.Controls.Add(Me.gbxEurovirement)
        Me.XTPDRE.Name = "XTPDRE"
        Me.XTPDRE.Size = New System.Drawing.Size(859, 434)
        Me.XTPDRE.Text = "Demande de règlement"
        '
        'XTPPJ
        '
        Me.XTPPJ.Controls.Add(Me.PanelControl1)
        Me.XTPPJ.Controls.Add(Me.sbSelectionner)
        Me.XTPPJ.Controls.Add(Me.PanelControlMandatDemat)
        Me.XTPPJ.Name = "XTPPJ"
        Me.XTPPJ.Size = New System.Drawing.Size(859, 434)
        Me.XTPPJ.Text = "Pièce jointe"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.lblMsg)
        Me.PanelControl1.Controls.Add(Me.peImagePJ)
        Me.PanelControl1.Controls.Add(Me.WebBrowserVisu)
        Me.PanelControl1.Controls.Add(Me.lblTaille)
        Me.PanelControl1.Controls.Add(Me.lblType_Value)
        Me.PanelControl1.Controls.Add(Me.lblType)
        Me.PanelControl1.Controls.Add(Me.lblTaille_Value)
        Me.PanelControl1.Controls.Add(Me.sbVisualiser)
        Me.PanelControl1.Controls.Add(Me.sbSupprimer)
        Me.PanelControl1.Location = New System.Drawing.Point(490, 3)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(396, 428)
        Me.PanelControl1.TabIndex = 1046
        '
        'lblMsg
        '
        Me.lblMsg.Appearance.BackColor = System.Drawing.Color.White
        Me.lblMsg.Appearance.BackColor2 = System.Drawing.Color.White
        Me.lblMsg.Appearance.Options.UseBackColor = True
        Me.lblMsg.Appearance.Options.UseTextOptions = True
        Me.lblMsg.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblMsg.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblMsg.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.lblMsg.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblMsg.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblMsg.Location = New System.Drawing.Point(16, 281)
        Me.lblMsg.LookAndFeel.UseDefaultLookAndFeel = False
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Size = New System.Drawing.Size(331, 65)
        Me.lblMsg.TabIndex = 1053
        Me.lblMsg.Text = "Veuillez sélectionner une pièce jointe sur la zone de gauche ou la déplacer dans c" & _
            "e cadre"
        '
        'peImagePJ
        '
        Me.peImagePJ.EditValue = My.Resources.Resources.ajouter_mandat_demat
        Me.peImagePJ.Location = New System.Drawing.Point(16, 31)
        Me.peImagePJ.Name = "peImagePJ"
        Me.peImagePJ.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.peImagePJ.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        Me.peImagePJ.Size = New System.Drawing.Size(331, 356)
        Me.peImagePJ.TabIndex = 1052
        '
        'WebBrowserVisu
        '
        Me.WebBrowserVisu.AllowWebBrowserDrop = False
        Me.WebBrowserVisu.Location = New System.Drawing.Point(16, 31)
        Me.WebBrowserVisu.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowserVisu.Name = "WebBrowserVisu"
        Me.WebBrowserVisu.Size = New System.Drawing.Size(331, 356)
        Me.WebBrowserVisu.TabIndex = 1054
        Me.WebBrowserVisu.Url = New System.Uri("", System.UriKind.Relative)
        Me.WebBrowserVisu.Visible = False
        Me.WebBrowserVisu.WebBrowserShortcutsEnabled = False
        '
        'lblTaille
        '
        Me.lblTaille.Location = New System.Drawing.Point(16, 393)
        Me.lblTaille.Name = "lblTaille"
        Me.lblTaille.Size = New System.Drawing.Size(31, 13)
        Me.lblTaille.TabIndex = 1046
        Me.lblTaille.Text = "Taille :"
        '
        'lblType_Value
        '
        Me.lblType_Value.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblType_Value.Appearance.Options.UseFont = True
        Me.lblType_Value.Location = New System.Drawing.Point(53, 407)
        Me.lblType_Value.Name = "lblType_Value"
        Me.lblType_Value.Size = New System.Drawing.Size(95, 13)
        Me.lblType_Value.TabIndex = 1049
        Me.lblType_Value.Text = "PDF (obligatoire)"
        '
        'lblType
        '
        Me.lblType.Location = New System.Drawing.Point(16, 407)
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.Size(31, 13)
        Me.lblType.TabIndex = 1047
        Me.lblType.Text = "Type :"
        '
        'lblTaille_Value
        '
        Me.lblTaille_Value.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblTaille_Value.Appearance.Options.UseFont = True
        Me.lblTaille_Value.Location = New System.Drawing.Point(53, 393)
        Me.lblTaille_Value.Name = "lblTaille_Value"
        Me.lblTaille_Value.Size = New System.Drawing.Size(36, 13)
        Me.lblTaille_Value.TabIndex = 1048
        Me.lblTaille_Value.Text = "Taille :"
        '
        'sbVisualiser
        '
        Me.sbVisualiser.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sbVisualiser.Image = My.Resources.Resources.view
        Me.sbVisualiser.Location = New System.Drawing.Point(163, 399)
        Me.sbVisualiser.Name = "sbVisualiser"
        Me.sbVisualiser.Size = New System.Drawing.Size(81, 24)
        Me.sbVisualiser.TabIndex = 1051
        Me.sbVisualiser.Text = "Ouvrir"
        '
        'sbSupprimer
        '
        Me.sbSupprimer.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sbSupprimer.Image = My.Resources.Resources.delete2
        Me.sbSupprimer.Location = New System.Drawing.Point(250, 399)
        Me.sbSupprimer.Name = "sbSupprimer"
        Me.sbSupprimer.Size = New System.Drawing.Size(97, 24)
        Me.sbSupprimer.TabIndex = 1050
        Me.sbSupprimer.Text = "Supprimer"
        '
        'sbSelectionner
        '
        Me.sbSelectionner.Location = New System.Drawing.Point(449, 206)
        Me.sbSelectionner.Name = "sbSelectionner"
        Me.sbSelectionner.Size = New System.Drawing.Size(35, 23)
        Me.sbSelectionner.TabIndex = 1031
        Me.sbSelectionner.Text = ">>"
        '
        'PanelControlMandatDemat
        '
        Me.PanelControlMandatDemat.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControlMandatDemat.Appearance.Options.UseBackColor = True
        Me.PanelControlMandatDemat.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlMandatDemat.Controls.Add(Me.CheckEditTrierCorrespondance)
        Me.PanelControlMandatDemat.Controls.Add(Me.CheckEditHide)
        Me.PanelControlMandatDemat.Controls.Add(Me.cbLecteur)
        Me.PanelControlMandatDemat.Controls.Add(Me.lvBrowse)
        Me.PanelControlMandatDemat.Controls.Add(Me.sbUp)
        Me.PanelControlMandatDemat.Controls.Add(Me.sbRefresh)
        Me.PanelControlMandatDemat.Controls.Add(Me.TextEditCurrentPath)
        Me.PanelControlMandatDemat.FireScrollEventOnMouseWheel = True
        Me.PanelControlMandatDemat.Location = New System.Drawing.Point(3, 3)
        Me.PanelControlMandatDemat.Name = "PanelControlMandatDemat"
        Me.PanelControlMandatDemat.Size = New System.Drawing.Size(440, 428)
        Me.PanelControlMandatDemat.TabIndex = 1030
        '
        'CheckEditTrierCorrespondance
        '
        Me.CheckEditTrierCorrespondance.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckEditTrierCorrespondance.Location = New System.Drawing.Point(280, 404)
        Me.CheckEditTrierCorrespondance.Name = "CheckEditTrierCorrespondance"
        Me.CheckEditTrierCorrespondance.Properties.Caption = "Afficher les plus probables"
        Me.CheckEditTrierCorrespondance.Size = New System.Drawing.Size(150, 19)
        Me.CheckEditTrierCorrespondance.TabIndex = 1037
        '
        'CheckEditHide
        '
        Me.CheckEditHide.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckEditHide.Location = New System.Drawing.Point(3, 404)
        Me.CheckEditHide.Name = "CheckEditHide"
        Me.CheckEditHide.Properties.Caption = "Cacher les fichiers déjà associés à une DRE"
        Me.CheckEditHide.Size = New System.Drawing.Size(242, 19)
        Me.CheckEditHide.TabIndex = 1036
        '
        'cbLecteur
        '
        Me.cbLecteur.Location = New System.Drawing.Point(5, 4)
        Me.cbLecteur.Name = "cbLecteur"
        Me.cbLecteur.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbLecteur.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cbLecteur.Size = New System.Drawing.Size(133, 20)
        Me.cbLecteur.TabIndex = 1035
        '
        'lvBrowse
        '
        Me.lvBrowse.AllowColumnReorder = True
        Me.lvBrowse.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvBrowse.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clmName, Me.clmModifLe, Me.clmTaille})
        Me.lvBrowse.FullRowSelect = True
        Me.lvBrowse.HideSelection = False
        Me.lvBrowse.LargeImageList = Me.ImageCollectionIconLarge
        Me.lvBrowse.Location = New System.Drawing.Point(3, 31)
        Me.lvBrowse.MultiSelect = False
        Me.lvBrowse.Name = "lvBrowse"
        Me.lvBrowse.ShowGroups = False
        Me.lvBrowse.Size = New System.Drawing.Size(434, 367)
        Me.lvBrowse.SmallImageList = Me.ImageCollectionIconSmall
        Me.lvBrowse.TabIndex = 1031
        Me.lvBrowse.UseCompatibleStateImageBehavior = False
        Me.lvBrowse.View = System.Windows.Forms.View.Details
        '
        'clmName
        '
        Me.clmName.Text = "Nom"
        Me.clmName.Width = 276
        '
        'clmModifLe
        '
        Me.clmModifLe.Text = "Modifié le"
        Me.clmModifLe.Width = 94
        '
        'clmTaille
        '
        Me.clmTaille.Text = "Taille"
        '
        'ImageCollectionIconLarge
        '
        Me.ImageCollectionIconLarge.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageCollectionIconLarge.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageCollectionIconLarge.TransparentColor = System.Drawing.Color.Transparent
        '
        'ImageCollectionIconSmall
        '
        Me.ImageCollectionIconSmall.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageCollectionIconSmall.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageCollectionIconSmall.TransparentColor = System.Drawing.Color.Transparent
        '
        'sbUp
        '
        Me.sbUp.Image = My.Resources.Resources.folder_up
        Me.sbUp.Location = New System.Drawing.Point(144, 2)
        Me.sbUp.Name = "sbUp"
        Me.sbUp.Size = New System.Drawing.Size(24, 23)
        Me.sbUp.TabIndex = 1034
        '
        'sbRefresh
        '
        Me.sbRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sbRefresh.Image = My.Resources.Resources.refresh___16px
        Me.sbRefresh.Location = New System.Drawing.Point(413, 3)
        Me.sbRefresh.Name = "sbRefresh"
        Me.sbRefresh.Size = New System.Drawing.Size(24, 23)
        Me.sbRefresh.TabIndex = 1033
        '
        'TextEditCurrentPath
        '
        Me.TextEditCurrentPath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextEditCurrentPath.Location = New System.Drawing.Point(177, 4)
        Me.TextEditCurrentPath.Name = "TextEditCurrentPath"
        Me.TextEditCurrentPath.Size = New System.Drawing.Size(233, 20)
        Me.TextEditCurrentPath.TabIndex = 1032
        '
        'TimerCheck
        '
        Me.TimerCheck.Interval = 500
        '
        'FormDemandeDeReglement
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(890, 522)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.pnlBoutonsModifier)
        Me.Controls.Add(Me.pnlBoutonsNouveau)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "FormDemandeDeReglement"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Demande de Réglement"
        CType(Me.pnlBoutonsModifier, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBoutonsModifier.ResumeLayout(False)
        CType(Me.gbxBenef, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxBenef.ResumeLayout(False)
        CType(Me.pnlGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlGroupe.ResumeLayout(False)
        CType(Me.cboFiltre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFiltre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlDestinataire, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDestinataire.ResumeLayout(False)
        Me.pnlDestinataire.PerformLayout()
        CType(Me.PanelControlDestinataire1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlDestinataire1.ResumeLayout(False)
        Me.PanelControlDestinataire1.PerformLayout()
        CType(Me.pnlUltimate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlUltimate.ResumeLayout(False)
        Me.pnlUltimate.PerformLayout()
        CType(Me.cbosUltimateCreditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRaisonSociale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReferenceDest.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdresse2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdresse1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboCodePays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlDomiciliationBanqueIBAN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDomiciliationBanqueIBAN.ResumeLayout(False)
        Me.pnlDomiciliationBanqueIBAN.PerformLayout()
        CType(Me.pnlQXBAN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlQXBAN.ResumeLayout(False)
        Me.pnlQXBAN.PerformLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.txtQXBANIdentifiantInterneBIC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQXBANBIC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQXBANCle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQXBANQX.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.cbosCodeDest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodeDest.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxEurovirement, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxEurovirement.ResumeLayout(False)
        CType(Me.pnlDemandeReglement, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDemandeReglement.ResumeLayout(False)
        Me.pnlDemandeReglement.PerformLayout()
        CType(Me.chkPreferenceImmediate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlDateExpiration, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDateExpiration.ResumeLayout(False)
        CType(Me.txtDateExpiration.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDateExpiration.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDateExpiration.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDateExpiration.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPaiementImmediat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkModificationPaiementAcceptee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.pnlBoutonsNouveau, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBoutonsNouveau.ResumeLayout(False)
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XTPDRE.ResumeLayout(False)
        Me.XTPPJ.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.peImagePJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControlMandatDemat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlMandatDemat.ResumeLayout(False)
        CType(Me.CheckEditTrierCorrespondance.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditHide.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbLecteur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditCurrentPath.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
