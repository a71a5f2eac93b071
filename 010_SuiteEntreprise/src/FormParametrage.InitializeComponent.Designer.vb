Partial Class FormParametrage
    Inherits DevExpress.XtraEditors.XtraForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.pnlBas = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton
        Me.btnEnregistrer = New DevExpress.XtraEditors.SimpleButton
        Me.lblInfo = New DevExpress.XtraEditors.LabelControl
        Me.FormOpenFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.FolderBrowserDialog = New System.Windows.Forms.FolderBrowserDialog
        Me.GroupBox2 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl
        Me.btnCheminBases = New DevExpress.XtraEditors.SimpleButton
        Me.btnCheminAfb = New DevExpress.XtraEditors.SimpleButton
        Me.btnCheminRemises = New DevExpress.XtraEditors.SimpleButton
        Me.txtCheminBases = New DevExpress.XtraEditors.TextEdit
        Me.txtCheminAfb = New DevExpress.XtraEditors.TextEdit
        Me.txtCheminRemises = New DevExpress.XtraEditors.TextEdit
        Me.Label6 = New DevExpress.XtraEditors.LabelControl
        Me.Label7 = New DevExpress.XtraEditors.LabelControl
        Me.Label8 = New DevExpress.XtraEditors.LabelControl
        Me.GroupBox9 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl
        Me.btnCheminTeletrans = New DevExpress.XtraEditors.SimpleButton
        Me.txtCheminDisquette = New ControlUtil.TextboxAlpha
        Me.txtScenario = New ControlUtil.TextboxAlphaNum
        Me.Label5 = New DevExpress.XtraEditors.LabelControl
        Me.txtCheminTeletrans = New DevExpress.XtraEditors.TextEdit
        Me.radDisquette = New DevExpress.XtraEditors.CheckEdit
        Me.radTeletransmission = New DevExpress.XtraEditors.CheckEdit
        Me.gbxSauvegarde = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl
        Me.btnCheminSauvegarde = New DevExpress.XtraEditors.SimpleButton
        Me.lblCheminSauvegarde = New DevExpress.XtraEditors.LabelControl
        Me.txtCheminSauvegarde = New DevExpress.XtraEditors.TextEdit
        Me.chkSauvegarde = New DevExpress.XtraEditors.CheckEdit
        Me.chkExtraitsVides = New DevExpress.XtraEditors.CheckEdit
        Me.chkEditionAuto = New DevExpress.XtraEditors.CheckEdit
        Me.chkLibellesComp = New DevExpress.XtraEditors.CheckEdit
        Me.chkEditionRapp = New DevExpress.XtraEditors.CheckEdit
        Me.GroupBox4 = New DevExpress.XtraEditors.GroupControl
        Me.btnAccesAuxRegles = New DevExpress.XtraEditors.SimpleButton
        Me.radRapprochement = New DevExpress.XtraEditors.CheckEdit
        Me.radSuppAuto = New DevExpress.XtraEditors.CheckEdit
        Me.radSuppManuelle = New DevExpress.XtraEditors.CheckEdit
        Me.chkForcageIntegration = New DevExpress.XtraEditors.CheckEdit
        Me.chkIntegrationAuto = New DevExpress.XtraEditors.CheckEdit
        Me.GroupBox1 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.Label9 = New DevExpress.XtraEditors.LabelControl
        Me.Label4 = New DevExpress.XtraEditors.LabelControl
        Me.Label3 = New DevExpress.XtraEditors.LabelControl
        Me.txtDelaiRappel = New ControlUtil.TextboxNum
        Me.txtnumDelaiSauvegarde = New ControlUtil.TextboxNum
        Me.txtnumDureeHistorique = New ControlUtil.TextboxNum
        Me.lblDelaiRappel = New DevExpress.XtraEditors.LabelControl
        Me.lblDelaiSauve = New DevExpress.XtraEditors.LabelControl
        Me.lblDureeHisto = New DevExpress.XtraEditors.LabelControl
        Me.chkEquivalent = New DevExpress.XtraEditors.CheckEdit
        Me.gbxEditions = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl
        Me.TxtTailleFichierMaxTransmission = New ControlUtil.TextboxNum
        Me.LabelControl29 = New DevExpress.XtraEditors.LabelControl
        Me.chkEditionCodeBenef = New DevExpress.XtraEditors.CheckEdit
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.cboTriBordereauxOrdre2 = New ControlUtil.ComboAlphaNum
        Me.cboTriBordereaux2 = New ControlUtil.ComboAlphaNum
        Me.Label17 = New DevExpress.XtraEditors.LabelControl
        Me.cboTriBordereauxOrdre1 = New ControlUtil.ComboAlphaNum
        Me.Label16 = New DevExpress.XtraEditors.LabelControl
        Me.cboTriBordereaux1 = New ControlUtil.ComboAlphaNum
        Me.chkEditionSimplifiee = New DevExpress.XtraEditors.CheckEdit
        Me.GroupBox10 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.chkTurboUpdateAuto = New DevExpress.XtraEditors.CheckEdit
        Me.gbxMail = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl
        Me.btnTesteOutlook = New DevExpress.XtraEditors.SimpleButton
        Me.radMailDefaut = New DevExpress.XtraEditors.CheckEdit
        Me.radMailOutlook = New DevExpress.XtraEditors.CheckEdit
        Me.gbxLangues = New DevExpress.XtraEditors.PanelControl
        Me.cboLangues = New DevExpress.XtraEditors.LookUpEdit
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.gbxSocDefaut = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl
        Me.cboSocDefaut = New ControlUtil.ComboAlphaNum
        Me.gbxIntegrationRemise = New DevExpress.XtraEditors.PanelControl
        Me.radIntegRemiseSemiAuto = New DevExpress.XtraEditors.CheckEdit
        Me.chkActiverCompteLibre = New DevExpress.XtraEditors.CheckEdit
        Me.radEcritureUnitaire = New DevExpress.XtraEditors.CheckEdit
        Me.radEcritureTotale = New DevExpress.XtraEditors.CheckEdit
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl
        Me.chkIntegRemiseInconnu = New DevExpress.XtraEditors.CheckEdit
        Me.radIntegRemiseInactive = New DevExpress.XtraEditors.CheckEdit
        Me.radIntegRemiseAuto = New DevExpress.XtraEditors.CheckEdit
        Me.radIntegRemiseManuelle = New DevExpress.XtraEditors.CheckEdit
        Me.GroupBox11 = New DevExpress.XtraEditors.PanelControl
        Me.CheckEditAfficherCodeOpe = New DevExpress.XtraEditors.CheckEdit
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl
        Me.radTypeEcritureGroupe = New DevExpress.XtraEditors.CheckEdit
        Me.radTypeEcritureDetaille = New DevExpress.XtraEditors.CheckEdit
        Me.GroupBox3 = New DevExpress.XtraEditors.PanelControl
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.chkArchivageReleves = New DevExpress.XtraEditors.CheckEdit
        Me.beDossierDArchivage = New DevExpress.XtraEditors.ButtonEdit
        Me.rbIntegrationReleve_HorodaterEtRenommer = New DevExpress.XtraEditors.CheckEdit
        Me.rbIntegrationReleve_Renommer = New DevExpress.XtraEditors.CheckEdit
        Me.panRestitutionSEPA = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl37 = New DevExpress.XtraEditors.LabelControl
        Me.chkEmpecherCreationRemiseIntegrationCAMT = New DevExpress.XtraEditors.CheckEdit
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        Me.cbeModeVisualisation = New DevExpress.XtraEditors.ComboBoxEdit
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl
        Me.chkAutoriserEcrituresNonAffectees = New DevExpress.XtraEditors.CheckEdit
        Me.CheckEditLibelleCodeOpeDansImpression = New DevExpress.XtraEditors.CheckEdit
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl
        Me.chkSupprimerLesEcritures = New DevExpress.XtraEditors.CheckEdit
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl
        Me.chkECValiderPropositionIntegration = New DevExpress.XtraEditors.CheckEdit
        Me.chkECAutomatiserIntegrationEcrituresComptables = New DevExpress.XtraEditors.CheckEdit
        Me.GroupBox13 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl
        Me.chkGenererRemisePourAcceptation = New DevExpress.XtraEditors.CheckEdit
        Me.GroupBox12 = New DevExpress.XtraEditors.PanelControl
        Me.CheckEditBoiteEnvoiAsynchrone = New DevExpress.XtraEditors.CheckEdit
        Me.chkAfficherCheminComplet = New DevExpress.XtraEditors.CheckEdit
        Me.chkAfficherLesOpe = New DevExpress.XtraEditors.CheckEdit
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.chkEditionDetailleeTrans = New DevExpress.XtraEditors.CheckEdit
        Me.CheckEditProposerEditionBordereauRemise = New DevExpress.XtraEditors.CheckEdit
        Me.GroupBox8 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl
        Me.chkSaisieIBANobligatoire = New DevExpress.XtraEditors.CheckEdit
        Me.cboIndiceRemise = New ControlUtil.ComboAlphaNum
        Me.Label14 = New DevExpress.XtraEditors.LabelControl
        Me.Label13 = New DevExpress.XtraEditors.LabelControl
        Me.cboModeReg = New ControlUtil.ComboAlphaNum
        Me.cboFrais = New ControlUtil.ComboAlphaNum
        Me.cboEco = New ControlUtil.ComboAlphaNum
        Me.Label11 = New DevExpress.XtraEditors.LabelControl
        Me.Label10 = New DevExpress.XtraEditors.LabelControl
        Me.Label12 = New DevExpress.XtraEditors.LabelControl
        Me.Label15 = New DevExpress.XtraEditors.LabelControl
        Me.GroupBox6 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl
        Me.Label18 = New DevExpress.XtraEditors.LabelControl
        Me.txtDelaiRappelPrelAuto = New ControlUtil.TextboxNum
        Me.Label19 = New DevExpress.XtraEditors.LabelControl
        Me.chkGenerationAuto = New DevExpress.XtraEditors.CheckEdit
        Me.GroupBox5 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.chkSaisieAdresses = New DevExpress.XtraEditors.CheckEdit
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl
        Me.btnConfigXML = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl
        Me.txtCheminConfigXML = New DevExpress.XtraEditors.TextEdit
        Me.chkConfigXML = New DevExpress.XtraEditors.CheckEdit
        Me.FormOpenFileDialogConfigXML = New System.Windows.Forms.OpenFileDialog
        Me.XtraTabControl = New DevExpress.XtraTab.XtraTabControl
        Me.XtraTabPageGeneral = New DevExpress.XtraTab.XtraTabPage
        Me.pcCreationRemise = New DevExpress.XtraEditors.PanelControl
        Me.ComboBoxEditConflitRemise = New DevExpress.XtraEditors.ComboBoxEdit
        Me.lblConflitRemise = New DevExpress.XtraEditors.LabelControl
        Me.lblGroupeCreationRemise = New DevExpress.XtraEditors.LabelControl
        Me.XtraTabPageChemin = New DevExpress.XtraTab.XtraTabPage
        Me.XtraTabPageReleve = New DevExpress.XtraTab.XtraTabPage
        Me.pcEcrituresComptables = New DevExpress.XtraEditors.PanelControl
        Me.chkECIntegrerEcrituresAnterieuresAJ = New DevExpress.XtraEditors.CheckEdit
        Me.LabelControl28 = New DevExpress.XtraEditors.LabelControl
        Me.XtraXtraTabPageAutreModule = New DevExpress.XtraTab.XtraTabPage
        Me.PanelMT101 = New DevExpress.XtraEditors.PanelControl
        Me.TxtTABLECODEBANQUEMT101 = New ControlUtil.TextboxAlphaNum
        Me.LabelControl47 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl46 = New DevExpress.XtraEditors.LabelControl
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl
        Me.chkSauvegarderMontants = New DevExpress.XtraEditors.CheckEdit
        Me.LabelControl42 = New DevExpress.XtraEditors.LabelControl
        Me.PanelControlCoursDevise = New DevExpress.XtraEditors.PanelControl
        Me.Label20 = New System.Windows.Forms.Label
        Me.CheckEditMajAutoCoursDevises = New DevExpress.XtraEditors.CheckEdit
        Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.CheckEditUtiliserAnalyseFichierRapide = New DevExpress.XtraEditors.CheckEdit
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.CheckEditEmpecherCodeBicIncoherent = New DevExpress.XtraEditors.CheckEdit
        Me.XtraTabPageUtilitaire = New DevExpress.XtraTab.XtraTabPage
        Me.gbxConv = New DevExpress.XtraEditors.PanelControl
        Me.chkSupprimerExtension = New DevExpress.XtraEditors.CheckEdit
        Me.ceConversionAutoCamt54 = New DevExpress.XtraEditors.CheckEdit
        Me.CheckEditPasRenommageCamt54Origine = New DevExpress.XtraEditors.CheckEdit
        Me.LabelControl40 = New DevExpress.XtraEditors.LabelControl
        Me.CheckEditConv160 = New DevExpress.XtraEditors.CheckEdit
        Me.CheckEditConv320 = New DevExpress.XtraEditors.CheckEdit
        Me.CheckEditConvAVP = New DevExpress.XtraEditors.CheckEdit
        Me.gbxConvSDD = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl33 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl
        Me.CheckEditConvAVPRapprocherRUMavecComptesBancairesUniquement = New DevExpress.XtraEditors.CheckEdit
        Me.deDateFinMigration = New DevExpress.XtraEditors.DateEdit
        Me.CheckEditConvAVPInsererNouveauxMandats = New DevExpress.XtraEditors.CheckEdit
        Me.cbeConvSDDConflitNouveauCompte = New DevExpress.XtraEditors.ComboBoxEdit
        Me.LabelControl36 = New DevExpress.XtraEditors.LabelControl
        Me.CheckEditAfficherRapportConversion = New DevExpress.XtraEditors.CheckEdit
        Me.LabelControl39 = New DevExpress.XtraEditors.LabelControl
        Me.chkUltimate = New DevExpress.XtraEditors.CheckEdit
        Me.gbxPrelSEPA = New DevExpress.XtraEditors.PanelControl
        Me.ceEditerLettresNotificationsSDD = New DevExpress.XtraEditors.CheckEdit
        Me.SpinEditRappelMandat = New DevExpress.XtraEditors.SpinEdit
        Me.LabelControl34 = New DevExpress.XtraEditors.LabelControl
        Me.lblSiConvVersSDD = New DevExpress.XtraEditors.LabelControl
        Me.CheckEditRumAuto = New DevExpress.XtraEditors.CheckEdit
        Me.LabelControl35 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl32 = New DevExpress.XtraEditors.LabelControl
        Me.sbRefMan = New DevExpress.XtraEditors.SimpleButton
        Me.CheckEditRefMan = New DevExpress.XtraEditors.CheckEdit
        Me.gbxUltimate = New DevExpress.XtraEditors.PanelControl
        Me.cboSCTComptabilisation = New DevExpress.XtraEditors.ComboBoxEdit
        Me.LabelControl41 = New DevExpress.XtraEditors.LabelControl
        Me.chkSCTv4 = New DevExpress.XtraEditors.CheckEdit
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl
        Me.sbAideControleBbanIban = New DevExpress.XtraEditors.SimpleButton
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl
        Me.ceControleBbanIbanAfficherRapport = New DevExpress.XtraEditors.CheckEdit
        Me.cbeComportementControleBBan = New DevExpress.XtraEditors.ComboBoxEdit
        Me.LabelControl31 = New DevExpress.XtraEditors.LabelControl
        Me.ceControleBbanIbanAvantEnvoi = New DevExpress.XtraEditors.CheckEdit
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl
        Me.PanelControlCorrection = New DevExpress.XtraEditors.PanelControl
        Me.CheckEditControleBicIbanCreationRemise = New DevExpress.XtraEditors.CheckEdit
        Me.CheckEditCorrectionAutomatique = New DevExpress.XtraEditors.CheckEdit
        Me.CheckEditRapportCorrection = New DevExpress.XtraEditors.CheckEdit
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl
        Me.XtraTabPageSMR = New DevExpress.XtraTab.XtraTabPage
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl45 = New DevExpress.XtraEditors.LabelControl
        Me.beSMRDossierArchivage = New DevExpress.XtraEditors.ButtonEdit
        Me.chkSMRArchiverReports = New DevExpress.XtraEditors.CheckEdit
        Me.chkSMRAfficherRapportApresIntegrationAutomatique = New DevExpress.XtraEditors.CheckEdit
        Me.chkSMRIntegrationAutomatique = New DevExpress.XtraEditors.CheckEdit
        Me.LabelControl44 = New DevExpress.XtraEditors.LabelControl
        Me.PreferenceDemandeRegl = New DevExpress.XtraEditors.PanelControl
        Me.DateExpirationPanel = New DevExpress.XtraEditors.PanelControl
        Me.NbJours = New DevExpress.XtraEditors.SpinEdit
        Me.LabelControl43 = New DevExpress.XtraEditors.LabelControl
        Me.ModPaimentAcc = New DevExpress.XtraEditors.CheckEdit
        Me.PaiemImmAcc = New DevExpress.XtraEditors.CheckEdit
        Me.DateExpiration = New DevExpress.XtraEditors.CheckEdit
        Me.SectionReglemGenTitre = New DevExpress.XtraEditors.LabelControl
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage
        Me.SQLServer_chkMandatsNum = New DevExpress.XtraEditors.CheckEdit
        Me.SQLServer_chkReleves = New DevExpress.XtraEditors.CheckEdit
        Me.SQLServer_chkVALNOTRA = New DevExpress.XtraEditors.CheckEdit
        Me.SQLServer_chkLOG = New DevExpress.XtraEditors.CheckEdit
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton
        Me.SQLServer_sbAddConnectionString = New DevExpress.XtraEditors.SimpleButton
        Me.SQLServer_txtConnectionString = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl49 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl48 = New DevExpress.XtraEditors.LabelControl
        Me.CheckEditCodeBloquant = New DevExpress.XtraEditors.CheckEdit
        CType(Me.pnlBas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBas.SuspendLayout()
        CType(Me.GroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.txtCheminBases.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCheminAfb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCheminRemises.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox9.SuspendLayout()
        CType(Me.txtCheminDisquette.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtScenario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCheminTeletrans.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radDisquette.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radTeletransmission.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxSauvegarde, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxSauvegarde.SuspendLayout()
        CType(Me.txtCheminSauvegarde.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSauvegarde.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkExtraitsVides.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEditionAuto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkLibellesComp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEditionRapp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.radRapprochement.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radSuppAuto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radSuppManuelle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkForcageIntegration.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIntegrationAuto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.txtDelaiRappel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumDelaiSauvegarde.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumDureeHistorique.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEquivalent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxEditions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxEditions.SuspendLayout()
        CType(Me.TxtTailleFichierMaxTransmission.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEditionCodeBenef.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTriBordereauxOrdre2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTriBordereaux2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTriBordereauxOrdre1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTriBordereaux1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEditionSimplifiee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox10.SuspendLayout()
        CType(Me.chkTurboUpdateAuto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxMail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxMail.SuspendLayout()
        CType(Me.radMailDefaut.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radMailOutlook.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxLangues, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxLangues.SuspendLayout()
        CType(Me.cboLangues.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxSocDefaut, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxSocDefaut.SuspendLayout()
        CType(Me.cboSocDefaut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxIntegrationRemise, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxIntegrationRemise.SuspendLayout()
        CType(Me.radIntegRemiseSemiAuto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkActiverCompteLibre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radEcritureUnitaire.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radEcritureTotale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIntegRemiseInconnu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radIntegRemiseInactive.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radIntegRemiseAuto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radIntegRemiseManuelle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox11.SuspendLayout()
        CType(Me.CheckEditAfficherCodeOpe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radTypeEcritureGroupe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radTypeEcritureDetaille.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.chkArchivageReleves.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.beDossierDArchivage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rbIntegrationReleve_HorodaterEtRenommer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rbIntegrationReleve_Renommer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panRestitutionSEPA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panRestitutionSEPA.SuspendLayout()
        CType(Me.chkEmpecherCreationRemiseIntegrationCAMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeModeVisualisation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAutoriserEcrituresNonAffectees.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditLibelleCodeOpeDansImpression.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSupprimerLesEcritures.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkECValiderPropositionIntegration.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkECAutomatiserIntegrationEcrituresComptables.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox13.SuspendLayout()
        CType(Me.chkGenererRemisePourAcceptation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox12.SuspendLayout()
        CType(Me.CheckEditBoiteEnvoiAsynchrone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAfficherCheminComplet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAfficherLesOpe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEditionDetailleeTrans.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditProposerEditionBordereauRemise.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        CType(Me.chkSaisieIBANobligatoire.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboIndiceRemise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboModeReg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboFrais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboEco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        CType(Me.txtDelaiRappelPrelAuto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGenerationAuto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        CType(Me.chkSaisieAdresses.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.txtCheminConfigXML.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkConfigXML.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl.SuspendLayout()
        Me.XtraTabPageGeneral.SuspendLayout()
        CType(Me.pcCreationRemise, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcCreationRemise.SuspendLayout()
        CType(Me.ComboBoxEditConflitRemise.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPageChemin.SuspendLayout()
        Me.XtraTabPageReleve.SuspendLayout()
        CType(Me.pcEcrituresComptables, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcEcrituresComptables.SuspendLayout()
        CType(Me.chkECIntegrerEcrituresAnterieuresAJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraXtraTabPageAutreModule.SuspendLayout()
        CType(Me.PanelMT101, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelMT101.SuspendLayout()
        CType(Me.TxtTABLECODEBANQUEMT101.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.chkSauvegarderMontants.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControlCoursDevise, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlCoursDevise.SuspendLayout()
        CType(Me.CheckEditMajAutoCoursDevises.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.CheckEditUtiliserAnalyseFichierRapide.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditEmpecherCodeBicIncoherent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPageUtilitaire.SuspendLayout()
        CType(Me.gbxConv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxConv.SuspendLayout()
        CType(Me.chkSupprimerExtension.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceConversionAutoCamt54.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditPasRenommageCamt54Origine.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditConv160.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditConv320.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditConvAVP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxConvSDD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxConvSDD.SuspendLayout()
        CType(Me.CheckEditConvAVPRapprocherRUMavecComptesBancairesUniquement.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deDateFinMigration.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deDateFinMigration.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditConvAVPInsererNouveauxMandats.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeConvSDDConflitNouveauCompte.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditAfficherRapportConversion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUltimate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxPrelSEPA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxPrelSEPA.SuspendLayout()
        CType(Me.ceEditerLettresNotificationsSDD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEditRappelMandat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditRumAuto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditRefMan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxUltimate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxUltimate.SuspendLayout()
        CType(Me.cboSCTComptabilisation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSCTv4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.ceControleBbanIbanAfficherRapport.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeComportementControleBBan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceControleBbanIbanAvantEnvoi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControlCorrection, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlCorrection.SuspendLayout()
        CType(Me.CheckEditControleBicIbanCreationRemise.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditCorrectionAutomatique.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditRapportCorrection.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPageSMR.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.beSMRDossierArchivage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSMRArchiverReports.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSMRAfficherRapportApresIntegrationAutomatique.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSMRIntegrationAutomatique.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PreferenceDemandeRegl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PreferenceDemandeRegl.SuspendLayout()
        CType(Me.DateExpirationPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DateExpirationPanel.SuspendLayout()
        CType(Me.NbJours.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ModPaimentAcc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaiemImmAcc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateExpiration.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.SQLServer_chkMandatsNum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SQLServer_chkReleves.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SQLServer_chkVALNOTRA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SQLServer_chkLOG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SQLServer_txtConnectionString.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditCodeBloquant.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlBas
        '
        Me.pnlBas.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnlBas.Appearance.Options.UseBackColor = True
        Me.pnlBas.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlBas.Controls.Add(Me.LabelControl19)
        Me.pnlBas.Controls.Add(Me.btnQuitter)
        Me.pnlBas.Controls.Add(Me.btnEnregistrer)
        Me.pnlBas.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBas.Location = New System.Drawing.Point(4, 553)
        Me.pnlBas.Name = "pnlBas"
        Me.pnlBas.Size = New System.Drawing.Size(745, 40)
        Me.pnlBas.TabIndex = 999
        '
        'LabelControl19
        '
        Me.LabelControl19.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl19.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl19.Appearance.Options.UseBackColor = True
        Me.LabelControl19.Appearance.Options.UseFont = True
        Me.LabelControl19.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl19.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl19.LineVisible = True
        Me.LabelControl19.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(745, 3)
        Me.LabelControl19.TabIndex = 999
        '
        'btnQuitter
        '
        Me.btnQuitter.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Location = New System.Drawing.Point(626, 9)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(88, 24)
        Me.btnQuitter.TabIndex = 1
        Me.btnQuitter.Text = "Quitter"
        '
        'btnEnregistrer
        '
        Me.btnEnregistrer.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnEnregistrer.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnEnregistrer.Location = New System.Drawing.Point(532, 9)
        Me.btnEnregistrer.Name = "btnEnregistrer"
        Me.btnEnregistrer.Size = New System.Drawing.Size(88, 24)
        Me.btnEnregistrer.TabIndex = 0
        Me.btnEnregistrer.Text = "Enregistrer"
        '
        'lblInfo
        '
        Me.lblInfo.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.lblInfo.Appearance.Options.UseForeColor = True
        Me.lblInfo.Location = New System.Drawing.Point(3, 288)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(528, 13)
        Me.lblInfo.TabIndex = 999
        Me.lblInfo.Text = "Les profils sont activés,  les chemins d'accès et la société par défaut sont modi" & _
            "fiables via la gestion des profils."
        Me.lblInfo.Visible = False
        '
        'FormOpenFileDialog
        '
        Me.FormOpenFileDialog.DefaultExt = "exe"
        Me.FormOpenFileDialog.Filter = "Exécutables |*.exe"
        Me.FormOpenFileDialog.Title = "Rechercher un exécutable"
        '
        'FolderBrowserDialog
        '
        Me.FolderBrowserDialog.Description = "Sélectionnez le répertoire"
        '
        'GroupBox2
        '
        Me.GroupBox2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Appearance.Options.UseBackColor = True
        Me.GroupBox2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GroupBox2.Controls.Add(Me.LabelControl12)
        Me.GroupBox2.Controls.Add(Me.btnCheminBases)
        Me.GroupBox2.Controls.Add(Me.btnCheminAfb)
        Me.GroupBox2.Controls.Add(Me.btnCheminRemises)
        Me.GroupBox2.Controls.Add(Me.txtCheminBases)
        Me.GroupBox2.Controls.Add(Me.txtCheminAfb)
        Me.GroupBox2.Controls.Add(Me.txtCheminRemises)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(725, 106)
        Me.GroupBox2.TabIndex = 0
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl12.Appearance.Options.UseBackColor = True
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Appearance.Options.UseTextOptions = True
        Me.LabelControl12.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl12.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl12.LineVisible = True
        Me.LabelControl12.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(725, 21)
        Me.LabelControl12.TabIndex = 999
        Me.LabelControl12.Text = "Chemins"
        '
        'btnCheminBases
        '
        Me.btnCheminBases.Location = New System.Drawing.Point(669, 75)
        Me.btnCheminBases.Name = "btnCheminBases"
        Me.btnCheminBases.Size = New System.Drawing.Size(24, 24)
        Me.btnCheminBases.TabIndex = 999
        Me.btnCheminBases.TabStop = False
        Me.btnCheminBases.Text = ">>"
        '
        'btnCheminAfb
        '
        Me.btnCheminAfb.Location = New System.Drawing.Point(669, 49)
        Me.btnCheminAfb.Name = "btnCheminAfb"
        Me.btnCheminAfb.Size = New System.Drawing.Size(24, 24)
        Me.btnCheminAfb.TabIndex = 999
        Me.btnCheminAfb.TabStop = False
        Me.btnCheminAfb.Text = ">>"
        '
        'btnCheminRemises
        '
        Me.btnCheminRemises.Location = New System.Drawing.Point(669, 24)
        Me.btnCheminRemises.Name = "btnCheminRemises"
        Me.btnCheminRemises.Size = New System.Drawing.Size(24, 24)
        Me.btnCheminRemises.TabIndex = 999
        Me.btnCheminRemises.TabStop = False
        Me.btnCheminRemises.Text = ">>"
        '
        'txtCheminBases
        '
        Me.txtCheminBases.Location = New System.Drawing.Point(186, 78)
        Me.txtCheminBases.Name = "txtCheminBases"
        Me.txtCheminBases.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCheminBases.Size = New System.Drawing.Size(482, 20)
        Me.txtCheminBases.TabIndex = 2
        '
        'txtCheminAfb
        '
        Me.txtCheminAfb.Location = New System.Drawing.Point(186, 52)
        Me.txtCheminAfb.Name = "txtCheminAfb"
        Me.txtCheminAfb.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCheminAfb.Size = New System.Drawing.Size(482, 20)
        Me.txtCheminAfb.TabIndex = 1
        '
        'txtCheminRemises
        '
        Me.txtCheminRemises.Location = New System.Drawing.Point(186, 26)
        Me.txtCheminRemises.Name = "txtCheminRemises"
        Me.txtCheminRemises.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCheminRemises.Size = New System.Drawing.Size(482, 20)
        Me.txtCheminRemises.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(0, 81)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(155, 13)
        Me.Label6.TabIndex = 999
        Me.Label6.Text = "Accès aux bases de données : *"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(0, 55)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(180, 13)
        Me.Label7.TabIndex = 999
        Me.Label7.Text = "Réception des fichiers de données : *"
        '
        'Label8
        '
        Me.Label8.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Appearance.Options.UseBackColor = True
        Me.Label8.Location = New System.Drawing.Point(0, 29)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(173, 13)
        Me.Label8.TabIndex = 999
        Me.Label8.Text = "Stockage des remises en attente : *"
        '
        'GroupBox9
        '
        Me.GroupBox9.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox9.Appearance.Options.UseBackColor = True
        Me.GroupBox9.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GroupBox9.Controls.Add(Me.LabelControl13)
        Me.GroupBox9.Controls.Add(Me.btnCheminTeletrans)
        Me.GroupBox9.Controls.Add(Me.txtCheminDisquette)
        Me.GroupBox9.Controls.Add(Me.txtScenario)
        Me.GroupBox9.Controls.Add(Me.Label5)
        Me.GroupBox9.Controls.Add(Me.txtCheminTeletrans)
        Me.GroupBox9.Controls.Add(Me.radDisquette)
        Me.GroupBox9.Controls.Add(Me.radTeletransmission)
        Me.GroupBox9.Location = New System.Drawing.Point(3, 115)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(725, 103)
        Me.GroupBox9.TabIndex = 1
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl13.Appearance.Options.UseBackColor = True
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.Appearance.Options.UseTextOptions = True
        Me.LabelControl13.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl13.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl13.LineVisible = True
        Me.LabelControl13.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(725, 21)
        Me.LabelControl13.TabIndex = 999
        Me.LabelControl13.Text = "Transmission aux banques"
        '
        'btnCheminTeletrans
        '
        Me.btnCheminTeletrans.Location = New System.Drawing.Point(669, 22)
        Me.btnCheminTeletrans.Name = "btnCheminTeletrans"
        Me.btnCheminTeletrans.Size = New System.Drawing.Size(24, 24)
        Me.btnCheminTeletrans.TabIndex = 999
        Me.btnCheminTeletrans.TabStop = False
        Me.btnCheminTeletrans.Text = ">>"
        '
        'txtCheminDisquette
        '
        Me.txtCheminDisquette.AutoriserCaractEspace = True
        Me.txtCheminDisquette.AutoriserCaractSpeciaux = New String() {":"}
        Me.txtCheminDisquette.CharacterCasing = "Upper"
        Me.txtCheminDisquette.EditValue = ""
        Me.txtCheminDisquette.Enabled = False
        Me.txtCheminDisquette.Location = New System.Drawing.Point(186, 76)
        Me.txtCheminDisquette.MaxLength = 2
        Me.txtCheminDisquette.Name = "txtCheminDisquette"
        Me.txtCheminDisquette.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtCheminDisquette.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCheminDisquette.Properties.MaxLength = 2
        Me.txtCheminDisquette.ReadOnlyTexte = False
        Me.txtCheminDisquette.Size = New System.Drawing.Size(40, 20)
        Me.txtCheminDisquette.TabIndex = 4
        Me.txtCheminDisquette.TextAlign = ""
        '
        'txtScenario
        '
        Me.txtScenario.AutoriserCaractEspace = True
        Me.txtScenario.AutoriserCaractNonAlphaNum = True
        Me.txtScenario.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtScenario.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtScenario.CharacterCasing = "Upper"
        Me.txtScenario.EditValue = ""
        Me.txtScenario.Location = New System.Drawing.Point(186, 50)
        Me.txtScenario.MaxLength = 30
        Me.txtScenario.Name = "txtScenario"
        Me.txtScenario.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtScenario.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtScenario.Properties.MaxLength = 30
        Me.txtScenario.ReadOnlyTexte = False
        Me.txtScenario.Size = New System.Drawing.Size(482, 20)
        Me.txtScenario.TabIndex = 2
        Me.txtScenario.TextAlign = ""
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(11, 53)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(89, 13)
        Me.Label5.TabIndex = 999
        Me.Label5.Text = "Scénario Relevés :"
        '
        'txtCheminTeletrans
        '
        Me.txtCheminTeletrans.Location = New System.Drawing.Point(186, 24)
        Me.txtCheminTeletrans.Name = "txtCheminTeletrans"
        Me.txtCheminTeletrans.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCheminTeletrans.Size = New System.Drawing.Size(482, 20)
        Me.txtCheminTeletrans.TabIndex = 1
        '
        'radDisquette
        '
        Me.radDisquette.Location = New System.Drawing.Point(0, 77)
        Me.radDisquette.Name = "radDisquette"
        Me.radDisquette.Properties.Caption = "Disquette :"
        Me.radDisquette.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radDisquette.Properties.RadioGroupIndex = 2
        Me.radDisquette.Size = New System.Drawing.Size(144, 19)
        Me.radDisquette.TabIndex = 3
        Me.radDisquette.TabStop = False
        '
        'radTeletransmission
        '
        Me.radTeletransmission.EditValue = True
        Me.radTeletransmission.Location = New System.Drawing.Point(0, 25)
        Me.radTeletransmission.Name = "radTeletransmission"
        Me.radTeletransmission.Properties.Caption = "Télétransmission :"
        Me.radTeletransmission.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radTeletransmission.Properties.RadioGroupIndex = 2
        Me.radTeletransmission.Size = New System.Drawing.Size(144, 19)
        Me.radTeletransmission.TabIndex = 0
        '
        'gbxSauvegarde
        '
        Me.gbxSauvegarde.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxSauvegarde.Appearance.Options.UseBackColor = True
        Me.gbxSauvegarde.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxSauvegarde.Controls.Add(Me.LabelControl10)
        Me.gbxSauvegarde.Controls.Add(Me.btnCheminSauvegarde)
        Me.gbxSauvegarde.Controls.Add(Me.lblCheminSauvegarde)
        Me.gbxSauvegarde.Controls.Add(Me.txtCheminSauvegarde)
        Me.gbxSauvegarde.Controls.Add(Me.chkSauvegarde)
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
    End Sub

End Class
