Partial Class FormCompte
    Inherits DevExpress.XtraEditors.XtraForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.PanelInfos = New DevExpress.XtraEditors.PanelControl()
        Me.gbxApplications = New DevExpress.XtraEditors.PanelControl()
        Me.TabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.TabPageDomestique = New DevExpress.XtraTab.XtraTabPage()
        Me.btPersonnalisation = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSDDB2B = New ControlUtil.TextboxAlphaNum()
        Me.chkPortefeuille = New DevExpress.XtraEditors.CheckEdit()
        Me.txtPrelevements = New ControlUtil.TextboxAlphaNum()
        Me.chkSDD_B2B = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPrelevements = New DevExpress.XtraEditors.CheckEdit()
        Me.chkFluxNxBP = New DevExpress.XtraEditors.CheckEdit()
        Me.chkReleve = New DevExpress.XtraEditors.CheckEdit()
        Me.lblNumEmetteur1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtVirements = New ControlUtil.TextboxAlphaNum()
        Me.chkRemiseExecution = New DevExpress.XtraEditors.CheckEdit()
        Me.pnlDateExecution = New DevExpress.XtraEditors.PanelControl()
        Me.dtpDateAcc = New ControlUtil.DateEditSuite()
        Me.txtDateAcc = New DevExpress.XtraEditors.TextEdit()
        Me.Label17 = New DevExpress.XtraEditors.LabelControl()
        Me.lblDevise = New DevExpress.XtraEditors.LabelControl()
        Me.chkVirEur = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPortefeuille = New ControlUtil.TextboxAlphaNum()
        Me.lblNumEmetteur2 = New DevExpress.XtraEditors.LabelControl()
        Me.Label3 = New DevExpress.XtraEditors.LabelControl()
        Me.lblDateAcc = New DevExpress.XtraEditors.LabelControl()
        Me.chkSDD = New DevExpress.XtraEditors.CheckEdit()
        Me.txtMontantDecouvert = New ControlUtil.TextboxMontant()
        Me.txtSCT = New ControlUtil.TextboxAlphaNum()
        Me.chkVirements = New DevExpress.XtraEditors.CheckEdit()
        Me.lblNumEmetteur3 = New DevExpress.XtraEditors.LabelControl()
        Me.chkSCT = New DevExpress.XtraEditors.CheckEdit()
        Me.Label1 = New DevExpress.XtraEditors.LabelControl()
        Me.chkAcc = New DevExpress.XtraEditors.CheckEdit()
        Me.txtSDD = New ControlUtil.TextboxAlphaNum()
        Me.txtVirEur = New ControlUtil.TextboxAlphaNum()
        Me.TabPageInternational = New DevExpress.XtraTab.XtraTabPage()
        Me.chkAncNorme = New DevExpress.XtraEditors.CheckEdit()
        Me.cboTypeRemise = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.gbxCompteFrais = New DevExpress.XtraEditors.GroupControl()
        Me.pnlCompteFrais = New DevExpress.XtraEditors.PanelControl()
        Me.Label6 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCodePays = New ControlUtil.TextboxAlphaNum()
        Me.cbosCompteFrais = New ControlUtil.ComboAlphaNum()
        Me.txtDevise = New ControlUtil.TextboxAlphaNum()
        Me.Label7 = New DevExpress.XtraEditors.LabelControl()
        Me.Label9 = New DevExpress.XtraEditors.LabelControl()
        Me.Label8 = New DevExpress.XtraEditors.LabelControl()
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl()
        Me.txtIbanFrais7 = New ControlUtil.TextboxAlphaNum()
        Me.txtIbanFrais6 = New ControlUtil.TextboxAlphaNum()
        Me.txtIbanFrais5 = New ControlUtil.TextboxAlphaNum()
        Me.txtIbanFrais4 = New ControlUtil.TextboxAlphaNum()
        Me.txtIbanFrais3 = New ControlUtil.TextboxAlphaNum()
        Me.txtIbanFrais1 = New ControlUtil.TextboxAlphaNum()
        Me.txtIbanFrais2 = New ControlUtil.TextboxNum()
        Me.txtIbanFrais8 = New ControlUtil.TextboxAlphaNum()
        Me.Label5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtVirInt = New ControlUtil.TextboxAlphaNum()
        Me.Label4 = New DevExpress.XtraEditors.LabelControl()
        Me.chkVirInt = New DevExpress.XtraEditors.CheckEdit()
        Me.chkFluxNxBP2 = New DevExpress.XtraEditors.CheckEdit()
        Me.TabPageMT101 = New DevExpress.XtraTab.XtraTabPage()
        Me.pnlNonDispo = New DevExpress.XtraEditors.PanelControl()
        Me.Label16 = New DevExpress.XtraEditors.LabelControl()
        Me.chkAncNorme2 = New DevExpress.XtraEditors.CheckEdit()
        Me.gbxCompteDebiter = New DevExpress.XtraEditors.GroupControl()
        Me.pnlCompteDebiter = New DevExpress.XtraEditors.PanelControl()
        Me.Label13 = New DevExpress.XtraEditors.LabelControl()
        Me.BoutonTooltip2 = New ControlUtil.BoutonTooltip(Me.components)
        Me.txtCodeBIC = New ControlUtil.TextboxAlphaNum()
        Me.txtCodeBicDebiter = New ControlUtil.TextboxAlphaNum()
        Me.Label12 = New DevExpress.XtraEditors.LabelControl()
        Me.cboDeviseDebiter = New ControlUtil.ComboAlphaNum()
        Me.btnListeBanquesDebiter = New DevExpress.XtraEditors.SimpleButton()
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        Me.Label15 = New DevExpress.XtraEditors.LabelControl()
        Me.cbosBanqueDebiter = New ControlUtil.ComboAlphaNum()
        Me.Label14 = New DevExpress.XtraEditors.LabelControl()
        Me.cboCodePaysDebiter = New ControlUtil.ComboAlphaNum()
        Me.pnlIbanDebiter = New DevExpress.XtraEditors.PanelControl()
        Me.txtIbanDebiter10 = New ControlUtil.TextboxUtil()
        Me.txtIbanDebiter9 = New ControlUtil.TextboxUtil()
        Me.txtIbanDebiter8 = New ControlUtil.TextboxUtil()
        Me.txtIbanDebiter7 = New ControlUtil.TextboxUtil()
        Me.txtIbanDebiter6 = New ControlUtil.TextboxUtil()
        Me.txtIbanDebiter5 = New ControlUtil.TextboxUtil()
        Me.txtIbanDebiter4 = New ControlUtil.TextboxUtil()
        Me.txtIbanDebiter3 = New ControlUtil.TextboxUtil()
        Me.txtIbanDebiter2 = New ControlUtil.TextboxUtil()
        Me.txtIbanDebiter1 = New ControlUtil.TextboxUtil()
        Me.pnlBbanInconnuDebiter = New DevExpress.XtraEditors.PanelControl()
        Me.txtBbanDebiter0 = New ControlUtil.TextboxUtil()
        Me.pnlBbanConnuDebiter = New DevExpress.XtraEditors.PanelControl()
        Me.txtBbanDebiter4 = New ControlUtil.TextboxUtil()
        Me.txtBbanDebiter3 = New ControlUtil.TextboxUtil()
        Me.txtBbanDebiter2 = New ControlUtil.TextboxUtil()
        Me.txtBbanDebiter1 = New ControlUtil.TextboxUtil()
        Me.radIBANDebiter = New DevExpress.XtraEditors.CheckEdit()
        Me.radLibreDebiter = New DevExpress.XtraEditors.CheckEdit()
        Me.radBBANDebiter = New DevExpress.XtraEditors.CheckEdit()
        Me.cboTypeRemiseSwift = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.Label10 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSwift = New ControlUtil.TextboxAlphaNum()
        Me.Label11 = New DevExpress.XtraEditors.LabelControl()
        Me.chkSwift = New DevExpress.XtraEditors.CheckEdit()
        Me.TabPageSMR = New DevExpress.XtraTab.XtraTabPage()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.pnlQXBAN = New DevExpress.XtraEditors.PanelControl()
        Me.txtQXBANIdentifiantInterneBIC = New ControlUtil.TextboxUtil()
        Me.txtQXBANBIC = New ControlUtil.TextboxUtil()
        Me.txtQXBANCle = New ControlUtil.TextboxUtil()
        Me.txtQXBANQX = New ControlUtil.TextboxUtil()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.chkSMR = New DevExpress.XtraEditors.CheckEdit()
        Me.txtSEPAmailICQX = New ControlUtil.TextboxAlphaNum()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtNomFichier = New ControlUtil.TextboxAlphaNum()
        Me.lblNomFichier = New DevExpress.XtraEditors.LabelControl()
        Me.PanelSeparBanqueAppl = New DevExpress.XtraEditors.PanelControl()
        Me.gbxBanque = New DevExpress.XtraEditors.PanelControl()
        Me.txtNomBanque = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.btnListeBanques = New DevExpress.XtraEditors.SimpleButton()
        Me.Label2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtnumFax = New ControlUtil.TextboxNum()
        Me.txtSiege = New ControlUtil.TextboxAlphaNum()
        Me.lblFax = New DevExpress.XtraEditors.LabelControl()
        Me.lblSiege = New DevExpress.XtraEditors.LabelControl()
        Me.lblBanque = New DevExpress.XtraEditors.LabelControl()
        Me.PanelSeparCompteBanque = New DevExpress.XtraEditors.PanelControl()
        Me.gbxCompteBancaire = New DevExpress.XtraEditors.PanelControl()
        Me.lblIBAN = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.BoutonTooltip1 = New ControlUtil.BoutonTooltip(Me.components)
        Me.txtnumRib1 = New ControlUtil.TextboxAlphaNum()
        Me.txtAgence = New ControlUtil.TextboxAlphaNum()
        Me.txtIntitule = New ControlUtil.TextboxAlphaNum()
        Me.lblAgence = New DevExpress.XtraEditors.LabelControl()
        Me.lblRib = New DevExpress.XtraEditors.LabelControl()
        Me.lblIntitule = New DevExpress.XtraEditors.LabelControl()
        Me.pnlIban = New DevExpress.XtraEditors.PanelControl()
        Me.txtIban7 = New ControlUtil.TextboxAlphaNum()
        Me.txtIban6 = New ControlUtil.TextboxAlphaNum()
        Me.txtIban5 = New ControlUtil.TextboxAlphaNum()
        Me.txtIban4 = New ControlUtil.TextboxAlphaNum()
        Me.txtIban3 = New ControlUtil.TextboxAlphaNum()
        Me.txtIban1 = New ControlUtil.TextboxAlphaNum()
        Me.txtIban2 = New ControlUtil.TextboxNum()
        Me.txtIban8 = New ControlUtil.TextboxAlphaNum()
        Me.txtnumRib2 = New ControlUtil.TextboxAlphaNum()
        Me.txtRib3 = New ControlUtil.TextboxAlphaNum()
        Me.txtnumRib4 = New ControlUtil.TextboxNum()
        Me.PanelBoutons = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEnregistrer = New DevExpress.XtraEditors.SimpleButton()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.LookUpEditSociete = New DevExpress.XtraEditors.LookUpEdit()
        Me.btnNouvelleSociete = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PanelInfos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelInfos.SuspendLayout()
        CType(Me.gbxApplications, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxApplications.SuspendLayout()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPageDomestique.SuspendLayout()
        CType(Me.txtSDDB2B.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPortefeuille.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrelevements.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSDD_B2B.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrelevements.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFluxNxBP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkReleve.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVirements.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkRemiseExecution.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlDateExecution, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDateExecution.SuspendLayout()
        CType(Me.dtpDateAcc.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDateAcc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDateAcc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVirEur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPortefeuille.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSDD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMontantDecouvert.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSCT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVirements.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSCT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAcc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSDD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVirEur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageInternational.SuspendLayout()
        CType(Me.chkAncNorme.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTypeRemise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxCompteFrais, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxCompteFrais.SuspendLayout()
        CType(Me.pnlCompteFrais, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCompteFrais.SuspendLayout()
        CType(Me.txtCodePays.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbosCompteFrais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDevise.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.txtIbanFrais7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIbanFrais6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIbanFrais5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIbanFrais4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIbanFrais3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIbanFrais1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIbanFrais2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIbanFrais8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVirInt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVirInt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFluxNxBP2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageMT101.SuspendLayout()
        CType(Me.pnlNonDispo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlNonDispo.SuspendLayout()
        CType(Me.chkAncNorme2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxCompteDebiter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxCompteDebiter.SuspendLayout()
        CType(Me.pnlCompteDebiter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCompteDebiter.SuspendLayout()
        CType(Me.txtCodeBIC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodeBicDebiter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDeviseDebiter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbosBanqueDebiter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboCodePaysDebiter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlIbanDebiter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlIbanDebiter.SuspendLayout()
        CType(Me.txtIbanDebiter10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIbanDebiter9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIbanDebiter8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIbanDebiter7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIbanDebiter6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIbanDebiter5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIbanDebiter4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIbanDebiter3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIbanDebiter2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIbanDebiter1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlBbanInconnuDebiter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBbanInconnuDebiter.SuspendLayout()
        CType(Me.txtBbanDebiter0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlBbanConnuDebiter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBbanConnuDebiter.SuspendLayout()
        CType(Me.txtBbanDebiter4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBbanDebiter3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBbanDebiter2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBbanDebiter1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radIBANDebiter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radLibreDebiter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radBBANDebiter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTypeRemiseSwift, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSwift.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSwift.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageSMR.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.pnlQXBAN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlQXBAN.SuspendLayout()
        CType(Me.txtQXBANIdentifiantInterneBIC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQXBANBIC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQXBANCle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQXBANQX.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSMR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSEPAmailICQX.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomFichier.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelSeparBanqueAppl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxBanque.SuspendLayout()
        CType(Me.txtNomBanque.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumFax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSiege.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelSeparCompteBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxCompteBancaire, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxCompteBancaire.SuspendLayout()
        CType(Me.txtnumRib1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAgence.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIntitule.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlIban, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlIban.SuspendLayout()
        CType(Me.txtIban7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIban6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIban5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIban4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIban3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIban1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIban2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIban8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumRib2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRib3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumRib4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelBoutons, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBoutons.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.LookUpEditSociete.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelInfos
        '
        Me.PanelInfos.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelInfos.Appearance.Options.UseBackColor = True
        Me.PanelInfos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelInfos.Controls.Add(Me.gbxApplications)
        Me.PanelInfos.Controls.Add(Me.PanelSeparBanqueAppl)
        Me.PanelInfos.Controls.Add(Me.gbxBanque)
        Me.PanelInfos.Controls.Add(Me.PanelSeparCompteBanque)
        Me.PanelInfos.Controls.Add(Me.gbxCompteBancaire)
        Me.PanelInfos.Location = New System.Drawing.Point(42, 27)
        Me.PanelInfos.Name = "PanelInfos"
        Me.PanelInfos.Size = New System.Drawing.Size(698, 539)
        Me.PanelInfos.TabIndex = 0
        '
        'gbxApplications
        '
        Me.gbxApplications.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxApplications.Appearance.Options.UseBackColor = True
        Me.gbxApplications.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxApplications.Controls.Add(Me.TabControl1)
        Me.gbxApplications.Controls.Add(Me.LabelControl2)
        Me.gbxApplications.Controls.Add(Me.txtNomFichier)
        Me.gbxApplications.Controls.Add(Me.lblNomFichier)
        Me.gbxApplications.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbxApplications.Location = New System.Drawing.Point(0, 240)
        Me.gbxApplications.Name = "gbxApplications"
        Me.gbxApplications.Size = New System.Drawing.Size(698, 299)
        Me.gbxApplications.TabIndex = 3
        '
        'TabControl1
        '
        Me.TabControl1.CausesValidation = False
        Me.TabControl1.Location = New System.Drawing.Point(9, 24)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedTabPage = Me.TabPageDomestique
        Me.TabControl1.Size = New System.Drawing.Size(681, 250)
        Me.TabControl1.TabIndex = 0
        Me.TabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.TabPageDomestique, Me.TabPageInternational, Me.TabPageMT101, Me.TabPageSMR})
        '
        'TabPageDomestique
        '
        Me.TabPageDomestique.Appearance.PageClient.BackColor = System.Drawing.Color.Transparent
        Me.TabPageDomestique.Appearance.PageClient.Options.UseBackColor = True
        Me.TabPageDomestique.Controls.Add(Me.btPersonnalisation)
        Me.TabPageDomestique.Controls.Add(Me.LabelControl8)
        Me.TabPageDomestique.Controls.Add(Me.txtSDDB2B)
        Me.TabPageDomestique.Controls.Add(Me.chkPortefeuille)
        Me.TabPageDomestique.Controls.Add(Me.txtPrelevements)
        Me.TabPageDomestique.Controls.Add(Me.chkSDD_B2B)
        Me.TabPageDomestique.Controls.Add(Me.chkPrelevements)
        Me.TabPageDomestique.Controls.Add(Me.chkFluxNxBP)
        Me.TabPageDomestique.Controls.Add(Me.chkReleve)
        Me.TabPageDomestique.Controls.Add(Me.lblNumEmetteur1)
        Me.TabPageDomestique.Controls.Add(Me.txtVirements)
        Me.TabPageDomestique.Controls.Add(Me.chkRemiseExecution)
        Me.TabPageDomestique.Controls.Add(Me.pnlDateExecution)
        Me.TabPageDomestique.Controls.Add(Me.Label17)
        Me.TabPageDomestique.Controls.Add(Me.lblDevise)
        Me.TabPageDomestique.Controls.Add(Me.chkVirEur)
        Me.TabPageDomestique.Controls.Add(Me.LabelControl5)
        Me.TabPageDomestique.Controls.Add(Me.txtPortefeuille)
        Me.TabPageDomestique.Controls.Add(Me.lblNumEmetteur2)
        Me.TabPageDomestique.Controls.Add(Me.Label3)
        Me.TabPageDomestique.Controls.Add(Me.lblDateAcc)
        Me.TabPageDomestique.Controls.Add(Me.chkSDD)
        Me.TabPageDomestique.Controls.Add(Me.txtMontantDecouvert)
        Me.TabPageDomestique.Controls.Add(Me.txtSCT)
        Me.TabPageDomestique.Controls.Add(Me.chkVirements)
        Me.TabPageDomestique.Controls.Add(Me.lblNumEmetteur3)
        Me.TabPageDomestique.Controls.Add(Me.chkSCT)
        Me.TabPageDomestique.Controls.Add(Me.Label1)
        Me.TabPageDomestique.Controls.Add(Me.chkAcc)
        Me.TabPageDomestique.Controls.Add(Me.txtSDD)
        Me.TabPageDomestique.Controls.Add(Me.txtVirEur)
        Me.TabPageDomestique.Name = "TabPageDomestique"
        Me.TabPageDomestique.Size = New System.Drawing.Size(674, 221)
        Me.TabPageDomestique.Text = "Domestique"
        '
        'btPersonnalisation
        '
        Me.btPersonnalisation.Appearance.Font = New System.Drawing.Font("Tahoma", 7.25!)
        Me.btPersonnalisation.Appearance.Options.UseFont = True
        Me.btPersonnalisation.Location = New System.Drawing.Point(400, 50)
        Me.btPersonnalisation.Name = "btPersonnalisation"
        Me.btPersonnalisation.Size = New System.Drawing.Size(128, 20)
        Me.btPersonnalisation.TabIndex = 1007
        Me.btPersonnalisation.Text = "Personnalisation Mandat"
        Me.btPersonnalisation.Visible = False
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(161, 76)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(89, 13)
        Me.LabelControl8.TabIndex = 1006
        Me.LabelControl8.Text = "Id. créancier (ICS)"
        '
        'txtSDDB2B
        '
        Me.txtSDDB2B.AutoriserCaractEspace = False
        Me.txtSDDB2B.AutoriserCaractNonAlphaNum = True
        Me.txtSDDB2B.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtSDDB2B.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtSDDB2B.CharacterCasing = "Upper"
        Me.txtSDDB2B.EditValue = ""
        Me.txtSDDB2B.Enabled = False
        Me.txtSDDB2B.Location = New System.Drawing.Point(258, 74)
        Me.txtSDDB2B.MaxLength = 35
        Me.txtSDDB2B.Name = "txtSDDB2B"
        Me.txtSDDB2B.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtSDDB2B.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSDDB2B.Properties.MaxLength = 35
        Me.txtSDDB2B.ReadOnlyTexte = False
        Me.txtSDDB2B.Size = New System.Drawing.Size(139, 20)
        Me.txtSDDB2B.TabIndex = 1005
        Me.txtSDDB2B.TextAlign = ""
        '
        'chkPortefeuille
        '
        Me.chkPortefeuille.Location = New System.Drawing.Point(3, 2)
        Me.chkPortefeuille.Name = "chkPortefeuille"
        Me.chkPortefeuille.Properties.Caption = "Portefeuille"
        Me.chkPortefeuille.Size = New System.Drawing.Size(104, 19)
        Me.chkPortefeuille.TabIndex = 0
        '
        'txtPrelevements
        '
        Me.txtPrelevements.AutoriserCaractEspace = True
        Me.txtPrelevements.AutoriserCaractNonAlphaNum = True
        Me.txtPrelevements.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtPrelevements.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtPrelevements.CharacterCasing = "Upper"
        Me.txtPrelevements.EditValue = ""
        Me.txtPrelevements.Enabled = False
        Me.txtPrelevements.Location = New System.Drawing.Point(258, 26)
        Me.txtPrelevements.MaxLength = 6
        Me.txtPrelevements.Name = "txtPrelevements"
        Me.txtPrelevements.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtPrelevements.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPrelevements.Properties.MaxLength = 6
        Me.txtPrelevements.ReadOnlyTexte = False
        Me.txtPrelevements.Size = New System.Drawing.Size(139, 20)
        Me.txtPrelevements.TabIndex = 6
        Me.txtPrelevements.TextAlign = ""
        '
        'chkSDD_B2B
        '
        Me.chkSDD_B2B.Location = New System.Drawing.Point(3, 73)
        Me.chkSDD_B2B.Name = "chkSDD_B2B"
        Me.chkSDD_B2B.Properties.Caption = "Prélèvements SEPA B2B"
        Me.chkSDD_B2B.Size = New System.Drawing.Size(137, 19)
        Me.chkSDD_B2B.TabIndex = 1004
        '
        'chkPrelevements
        '
        Me.chkPrelevements.Location = New System.Drawing.Point(3, 26)
        Me.chkPrelevements.Name = "chkPrelevements"
        Me.chkPrelevements.Properties.Caption = "Prélèvements"
        Me.chkPrelevements.Size = New System.Drawing.Size(104, 19)
        Me.chkPrelevements.TabIndex = 5
        '
        'chkFluxNxBP
        '
        Me.chkFluxNxBP.Enabled = False
        Me.chkFluxNxBP.Location = New System.Drawing.Point(264, 181)
        Me.chkFluxNxBP.Name = "chkFluxNxBP"
        Me.chkFluxNxBP.Properties.Appearance.Options.UseFont = True
        Me.chkFluxNxBP.Properties.Appearance.Options.UseTextOptions = True
        Me.chkFluxNxBP.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkFluxNxBP.Properties.Caption = "Flux Banques Populaires via NxBP"
        Me.chkFluxNxBP.Size = New System.Drawing.Size(190, 19)
        Me.chkFluxNxBP.TabIndex = 7
        '
        'chkReleve
        '
        Me.chkReleve.Location = New System.Drawing.Point(3, 200)
        Me.chkReleve.Name = "chkReleve"
        Me.chkReleve.Properties.Caption = "Relevés"
        Me.chkReleve.Size = New System.Drawing.Size(104, 19)
        Me.chkReleve.TabIndex = 8
        '
        'lblNumEmetteur1
        '
        Me.lblNumEmetteur1.Location = New System.Drawing.Point(161, 5)
        Me.lblNumEmetteur1.Name = "lblNumEmetteur1"
        Me.lblNumEmetteur1.Size = New System.Drawing.Size(59, 13)
        Me.lblNumEmetteur1.TabIndex = 999
        Me.lblNumEmetteur1.Text = "N° émetteur"
        '
        'txtVirements
        '
        Me.txtVirements.AutoriserCaractEspace = True
        Me.txtVirements.AutoriserCaractNonAlphaNum = True
        Me.txtVirements.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtVirements.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtVirements.CharacterCasing = "Upper"
        Me.txtVirements.EditValue = ""
        Me.txtVirements.Enabled = False
        Me.txtVirements.Location = New System.Drawing.Point(258, 98)
        Me.txtVirements.MaxLength = 6
        Me.txtVirements.Name = "txtVirements"
        Me.txtVirements.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtVirements.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtVirements.Properties.MaxLength = 6
        Me.txtVirements.ReadOnlyTexte = False
        Me.txtVirements.Size = New System.Drawing.Size(139, 20)
        Me.txtVirements.TabIndex = 1
        Me.txtVirements.TextAlign = ""
        '
        'chkRemiseExecution
        '
        Me.chkRemiseExecution.EditValue = True
        Me.chkRemiseExecution.Enabled = False
        Me.chkRemiseExecution.Location = New System.Drawing.Point(264, 166)
        Me.chkRemiseExecution.Name = "chkRemiseExecution"
        Me.chkRemiseExecution.Properties.Appearance.Options.UseTextOptions = True
        Me.chkRemiseExecution.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkRemiseExecution.Properties.Caption = "Création d'une remise par date d'éxecution"
        Me.chkRemiseExecution.Size = New System.Drawing.Size(239, 19)
        Me.chkRemiseExecution.TabIndex = 6
        '
        'pnlDateExecution
        '
        Me.pnlDateExecution.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnlDateExecution.Appearance.Options.UseBackColor = True
        Me.pnlDateExecution.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlDateExecution.Controls.Add(Me.dtpDateAcc)
        Me.pnlDateExecution.Controls.Add(Me.txtDateAcc)
        Me.pnlDateExecution.Location = New System.Drawing.Point(573, 2)
        Me.pnlDateExecution.Name = "pnlDateExecution"
        Me.pnlDateExecution.Size = New System.Drawing.Size(92, 20)
        Me.pnlDateExecution.TabIndex = 3
        '
        'dtpDateAcc
        '
        Me.dtpDateAcc.EditValue = New Date(2009, 8, 24, 0, 0, 0, 0)
        Me.dtpDateAcc.Location = New System.Drawing.Point(0, 0)
        Me.dtpDateAcc.Masque = "dd/MM/yyyy"
        Me.dtpDateAcc.Name = "dtpDateAcc"
        Me.dtpDateAcc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDateAcc.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.dtpDateAcc.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpDateAcc.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.dtpDateAcc.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpDateAcc.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.dtpDateAcc.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.dtpDateAcc.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.dtpDateAcc.Size = New System.Drawing.Size(92, 20)
        Me.dtpDateAcc.TabIndex = 3
        '
        'txtDateAcc
        '
        Me.txtDateAcc.EditValue = "__/__/____"
        Me.txtDateAcc.Enabled = False
        Me.txtDateAcc.Location = New System.Drawing.Point(0, 0)
        Me.txtDateAcc.Name = "txtDateAcc"
        Me.txtDateAcc.Size = New System.Drawing.Size(92, 20)
        Me.txtDateAcc.TabIndex = 4
        Me.txtDateAcc.TabStop = False
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(161, 123)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(59, 13)
        Me.Label17.TabIndex = 999
        Me.Label17.Text = "N° émetteur"
        '
        'lblDevise
        '
        Me.lblDevise.Location = New System.Drawing.Point(358, 169)
        Me.lblDevise.Name = "lblDevise"
        Me.lblDevise.Size = New System.Drawing.Size(20, 13)
        Me.lblDevise.TabIndex = 999
        Me.lblDevise.Text = "EUR"
        '
        'chkVirEur
        '
        Me.chkVirEur.Location = New System.Drawing.Point(3, 146)
        Me.chkVirEur.Name = "chkVirEur"
        Me.chkVirEur.Properties.Caption = "Vir. européens"
        Me.chkVirEur.Size = New System.Drawing.Size(104, 19)
        Me.chkVirEur.TabIndex = 4
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(161, 52)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(89, 13)
        Me.LabelControl5.TabIndex = 1003
        Me.LabelControl5.Text = "Id. créancier (ICS)"
        '
        'txtPortefeuille
        '
        Me.txtPortefeuille.AutoriserCaractEspace = True
        Me.txtPortefeuille.AutoriserCaractNonAlphaNum = True
        Me.txtPortefeuille.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtPortefeuille.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtPortefeuille.CharacterCasing = "Upper"
        Me.txtPortefeuille.EditValue = ""
        Me.txtPortefeuille.Enabled = False
        Me.txtPortefeuille.Location = New System.Drawing.Point(258, 2)
        Me.txtPortefeuille.MaxLength = 6
        Me.txtPortefeuille.Name = "txtPortefeuille"
        Me.txtPortefeuille.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtPortefeuille.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPortefeuille.Properties.MaxLength = 6
        Me.txtPortefeuille.ReadOnlyTexte = False
        Me.txtPortefeuille.Size = New System.Drawing.Size(139, 20)
        Me.txtPortefeuille.TabIndex = 1
        Me.txtPortefeuille.TextAlign = ""
        '
        'lblNumEmetteur2
        '
        Me.lblNumEmetteur2.Location = New System.Drawing.Point(161, 100)
        Me.lblNumEmetteur2.Name = "lblNumEmetteur2"
        Me.lblNumEmetteur2.Size = New System.Drawing.Size(59, 13)
        Me.lblNumEmetteur2.TabIndex = 999
        Me.lblNumEmetteur2.Text = "N° émetteur"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(161, 149)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 13)
        Me.Label3.TabIndex = 999
        Me.Label3.Text = "N° émetteur"
        '
        'lblDateAcc
        '
        Me.lblDateAcc.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDateAcc.Appearance.Options.UseFont = True
        Me.lblDateAcc.Appearance.Options.UseTextOptions = True
        Me.lblDateAcc.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblDateAcc.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblDateAcc.Enabled = False
        Me.lblDateAcc.Location = New System.Drawing.Point(498, 0)
        Me.lblDateAcc.Name = "lblDateAcc"
        Me.lblDateAcc.Size = New System.Drawing.Size(69, 27)
        Me.lblDateAcc.TabIndex = 999
        Me.lblDateAcc.Text = "Date convention cadre"
        '
        'chkSDD
        '
        Me.chkSDD.Location = New System.Drawing.Point(3, 50)
        Me.chkSDD.Name = "chkSDD"
        Me.chkSDD.Properties.Caption = "Prélèvements SEPA"
        Me.chkSDD.Size = New System.Drawing.Size(137, 19)
        Me.chkSDD.TabIndex = 0
        '
        'txtMontantDecouvert
        '
        Me.txtMontantDecouvert.AutoriserNegatif = False
        Me.txtMontantDecouvert.AutoriserNegatifUniquement = False
        Me.txtMontantDecouvert.CharacterCasing = 1
        Me.txtMontantDecouvert.EditValue = "0,00"
        Me.txtMontantDecouvert.Enabled = False
        Me.txtMontantDecouvert.Location = New System.Drawing.Point(217, 200)
        Me.txtMontantDecouvert.longueurPartieEntiereDuMontant = 10
        Me.txtMontantDecouvert.MaxLength = 0
        Me.txtMontantDecouvert.Name = "txtMontantDecouvert"
        Me.txtMontantDecouvert.NbDecimales = 2
        Me.txtMontantDecouvert.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtMontantDecouvert.Properties.Appearance.Options.UseTextOptions = True
        Me.txtMontantDecouvert.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtMontantDecouvert.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMontantDecouvert.Properties.Mask.EditMask = "#,###,###,##0.00"
        Me.txtMontantDecouvert.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtMontantDecouvert.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtMontantDecouvert.ReadOnlyTexte = False
        Me.txtMontantDecouvert.Size = New System.Drawing.Size(139, 20)
        Me.txtMontantDecouvert.TabIndex = 9
        '
        'txtSCT
        '
        Me.txtSCT.AutoriserCaractEspace = True
        Me.txtSCT.AutoriserCaractNonAlphaNum = True
        Me.txtSCT.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtSCT.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtSCT.CharacterCasing = "Upper"
        Me.txtSCT.EditValue = ""
        Me.txtSCT.Enabled = False
        Me.txtSCT.Location = New System.Drawing.Point(258, 121)
        Me.txtSCT.MaxLength = 16
        Me.txtSCT.Name = "txtSCT"
        Me.txtSCT.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtSCT.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSCT.Properties.MaxLength = 16
        Me.txtSCT.ReadOnlyTexte = False
        Me.txtSCT.Size = New System.Drawing.Size(139, 20)
        Me.txtSCT.TabIndex = 3
        Me.txtSCT.TextAlign = ""
        '
        'chkVirements
        '
        Me.chkVirements.Location = New System.Drawing.Point(3, 97)
        Me.chkVirements.Name = "chkVirements"
        Me.chkVirements.Properties.Caption = "Virements"
        Me.chkVirements.Size = New System.Drawing.Size(104, 19)
        Me.chkVirements.TabIndex = 0
        '
        'lblNumEmetteur3
        '
        Me.lblNumEmetteur3.Location = New System.Drawing.Point(161, 29)
        Me.lblNumEmetteur3.Name = "lblNumEmetteur3"
        Me.lblNumEmetteur3.Size = New System.Drawing.Size(59, 13)
        Me.lblNumEmetteur3.TabIndex = 999
        Me.lblNumEmetteur3.Text = "N° émetteur"
        '
        'chkSCT
        '
        Me.chkSCT.Location = New System.Drawing.Point(3, 120)
        Me.chkSCT.Name = "chkSCT"
        Me.chkSCT.Properties.Caption = "Virement SEPA"
        Me.chkSCT.Size = New System.Drawing.Size(137, 19)
        Me.chkSCT.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.Appearance.Options.UseTextOptions = True
        Me.Label1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.Label1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.Label1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label1.Location = New System.Drawing.Point(119, 195)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(92, 28)
        Me.Label1.TabIndex = 999
        Me.Label1.Text = "Montant découvert autorisé"
        '
        'chkAcc
        '
        Me.chkAcc.Enabled = False
        Me.chkAcc.Location = New System.Drawing.Point(397, -2)
        Me.chkAcc.Name = "chkAcc"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()

    End Sub

End Class
