Partial Class Mainform
    Inherits DevExpress.XtraEditors.XtraForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Vous pouvez la modifier à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Mainform))
        Me.bbiBarreOutilPrincipaleApercuListeElementSelectionne = New DevExpress.XtraBars.BarButtonItem
        Me.bbiBarreOutilPrincipaleImprimerListeTous = New DevExpress.XtraBars.BarButtonItem
        Me.bbiBarreOutilPrincipaleImprimerListeElementSelectionne = New DevExpress.XtraBars.BarButtonItem
        Me.bciBarreOutilPrincipaleApercuListeTous = New DevExpress.XtraBars.BarCheckItem
        Me.bciBarreOutilPrincipaleApercuListeElementSelectionne = New DevExpress.XtraBars.BarCheckItem
        Me.bciBarreOutilPrincipaleImprimerListeTous = New DevExpress.XtraBars.BarCheckItem
        Me.bciBarreOutilPrincipaleImprimerListeElementSelectionne = New DevExpress.XtraBars.BarCheckItem
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem
        Me.bbiBarreOutilPrincipaleSupprimerClientListeClient = New DevExpress.XtraBars.BarButtonItem
        Me.bbiBarreOutilPrincipaleSupprimerClientListeCompteClient = New DevExpress.XtraBars.BarButtonItem
        Me.bbiBarreOutilPrincipaleSupprimerBenefListeBenef = New DevExpress.XtraBars.BarButtonItem
        Me.bbiBarreOutilPrincipaleSupprimerBenefListeCompteBenef = New DevExpress.XtraBars.BarButtonItem
        Me.bbiBarreOutilPrincipaleSupprDestListeDest = New DevExpress.XtraBars.BarButtonItem
        Me.bbiBarreOutilPrincipaleSupprDestListeCompteDest = New DevExpress.XtraBars.BarButtonItem
        Me.DefaultToolTipController1 = New DevExpress.Utils.DefaultToolTipController(Me.components)
        Me.NavBarGroupControlContainer2 = New DevExpress.XtraNavBar.NavBarGroupControlContainer
        Me.cmsGCFrame3 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiGCFrame3SupprimerCetteRemise = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiGCFrame3AjouterEcriturePrev = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiGCFrame3AjouterEcriturePrevDepuisEcriture = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiGCFrame3ModifierCetteEcriture = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiGCFrame3SupprimerCetteEcriture = New System.Windows.Forms.ToolStripMenuItem
        Me.KryptonPage1 = New ComponentFactory.Krypton.Navigator.KryptonPage
        Me.SELSOC = New DevExpress.XtraNavBar.NavBarGroup
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.bgwCofaceRatingSychroGlobale = New System.ComponentModel.BackgroundWorker
        Me.bgwCofaceRatingSynchroUnitaire = New System.ComponentModel.BackgroundWorker
        Me.acDemarrageSauvegarde = New DevExpress.XtraBars.Alerter.AlertControl(Me.components)
        Me.acNouvelleValidation = New DevExpress.XtraBars.Alerter.AlertControl(Me.components)
        Me.bgwUpdateDevise = New System.ComponentModel.BackgroundWorker
        Me.acSynchronisationProfilsXML = New DevExpress.XtraBars.Alerter.AlertControl(Me.components)
        Me.acProblemeValnotra = New DevExpress.XtraBars.Alerter.AlertControl(Me.components)
        Me.acNouvelleTransmission = New DevExpress.XtraBars.Alerter.AlertControl(Me.components)
        Me.acMiseAJourDroit = New DevExpress.XtraBars.Alerter.AlertControl(Me.components)
        Me.acActionAutoEnCours = New DevExpress.XtraBars.Alerter.AlertControl(Me.components)
        Me.acTransmissionEchouee = New DevExpress.XtraBars.Alerter.AlertControl(Me.components)
        Me.bgwEllisphereSynchroGlobale = New System.ComponentModel.BackgroundWorker
        CType(Me.RepositoryItemMarqueeProgressBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.icGrilles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.nbcModulesFrame1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.nbcModulesFrame1.SuspendLayout()
        Me.nbgccPageDeDemarrage.SuspendLayout()
        CType(Me.ComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nbcSocieteFrame1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.nbcSocieteFrame1.SuspendLayout()
        Me.nbgccSociete.SuspendLayout()
        CType(Me.lcFrame1ComboSoc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcFrame1ComboSoc.SuspendLayout()
        Me.PanelFrame1ComboSoc.SuspendLayout()
        CType(Me.kcbFrame1ToutesSocietes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kcbFrame1Societes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgFrame1ComboSoc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.espFrame1ComboSoc1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.espFrame1ComboSoc2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcikcbFrame1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl2.SuspendLayout()
        CType(Me.knFrame2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.knFrame2.SuspendLayout()
        CType(Me.kpFrame2_9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.kpFrame2_9.SuspendLayout()
        CType(Me.PanelFrame2Demarrage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelFrame2Demarrage.SuspendLayout()
        CType(Me.lcFrame2Demarrage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcFrame2Demarrage.SuspendLayout()
        CType(Me.nbcFrame2Demarrage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.nbcFrame2Demarrage.SuspendLayout()
        Me.NavBarGroupControlContainer3.SuspendLayout()
        CType(Me.lcFrame2DemarrageSuiteEntreprise, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcFrame2DemarrageSuiteEntreprise.SuspendLayout()
        CType(Me.hleFrame2DemarrageLienDetailMAJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.meFrame2DemarrageSuiteEntreprise.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgFrame2DemarrageSuiteEntreprise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFrame2DemarrageSuiteEntrepriseBouttonTurboUpdate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFrame2DemarrageSuiteEntrepriseMemoEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFrame2DemarrageSuiteEntrepriseLienMAJ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavBarGroupControlContainer1.SuspendLayout()
        CType(Me.lcFrame2DemarrageSauvegarde, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcFrame2DemarrageSauvegarde.SuspendLayout()
        CType(Me.meFrame2DemarrageSauvegarde.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgFrame2DemarrageSauvegarde, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.esiFrame2DemarrageSauvegarde1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFrame2DemarrageSauvegardeBouttonSauvegarde, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFrame2DemarrageSauvegardeMemoEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavBarGroupControlContainer4.SuspendLayout()
        CType(Me.lcFrame2DemarrageMessagesBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcFrame2DemarrageMessagesBanque.SuspendLayout()
        CType(Me.lcgFrame2DemarrageMessagesBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFrame2DemarrageMessagesBanqueRTB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavBarGroupControlContainer5.SuspendLayout()
        CType(Me.lcFrame2DemarrageIntervention, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcFrame2DemarrageIntervention.SuspendLayout()
        CType(Me.meFrame2DemarrageIntervention.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgFrame2DemarrageIntervention, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.esiFrame2DemarrageIntervention1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFrame2DemarrageInterventionBouttonTurboMaintenance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFrame2DemarrageInterventionMemoEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavBarGroupControlContainer6.SuspendLayout()
        CType(Me.lcFrame2DemarrageServices, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgFrame2DemarrageServices, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sliFrame2DemarrageServicesTurboRating, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.esiFrame2DemarrageServices1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavBarGroupControlContainer7.SuspendLayout()
        CType(Me.lcFrame2DemarrageContacterBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcFrame2DemarrageContacterBanque.SuspendLayout()
        CType(Me.hleFrame2DemarrageContacterBanqueEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgFrame2DemarrageContacterBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFrame2DemarrageContacterBanqueTel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFrame2DemarrageContacterBanqueNomBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFrame2DemarrageContacterBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFrame2DemarrageContacterBanqueEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcFrame2DemarrageCoteGaucheLogos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcFrame2DemarrageCoteGaucheLogos.SuspendLayout()
        CType(Me.pbFrame2DemarrageLogoTurbo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbFrame2DemarrageLogoBanques, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgFrame2Demarrage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcFrame2DemarrageCoteDroit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcFrame2DemarrageCoteGaucheLogos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ssFrame2Demarrage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_131, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_132, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_81, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_82, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_83, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_84, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_88, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_85, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_86, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_87, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_RFT1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_RFT2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_RFT3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_RFT4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_RFT5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_RFT6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_RFT7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_RFT8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_SCT1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_SCT2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_SCT3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_SCT4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_SCT5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_SCT6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_SCT7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_SDD1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_SDD2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_SDD3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_SDD4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_SDD5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_SDD6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_SDD7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_SDD8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_SDD9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_56, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_57, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_61, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_62, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_63, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_64, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_65, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_72, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_73, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_PARAPH1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_PARAPH2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_TRESORAPPRO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_TRESOGROUPECOMPTE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_TRESOVIREQUI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_TRESOHISTOVIREQUI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_74, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_TRESOPLACEMENT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_TRESOHISTOPLACEMENT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_66, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_B2B1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_B2B2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_B2B3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_B2B4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_B2B5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_B2B6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_B2B7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_B2B8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_B2B9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_SMR1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_SMR2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_SMR3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_SMR4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_SMR5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_SMR6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_SMR7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_SMR8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame2_SMR9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelRecherche, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelRecherche.SuspendLayout()
        CType(Me.knSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.knSearch.SuspendLayout()
        CType(Me.kpSearch_11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSearch_12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSearch_21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSearch_22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSearch_31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSearch_32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSearch_81, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSearch_82, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSearch_RFT1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSearch_RFT2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSearch_41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSearch_42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSearch_SCT1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSearch_SCT2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSearch_SDD2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSearch_53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSearch_B2B2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSearch_SMR1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSearch_SMR2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSearch_SMR9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelSelection, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelSelection.SuspendLayout()
        CType(Me.knSelection, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.knSelection.SuspendLayout()
        CType(Me.kpSelection_AucunElementSelectionne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSelection_12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSelection_15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSelection_131, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSelection_23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSelection_24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSelection_25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSelection_34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSelection_35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSelection_36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSelection_85, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSelection_86, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSelection_87, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSelection_RFT5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSelection_RFT6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSelection_RFT7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSelection_43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSelection_44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSelection_45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSelection_46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSelection_SCT4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSelection_SCT5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSelection_SCT6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSelection_SDD1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSelection_SDD4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSelection_SDD5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSelection_SDD6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSelection_SDD7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSelection_SDD9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSelection_52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSelection_53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSelection_54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSelection_55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSelection_56, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSelection_57, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSelection_63, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSelection_PARAPH2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSelection_TRESORAPPRO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSelection_TRESOGROUPECOMPTE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSelection_TRESOVIREQUI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSelection_PARAPH1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSelection_TRESOPLACEMENT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSelection_61, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSelection_TRESOHISTOPLACEMENT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSelection_65, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSelection_66, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSelection_B2B1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSelection_B2B4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSelection_B2B5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSelection_B2B6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSelection_B2B7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSelection_B2B9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSelection_B2B2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSelection_SMR3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSelection_SMR4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSelection_SMR6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSelection_SMR7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSelection_SMR5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpSelection_SMR9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.knFrame3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.knFrame3.SuspendLayout()
        CType(Me.kpFrame3_AucunElementSelectionne, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.kpFrame3_AucunElementSelectionne.SuspendLayout()
        CType(Me.pcFrame3AucunElementSelectionne, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcFrame3AucunElementSelectionne.SuspendLayout()
        CType(Me.kpFrame3_11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_131, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_132, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_81, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_82, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_83, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_85, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_87, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_88, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_RFT1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_RFT2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_RFT3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_RFT5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_RFT7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_RFT8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_SCT1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_SCT2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_SCT3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_SCT4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_SCT6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_SCT7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_SDD1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_SDD2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_SDD3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_SDD4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_SDD7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_SDD8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_SDD9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_56, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_57, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_61, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_62, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_63, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_64, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_65, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_71, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_72, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_73, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_PARAPH1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_PARAPH2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_TRESORAPPRO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_TRESOGROUPECOMPTE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_TRESOPLACEMENT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_TRESOVIREQUI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_TRESOHISTOPLACEMENT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_66, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_B2B1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_B2B2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_B2B3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_B2B4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_B2B7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_B2B8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_B2B9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_SMR1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_SMR2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_SMR3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_SMR6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_SMR7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_SMR8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpFrame3_SMR9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcHeaderFrame2Et3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcHeaderFrame2Et3.SuspendLayout()
        Me.cmsGCFrame2.SuspendLayout()
        CType(Me.BarManagerMainform, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ripgStatusBarTurboRatingProgress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarAndDockingController1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsGCFrame3.SuspendLayout()
        CType(Me.KryptonPage1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RepositoryItemMarqueeProgressBar2
        '
        Me.RepositoryItemMarqueeProgressBar2.MarqueeAnimationSpeed = 400
        Me.RepositoryItemMarqueeProgressBar2.Name = "RepositoryItemMarqueeProgressBar2"
        '
        'icGrilles
        '
        Me.icGrilles.ImageStream = CType(resources.GetObject("icGrilles.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.icGrilles.Images.SetKeyName(25, "trafficlight_yellow.png")
        Me.icGrilles.Images.SetKeyName(26, "check2.png")
        Me.icGrilles.Images.SetKeyName(27, "warning.png")
        Me.icGrilles.Images.SetKeyName(28, "green.png")
        Me.icGrilles.Images.SetKeyName(29, "orange.png")
        Me.icGrilles.Images.SetKeyName(30, "red.png")
        Me.icGrilles.Images.SetKeyName(31, "attach.png")
        Me.icGrilles.Images.SetKeyName(32, "delete2.png")
        Me.icGrilles.Images.SetKeyName(33, "accepte_partiel.png")
        Me.icGrilles.Images.SetKeyName(34, "expired_3.png")
        Me.icGrilles.Images.SetKeyName(35, "expire-warn-red16x16.png")
        '
        'SplitContainerControl1
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.SplitContainerControl1, DevExpress.Utils.DefaultBoolean.[Default])
        Me.SplitContainerControl1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 49)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.nbcModulesFrame1)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.nbcSocieteFrame1)
        Me.SplitContainerControl1.Panel1.MinSize = 60
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.SplitContainerControl2)
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.pcHeaderFrame2Et3)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1249, 749)
        Me.SplitContainerControl1.SplitterPosition = 200
        Me.SplitContainerControl1.TabIndex = 4
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'nbcModulesFrame1
        '
        Me.nbcModulesFrame1.AccessibleDescription = ""
        Me.nbcModulesFrame1.ActiveGroup = Me.nbgDemarrage
        Me.nbcModulesFrame1.AllowDrop = False
        Me.nbcModulesFrame1.AllowSelectedLink = True
        Me.nbcModulesFrame1.ContentButtonHint = Nothing
        Me.nbcModulesFrame1.Controls.Add(Me.nbgccPageDeDemarrage)
        Me.nbcModulesFrame1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nbcModulesFrame1.EachGroupHasSelectedLink = True
        Me.nbcModulesFrame1.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.nbgPORT, Me.nbgPREL, Me.nbgSDD, Me.nbgSDD_B2B, Me.nbgSMR, Me.nbgVIR, Me.nbgSCT, Me.nbgMT101, Me.nbgVIREUR, Me.nbgVIRINT, Me.nbgREL, Me.nbgSOC, Me.nbgTRANS, Me.nbgPARAPH, Me.nbgDemarrage})
        Me.nbcModulesFrame1.Items.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.nbi_PortEnAttente, Me.nbi_PortGestionRisqueClient, Me.nbi_PortClients, Me.nbi_VirEnAttente, Me.nbi_PortEncours, Me.nbi_PortHistorique, Me.nbi_VirBenef, Me.nbi_VirGroupesBenef, Me.nbi_VirGroupes, Me.nbi_VirEnCours, Me.nbi_VirHistorique, Me.nbi_SOCSociete, Me.nbi_SOCComptesBancaires, Me.nbi_SOCComptesDevises, Me.nbi_PrelEnAttente, Me.nbi_PrelDest, Me.nbi_PrelGroupeDest, Me.nbi_PrelGeneAuto, Me.nbi_PrelGroupes, Me.nbi_PrelEnCours, Me.nbi_PrelHistorique, Me.nbi_SctEnAttente, Me.nbi_SctBenef, Me.nbi_SctBanques, Me.nbi_SctGroupesBenef, Me.nbi_SctGroupes, Me.nbi_SctEnCours, Me.nbi_SctHistorique, Me.nbi_SddEnAttente, Me.nbi_SddDestinataires, Me.nbi_SddBanques, Me.nbi_SddGroupesDest, Me.nbi_SddGroupes, Me.nbi_SddEnCours, Me.nbi_SddHistorique, Me.nbi_Mt101EnAttente, Me.nbi_Mt101Benef, Me.nbi_Mt101Banques, Me.nbi_PaysDevises, Me.nbi_Mt101GroupesBenef, Me.nbi_Mt101Groupes, Me.nbi_Mt101EnCours, Me.nbi_Mt101Historique, Me.nbi_VirEurEnAttente, Me.nbi_VirEurBenef, Me.nbi_VirEurBanques, Me.nbi_VirEurGroupesBenef, Me.nbi_VirEurGroupes, Me.nbi_VirEurEnCours, Me.nbi_VirEurHistorique, Me.nbi_VirIntEnAttente, Me.nbi_VirIntBenef, Me.nbi_VirIntBanques, Me.nbi_VirIntGroupesBenef, Me.nbi_VirIntPayesDevises, Me.nbi_VirIntGroupes, Me.nbi_VirIntEnCours, Me.nbi_VirIntHistorique, Me.nbi_RelFichiersAIntegrer, Me.nbi_RelExtraits, Me.nbi_RelEcritures, Me.nbi_RelTabTreso, Me.nbi_RelTabTresoDetaille, Me.nbi_RelInfoCompl, Me.nbi_RelRepLcrAPayer, Me.nbi_TransBoiteEnvoi, Me.nbi_TransServeurs, Me.nbi_TransOperations, Me.nbi_TransScenario, Me.nbi_TransJournalAction, Me.nbi_SddGeneAuto, Me.nbi_SddGestionMandats, Me.nbi_ParaphFichiersEnAttente, Me.nbi_ParaphHistorique, Me.nbi_TresoRapprochement, Me.nbi_TresoGroupeDeCompte, Me.nbi_TresoVirementsEquilibrage, Me.nbi_TresoHistoVirEqui, Me.nbi_SOCComptesLibres, Me.nbi_TresoPlacementExcedent, Me.nbi_TresoHistoPlacementExcedent, Me.nbi_TransJournalTransmission, Me.nbi_SddB2bEnAttente, Me.nbi_SddB2bDestinataires, Me.nbi_SddB2bBanques, Me.nbi_SddB2bGroupesDest, Me.nbi_SddB2bGeneAuto, Me.nbi_SddB2bGroupes, Me.nbi_SddB2bEnCours, Me.nbi_SddB2bHistorique, Me.nbi_SddB2bGestionMandats, Me.nbi_SmrEnAttente, Me.nbi_SmrDestinataires, Me.nbi_SmrGroupesDeDest, Me.nbi_SmrGroupes, Me.nbi_SmrEnCours, Me.nbi_SmrSuiviFlux, Me.nbi_SmrHistorique, Me.nbi_SmrGenerationAutomatique, Me.nbi_SmrInfosComplementaires})
        Me.nbcModulesFrame1.LayoutVersion = "1"
        Me.nbcModulesFrame1.Location = New System.Drawing.Point(0, 75)
        Me.nbcModulesFrame1.Name = "nbcModulesFrame1"
        Me.nbcModulesFrame1.NavigationPaneGroupClientHeight = 150
        Me.nbcModulesFrame1.OptionsNavPane.ExpandedWidth = 152
        Me.nbcModulesFrame1.OptionsNavPane.ShowExpandButton = False
        Me.nbcModulesFrame1.PaintStyleKind = DevExpress.XtraNavBar.NavBarViewKind.NavigationPane
        Me.nbcModulesFrame1.Size = New System.Drawing.Size(200, 674)
        Me.nbcModulesFrame1.StoreDefaultPaintStyleName = True
        Me.nbcModulesFrame1.TabIndex = 8
        Me.nbcModulesFrame1.Text = "NavBarControl1"
        '
        'nbgDemarrage
        '
        Me.nbgDemarrage.Caption = "Page de démarrage"
        Me.nbgDemarrage.ControlContainer = Me.nbgccPageDeDemarrage
        Me.nbgDemarrage.Expanded = True
        Me.nbgDemarrage.GroupCaptionUseImage = DevExpress.XtraNavBar.NavBarImage.Large
        Me.nbgDemarrage.GroupClientHeight = 100
        Me.nbgDemarrage.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.nbgDemarrage.LargeImage = Global.SuiteEntreprise.My.Resources.Resources.home_24_24
        Me.nbgDemarrage.Name = "nbgDemarrage"
        Me.nbgDemarrage.SmallImage = Global.SuiteEntreprise.My.Resources.Resources.home
        Me.nbgDemarrage.Tag = "9"
        '
        'nbgccPageDeDemarrage
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.nbgccPageDeDemarrage, DevExpress.Utils.DefaultBoolean.[Default])
        Me.nbgccPageDeDemarrage.Controls.Add(Me.ComboBoxEdit1)
        Me.nbgccPageDeDemarrage.Controls.Add(Me.sbTestToolbar)
        Me.nbgccPageDeDemarrage.Name = "nbgccPageDeDemarrage"
        Me.nbgccPageDeDemarrage.Size = New System.Drawing.Size(196, 161)
        Me.nbgccPageDeDemarrage.TabIndex = 0
        '
        'ComboBoxEdit1
        '
        Me.ComboBoxEdit1.Location = New System.Drawing.Point(9, 74)
        Me.ComboBoxEdit1.Name = "ComboBoxEdit1"
        Me.ComboBoxEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEdit1.Size = New System.Drawing.Size(172, 20)
        Me.ComboBoxEdit1.TabIndex = 6
        Me.ComboBoxEdit1.Visible = False
        '
        'sbTestToolbar
        '
        Me.sbTestToolbar.Location = New System.Drawing.Point(40, 124)
        Me.sbTestToolbar.Name = "sbTestToolbar"
        Me.sbTestToolbar.Size = New System.Drawing.Size(98, 23)
        Me.sbTestToolbar.TabIndex = 5
        Me.sbTestToolbar.Text = "SimpleButton1"
        Me.sbTestToolbar.Visible = False
        '
        'nbgPORT
        '
        Me.nbgPORT.Caption = "Portefeuille"
        Me.nbgPORT.GroupCaptionUseImage = DevExpress.XtraNavBar.NavBarImage.Large
        Me.nbgPORT.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.nbi_PortEnAttente), New DevExpress.XtraNavBar.NavBarItemLink(Me.nbi_PortClients), New DevExpress.XtraNavBar.NavBarItemLink(Me.nbi_PortGestionRisqueClient), New DevExpress.XtraNavBar.NavBarItemLink(Me.nbi_PortEncours), New DevExpress.XtraNavBar.NavBarItemLink(Me.nbi_PortHistorique)})
        Me.nbgPORT.LargeImage = Global.SuiteEntreprise.My.Resources.Resources.inbox_into_24_24
        Me.nbgPORT.Name = "nbgPORT"
        Me.nbgPORT.SelectedLinkIndex = 0
        Me.nbgPORT.SmallImage = CType(resources.GetObject("nbgPORT.SmallImage"), System.Drawing.Image)
        '
        'nbi_PortEnAttente
        '
        Me.nbi_PortEnAttente.Caption = "En attente"
        Me.nbi_PortEnAttente.LargeImage = CType(resources.GetObject("nbi_PortEnAttente.LargeImage"), System.Drawing.Image)
        Me.nbi_PortEnAttente.Name = "nbi_PortEnAttente"
        Me.nbi_PortEnAttente.SmallImage = CType(resources.GetObject("nbi_PortEnAttente.SmallImage"), System.Drawing.Image)
        '
        'nbi_PortClients
        '
        Me.nbi_PortClients.Caption = "Clients"
        Me.nbi_PortClients.LargeImage = CType(resources.GetObject("nbi_PortClients.LargeImage"), System.Drawing.Image)
        Me.nbi_PortClients.Name = "nbi_PortClients"
        Me.nbi_PortClients.SmallImage = CType(resources.GetObject("nbi_PortClients.SmallImage"), System.Drawing.Image)
        '
        'nbi_PortGestionRisqueClient
        '
        Me.nbi_PortGestionRisqueClient.Caption = "Gestion risque client"
        Me.nbi_PortGestionRisqueClient.LargeImage = CType(resources.GetObject("nbi_PortGestionRisqueClient.LargeImage"), System.Drawing.Image)
        Me.nbi_PortGestionRisqueClient.Name = "nbi_PortGestionRisqueClient"
        Me.nbi_PortGestionRisqueClient.SmallImage = CType(resources.GetObject("nbi_PortGestionRisqueClient.SmallImage"), System.Drawing.Image)
        '
        'nbi_PortEncours
        '
        Me.nbi_PortEncours.Caption = "Encours"
        Me.nbi_PortEncours.LargeImage = CType(resources.GetObject("nbi_PortEncours.LargeImage"), System.Drawing.Image)
        Me.nbi_PortEncours.Name = "nbi_PortEncours"
        Me.nbi_PortEncours.SmallImage = CType(resources.GetObject("nbi_PortEncours.SmallImage"), System.Drawing.Image)
        '
        'nbi_PortHistorique
        '
        Me.nbi_PortHistorique.Caption = "Historique"
        Me.nbi_PortHistorique.LargeImage = CType(resources.GetObject("nbi_PortHistorique.LargeImage"), System.Drawing.Image)
        Me.nbi_PortHistorique.Name = "nbi_PortHistorique"
        Me.nbi_PortHistorique.SmallImage = CType(resources.GetObject("nbi_PortHistorique.SmallImage"), System.Drawing.Image)
        '
        'nbgPREL
        '
        Me.nbgPREL.Caption = "Prélèvement"
        Me.nbgPREL.GroupCaptionUseImage = DevExpress.XtraNavBar.NavBarImage.Large
        Me.nbgPREL.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.nbi_PrelEnAttente), New DevExpress.XtraNavBar.NavBarItemLink(Me.nbi_PrelDest), New DevExpress.XtraNavBar.NavBarItemLink(Me.nbi_PrelGroupeDest), New DevExpress.XtraNavBar.NavBarItemLink(Me.nbi_PrelGeneAuto), New DevExpress.XtraNavBar.NavBarItemLink(Me.nbi_PrelGroupes), New DevExpress.XtraNavBar.NavBarItemLink(Me.nbi_PrelEnCours), New DevExpress.XtraNavBar.NavBarItemLink(Me.nbi_PrelHistorique)})
        Me.nbgPREL.LargeImage = Global.SuiteEntreprise.My.Resources.Resources.inbox_into_24_24
        Me.nbgPREL.Name = "nbgPREL"
        Me.nbgPREL.SelectedLinkIndex = 0
        Me.nbgPREL.SmallImage = CType(resources.GetObject("nbgPREL.SmallImage"), System.Drawing.Image)
        '
        'nbi_PrelEnAttente
        '
        Me.nbi_PrelEnAttente.Caption = "Prélèvements en attente"
        Me.nbi_PrelEnAttente.LargeImage = CType(resources.GetObject("nbi_PrelEnAttente.LargeImage"), System.Drawing.Image)
        Me.nbi_PrelEnAttente.Name = "nbi_PrelEnAttente"
        Me.nbi_PrelEnAttente.SmallImage = CType(resources.GetObject("nbi_PrelEnAttente.SmallImage"), System.Drawing.Image)
        '
        'nbi_PrelDest
        '
        Me.nbi_PrelDest.Caption = "Destinataires"
        Me.nbi_PrelDest.LargeImage = CType(resources.GetObject("nbi_PrelDest.LargeImage"), System.Drawing.Image)
        Me.nbi_PrelDest.Name = "nbi_PrelDest"
        Me.nbi_PrelDest.SmallImage = CType(resources.GetObject("nbi_PrelDest.SmallImage"), System.Drawing.Image)
        '
        'nbi_PrelGroupeDest
        '
        Me.nbi_PrelGroupeDest.Caption = "Groupes de destinataires"
        Me.nbi_PrelGroupeDest.LargeImage = CType(resources.GetObject("nbi_PrelGroupeDest.LargeImage"), System.Drawing.Image)
        Me.nbi_PrelGroupeDest.Name = "nbi_PrelGroupeDest"
        Me.nbi_PrelGroupeDest.SmallImage = CType(resources.GetObject("nbi_PrelGroupeDest.SmallImage"), System.Drawing.Image)
        '
        'nbi_PrelGeneAuto
        '
        Me.nbi_PrelGeneAuto.Caption = "Génération automatique"
        Me.nbi_PrelGeneAuto.LargeImage = CType(resources.GetObject("nbi_PrelGeneAuto.LargeImage"), System.Drawing.Image)
        Me.nbi_PrelGeneAuto.Name = "nbi_PrelGeneAuto"
        Me.nbi_PrelGeneAuto.SmallImage = CType(resources.GetObject("nbi_PrelGeneAuto.SmallImage"), System.Drawing.Image)
        '
        'nbi_PrelGroupes
        '
        Me.nbi_PrelGroupes.Caption = "Prélèvements groupés"
        Me.nbi_PrelGroupes.LargeImage = CType(resources.GetObject("nbi_PrelGroupes.LargeImage"), System.Drawing.Image)
        Me.nbi_PrelGroupes.Name = "nbi_PrelGroupes"
        Me.nbi_PrelGroupes.SmallImage = CType(resources.GetObject("nbi_PrelGroupes.SmallImage"), System.Drawing.Image)
        '
        'nbi_PrelEnCours
        '
        Me.nbi_PrelEnCours.Caption = "Encours"
        Me.nbi_PrelEnCours.LargeImage = CType(resources.GetObject("nbi_PrelEnCours.LargeImage"), System.Drawing.Image)
        Me.nbi_PrelEnCours.Name = "nbi_PrelEnCours"
        Me.nbi_PrelEnCours.SmallImage = CType(resources.GetObject("nbi_PrelEnCours.SmallImage"), System.Drawing.Image)
        '
        'nbi_PrelHistorique
        '
        Me.nbi_PrelHistorique.Caption = "Historique"
        Me.nbi_PrelHistorique.LargeImage = CType(resources.GetObject("nbi_PrelHistorique.LargeImage"), System.Drawing.Image)
        Me.nbi_PrelHistorique.Name = "nbi_PrelHistorique"
    End Sub

End Class
