Partial Class FormCompteDevise
    Inherits DevExpress.XtraEditors.XtraForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        Me.PanelInfos = New DevExpress.XtraEditors.PanelControl()
        Me.gbxApplications = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.TabApplicationsRattachees = New DevExpress.XtraTab.XtraTabControl()
        Me.TabInternational = New DevExpress.XtraTab.XtraTabPage()
        Me.gbxCompteFrais = New DevExpress.XtraEditors.GroupControl()
        Me.pnlCompteFrais = New DevExpress.XtraEditors.PanelControl()
        Me.Label12 = New DevExpress.XtraEditors.LabelControl()
        Me.pnlIbanFrais = New DevExpress.XtraEditors.PanelControl()
        Me.txtIbanFrais10 = New ControlUtil.TextboxUtil()
        Me.txtIbanFrais9 = New ControlUtil.TextboxUtil()
        Me.txtIbanFrais8 = New ControlUtil.TextboxUtil()
        Me.txtIbanFrais7 = New ControlUtil.TextboxUtil()
        Me.txtIbanFrais6 = New ControlUtil.TextboxUtil()
        Me.txtIbanFrais5 = New ControlUtil.TextboxUtil()
        Me.txtIbanFrais4 = New ControlUtil.TextboxUtil()
        Me.txtIbanFrais3 = New ControlUtil.TextboxUtil()
        Me.txtIbanFrais2 = New ControlUtil.TextboxUtil()
        Me.txtIbanFrais1 = New ControlUtil.TextboxUtil()
        Me.pnlBbanConnuFrais = New DevExpress.XtraEditors.PanelControl()
        Me.txtBbanFrais4 = New ControlUtil.TextboxUtil()
        Me.txtBbanFrais3 = New ControlUtil.TextboxUtil()
        Me.txtBbanFrais2 = New ControlUtil.TextboxUtil()
        Me.txtBbanFrais1 = New ControlUtil.TextboxUtil()
        Me.pnlBbanInconnuFrais = New DevExpress.XtraEditors.PanelControl()
        Me.txtBbanFrais0 = New ControlUtil.TextboxUtil()
        Me.cboDeviseFrais = New ControlUtil.ComboAlphaNum()
        Me.Label11 = New DevExpress.XtraEditors.LabelControl()
        Me.cbosCompteFrais = New ControlUtil.ComboAlphaNum()
        Me.Label10 = New DevExpress.XtraEditors.LabelControl()
        Me.cboCodesPaysFrais = New ControlUtil.ComboAlphaNum()
        Me.radIBANFrais = New DevExpress.XtraEditors.CheckEdit()
        Me.radBBANFrais = New DevExpress.XtraEditors.CheckEdit()
        Me.cboTypeRemise = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.lblDevise = New DevExpress.XtraEditors.LabelControl()
        Me.txtMontantDecouvert = New ControlUtil.TextboxMontant()
        Me.Label4 = New DevExpress.XtraEditors.LabelControl()
        Me.chkReleve = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAncNorme = New DevExpress.XtraEditors.CheckEdit()
        Me.chkFluxNxBP = New DevExpress.XtraEditors.CheckEdit()
        Me.Label15 = New DevExpress.XtraEditors.LabelControl()
        Me.txtVirInt = New ControlUtil.TextboxAlphaNum()
        Me.Label16 = New DevExpress.XtraEditors.LabelControl()
        Me.chkVirInt = New DevExpress.XtraEditors.CheckEdit()
        Me.TabSEPA = New DevExpress.XtraTab.XtraTabPage()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.ChkSCT = New DevExpress.XtraEditors.CheckEdit()
        Me.txtSCT = New ControlUtil.TextboxAlphaNum()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControlEuroPrelevements = New DevExpress.XtraEditors.PanelControl()
        Me.txtSDDB2B = New ControlUtil.TextboxAlphaNum()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.chkSDD_B2B = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSDD = New DevExpress.XtraEditors.CheckEdit()
        Me.txtSDD = New ControlUtil.TextboxAlphaNum()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.TabMT101 = New DevExpress.XtraTab.XtraTabPage()
        Me.gbxCompteDebiter = New DevExpress.XtraEditors.GroupControl()
        Me.pnlCompteDebiter = New DevExpress.XtraEditors.PanelControl()
        Me.Label18 = New DevExpress.XtraEditors.LabelControl()
        Me.BoutonTooltip2 = New ControlUtil.BoutonTooltip(Me.components)
        Me.txtBIC = New ControlUtil.TextboxAlphaNum()
        Me.txtBICDebiter = New ControlUtil.TextboxAlphaNum()
        Me.Label17 = New DevExpress.XtraEditors.LabelControl()
        Me.cboDeviseDebiter = New ControlUtil.ComboAlphaNum()
        Me.btnListeBanquesDebiter = New DevExpress.XtraEditors.SimpleButton()
        Me.Label20 = New DevExpress.XtraEditors.LabelControl()
        Me.cbosBanqueDebiter = New ControlUtil.ComboAlphaNum()
        Me.Label19 = New DevExpress.XtraEditors.LabelControl()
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
        Me.Label21 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSwift = New ControlUtil.TextboxAlphaNum()
        Me.Label22 = New DevExpress.XtraEditors.LabelControl()
        Me.pnlNonDispo = New DevExpress.XtraEditors.PanelControl()
        Me.Label1 = New DevExpress.XtraEditors.LabelControl()
        Me.chkSwift = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAncNorme2 = New DevExpress.XtraEditors.CheckEdit()
        Me.tabSEPAMailRubis = New DevExpress.XtraTab.XtraTabPage()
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
        Me.txtNomFichier = New ControlUtil.TextboxAlphaNum()
        Me.Label23 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelSepCompteAppl = New DevExpress.XtraEditors.PanelControl()
        Me.gbxCompteBancaire = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.pnlIban = New DevExpress.XtraEditors.PanelControl()
        Me.txtIban10 = New ControlUtil.TextboxUtil()
        Me.txtIban9 = New ControlUtil.TextboxUtil()
        Me.txtIban8 = New ControlUtil.TextboxUtil()
        Me.txtIban7 = New ControlUtil.TextboxUtil()
        Me.txtIban6 = New ControlUtil.TextboxUtil()
        Me.txtIban5 = New ControlUtil.TextboxUtil()
        Me.txtIban4 = New ControlUtil.TextboxUtil()
        Me.txtIban3 = New ControlUtil.TextboxUtil()
        Me.txtIban2 = New ControlUtil.TextboxUtil()
        Me.txtIban1 = New ControlUtil.TextboxUtil()
        Me.pnlBbanConnu = New DevExpress.XtraEditors.PanelControl()
        Me.txtBban4 = New ControlUtil.TextboxUtil()
        Me.txtBban3 = New ControlUtil.TextboxUtil()
        Me.txtBban2 = New ControlUtil.TextboxUtil()
        Me.txtBban1 = New ControlUtil.TextboxUtil()
        Me.pnlBbanInconnu = New DevExpress.XtraEditors.PanelControl()
        Me.txtBban0 = New ControlUtil.TextboxUtil()
        Me.cboCodePays = New ControlUtil.ComboAlphaNum()
        Me.lblCodePays = New DevExpress.XtraEditors.LabelControl()
        Me.lblDevise2 = New DevExpress.XtraEditors.LabelControl()
        Me.cboDevise = New ControlUtil.ComboAlphaNum()
        Me.radIBAN = New DevExpress.XtraEditors.CheckEdit()
        Me.radBBAN = New DevExpress.XtraEditors.CheckEdit()
        Me.PanelSeparBanqueCompte = New DevExpress.XtraEditors.PanelControl()
        Me.gbxBanque = New DevExpress.XtraEditors.PanelControl()
        Me.btnListeBanques = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.BoutonTooltip1 = New ControlUtil.BoutonTooltip(Me.components)
        Me.txtnumFax = New ControlUtil.TextboxNum()
        Me.lblFax = New DevExpress.XtraEditors.LabelControl()
        Me.cboCodePaysBanque = New ControlUtil.ComboAlphaNum()
        Me.lblPays = New DevExpress.XtraEditors.LabelControl()
        Me.txtAdresse3 = New ControlUtil.TextboxAlphaNum()
        Me.txtAdresse2 = New ControlUtil.TextboxAlphaNum()
        Me.txtAdresse1 = New ControlUtil.TextboxAlphaNum()
        Me.cbosBanque = New ControlUtil.ComboAlphaNum()
        Me.Label2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblAdresse = New DevExpress.XtraEditors.LabelControl()
        Me.lblBanque = New DevExpress.XtraEditors.LabelControl()
        Me.PanelSeparIntituleBanque = New DevExpress.XtraEditors.PanelControl()
        Me.pnlIntitule = New DevExpress.XtraEditors.PanelControl()
        Me.LookUpEditSociete = New DevExpress.XtraEditors.LookUpEdit()
        Me.btnNouvelleSociete = New DevExpress.XtraEditors.SimpleButton()
        Me.lblIntituleSociete = New DevExpress.XtraEditors.LabelControl()
        Me.lblIntitule = New DevExpress.XtraEditors.LabelControl()
        Me.txtIntitule = New ControlUtil.TextboxAlphaNum()
        Me.PanelBoutons = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEnregistrer = New DevExpress.XtraEditors.SimpleButton()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        CType(Me.PanelInfos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelInfos.SuspendLayout()
        CType(Me.gbxApplications, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxApplications.SuspendLayout()
        CType(Me.TabApplicationsRattachees, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabApplicationsRattachees.SuspendLayout()
        Me.TabInternational.SuspendLayout()
        CType(Me.gbxCompteFrais, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxCompteFrais.SuspendLayout()
        CType(Me.pnlCompteFrais, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCompteFrais.SuspendLayout()
        CType(Me.pnlIbanFrais, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlIbanFrais.SuspendLayout()
        CType(Me.txtIbanFrais10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIbanFrais9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIbanFrais8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIbanFrais7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIbanFrais6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIbanFrais5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIbanFrais4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIbanFrais3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIbanFrais2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIbanFrais1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlBbanConnuFrais, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBbanConnuFrais.SuspendLayout()
        CType(Me.txtBbanFrais4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBbanFrais3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBbanFrais2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBbanFrais1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlBbanInconnuFrais, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBbanInconnuFrais.SuspendLayout()
        CType(Me.txtBbanFrais0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDeviseFrais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbosCompteFrais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboCodesPaysFrais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radIBANFrais.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radBBANFrais.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTypeRemise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMontantDecouvert.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkReleve.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAncNorme.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFluxNxBP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVirInt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVirInt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabSEPA.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.ChkSCT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSCT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControlEuroPrelevements, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlEuroPrelevements.SuspendLayout()
        CType(Me.txtSDDB2B.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSDD_B2B.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSDD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSDD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabMT101.SuspendLayout()
        CType(Me.gbxCompteDebiter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxCompteDebiter.SuspendLayout()
        CType(Me.pnlCompteDebiter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCompteDebiter.SuspendLayout()
        CType(Me.txtBIC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBICDebiter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.pnlNonDispo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlNonDispo.SuspendLayout()
        CType(Me.chkSwift.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAncNorme2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabSEPAMailRubis.SuspendLayout()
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
        CType(Me.PanelSepCompteAppl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxCompteBancaire, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxCompteBancaire.SuspendLayout()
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
        CType(Me.cboCodePays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDevise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radIBAN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radBBAN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelSeparBanqueCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxBanque.SuspendLayout()
        CType(Me.txtnumFax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboCodePaysBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdresse3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdresse2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdresse1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbosBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelSeparIntituleBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlIntitule, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlIntitule.SuspendLayout()
        CType(Me.LookUpEditSociete.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIntitule.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelBoutons, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBoutons.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraScrollableControl1.SuspendLayout()
        Me.SuspendLayout()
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
        'PanelInfos
        '
        Me.PanelInfos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelInfos.Controls.Add(Me.gbxApplications)
        Me.PanelInfos.Controls.Add(Me.PanelSepCompteAppl)
        Me.PanelInfos.Controls.Add(Me.gbxCompteBancaire)
        Me.PanelInfos.Controls.Add(Me.PanelSeparBanqueCompte)
        Me.PanelInfos.Controls.Add(Me.gbxBanque)
        Me.PanelInfos.Controls.Add(Me.PanelSeparIntituleBanque)
        Me.PanelInfos.Controls.Add(Me.pnlIntitule)
        Me.PanelInfos.Location = New System.Drawing.Point(19, 3)
        Me.PanelInfos.Name = "PanelInfos"
        Me.PanelInfos.Size = New System.Drawing.Size(638, 698)
        Me.PanelInfos.TabIndex = 0
        '
        'gbxApplications
        '
        Me.gbxApplications.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxApplications.Appearance.Options.UseBackColor = True
        Me.gbxApplications.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxApplications.Controls.Add(Me.LabelControl2)
        Me.gbxApplications.Controls.Add(Me.TabApplicationsRattachees)
        Me.gbxApplications.Controls.Add(Me.txtNomFichier)
        Me.gbxApplications.Controls.Add(Me.Label23)
        Me.gbxApplications.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbxApplications.Location = New System.Drawing.Point(0, 382)
        Me.gbxApplications.Name = "gbxApplications"
        Me.gbxApplications.Size = New System.Drawing.Size(638, 316)
        Me.gbxApplications.TabIndex = 3
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl2.Appearance.Options.UseBackColor = True
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseTextOptions = True
        Me.LabelControl2.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl2.LineVisible = True
        Me.LabelControl2.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(638, 21)
        Me.LabelControl2.TabIndex = 999
        Me.LabelControl2.Text = "Applications rattachées"
        '
        'TabApplicationsRattachees
        '
        Me.TabApplicationsRattachees.CausesValidation = False
        Me.TabApplicationsRattachees.Location = New System.Drawing.Point(11, 23)
        Me.TabApplicationsRattachees.LookAndFeel.SkinName = "Office 2007 Blue"
        Me.TabApplicationsRattachees.Name = "TabApplicationsRattachees"
        Me.TabApplicationsRattachees.SelectedTabPage = Me.TabInternational
        Me.TabApplicationsRattachees.Size = New System.Drawing.Size(624, 259)
        Me.TabApplicationsRattachees.TabIndex = 0
        Me.TabApplicationsRattachees.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.TabInternational, Me.TabSEPA, Me.TabMT101, Me.tabSEPAMailRubis})
        '
        'TabInternational
        '
        Me.TabInternational.Appearance.PageClient.BackColor = System.Drawing.Color.Transparent
        Me.TabInternational.Appearance.PageClient.Options.UseBackColor = True
        Me.TabInternational.Controls.Add(Me.gbxCompteFrais)
        Me.TabInternational.Controls.Add(Me.cboTypeRemise)
        Me.TabInternational.Controls.Add(Me.lblDevise)
        Me.TabInternational.Controls.Add(Me.txtMontantDecouvert)
        Me.TabInternational.Controls.Add(Me.Label4)
        Me.TabInternational.Controls.Add(Me.chkReleve)
        Me.TabInternational.Controls.Add(Me.chkAncNorme)
        Me.TabInternational.Controls.Add(Me.chkFluxNxBP)
        Me.TabInternational.Controls.Add(Me.Label15)
        Me.TabInternational.Controls.Add(Me.txtVirInt)
        Me.TabInternational.Controls.Add(Me.Label16)
        Me.TabInternational.Controls.Add(Me.chkVirInt)
        Me.TabInternational.Name = "TabInternational"
        Me.TabInternational.Size = New System.Drawing.Size(617, 230)
        Me.TabInternational.Text = "International"
        '
        'gbxCompteFrais
        '
        Me.gbxCompteFrais.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gbxCompteFrais.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.gbxCompteFrais.Appearance.Options.UseBackColor = True
        Me.gbxCompteFrais.Appearance.Options.UseBorderColor = True
        Me.gbxCompteFrais.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gbxCompteFrais.Controls.Add(Me.pnlCompteFrais)
        Me.gbxCompteFrais.Location = New System.Drawing.Point(20, 113)
        Me.gbxCompteFrais.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.gbxCompteFrais.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gbxCompteFrais.Name = "gbxCompteFrais"
        Me.gbxCompteFrais.Size = New System.Drawing.Size(586, 105)
        Me.gbxCompteFrais.TabIndex = 7
        Me.gbxCompteFrais.Text = "Compte de frais"
        '
        'pnlCompteFrais
        '
        Me.pnlCompteFrais.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnlCompteFrais.Appearance.Options.UseBackColor = True
        Me.pnlCompteFrais.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlCompteFrais.Controls.Add(Me.Label12)
        Me.pnlCompteFrais.Controls.Add(Me.pnlIbanFrais)
        Me.pnlCompteFrais.Controls.Add(Me.pnlBbanConnuFrais)
        Me.pnlCompteFrais.Controls.Add(Me.pnlBbanInconnuFrais)
        Me.pnlCompteFrais.Controls.Add(Me.cboDeviseFrais)
        Me.pnlCompteFrais.Controls.Add(Me.Label11)
        Me.pnlCompteFrais.Controls.Add(Me.cbosCompteFrais)
        Me.pnlCompteFrais.Controls.Add(Me.Label10)
        Me.pnlCompteFrais.Controls.Add(Me.cboCodesPaysFrais)
        Me.pnlCompteFrais.Controls.Add(Me.radIBANFrais)
        Me.pnlCompteFrais.Controls.Add(Me.radBBANFrais)
        Me.pnlCompteFrais.Enabled = False
        Me.pnlCompteFrais.Location = New System.Drawing.Point(10, 22)
        Me.pnlCompteFrais.Name = "pnlCompteFrais"
        Me.pnlCompteFrais.Size = New System.Drawing.Size(546, 75)
        Me.pnlCompteFrais.TabIndex = 1000
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(0, 3)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(34, 13)
        Me.Label12.TabIndex = 999
        Me.Label12.Text = "Intitulé"
        '
        'pnlIbanFrais
        '
        Me.pnlIbanFrais.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnlIbanFrais.Appearance.Options.UseBackColor = True
        Me.pnlIbanFrais.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlIbanFrais.Controls.Add(Me.txtIbanFrais10)
        Me.pnlIbanFrais.Controls.Add(Me.txtIbanFrais9)
        Me.pnlIbanFrais.Controls.Add(Me.txtIbanFrais8)
        Me.pnlIbanFrais.Controls.Add(Me.txtIbanFrais7)
        Me.pnlIbanFrais.Controls.Add(Me.txtIbanFrais6)
        Me.pnlIbanFrais.Controls.Add(Me.txtIbanFrais5)
        Me.pnlIbanFrais.Controls.Add(Me.txtIbanFrais4)
        Me.pnlIbanFrais.Controls.Add(Me.txtIbanFrais3)
        Me.pnlIbanFrais.Controls.Add(Me.txtIbanFrais2)
        Me.pnlIbanFrais.Controls.Add(Me.txtIbanFrais1)
        Me.pnlIbanFrais.Location = New System.Drawing.Point(103, 50)
        Me.pnlIbanFrais.Name = "pnlIbanFrais"
        Me.pnlIbanFrais.Size = New System.Drawing.Size(443, 25)
        Me.pnlIbanFrais.TabIndex = 3
        '
        'txtIbanFrais10
        '
        Me.txtIbanFrais10.AutoriserCaractAlphaMaj = True
        Me.txtIbanFrais10.AutoriserCaractEspace = False
        Me.txtIbanFrais10.AutoriserCaractNonAlphaNum = False
        Me.txtIbanFrais10.AutoriserCaractNum = True
        Me.txtIbanFrais10.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIbanFrais10.CharacterCasing = Nothing
        Me.txtIbanFrais10.Location = New System.Drawing.Point(417, 2)
        Me.txtIbanFrais10.Name = "txtIbanFrais10"
        Me.txtIbanFrais10.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIbanFrais10.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIbanFrais10.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIbanFrais10.Properties.MaxLength = 2
        Me.txtIbanFrais10.Size = New System.Drawing.Size(26, 20)
        Me.txtIbanFrais10.TabIndex = 10
        Me.txtIbanFrais10.TextAlign = "Center"
        '
        'txtIbanFrais9
        '
        Me.txtIbanFrais9.AutoriserCaractAlphaMaj = True
        Me.txtIbanFrais9.AutoriserCaractEspace = False
        Me.txtIbanFrais9.AutoriserCaractNonAlphaNum = False
        Me.txtIbanFrais9.AutoriserCaractNum = True
        Me.txtIbanFrais9.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIbanFrais9.CharacterCasing = Nothing
        Me.txtIbanFrais9.Location = New System.Drawing.Point(366, 2)
        Me.txtIbanFrais9.Name = "txtIbanFrais9"
        Me.txtIbanFrais9.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIbanFrais9.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIbanFrais9.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIbanFrais9.Properties.MaxLength = 4
        Me.txtIbanFrais9.Size = New System.Drawing.Size(51, 20)
        Me.txtIbanFrais9.TabIndex = 9
        Me.txtIbanFrais9.TextAlign = "Center"
        '
        'txtIbanFrais8
        '
        Me.txtIbanFrais8.AutoriserCaractAlphaMaj = True
        Me.txtIbanFrais8.AutoriserCaractEspace = False
        Me.txtIbanFrais8.AutoriserCaractNonAlphaNum = False
        Me.txtIbanFrais8.AutoriserCaractNum = True
        Me.txtIbanFrais8.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIbanFrais8.CharacterCasing = Nothing
        Me.txtIbanFrais8.Location = New System.Drawing.Point(315, 2)
        Me.txtIbanFrais8.Name = "txtIbanFrais8"
        Me.txtIbanFrais8.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIbanFrais8.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIbanFrais8.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIbanFrais8.Properties.MaxLength = 4
        Me.txtIbanFrais8.Size = New System.Drawing.Size(51, 20)
        Me.txtIbanFrais8.TabIndex = 8
        Me.txtIbanFrais8.TextAlign = "Center"
        '
        'txtIbanFrais7
        '
        Me.txtIbanFrais7.AutoriserCaractAlphaMaj = True
        Me.txtIbanFrais7.AutoriserCaractEspace = False
        Me.txtIbanFrais7.AutoriserCaractNonAlphaNum = False
        Me.txtIbanFrais7.AutoriserCaractNum = True
        Me.txtIbanFrais7.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIbanFrais7.CharacterCasing = Nothing
        Me.txtIbanFrais7.Location = New System.Drawing.Point(264, 2)
        Me.txtIbanFrais7.Name = "txtIbanFrais7"
        Me.txtIbanFrais7.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIbanFrais7.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIbanFrais7.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIbanFrais7.Properties.MaxLength = 4
        Me.txtIbanFrais7.Size = New System.Drawing.Size(51, 20)
        Me.txtIbanFrais7.TabIndex = 7
        Me.txtIbanFrais7.TextAlign = "Center"
        '
        'txtIbanFrais6
        '
        Me.txtIbanFrais6.AutoriserCaractAlphaMaj = True
        Me.txtIbanFrais6.AutoriserCaractEspace = False
        Me.txtIbanFrais6.AutoriserCaractNonAlphaNum = False
        Me.txtIbanFrais6.AutoriserCaractNum = True
        Me.txtIbanFrais6.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIbanFrais6.CharacterCasing = Nothing
        Me.txtIbanFrais6.Location = New System.Drawing.Point(213, 2)
        Me.txtIbanFrais6.Name = "txtIbanFrais6"
        Me.txtIbanFrais6.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIbanFrais6.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIbanFrais6.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIbanFrais6.Properties.MaxLength = 4
        Me.txtIbanFrais6.Size = New System.Drawing.Size(51, 20)
        Me.txtIbanFrais6.TabIndex = 6
        Me.txtIbanFrais6.TextAlign = "Center"
        '
        'txtIbanFrais5
        '
        Me.txtIbanFrais5.AutoriserCaractAlphaMaj = True
        Me.txtIbanFrais5.AutoriserCaractEspace = False
        Me.txtIbanFrais5.AutoriserCaractNonAlphaNum = False
        Me.txtIbanFrais5.AutoriserCaractNum = True
        Me.txtIbanFrais5.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIbanFrais5.CharacterCasing = Nothing
        Me.txtIbanFrais5.Location = New System.Drawing.Point(162, 2)
        Me.txtIbanFrais5.Name = "txtIbanFrais5"
        Me.txtIbanFrais5.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIbanFrais5.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIbanFrais5.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIbanFrais5.Properties.MaxLength = 4
        Me.txtIbanFrais5.Size = New System.Drawing.Size(51, 20)
        Me.txtIbanFrais5.TabIndex = 5
        Me.txtIbanFrais5.TextAlign = "Center"
        '
        'txtIbanFrais4
        '
        Me.txtIbanFrais4.AutoriserCaractAlphaMaj = True
        Me.txtIbanFrais4.AutoriserCaractEspace = False
        Me.txtIbanFrais4.AutoriserCaractNonAlphaNum = False
        Me.txtIbanFrais4.AutoriserCaractNum = True
        Me.txtIbanFrais4.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIbanFrais4.CharacterCasing = Nothing
        Me.txtIbanFrais4.Location = New System.Drawing.Point(111, 2)
        Me.txtIbanFrais4.Name = "txtIbanFrais4"
        Me.txtIbanFrais4.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIbanFrais4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIbanFrais4.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIbanFrais4.Properties.MaxLength = 4
        Me.txtIbanFrais4.Size = New System.Drawing.Size(51, 20)
        Me.txtIbanFrais4.TabIndex = 4
        Me.txtIbanFrais4.TextAlign = "Center"
        '
        'txtIbanFrais3
        '
        Me.txtIbanFrais3.AutoriserCaractAlphaMaj = True
        Me.txtIbanFrais3.AutoriserCaractEspace = False
        Me.txtIbanFrais3.AutoriserCaractNonAlphaNum = False
        Me.txtIbanFrais3.AutoriserCaractNum = True
        Me.txtIbanFrais3.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIbanFrais3.CharacterCasing = Nothing
        Me.txtIbanFrais3.Location = New System.Drawing.Point(60, 2)
        Me.txtIbanFrais3.Name = "txtIbanFrais3"
        Me.txtIbanFrais3.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIbanFrais3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIbanFrais3.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIbanFrais3.Properties.MaxLength = 4
        Me.txtIbanFrais3.Size = New System.Drawing.Size(51, 20)
        Me.txtIbanFrais3.TabIndex = 3
        Me.txtIbanFrais3.TextAlign = "Center"
        '
        'txtIbanFrais2
        '
        Me.txtIbanFrais2.AutoriserCaractAlphaMaj = True
        Me.txtIbanFrais2.AutoriserCaractEspace = False
        Me.txtIbanFrais2.AutoriserCaractNonAlphaNum = False
        Me.txtIbanFrais2.AutoriserCaractNum = True
        Me.txtIbanFrais2.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIbanFrais2.CharacterCasing = Nothing
        Me.txtIbanFrais2.Location = New System.Drawing.Point(31, 2)
        Me.txtIbanFrais2.Name = "txtIbanFrais2"
        Me.txtIbanFrais2.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIbanFrais2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIbanFrais2.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIbanFrais2.Properties.MaxLength = 2
        Me.txtIbanFrais2.Size = New System.Drawing.Size(29, 20)
        Me.txtIbanFrais2.TabIndex = 2
        Me.txtIbanFrais2.TextAlign = "Center"
        '
        'txtIbanFrais1
        '
        Me.txtIbanFrais1.AutoriserCaractAlphaMaj = True
        Me.txtIbanFrais1.AutoriserCaractEspace = False
        Me.txtIbanFrais1.AutoriserCaractNonAlphaNum = False
        Me.txtIbanFrais1.AutoriserCaractNum = True
        Me.txtIbanFrais1.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIbanFrais1.CharacterCasing = Nothing
        Me.txtIbanFrais1.Location = New System.Drawing.Point(0, 2)
        Me.txtIbanFrais1.Name = "txtIbanFrais1"
        Me.txtIbanFrais1.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIbanFrais1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIbanFrais1.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIbanFrais1.Properties.MaxLength = 2
        Me.txtIbanFrais1.Properties.ReadOnly = True
        Me.txtIbanFrais1.Size = New System.Drawing.Size(31, 20)
        Me.txtIbanFrais1.TabIndex = 1
        Me.txtIbanFrais1.TabStop = False
        Me.txtIbanFrais1.TextAlign = "Center"
        '
        'pnlBbanConnuFrais
        '
        Me.pnlBbanConnuFrais.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnlBbanConnuFrais.Appearance.Options.UseBackColor = True
        Me.pnlBbanConnuFrais.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlBbanConnuFrais.Controls.Add(Me.txtBbanFrais4)
        Me.pnlBbanConnuFrais.Controls.Add(Me.txtBbanFrais3)
        Me.pnlBbanConnuFrais.Controls.Add(Me.txtBbanFrais2)
        Me.pnlBbanConnuFrais.Controls.Add(Me.txtBbanFrais1)
        Me.pnlBbanConnuFrais.Location = New System.Drawing.Point(103, 50)
        Me.pnlBbanConnuFrais.Name = "pnlBbanConnuFrais"
        Me.pnlBbanConnuFrais.Size = New System.Drawing.Size(443, 25)
        Me.pnlBbanConnuFrais.TabIndex = 4
        '
        'txtBbanFrais4
        '
        Me.txtBbanFrais4.AutoriserCaractAlphaMaj = True
        Me.txtBbanFrais4.AutoriserCaractEspace = False
        Me.txtBbanFrais4.AutoriserCaractNonAlphaNum = False
        Me.txtBbanFrais4.AutoriserCaractNum = True
        Me.txtBbanFrais4.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtBbanFrais4.CharacterCasing = Nothing
        Me.txtBbanFrais4.Location = New System.Drawing.Point(409, 2)
        Me.txtBbanFrais4.Name = "txtBbanFrais4"
        Me.txtBbanFrais4.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBbanFrais4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtBbanFrais4.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBbanFrais4.Properties.MaxLength = 2
        Me.txtBbanFrais4.Size = New System.Drawing.Size(34, 20)
        Me.txtBbanFrais4.TabIndex = 4
        Me.txtBbanFrais4.TextAlign = "Center"
        '
        'txtBbanFrais3
        '
        Me.txtBbanFrais3.AutoriserCaractAlphaMaj = True
        Me.txtBbanFrais3.AutoriserCaractEspace = False
        Me.txtBbanFrais3.AutoriserCaractNonAlphaNum = False
        Me.txtBbanFrais3.AutoriserCaractNum = True
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class
