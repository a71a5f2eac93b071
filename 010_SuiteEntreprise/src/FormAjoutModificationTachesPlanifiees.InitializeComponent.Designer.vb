Partial Class FormAjoutModificationTachesPlanifiees
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: the following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormAjoutModificationTachesPlanifiees))
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton
        Me.sbSauvegarderBatch = New DevExpress.XtraEditors.SimpleButton
        Me.sbOuvrirPlanificateurTaches = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.btnEnregistrer = New DevExpress.XtraEditors.SimpleButton
        Me.Panel2 = New DevExpress.XtraEditors.PanelControl
        Me.imgLogoTurbo = New System.Windows.Forms.PictureBox
        Me.Logo = New System.Windows.Forms.PictureBox
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.cboAction = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cboProfil = New DevExpress.XtraEditors.ComboBoxEdit
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.lblConversionFileto = New DevExpress.XtraEditors.LabelControl
        Me.lblConversionFileFrom = New DevExpress.XtraEditors.LabelControl
        Me.XTCGlobal = New DevExpress.XtraTab.XtraTabControl
        Me.XTPSynchronisationFichiersValides = New DevExpress.XtraTab.XtraTabPage
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl
        Me.XTPScenario = New DevExpress.XtraTab.XtraTabPage
        Me.chkScenarioIntegrationAuto = New DevExpress.XtraEditors.CheckEdit
        Me.clbScenarios = New DevExpress.XtraEditors.CheckedListBoxControl
        Me.chkScenarioService = New DevExpress.XtraEditors.CheckEdit
        Me.chkScenarioAutoClosePlus = New DevExpress.XtraEditors.CheckEdit
        Me.chkScenarioAutoPlus = New DevExpress.XtraEditors.CheckEdit
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.XTPConversion = New DevExpress.XtraTab.XtraTabPage
        Me.panConversionDossier = New DevExpress.XtraEditors.PanelControl
        Me.beConversionDossierBak = New DevExpress.XtraEditors.ButtonEdit
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl
        Me.beConversionDossierErr = New DevExpress.XtraEditors.ButtonEdit
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl
        Me.beConversionDossierTo = New DevExpress.XtraEditors.ButtonEdit
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.beConversionDossierFrom = New DevExpress.XtraEditors.ButtonEdit
        Me.lblConversionDossier = New DevExpress.XtraEditors.LabelControl
        Me.panConversionFichier = New DevExpress.XtraEditors.PanelControl
        Me.sbConversionFileFrom = New DevExpress.XtraEditors.ButtonEdit
        Me.sbConversionFileTo = New DevExpress.XtraEditors.ButtonEdit
        Me.lblConversionFileBak = New DevExpress.XtraEditors.LabelControl
        Me.lblConversionFileErr = New DevExpress.XtraEditors.LabelControl
        Me.sbConversionFileBak = New DevExpress.XtraEditors.ButtonEdit
        Me.sbConversionFileErr = New DevExpress.XtraEditors.ButtonEdit
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl
        Me.chkConversionFichier = New DevExpress.XtraEditors.CheckEdit
        Me.chkConversionDossier = New DevExpress.XtraEditors.CheckEdit
        Me.XTPImportExport = New DevExpress.XtraTab.XtraTabPage
        Me.panExport = New System.Windows.Forms.Panel
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl
        Me.btnFichierExport = New DevExpress.XtraEditors.ButtonEdit
        Me.chkExportInclureHisto = New DevExpress.XtraEditors.CheckEdit
        Me.cboExportType = New DevExpress.XtraEditors.ComboBoxEdit
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl
        Me.panImport = New System.Windows.Forms.Panel
        Me.chkImportInsererRemises = New DevExpress.XtraEditors.CheckEdit
        Me.btnFichierImport = New DevExpress.XtraEditors.ButtonEdit
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl
        Me.ceImportExportAfficherRapport = New DevExpress.XtraEditors.CheckEdit
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.sbImportFichierRapport = New DevExpress.XtraEditors.ButtonEdit
        Me.cboImportExportSociete = New DevExpress.XtraEditors.ComboBoxEdit
        Me.ceExporter = New DevExpress.XtraEditors.CheckEdit
        Me.ceImporter = New DevExpress.XtraEditors.CheckEdit
        Me.XTPOperation = New DevExpress.XtraTab.XtraTabPage
        Me.chkOperationIntegrationAuto = New DevExpress.XtraEditors.CheckEdit
        Me.clbOperations = New DevExpress.XtraEditors.CheckedListBoxControl
        Me.chkOperationSensRetour = New DevExpress.XtraEditors.CheckEdit
        Me.chkOperationSensAller = New DevExpress.XtraEditors.CheckEdit
        Me.chkOperationService = New DevExpress.XtraEditors.CheckEdit
        Me.chkOperationAutoClosePlus = New DevExpress.XtraEditors.CheckEdit
        Me.chkOperationAutoPlus = New DevExpress.XtraEditors.CheckEdit
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl
        Me.XTPSauvegardeSEv2 = New DevExpress.XtraTab.XtraTabPage
        Me.beSauvegardeDossier = New DevExpress.XtraEditors.ButtonEdit
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.gbxBanque = New DevExpress.XtraEditors.PanelControl
        Me.panDeclenchement = New System.Windows.Forms.Panel
        Me.cboRepetitionPourUneDureeDe = New DevExpress.XtraEditors.ComboBoxEdit
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl
        Me.cboRepetitionTache = New DevExpress.XtraEditors.ComboBoxEdit
        Me.dateLancementTache = New DevExpress.XtraEditors.DateEdit
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl
        Me.chkChaqueJour = New DevExpress.XtraEditors.CheckEdit
        Me.teLancementTache = New DevExpress.XtraEditors.TimeEdit
        Me.chkChaqueSemaine = New DevExpress.XtraEditors.CheckEdit
        Me.lblChaqueJour1 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl
        Me.txtNombreJoursRepetition = New DevExpress.XtraEditors.TextEdit
        Me.chkDimanche = New DevExpress.XtraEditors.CheckEdit
        Me.lblChaqueJour2 = New DevExpress.XtraEditors.LabelControl
        Me.chkSamedi = New DevExpress.XtraEditors.CheckEdit
        Me.chkLundi = New DevExpress.XtraEditors.CheckEdit
        Me.chkVendredi = New DevExpress.XtraEditors.CheckEdit
        Me.lblChaqueSemaine1 = New DevExpress.XtraEditors.LabelControl
        Me.chkJeudi = New DevExpress.XtraEditors.CheckEdit
        Me.txtNombreSemainesRepetitions = New DevExpress.XtraEditors.TextEdit
        Me.chkMercredi = New DevExpress.XtraEditors.CheckEdit
        Me.lblChaqueSemaine2 = New DevExpress.XtraEditors.LabelControl
        Me.chkMardi = New DevExpress.XtraEditors.CheckEdit
        Me.chkTacheActivee = New DevExpress.XtraEditors.CheckEdit
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl
        Me.txtIntituleTache = New DevExpress.XtraEditors.TextEdit
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.beCheminBatch = New DevExpress.XtraEditors.ButtonEdit
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboAction.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboProfil.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XTCGlobal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XTCGlobal.SuspendLayout()
        Me.XTPSynchronisationFichiersValides.SuspendLayout()
        Me.XTPScenario.SuspendLayout()
        CType(Me.chkScenarioIntegrationAuto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clbScenarios, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkScenarioService.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkScenarioAutoClosePlus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkScenarioAutoPlus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XTPConversion.SuspendLayout()
        CType(Me.panConversionDossier, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panConversionDossier.SuspendLayout()
        CType(Me.beConversionDossierBak.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.beConversionDossierErr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.beConversionDossierTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.beConversionDossierFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panConversionFichier, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panConversionFichier.SuspendLayout()
        CType(Me.sbConversionFileFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbConversionFileTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbConversionFileBak.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbConversionFileErr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkConversionFichier.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkConversionDossier.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XTPImportExport.SuspendLayout()
        Me.panExport.SuspendLayout()
        CType(Me.btnFichierExport.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkExportInclureHisto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboExportType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panImport.SuspendLayout()
        CType(Me.chkImportInsererRemises.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnFichierImport.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceImportExportAfficherRapport.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbImportFichierRapport.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboImportExportSociete.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceExporter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceImporter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XTPOperation.SuspendLayout()
        CType(Me.chkOperationIntegrationAuto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clbOperations, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOperationSensRetour.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOperationSensAller.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOperationService.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOperationAutoClosePlus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOperationAutoPlus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XTPSauvegardeSEv2.SuspendLayout()
        CType(Me.beSauvegardeDossier.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxBanque.SuspendLayout()
        Me.panDeclenchement.SuspendLayout()
        CType(Me.cboRepetitionPourUneDureeDe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboRepetitionTache.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dateLancementTache.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dateLancementTache.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkChaqueJour.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teLancementTache.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkChaqueSemaine.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNombreJoursRepetition.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDimanche.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSamedi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkLundi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVendredi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkJeudi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNombreSemainesRepetitions.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMercredi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMardi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTacheActivee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.txtIntituleTache.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.beCheminBatch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.btnQuitter)
        Me.Panel1.Controls.Add(Me.sbSauvegarderBatch)
        Me.Panel1.Controls.Add(Me.sbOuvrirPlanificateurTaches)
        Me.Panel1.Controls.Add(Me.LabelControl4)
        Me.Panel1.Controls.Add(Me.btnEnregistrer)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 601)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(875, 40)
        Me.Panel1.TabIndex = 0
        '
        'btnQuitter
        '
        Me.btnQuitter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnQuitter.Location = New System.Drawing.Point(756, 9)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(107, 26)
        Me.btnQuitter.TabIndex = 1002
        Me.btnQuitter.Text = "Quitter"
        '
        'sbSauvegarderBatch
        '
        Me.sbSauvegarderBatch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sbSauvegarderBatch.Image = My.Resources.Resources.terminal
        Me.sbSauvegarderBatch.Location = New System.Drawing.Point(470, 9)
        Me.sbSauvegarderBatch.Name = "sbSauvegarderBatch"
        Me.sbSauvegarderBatch.Size = New System.Drawing.Size(149, 26)
        Me.sbSauvegarderBatch.TabIndex = 1001
        Me.sbSauvegarderBatch.Text = "Sauvegarder le batch"
        '
        'sbOuvrirPlanificateurTaches
        '
        Me.sbOuvrirPlanificateurTaches.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sbOuvrirPlanificateurTaches.Image = My.Resources.Resources.gear
        Me.sbOuvrirPlanificateurTaches.Location = New System.Drawing.Point(140, 9)
        Me.sbOuvrirPlanificateurTaches.Name = "sbOuvrirPlanificateurTaches"
        Me.sbOuvrirPlanificateurTaches.Size = New System.Drawing.Size(143, 26)
        Me.sbOuvrirPlanificateurTaches.TabIndex = 1000
        Me.sbOuvrirPlanificateurTaches.Text = "Planificateur de tâches"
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
        Me.LabelControl4.Size = New System.Drawing.Size(875, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'btnEnregistrer
        '
        Me.btnEnregistrer.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEnregistrer.Image = My.Resources.Resources.disk_blue
        Me.btnEnregistrer.Location = New System.Drawing.Point(627, 9)
        Me.btnEnregistrer.Name = "btnEnregistrer"
        Me.btnEnregistrer.Size = New System.Drawing.Size(119, 26)
        Me.btnEnregistrer.TabIndex = 0
        Me.btnEnregistrer.Text = "Enregistrer >>"
        '
        'Panel2
        '
        Me.Panel2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel2.Appearance.BackColor2 = System.Drawing.Color.White
        Me.Panel2.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Panel2.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.Panel2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel2.Controls.Add(Me.imgLogoTurbo)
        Me.Panel2.Controls.Add(Me.Logo)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.Panel2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(132, 601)
        Me.Panel2.TabIndex = 999
        '
        'imgLogoTurbo
        '
        Me.imgLogoTurbo.BackColor = System.Drawing.Color.Transparent
        Me.imgLogoTurbo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.imgLogoTurbo.Image = CType(resources.GetObject("imgLogoTurbo.Image"), System.Drawing.Image)
        Me.imgLogoTurbo.Location = New System.Drawing.Point(0, 566)
        Me.imgLogoTurbo.Name = "imgLogoTurbo"
        Me.imgLogoTurbo.Size = New System.Drawing.Size(132, 35)
        Me.imgLogoTurbo.TabIndex = 999
        Me.imgLogoTurbo.TabStop = False
        '
        'Logo
        '
        Me.Logo.BackColor = System.Drawing.Color.Transparent
        Me.Logo.Location = New System.Drawing.Point(10, 17)
        Me.Logo.Name = "Logo"
        Me.Logo.Size = New System.Drawing.Size(104, 112)
        Me.Logo.TabIndex = 999
        Me.Logo.TabStop = False
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(31, 51)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(76, 13)
        Me.LabelControl1.TabIndex = 1000
        Me.LabelControl1.Text = "Type de tâche :"
        '
        'cboAction
        '
        Me.cboAction.EditValue = ""
        Me.cboAction.Location = New System.Drawing.Point(129, 48)
        Me.cboAction.Name = "cboAction"
        Me.cboAction.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboAction.Properties.Items.AddRange(New Object() {"Lancer des scénarios", "Convertir un fichier", "Importer ou exporter des données", "Lancer une opération", "Synchroniser les fichiers validés", "Effectuer une sauvegarde SEv2"})
        Me.cboAction.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboAction.Size = New System.Drawing.Size(275, 20)
        Me.cboAction.TabIndex = 1001
        '
        'cboProfil
        '
        Me.cboProfil.Location = New System.Drawing.Point(129, 74)
        Me.cboProfil.Name = "cboProfil"
        Me.cboProfil.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboProfil.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboProfil.Size = New System.Drawing.Size(275, 20)
        Me.cboProfil.TabIndex = 1003
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(31, 77)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(58, 13)
        Me.LabelControl2.TabIndex = 1002
        Me.LabelControl2.Text = "Profil SEv2 :"
        '
        'lblConversionFileto
        '
        Me.lblConversionFileto.Location = New System.Drawing.Point(12, 37)
        Me.lblConversionFileto.Name = "lblConversionFileto"
        Me.lblConversionFileto.Size = New System.Drawing.Size(80, 13)
        Me.lblConversionFileto.TabIndex = 1006
        Me.lblConversionFileto.Text = "Fichier converti :"
        '
        'lblConversionFileFrom
        '
        Me.lblConversionFileFrom.Location = New System.Drawing.Point(12, 11)
        Me.lblConversionFileFrom.Name = "lblConversionFileFrom"
        Me.lblConversionFileFrom.Size = New System.Drawing.Size(81, 13)
        Me.lblConversionFileFrom.TabIndex = 1004
        Me.lblConversionFileFrom.Text = "Fichier d'origine :"
        '
        'XTCGlobal
        '
        Me.XTCGlobal.Location = New System.Drawing.Point(3, 27)
        Me.XTCGlobal.Name = "XTCGlobal"
        Me.XTCGlobal.SelectedTabPage = Me.XTPSynchronisationFichiersValides
        Me.XTCGlobal.Size = New System.Drawing.Size(728, 211)
        Me.XTCGlobal.TabIndex = 1012
        Me.XTCGlobal.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XTPScenario, Me.XTPConversion, Me.XTPImportExport, Me.XTPOperation, Me.XTPSynchronisationFichiersValides, Me.XTPSauvegardeSEv2})
        '
        'XTPSynchronisationFichiersValides
        '
        Me.XTPSynchronisationFichiersValides.Controls.Add(Me.LabelControl23)
        Me.XTPSynchronisationFichiersValides.Name = "XTPSynchronisationFichiersValides"
        Me.XTPSynchronisationFichiersValides.Size = New System.Drawing.Size(721, 183)
        Me.XTPSynchronisationFichiersValides.Text = "Synchroniser les fichiers validés"
        '
        'LabelControl23
        '
        Me.LabelControl23.Location = New System.Drawing.Point(252, 85)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(217, 13)
        Me.LabelControl23.TabIndex = 1021
        Me.LabelControl23.Text = "Aucun paramètre spécifique pour cette tâche"
        '
        'XTPScenario
        '
        Me.XTPScenario.Controls.Add(Me.chkScenarioIntegrationAuto)
        Me.XTPScenario.Controls.Add(Me.clbScenarios)
        Me.XTPScenario.Controls.Add(Me.chkScenarioService)
        Me.XTPScenario.Controls.Add(Me.chkScenarioAutoClosePlus)
        Me.XTPScenario.Controls.Add(Me.chkScenarioAutoPlus)
        Me.XTPScenario.Controls.Add(Me.LabelControl6)
        Me.XTPScenario.Name = "XTPScenario"
        Me.XTPScenario.Size = New System.Drawing.Size(721, 183)
        Me.XTPScenario.Text = "Scénario"
        '
        'chkScenarioIntegrationAuto
        '
        Me.chkScenarioIntegrationAuto.EditValue = True
        Me.chkScenarioIntegrationAuto.Location = New System.Drawing.Point(336, 92)
        Me.chkScenarioIntegrationAuto.Name = "chkScenarioIntegrationAuto"
        Me.chkScenarioIntegrationAuto.Properties.Caption = "Intégration Automatique"
        Me.chkScenarioIntegrationAuto.Size = New System.Drawing.Size(172, 18)
        Me.chkScenarioIntegrationAuto.TabIndex = 1014
        '
        'clbScenarios
        '
        Me.clbScenarios.CheckOnClick = True
        Me.clbScenarios.Location = New System.Drawing.Point(124, 42)
        Me.clbScenarios.Name = "clbScenarios"
        Me.clbScenarios.Size = New System.Drawing.Size(206, 126)
        Me.clbScenarios.TabIndex = 1013
        '
        'chkScenarioService
        '
        Me.chkScenarioService.EditValue = True
        Me.chkScenarioService.Location = New System.Drawing.Point(524, 112)
        Me.chkScenarioService.Name = "chkScenarioService"
        Me.chkScenarioService.Properties.Caption = "Mode service"
        Me.chkScenarioService.Size = New System.Drawing.Size(172, 18)
        Me.chkScenarioService.TabIndex = 1012
        Me.chkScenarioService.Visible = False
        '
        'chkScenarioAutoClosePlus
        '
        Me.chkScenarioAutoClosePlus.EditValue = True
        Me.chkScenarioAutoClosePlus.Location = New System.Drawing.Point(524, 87)
        Me.chkScenarioAutoClosePlus.Name = "chkScenarioAutoClosePlus"
        Me.chkScenarioAutoClosePlus.Properties.Caption = "Confirmation auto des popup"
        Me.chkScenarioAutoClosePlus.Size = New System.Drawing.Size(172, 18)
        Me.chkScenarioAutoClosePlus.TabIndex = 1011
        Me.chkScenarioAutoClosePlus.Visible = False
        '
        'chkScenarioAutoPlus
        '
        Me.chkScenarioAutoPlus.EditValue = True
        Me.chkScenarioAutoPlus.Location = New System.Drawing.Point(524, 62)
        Me.chkScenarioAutoPlus.Name = "chkScenarioAutoPlus"
        Me.chkScenarioAutoPlus.Properties.Caption = "Mode automatique"
        Me.chkScenarioAutoPlus.Size = New System.Drawing.Size(172, 18)
        Me.chkScenarioAutoPlus.TabIndex = 1010
        Me.chkScenarioAutoPlus.Visible = False
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(26, 95)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(53, 13)
        Me.LabelControl6.TabIndex = 1008
        Me.LabelControl6.Text = "Scénarios :"
        '
        'XTPConversion
        '
        Me.XTPConversion.Controls.Add(Me.panConversionDossier)
        Me.XTPConversion.Controls.Add(Me.panConversionFichier)
        Me.XTPConversion.Controls.Add(Me.LabelControl22)
        Me.XTPConversion.Controls.Add(Me.chkConversionFichier)
        Me.XTPConversion.Controls.Add(Me.chkConversionDossier)
        Me.XTPConversion.Name = "XTPConversion"
        Me.XTPConversion.Size = New System.Drawing.Size(721, 183)
        Me.XTPConversion.Text = "Conversion"
        '
        'panConversionDossier
        '
        Me.panConversionDossier.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.panConversionDossier.Controls.Add(Me.beConversionDossierBak)
        Me.panConversionDossier.Controls.Add(Me.LabelControl8)
        Me.panConversionDossier.Controls.Add(Me.beConversionDossierErr)
        Me.panConversionDossier.Controls.Add(Me.LabelControl9)
        Me.panConversionDossier.Controls.Add(Me.beConversionDossierTo)
        Me.panConversionDossier.Controls.Add(Me.LabelControl5)
        Me.panConversionDossier.Controls.Add(Me.beConversionDossierFrom)
        Me.panConversionDossier.Controls.Add(Me.lblConversionDossier)
        Me.panConversionDossier.Location = New System.Drawing.Point(13, 44)
        Me.panConversionDossier.Name = "panConversionDossier"
        Me.panConversionDossier.Size = New System.Drawing.Size(545, 147)
        Me.panConversionDossier.TabIndex = 1019
        '
        'beConversionDossierBak
        '
        Me.beConversionDossierBak.Location = New System.Drawing.Point(111, 86)
        Me.beConversionDossierBak.Name = "beConversionDossierBak"
        Me.beConversionDossierBak.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.beConversionDossierBak.Size = New System.Drawing.Size(325, 20)
        Me.beConversionDossierBak.TabIndex = 1023
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(12, 89)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(79, 13)
        Me.LabelControl8.TabIndex = 1022
        Me.LabelControl8.Text = "Dossier backup :"
        '
        'beConversionDossierErr
        '
        Me.beConversionDossierErr.Location = New System.Drawing.Point(112, 60)
        Me.beConversionDossierErr.Name = "beConversionDossierErr"
        Me.beConversionDossierErr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.beConversionDossierErr.Size = New System.Drawing.Size(325, 20)
        Me.beConversionDossierErr.TabIndex = 1021
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(12, 63)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(75, 13)
        Me.LabelControl9.TabIndex = 1020
        Me.LabelControl9.Text = "Dossier erreur :"
        '
        'beConversionDossierTo
        '
        Me.beConversionDossierTo.Location = New System.Drawing.Point(111, 34)
        Me.beConversionDossierTo.Name = "beConversionDossierTo"
        Me.beConversionDossierTo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.beConversionDossierTo.Size = New System.Drawing.Size(325, 20)
        Me.beConversionDossierTo.TabIndex = 1019
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(12, 37)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(98, 13)
        Me.LabelControl5.TabIndex = 1018
        Me.LabelControl5.Text = "Dossier destination :"
        '
        'beConversionDossierFrom
        '
        Me.beConversionDossierFrom.Location = New System.Drawing.Point(112, 8)
        Me.beConversionDossierFrom.Name = "beConversionDossierFrom"
        Me.beConversionDossierFrom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.beConversionDossierFrom.Size = New System.Drawing.Size(325, 20)
        Me.beConversionDossierFrom.TabIndex = 1017
        '
        'lblConversionDossier
        '
        Me.lblConversionDossier.Location = New System.Drawing.Point(12, 11)
        Me.lblConversionDossier.Name = "lblConversionDossier"
        Me.lblConversionDossier.Size = New System.Drawing.Size(85, 13)
        Me.lblConversionDossier.TabIndex = 1016
        Me.lblConversionDossier.Text = "Dossier d'origine :"
        '
        'panConversionFichier
        '
        Me.panConversionFichier.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.panConversionFichier.Controls.Add(Me.lblConversionFileFrom)
        Me.panConversionFichier.Controls.Add(Me.lblConversionFileto)
        Me.panConversionFichier.Controls.Add(Me.sbConversionFileFrom)
        Me.panConversionFichier.Controls.Add(Me.sbConversionFileTo)
        Me.panConversionFichier.Controls.Add(Me.lblConversionFileBak)
        Me.panConversionFichier.Controls.Add(Me.lblConversionFileErr)
        Me.panConversionFichier.Controls.Add(Me.sbConversionFileBak)
        Me.panConversionFichier.Controls.Add(Me.sbConversionFileErr)
        Me.panConversionFichier.Location = New System.Drawing.Point(13, 44)
        Me.panConversionFichier.Name = "panConversionFichier"
        Me.panConversionFichier.Size = New System.Drawing.Size(545, 147)
        Me.panConversionFichier.TabIndex = 1018
        '
        'sbConversionFileFrom
        '
        Me.sbConversionFileFrom.Location = New System.Drawing.Point(112, 8)
        Me.sbConversionFileFrom.Name = "sbConversionFileFrom"
        Me.sbConversionFileFrom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.sbConversionFileFrom.Size = New System.Drawing.Size(325, 20)
        Me.sbConversionFileFrom.TabIndex = 1007
        '
        'sbConversionFileTo
        '
        Me.sbConversionFileTo.Location = New System.Drawing.Point(112, 34)
        Me.sbConversionFileTo.Name = "sbConversionFileTo"
        Me.sbConversionFileTo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.sbConversionFileTo.Size = New System.Drawing.Size(325, 20)
        Me.sbConversionFileTo.TabIndex = 1008
        '
        'lblConversionFileBak
        '
        Me.lblConversionFileBak.Location = New System.Drawing.Point(12, 89)
        Me.lblConversionFileBak.Name = "lblConversionFileBak"
        Me.lblConversionFileBak.Size = New System.Drawing.Size(90, 13)
        Me.lblConversionFileBak.TabIndex = 1010
        Me.lblConversionFileBak.Text = "Fichier de backup :"
        '
        'lblConversionFileErr
        '
        Me.lblConversionFileErr.Location = New System.Drawing.Point(12, 63)
        Me.lblConversionFileErr.Name = "lblConversionFileErr"
        Me.lblConversionFileErr.Size = New System.Drawing.Size(79, 13)
        Me.lblConversionFileErr.TabIndex = 1009
        Me.lblConversionFileErr.Text = "Fichier d'erreur :"
        '
        'sbConversionFileBak
        '
        Me.sbConversionFileBak.Location = New System.Drawing.Point(112, 86)
        Me.sbConversionFileBak.Name = "sbConversionFileBak"
        Me.sbConversionFileBak.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.sbConversionFileBak.Size = New System.Drawing.Size(325, 20)
        Me.sbConversionFileBak.TabIndex = 1012
        '
        'sbConversionFileErr
        '
        Me.sbConversionFileErr.Location = New System.Drawing.Point(112, 60)
        Me.sbConversionFileErr.Name = "sbConversionFileErr"
        Me.sbConversionFileErr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.sbConversionFileErr.Size = New System.Drawing.Size(325, 20)
        Me.sbConversionFileErr.TabIndex = 1011
        '
        'LabelControl22
        '
        Me.LabelControl22.Location = New System.Drawing.Point(25, 25)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(52, 13)
        Me.LabelControl22.TabIndex = 1015
        Me.LabelControl22.Text = "Convertir :"
        '
        'chkConversionFichier
        '
        Me.chkConversionFichier.Location = New System.Drawing.Point(206, 22)
        Me.chkConversionFichier.Name = "chkConversionFichier"
        Me.chkConversionFichier.Properties.Caption = "Un fichier"
        Me.chkConversionFichier.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.chkConversionFichier.Properties.RadioGroupIndex = 5
        Me.chkConversionFichier.Size = New System.Drawing.Size(81, 18)
        Me.chkConversionFichier.TabIndex = 1014
        Me.chkConversionFichier.TabStop = False
        '
        'chkConversionDossier
        '
        Me.chkConversionDossier.EditValue = True
        Me.chkConversionDossier.Location = New System.Drawing.Point(122, 22)
        Me.chkConversionDossier.Name = "chkConversionDossier"
        Me.chkConversionDossier.Properties.Caption = "Un dossier"
        Me.chkConversionDossier.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.chkConversionDossier.Properties.RadioGroupIndex = 5
        Me.chkConversionDossier.Size = New System.Drawing.Size(78, 18)
        Me.chkConversionDossier.TabIndex = 1013
        '
        'XTPImportExport
        '
        Me.XTPImportExport.Controls.Add(Me.panExport)
        Me.XTPImportExport.Controls.Add(Me.panImport)
        Me.XTPImportExport.Controls.Add(Me.ceImportExportAfficherRapport)
        Me.XTPImportExport.Controls.Add(Me.LabelControl11)
        Me.XTPImportExport.Controls.Add(Me.LabelControl7)
        Me.XTPImportExport.Controls.Add(Me.sbImportFichierRapport)
        Me.XTPImportExport.Controls.Add(Me.cboImportExportSociete)
        Me.XTPImportExport.Controls.Add(Me.ceExporter)
        Me.XTPImportExport.Controls.Add(Me.ceImporter)
        Me.XTPImportExport.Name = "XTPImportExport"
        Me.XTPImportExport.Size = New System.Drawing.Size(721, 183)
        Me.XTPImportExport.Text = "ImportExport"
        '
        'panExport
        '
        Me.panExport.Controls.Add(Me.LabelControl19)
        Me.panExport.Controls.Add(Me.btnFichierExport)
        Me.panExport.Controls.Add(Me.chkExportInclureHisto)
        Me.panExport.Controls.Add(Me.cboExportType)
        Me.panExport.Controls.Add(Me.LabelControl12)
        Me.panExport.Location = New System.Drawing.Point(15, 71)
        Me.panExport.Name = "panExport"
        Me.panExport.Size = New System.Drawing.Size(502, 80)
        Me.panExport.TabIndex = 1010
        Me.panExport.Visible = False
        '
        'LabelControl19
        '
        Me.LabelControl19.Location = New System.Drawing.Point(18, 9)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(79, 13)
        Me.LabelControl19.TabIndex = 1011
        Me.LabelControl19.Text = "Fichier exporté :"
        '
        'btnFichierExport
        '
        Me.btnFichierExport.Location = New System.Drawing.Point(116, 6)
        Me.btnFichierExport.Name = "btnFichierExport"
        Me.btnFichierExport.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.btnFichierExport.Size = New System.Drawing.Size(206, 20)
        Me.btnFichierExport.TabIndex = 1010
        '
        'chkExportInclureHisto
        '
        Me.chkExportInclureHisto.Location = New System.Drawing.Point(16, 58)
        Me.chkExportInclureHisto.Name = "chkExportInclureHisto"
        Me.chkExportInclureHisto.Properties.Caption = "Inclure l'historique"
        Me.chkExportInclureHisto.Size = New System.Drawing.Size(172, 18)
        Me.chkExportInclureHisto.TabIndex = 1009
        '
        'cboExportType
        '
        Me.cboExportType.EditValue = "Clients et Effets du module portefeuille"
        Me.cboExportType.Location = New System.Drawing.Point(116, 32)
        Me.cboExportType.Name = "cboExportType"
        Me.cboExportType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboExportType.Properties.Items.AddRange(New Object() {"Clients et Effets du module portefeuille", "Clients du module portefeuille", "Bénéficiaires et Virements domestiques", "Bénéficiaires domestiques", "Bénéficiaires et Virements SCT", "Bénéficiaires SCT", "Bénéficiaires et Virements Internationaux", "Bénéficiaires Internationaux", "Destinataires et Prélèvements domestiques", "Destinataires domestiques", "Dest. et Prélèvements SDD B2C", "Dest. SDD B2C", "Dest. et Prélèvements SDD B2B", "Dest. SDD B2B"})
        Me.cboExportType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboExportType.Size = New System.Drawing.Size(317, 20)
        Me.cboExportType.TabIndex = 1004
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(18, 35)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(31, 13)
        Me.LabelControl12.TabIndex = 1005
        Me.LabelControl12.Text = "Type :"
        '
        'panImport
        '
        Me.panImport.Controls.Add(Me.chkImportInsererRemises)
        Me.panImport.Controls.Add(Me.btnFichierImport)
        Me.panImport.Controls.Add(Me.LabelControl10)
        Me.panImport.Location = New System.Drawing.Point(15, 71)
        Me.panImport.Name = "panImport"
        Me.panImport.Size = New System.Drawing.Size(378, 53)
        Me.panImport.TabIndex = 1009
        '
        'chkImportInsererRemises
        '
        Me.chkImportInsererRemises.Location = New System.Drawing.Point(16, 30)
        Me.chkImportInsererRemises.Name = "chkImportInsererRemises"
        Me.chkImportInsererRemises.Properties.Caption = "Insérer les remises"
        Me.chkImportInsererRemises.Size = New System.Drawing.Size(172, 18)
        Me.chkImportInsererRemises.TabIndex = 1007
        '
        'btnFichierImport
        '
        Me.btnFichierImport.Location = New System.Drawing.Point(116, 4)
        Me.btnFichierImport.Name = "btnFichierImport"
        Me.btnFichierImport.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.btnFichierImport.Size = New System.Drawing.Size(206, 20)
        Me.btnFichierImport.TabIndex = 0
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(18, 7)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(79, 13)
        Me.LabelControl10.TabIndex = 1004
        Me.LabelControl10.Text = "Fichier d'import :"
        '
        'ceImportExportAfficherRapport
        '
        Me.ceImportExportAfficherRapport.Location = New System.Drawing.Point(31, 183)
        Me.ceImportExportAfficherRapport.Name = "ceImportExportAfficherRapport"
        Me.ceImportExportAfficherRapport.Properties.Caption = "Afficher le rapport"
        Me.ceImportExportAfficherRapport.Size = New System.Drawing.Size(172, 18)
        Me.ceImportExportAfficherRapport.TabIndex = 1008
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(33, 160)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(92, 13)
        Me.LabelControl11.TabIndex = 1006
        Me.LabelControl11.Text = "Fichier de rapport :"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(33, 48)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(42, 13)
        Me.LabelControl7.TabIndex = 1003
        Me.LabelControl7.Text = "Société :"
        '
        'sbImportFichierRapport
        '
        Me.sbImportFichierRapport.Location = New System.Drawing.Point(131, 157)
        Me.sbImportFichierRapport.Name = "sbImportFichierRapport"
        Me.sbImportFichierRapport.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.sbImportFichierRapport.Size = New System.Drawing.Size(206, 20)
        Me.sbImportFichierRapport.TabIndex = 1005
        '
        'cboImportExportSociete
        '
        Me.cboImportExportSociete.Location = New System.Drawing.Point(131, 45)
        Me.cboImportExportSociete.Name = "cboImportExportSociete"
        Me.cboImportExportSociete.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboImportExportSociete.Size = New System.Drawing.Size(206, 20)
        Me.cboImportExportSociete.TabIndex = 3
        '
        'ceExporter
        '
        Me.ceExporter.Location = New System.Drawing.Point(174, 20)
        Me.ceExporter.Name = "ceExporter"
        Me.ceExporter.Properties.Caption = "Exporter des données"
        Me.ceExporter.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.ceExporter.Properties.RadioGroupIndex = 1
        Me.ceExporter.Size = New System.Drawing.Size(158, 18)
        Me.ceExporter.TabIndex = 1
        Me.ceExporter.TabStop = False
        '
        'ceImporter
        '
        Me.ceImporter.EditValue = True
        Me.ceImporter.Location = New System.Drawing.Point(31, 20)
        Me.ceImporter.Name = "ceImporter"
        Me.ceImporter.Properties.Caption = "Importer des données"
        Me.ceImporter.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.ceImporter.Properties.RadioGroupIndex = 1
        Me.ceImporter.Size = New System.Drawing.Size(137, 18)
        Me.ceImporter.TabIndex = 0
        '
        'XTPOperation
        '
        Me.XTPOperation.Controls.Add(Me.chkOperationIntegrationAuto)
        Me.XTPOperation.Controls.Add(Me.clbOperations)
        Me.XTPOperation.Controls.Add(Me.chkOperationSensRetour)
        Me.XTPOperation.Controls.Add(Me.chkOperationSensAller)
        Me.XTPOperation.Controls.Add(Me.chkOperationService)
        Me.XTPOperation.Controls.Add(Me.chkOperationAutoClosePlus)
        Me.XTPOperation.Controls.Add(Me.chkOperationAutoPlus)
        Me.XTPOperation.Controls.Add(Me.LabelControl13)
        Me.XTPOperation.Name = "XTPOperation"
        Me.XTPOperation.Size = New System.Drawing.Size(721, 183)
        Me.XTPOperation.Text = "Opération"
        '
        'chkOperationIntegrationAuto
        '
        Me.chkOperationIntegrationAuto.EditValue = True
        Me.chkOperationIntegrationAuto.Location = New System.Drawing.Point(336, 117)
        Me.chkOperationIntegrationAuto.Name = "chkOperationIntegrationAuto"
        Me.chkOperationIntegrationAuto.Properties.Caption = "Intégration automatique"
        Me.chkOperationIntegrationAuto.Size = New System.Drawing.Size(172, 18)
        Me.chkOperationIntegrationAuto.TabIndex = 1021
        '
        'clbOperations
        '
        Me.clbOperations.Location = New System.Drawing.Point(124, 42)
        Me.clbOperations.Name = "clbOperations"
        Me.clbOperations.Size = New System.Drawing.Size(206, 126)
        Me.clbOperations.TabIndex = 1020
        '
        'chkOperationSensRetour
        '
        Me.chkOperationSensRetour.Location = New System.Drawing.Point(336, 92)
        Me.chkOperationSensRetour.Name = "chkOperationSensRetour"
        Me.chkOperationSensRetour.Properties.Caption = "Sens Retour"
        Me.chkOperationSensRetour.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.chkOperationSensRetour.Properties.RadioGroupIndex = 2
        Me.chkOperationSensRetour.Size = New System.Drawing.Size(158, 18)
        Me.chkOperationSensRetour.TabIndex = 1019
        Me.chkOperationSensRetour.TabStop = False
        '
        'chkOperationSensAller
        '
        Me.chkOperationSensAller.EditValue = True
        Me.chkOperationSensAller.Location = New System.Drawing.Point(336, 67)
        Me.chkOperationSensAller.Name = "chkOperationSensAller"
        Me.chkOperationSensAller.Properties.Caption = "Sens Aller"
        Me.chkOperationSensAller.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.chkOperationSensAller.Properties.RadioGroupIndex = 2
        Me.chkOperationSensAller.Size = New System.Drawing.Size(137, 18)
        Me.chkOperationSensAller.TabIndex = 1018
        '
        'chkOperationService
        '
        Me.chkOperationService.EditValue = True
        Me.chkOperationService.Location = New System.Drawing.Point(532, 132)
        Me.chkOperationService.Name = "chkOperationService"
        Me.chkOperationService.Properties.Caption = "Mode service"
        Me.chkOperationService.Size = New System.Drawing.Size(172, 18)
        Me.chkOperationService.TabIndex = 1017
        Me.chkOperationService.Visible = False
        '
        'chkOperationAutoClosePlus
        '
        Me.chkOperationAutoClosePlus.EditValue = True
        Me.chkOperationAutoClosePlus.Location = New System.Drawing.Point(532, 107)
        Me.chkOperationAutoClosePlus.Name = "chkOperationAutoClosePlus"
        Me.chkOperationAutoClosePlus.Properties.Caption = "Confirmation auto des popup"
        Me.chkOperationAutoClosePlus.Size = New System.Drawing.Size(172, 18)
        Me.chkOperationAutoClosePlus.TabIndex = 1016
        Me.chkOperationAutoClosePlus.Visible = False
        '
        'chkOperationAutoPlus
        '
        Me.chkOperationAutoPlus.EditValue = True
        Me.chkOperationAutoPlus.Location = New System.Drawing.Point(532, 82)
        Me.chkOperationAutoPlus.Name = "chkOperationAutoPlus"
        Me.chkOperationAutoPlus.Properties.Caption = "Mode automatique"
        Me.chkOperationAutoPlus.Size = New System.Drawing.Size(172, 18)
        Me.chkOperationAutoPlus.TabIndex = 1015
        Me.chkOperationAutoPlus.Visible = False
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(26, 95)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl13.TabIndex = 1013
        Me.LabelControl13.Text = "Opérations :"
        '
        'XTPSauvegardeSEv2
        '
        Me.XTPSauvegardeSEv2.Controls.Add(Me.beSauvegardeDossier)
        Me.XTPSauvegardeSEv2.Controls.Add(Me.LabelControl24)
        Me.XTPSauvegardeSEv2.Name = "XTPSauvegardeSEv2"
        Me.XTPSauvegardeSEv2.Size = New System.Drawing.Size(721, 183)
        Me.XTPSauvegardeSEv2.Text = "Sauvegarde SEv2"
        '
        'beSauvegardeDossier
        '
        Me.beSauvegardeDossier.Location = New System.Drawing.Point(124, 17)
        Me.beSauvegardeDossier.Name = "beSauvegardeDossier"
        Me.beSauvegardeDossier.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.beSauvegardeDossier.Size = New System.Drawing.Size(325, 20)
        Me.beSauvegardeDossier.TabIndex = 1019
        '
        'LabelControl24
        '
        Me.LabelControl24.Location = New System.Drawing.Point(31, 20)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(42, 13)
        Me.LabelControl24.TabIndex = 1018
        Me.LabelControl24.Text = "Chemin :"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.OverwritePrompt = False
        '
        'gbxBanque
        '
        Me.gbxBanque.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxBanque.Appearance.Options.UseBackColor = True
        Me.gbxBanque.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxBanque.Controls.Add(Me.panDeclenchement)
        Me.gbxBanque.Controls.Add(Me.chkTacheActivee)
        Me.gbxBanque.Controls.Add(Me.LabelControl15)
        Me.gbxBanque.Location = New System.Drawing.Point(140, 396)
        Me.gbxBanque.Name = "gbxBanque"
        Me.gbxBanque.Size = New System.Drawing.Size(731, 199)
        Me.gbxBanque.TabIndex = 1015
        '
        'panDeclenchement
        '
        Me.panDeclenchement.Controls.Add(Me.cboRepetitionPourUneDureeDe)
        Me.panDeclenchement.Controls.Add(Me.LabelControl25)
        Me.panDeclenchement.Controls.Add(Me.cboRepetitionTache)
        Me.panDeclenchement.Controls.Add(Me.dateLancementTache)
        Me.panDeclenchement.Controls.Add(Me.LabelControl20)
        Me.panDeclenchement.Controls.Add(Me.LabelControl17)
        Me.panDeclenchement.Controls.Add(Me.chkChaqueJour)
        Me.panDeclenchement.Controls.Add(Me.teLancementTache)
        Me.panDeclenchement.Controls.Add(Me.chkChaqueSemaine)
        Me.panDeclenchement.Controls.Add(Me.lblChaqueJour1)
        Me.panDeclenchement.Controls.Add(Me.LabelControl21)
        Me.panDeclenchement.Controls.Add(Me.txtNombreJoursRepetition)
        Me.panDeclenchement.Controls.Add(Me.chkDimanche)
        Me.panDeclenchement.Controls.Add(Me.lblChaqueJour2)
        Me.panDeclenchement.Controls.Add(Me.chkSamedi)
        Me.panDeclenchement.Controls.Add(Me.chkLundi)
        Me.panDeclenchement.Controls.Add(Me.chkVendredi)
        Me.panDeclenchement.Controls.Add(Me.lblChaqueSemaine1)
        Me.panDeclenchement.Controls.Add(Me.chkJeudi)
        Me.panDeclenchement.Controls.Add(Me.txtNombreSemainesRepetitions)
        Me.panDeclenchement.Controls.Add(Me.chkMercredi)
        Me.panDeclenchement.Controls.Add(Me.lblChaqueSemaine2)
        Me.panDeclenchement.Controls.Add(Me.chkMardi)
        Me.panDeclenchement.Location = New System.Drawing.Point(21, 49)
        Me.panDeclenchement.Name = "panDeclenchement"
        Me.panDeclenchement.Size = New System.Drawing.Size(626, 147)
        Me.panDeclenchement.TabIndex = 1021
        '
        'cboRepetitionPourUneDureeDe
        '
        Me.cboRepetitionPourUneDureeDe.EditValue = "1 jour"
        Me.cboRepetitionPourUneDureeDe.Location = New System.Drawing.Point(449, 37)
        Me.cboRepetitionPourUneDureeDe.Name = "cboRepetitionPourUneDureeDe"
        Me.cboRepetitionPourUneDureeDe.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboRepetitionPourUneDureeDe.Properties.Items.AddRange(New Object() {"Indéfiniment", "15 minutes", "30 minutes", "1 heure", "12 heures", "1 jour"})
        Me.cboRepetitionPourUneDureeDe.Size = New System.Drawing.Size(158, 20)
        Me.cboRepetitionPourUneDureeDe.TabIndex = 1023
        '
        'LabelControl25
        '
        Me.LabelControl25.Location = New System.Drawing.Point(347, 40)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(96, 13)
        Me.LabelControl25.TabIndex = 1022
        Me.LabelControl25.Text = "Pour une durée de :"
        '
        'cboRepetitionTache
        '
        Me.cboRepetitionTache.EditValue = "1 heure"
        Me.cboRepetitionTache.Location = New System.Drawing.Point(153, 37)
        Me.cboRepetitionTache.Name = "cboRepetitionTache"
        Me.cboRepetitionTache.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboRepetitionTache.Properties.Items.AddRange(New Object() {"", "5 minutes", "10 minutes", "15 minutes", "30 minutes", "1 heure", "2 heures", "4 heures", "6 heures"})
        Me.cboRepetitionTache.Size = New System.Drawing.Size(188, 20)
        Me.cboRepetitionTache.TabIndex = 1021
        '
        'dateLancementTache
        '
        Me.dateLancementTache.EditValue = Nothing
        Me.dateLancementTache.Location = New System.Drawing.Point(108, 6)
        Me.dateLancementTache.Name = "dateLancementTache"
        Me.dateLancementTache.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dateLancementTache.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.dateLancementTache.Size = New System.Drawing.Size(115, 20)
        Me.dateLancementTache.TabIndex = 1017
        '
        'LabelControl20
        '
        Me.LabelControl20.Location = New System.Drawing.Point(10, 40)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(137, 13)
        Me.LabelControl20.TabIndex = 1020
        Me.LabelControl20.Text = "Répéter la tâche toutes les :"
        '
        'LabelControl17
        '
        Me.LabelControl17.Location = New System.Drawing.Point(229, 9)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(6, 13)
        Me.LabelControl17.TabIndex = 1019
        Me.LabelControl17.Text = "à"
        '
        'chkChaqueJour
        '
        Me.chkChaqueJour.Location = New System.Drawing.Point(8, 63)
        Me.chkChaqueJour.Name = "chkChaqueJour"
        Me.chkChaqueJour.Properties.Caption = "Chaque jour"
        Me.chkChaqueJour.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.chkChaqueJour.Properties.RadioGroupIndex = 3
        Me.chkChaqueJour.Size = New System.Drawing.Size(123, 18)
        Me.chkChaqueJour.TabIndex = 1000
        Me.chkChaqueJour.TabStop = False
        '
        'teLancementTache
        '
        Me.teLancementTache.EditValue = New Date(2013, 10, 2, 0, 0, 0, 0)
        Me.teLancementTache.Location = New System.Drawing.Point(241, 6)
        Me.teLancementTache.Name = "teLancementTache"
        Me.teLancementTache.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.teLancementTache.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.teLancementTache.Size = New System.Drawing.Size(100, 20)
        Me.teLancementTache.TabIndex = 1018
        '
        'chkChaqueSemaine
        '
        Me.chkChaqueSemaine.EditValue = True
        Me.chkChaqueSemaine.Location = New System.Drawing.Point(8, 92)
        Me.chkChaqueSemaine.Name = "chkChaqueSemaine"
        Me.chkChaqueSemaine.Properties.Caption = "Chaque semaine"
        Me.chkChaqueSemaine.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.chkChaqueSemaine.Properties.RadioGroupIndex = 3
        Me.chkChaqueSemaine.Size = New System.Drawing.Size(123, 18)
        Me.chkChaqueSemaine.TabIndex = 1001
        '
        'lblChaqueJour1
        '
        Me.lblChaqueJour1.Location = New System.Drawing.Point(137, 66)
        Me.lblChaqueJour1.Name = "lblChaqueJour1"
        Me.lblChaqueJour1.Size = New System.Drawing.Size(86, 13)
        Me.lblChaqueJour1.TabIndex = 1002
        Me.lblChaqueJour1.Text = "Répéter tous les :"
        Me.lblChaqueJour1.Visible = False
        '
        'LabelControl21
        '
        Me.LabelControl21.Location = New System.Drawing.Point(10, 9)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(52, 13)
        Me.LabelControl21.TabIndex = 1016
        Me.LabelControl21.Text = "Démarrer :"
        '
        'txtNombreJoursRepetition
        '
        Me.txtNombreJoursRepetition.EditValue = "1"
        Me.txtNombreJoursRepetition.Location = New System.Drawing.Point(229, 63)
        Me.txtNombreJoursRepetition.Name = "txtNombreJoursRepetition"
        Me.txtNombreJoursRepetition.Properties.Mask.EditMask = "[1-9]{1}[0-9]{0,1}"
        Me.txtNombreJoursRepetition.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtNombreJoursRepetition.Size = New System.Drawing.Size(37, 20)
        Me.txtNombreJoursRepetition.TabIndex = 1003
        Me.txtNombreJoursRepetition.Visible = False
        '
        'chkDimanche
        '
        Me.chkDimanche.Location = New System.Drawing.Point(546, 118)
        Me.chkDimanche.Name = "chkDimanche"
        Me.chkDimanche.Properties.Caption = "Dimanche"
        Me.chkDimanche.Size = New System.Drawing.Size(77, 18)
        Me.chkDimanche.TabIndex = 1015
        '
        'lblChaqueJour2
        '
        Me.lblChaqueJour2.Location = New System.Drawing.Point(272, 66)
        Me.lblChaqueJour2.Name = "lblChaqueJour2"
        Me.lblChaqueJour2.Size = New System.Drawing.Size(24, 13)
        Me.lblChaqueJour2.TabIndex = 1004
        Me.lblChaqueJour2.Text = "jours"
        Me.lblChaqueJour2.Visible = False
        '
        'chkSamedi
        '
        Me.chkSamedi.Location = New System.Drawing.Point(477, 118)
        Me.chkSamedi.Name = "chkSamedi"
        Me.chkSamedi.Properties.Caption = "Samedi"
        Me.chkSamedi.Size = New System.Drawing.Size(63, 18)
        Me.chkSamedi.TabIndex = 1014
        '
        'chkLundi
        '
        Me.chkLundi.EditValue = True
        Me.chkLundi.Location = New System.Drawing.Point(132, 118)
        Me.chkLundi.Name = "chkLundi"
        Me.chkLundi.Properties.Caption = "Lundi"
        Me.chkLundi.Size = New System.Drawing.Size(63, 18)
        Me.chkLundi.TabIndex = 1005
        '
        'chkVendredi
        '
        Me.chkVendredi.EditValue = True
        Me.chkVendredi.Location = New System.Drawing.Point(408, 118)
        Me.chkVendredi.Name = "chkVendredi"
        Me.chkVendredi.Properties.Caption = "Vendredi"
        Me.chkVendredi.Size = New System.Drawing.Size(63, 18)
        Me.chkVendredi.TabIndex = 1013
        '
        'lblChaqueSemaine1
        '
        Me.lblChaqueSemaine1.Location = New System.Drawing.Point(137, 95)
        Me.lblChaqueSemaine1.Name = "lblChaqueSemaine1"
        Me.lblChaqueSemaine1.Size = New System.Drawing.Size(96, 13)
        Me.lblChaqueSemaine1.TabIndex = 1006
        Me.lblChaqueSemaine1.Text = "Répéter toutes les :"
        '
        'chkJeudi
        '
        Me.chkJeudi.EditValue = True
        Me.chkJeudi.Location = New System.Drawing.Point(339, 118)
        Me.chkJeudi.Name = "chkJeudi"
        Me.chkJeudi.Properties.Caption = "Jeudi"
        Me.chkJeudi.Size = New System.Drawing.Size(63, 18)
        Me.chkJeudi.TabIndex = 1011
        '
        'txtNombreSemainesRepetitions
        '
        Me.txtNombreSemainesRepetitions.EditValue = "1"
        Me.txtNombreSemainesRepetitions.Location = New System.Drawing.Point(239, 91)
        Me.txtNombreSemainesRepetitions.Name = "txtNombreSemainesRepetitions"
        Me.txtNombreSemainesRepetitions.Properties.Mask.EditMask = "[1-9]{1}[0-9]{0,1}"
        Me.txtNombreSemainesRepetitions.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtNombreSemainesRepetitions.Size = New System.Drawing.Size(37, 20)
        Me.txtNombreSemainesRepetitions.TabIndex = 1007
        '
        'chkMercredi
        '
        Me.chkMercredi.EditValue = True
        Me.chkMercredi.Location = New System.Drawing.Point(270, 118)
        Me.chkMercredi.Name = "chkMercredi"
        Me.chkMercredi.Properties.Caption = "Mercredi"
        Me.chkMercredi.Size = New System.Drawing.Size(63, 18)
        Me.chkMercredi.TabIndex = 1010
        '
        'lblChaqueSemaine2
        '
        Me.lblChaqueSemaine2.Location = New System.Drawing.Point(282, 94)
        Me.lblChaqueSemaine2.Name = "lblChaqueSemaine2"
        Me.lblChaqueSemaine2.Size = New System.Drawing.Size(66, 13)
        Me.lblChaqueSemaine2.TabIndex = 1008
        Me.lblChaqueSemaine2.Text = "semaines, le :"
        '
        'chkMardi
        '
        Me.chkMardi.EditValue = True
        Me.chkMardi.Location = New System.Drawing.Point(201, 118)
        Me.chkMardi.Name = "chkMardi"
        Me.chkMardi.Properties.Caption = "Mardi"
        Me.chkMardi.Size = New System.Drawing.Size(63, 18)
        Me.chkMardi.TabIndex = 1009
        '
        'chkTacheActivee
        '
        Me.chkTacheActivee.EditValue = True
        Me.chkTacheActivee.Location = New System.Drawing.Point(29, 24)
        Me.chkTacheActivee.Name = "chkTacheActivee"
        Me.chkTacheActivee.Properties.Caption = "Tache Activée"
        Me.chkTacheActivee.Size = New System.Drawing.Size(134, 18)
        Me.chkTacheActivee.TabIndex = 1020
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl15.Appearance.Options.UseBackColor = True
        Me.LabelControl15.Appearance.Options.UseFont = True
        Me.LabelControl15.Appearance.Options.UseTextOptions = True
        Me.LabelControl15.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl15.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl15.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl15.LineVisible = True
        Me.LabelControl15.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(731, 21)
        Me.LabelControl15.TabIndex = 999
        Me.LabelControl15.Text = "Déclenchement"
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.LabelControl14)
        Me.PanelControl1.Controls.Add(Me.XTCGlobal)
        Me.PanelControl1.Location = New System.Drawing.Point(140, 152)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(731, 238)
        Me.PanelControl1.TabIndex = 1016
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl14.Appearance.Options.UseBackColor = True
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.Appearance.Options.UseTextOptions = True
        Me.LabelControl14.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl14.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl14.LineVisible = True
        Me.LabelControl14.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(731, 21)
        Me.LabelControl14.TabIndex = 999
        Me.LabelControl14.Text = "Actions"
        '
        'LabelControl16
        '
        Me.LabelControl16.Location = New System.Drawing.Point(31, 25)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(41, 13)
        Me.LabelControl16.TabIndex = 1017
        Me.LabelControl16.Text = "Intitulé :"
        '
        'txtIntituleTache
        '
        Me.txtIntituleTache.Location = New System.Drawing.Point(129, 22)
        Me.txtIntituleTache.Name = "txtIntituleTache"
        Me.txtIntituleTache.Size = New System.Drawing.Size(206, 20)
        Me.txtIntituleTache.TabIndex = 1018
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.SimpleButton1)
        Me.PanelControl2.Controls.Add(Me.LabelControl3)
        Me.PanelControl2.Controls.Add(Me.beCheminBatch)
        Me.PanelControl2.Controls.Add(Me.LabelControl18)
        Me.PanelControl2.Controls.Add(Me.txtIntituleTache)
        Me.PanelControl2.Controls.Add(Me.cboProfil)
        Me.PanelControl2.Controls.Add(Me.LabelControl16)
        Me.PanelControl2.Controls.Add(Me.LabelControl1)
        Me.PanelControl2.Controls.Add(Me.cboAction)
        Me.PanelControl2.Controls.Add(Me.LabelControl2)
        Me.PanelControl2.Location = New System.Drawing.Point(140, 12)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(731, 124)
        Me.PanelControl2.TabIndex = 1019
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Image = My.Resources.Resources.window_edit
        Me.SimpleButton1.Location = New System.Drawing.Point(500, 97)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(25, 25)
        Me.SimpleButton1.TabIndex = 1021
        Me.SimpleButton1.ToolTip = "Editer le fichier Batch"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(31, 103)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(72, 13)
        Me.LabelControl3.TabIndex = 1020
        Me.LabelControl3.Text = "Chemin Batch :"
        '
        'beCheminBatch
        '
        Me.beCheminBatch.Location = New System.Drawing.Point(129, 100)
        Me.beCheminBatch.Name = "beCheminBatch"
        Me.beCheminBatch.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.beCheminBatch.Size = New System.Drawing.Size(363, 20)
        Me.beCheminBatch.TabIndex = 1019
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl18.Appearance.Options.UseBackColor = True
        Me.LabelControl18.Appearance.Options.UseFont = True
        Me.LabelControl18.Appearance.Options.UseTextOptions = True
        Me.LabelControl18.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl18.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl18.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl18.LineVisible = True
        Me.LabelControl18.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(731, 21)
        Me.LabelControl18.TabIndex = 999
        Me.LabelControl18.Text = "Paramètres généraux"
        '
        'FormAjoutModificationTachesPlanifiees
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(875, 641)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.gbxBanque)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormAjoutModificationTachesPlanifiees"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Création d'une nouvelle tâche planifiée"
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboAction.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboProfil.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XTCGlobal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XTCGlobal.ResumeLayout(False)
        Me.XTPSynchronisationFichiersValides.ResumeLayout(False)
        Me.XTPSynchronisationFichiersValides.PerformLayout()
        Me.XTPScenario.ResumeLayout(False)
        Me.XTPScenario.PerformLayout()
        CType(Me.chkScenarioIntegrationAuto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clbScenarios, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkScenarioService.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkScenarioAutoClosePlus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkScenarioAutoPlus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XTPConversion.ResumeLayout(False)
        Me.XTPConversion.PerformLayout()
        CType(Me.panConversionDossier, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panConversionDossier.ResumeLayout(False)
        Me.panConversionDossier.PerformLayout()
        CType(Me.beConversionDossierBak.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.beConversionDossierErr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.beConversionDossierTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.beConversionDossierFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.panConversionFichier, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panConversionFichier.ResumeLayout(False)
        Me.panConversionFichier.PerformLayout()
        CType(Me.sbConversionFileFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbConversionFileTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbConversionFileBak.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbConversionFileErr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkConversionFichier.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkConversionDossier.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XTPImportExport.ResumeLayout(False)
        Me.XTPImportExport.PerformLayout()
        Me.panExport.ResumeLayout(False)
        Me.panExport.PerformLayout()
        CType(Me.btnFichierExport.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkExportInclureHisto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboExportType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panImport.ResumeLayout(False)
        Me.panImport.PerformLayout()
        CType(Me.chkImportInsererRemises.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnFichierImport.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceImportExportAfficherRapport.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbImportFichierRapport.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboImportExportSociete.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceExporter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceImporter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XTPOperation.ResumeLayout(False)
        Me.XTPOperation.PerformLayout()
        CType(Me.chkOperationIntegrationAuto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clbOperations, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOperationSensRetour.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOperationSensAller.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOperationService.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOperationAutoClosePlus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOperationAutoPlus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XTPSauvegardeSEv2.ResumeLayout(False)
        Me.XTPSauvegardeSEv2.PerformLayout()
        CType(Me.beSauvegardeDossier.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxBanque, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxBanque.ResumeLayout(False)
        Me.panDeclenchement.ResumeLayout(False)
        Me.panDeclenchement.PerformLayout()
        CType(Me.cboRepetitionPourUneDureeDe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboRepetitionTache.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dateLancementTache.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dateLancementTache.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkChaqueJour.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.teLancementTache.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkChaqueSemaine.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNombreJoursRepetition.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDimanche.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSamedi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkLundi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVendredi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkJeudi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNombreSemainesRepetitions.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMercredi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMardi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTacheActivee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.txtIntituleTache.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.beCheminBatch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
