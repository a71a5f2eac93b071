Partial Class FormExport
    Inherits DevExpress.XtraEditors.XtraForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormExport))
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl
        Me.btnParametre = New DevExpress.XtraEditors.SimpleButton
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton
        Me.BtnExport = New DevExpress.XtraEditors.SimpleButton
        Me.BtnAnnuler = New DevExpress.XtraEditors.SimpleButton
        Me.GroupBoxCheminDacces = New DevExpress.XtraEditors.GroupControl
        Me.btnParcourirFichierExport = New DevExpress.XtraEditors.SimpleButton
        Me.btnParcourirBasesDeDonnees = New DevExpress.XtraEditors.SimpleButton
        Me.txtFichierExport = New DevExpress.XtraEditors.TextEdit
        Me.txtCheminBasesDeDonnees = New DevExpress.XtraEditors.TextEdit
        Me.lblNomFichierExport = New DevExpress.XtraEditors.LabelControl
        Me.Label4 = New DevExpress.XtraEditors.LabelControl
        Me.GroupBoxDroits = New DevExpress.XtraEditors.GroupControl
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl
        Me.Portefeuille = New DevExpress.XtraTab.XtraTabPage
        Me.inclureHisto_Port = New DevExpress.XtraEditors.CheckEdit
        Me.radClients = New DevExpress.XtraEditors.CheckEdit
        Me.radEffets = New DevExpress.XtraEditors.CheckEdit
        Me.Virements = New DevExpress.XtraTab.XtraTabPage
        Me.inclureHisto_Vir = New DevExpress.XtraEditors.CheckEdit
        Me.radBeneficiaires = New DevExpress.XtraEditors.CheckEdit
        Me.radVirements = New DevExpress.XtraEditors.CheckEdit
        Me.VirEur = New DevExpress.XtraTab.XtraTabPage
        Me.inclureHisto_VirInt = New DevExpress.XtraEditors.CheckEdit
        Me.radBenefEur = New DevExpress.XtraEditors.CheckEdit
        Me.radVirEur = New DevExpress.XtraEditors.CheckEdit
        Me.Prélèvements = New DevExpress.XtraTab.XtraTabPage
        Me.inclureHisto_Prel = New DevExpress.XtraEditors.CheckEdit
        Me.radDestinataires = New DevExpress.XtraEditors.CheckEdit
        Me.radPrelevements = New DevExpress.XtraEditors.CheckEdit
        Me.Relevés = New DevExpress.XtraTab.XtraTabPage
        Me.sbInterfaceExportReleve = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.lblNbEcrituresTrouvees_Releve = New DevExpress.XtraEditors.LabelControl
        Me.sbReleveFinJourSuivant = New DevExpress.XtraEditors.SimpleButton
        Me.sbReleveDebutJourSuivant = New DevExpress.XtraEditors.SimpleButton
        Me.sbReleveFinJourPrecedent = New DevExpress.XtraEditors.SimpleButton
        Me.sbReleveDebutJourPrecedent = New DevExpress.XtraEditors.SimpleButton
        Me.lblSoldeReleveFin = New DevExpress.XtraEditors.LabelControl
        Me.lblSoldeReleveDebut = New DevExpress.XtraEditors.LabelControl
        Me.dateFinReleve = New DevExpress.XtraEditors.DateEdit
        Me.dateDebutReleve = New DevExpress.XtraEditors.DateEdit
        Me.lbEcrRel = New DevExpress.XtraEditors.LabelControl
        Me.chkRelevesCFONB_UtiliserDateValeur = New DevExpress.XtraEditors.CheckEdit
        Me.chkRelevesCFONB_UtiliserDateOperation = New DevExpress.XtraEditors.CheckEdit
        Me.Ecritures = New DevExpress.XtraTab.XtraTabPage
        Me.sbInterfaceExportEcritures = New DevExpress.XtraEditors.SimpleButton
        Me.lblNbEcrituresTrouvees_Ecritures = New DevExpress.XtraEditors.LabelControl
        Me.sbEcrituresFinJourSuivant = New DevExpress.XtraEditors.SimpleButton
        Me.sbEcrituresDebutJourSuivant = New DevExpress.XtraEditors.SimpleButton
        Me.sbEcrituresFinJourPrecedent = New DevExpress.XtraEditors.SimpleButton
        Me.sbEcrituresDebutJourPrecedent = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.rbEcrituresPrevisionnelles = New DevExpress.XtraEditors.CheckEdit
        Me.dtpDateEcrMax = New DevExpress.XtraEditors.DateEdit
        Me.dtpDateEcrMin = New DevExpress.XtraEditors.DateEdit
        Me.lbEcr = New DevExpress.XtraEditors.LabelControl
        Me.rbEcrituresRealisees = New DevExpress.XtraEditors.CheckEdit
        Me.SCT = New DevExpress.XtraTab.XtraTabPage
        Me.inclureHisto_VirSEPA = New DevExpress.XtraEditors.CheckEdit
        Me.radVirSCT = New DevExpress.XtraEditors.CheckEdit
        Me.radBenefSCT = New DevExpress.XtraEditors.CheckEdit
        Me.BaseDeDonnees = New DevExpress.XtraTab.XtraTabPage
        Me.chkExportMDBLog = New DevExpress.XtraEditors.CheckEdit
        Me.chkExportMDBSemaphore = New DevExpress.XtraEditors.CheckEdit
        Me.chkExportMDBMandats = New DevExpress.XtraEditors.CheckEdit
        Me.chkExportMDBPaysDevise = New DevExpress.XtraEditors.CheckEdit
        Me.chkExportMDBPJSMR = New DevExpress.XtraEditors.CheckEdit
        Me.chkExportMDBSMR = New DevExpress.XtraEditors.CheckEdit
        Me.chkExportMDBTSS = New DevExpress.XtraEditors.CheckEdit
        Me.chkExportMDBConnexion = New DevExpress.XtraEditors.CheckEdit
        Me.chkExportMDBRating = New DevExpress.XtraEditors.CheckEdit
        Me.chkEuroPrelevemntSEPA_B2B = New DevExpress.XtraEditors.CheckEdit
        Me.chkEuroPrelevemntSEPA_B2C = New DevExpress.XtraEditors.CheckEdit
        Me.chkReleveLCR = New DevExpress.XtraEditors.CheckEdit
        Me.chkSociete = New DevExpress.XtraEditors.CheckEdit
        Me.chkTransmission = New DevExpress.XtraEditors.CheckEdit
        Me.chkReleve = New DevExpress.XtraEditors.CheckEdit
        Me.chkEurovirementSEPA = New DevExpress.XtraEditors.CheckEdit
        Me.chkVirementEtrange = New DevExpress.XtraEditors.CheckEdit
        Me.chkPrelevement = New DevExpress.XtraEditors.CheckEdit
        Me.chkVirement = New DevExpress.XtraEditors.CheckEdit
        Me.chkPortfeuille = New DevExpress.XtraEditors.CheckEdit
        Me.chkUniquementLesBases = New DevExpress.XtraEditors.CheckEdit
        Me.chkToutesLesBases = New DevExpress.XtraEditors.CheckEdit
        Me.SDD_B2C = New DevExpress.XtraTab.XtraTabPage
        Me.radMandatNum_B2C = New DevExpress.XtraEditors.CheckEdit
        Me.inclureHisto_PrelSDDB2C = New DevExpress.XtraEditors.CheckEdit
        Me.radMandat_B2C = New DevExpress.XtraEditors.CheckEdit
        Me.radPrelSDD_B2C = New DevExpress.XtraEditors.CheckEdit
        Me.radDestSDD_B2C = New DevExpress.XtraEditors.CheckEdit
        Me.SDD_B2B = New DevExpress.XtraTab.XtraTabPage
        Me.inclureHisto_PrelSDDB2B = New DevExpress.XtraEditors.CheckEdit
        Me.radMandat_B2B = New DevExpress.XtraEditors.CheckEdit
        Me.radPrelSDD_B2B = New DevExpress.XtraEditors.CheckEdit
        Me.radDestSDD_B2B = New DevExpress.XtraEditors.CheckEdit
        Me.Societes = New DevExpress.XtraTab.XtraTabPage
        Me.chkSocieteComptes = New DevExpress.XtraEditors.CheckEdit
        Me.SEPAmail = New DevExpress.XtraTab.XtraTabPage
        Me.inclureHisto_DRESMR = New DevExpress.XtraEditors.CheckEdit
        Me.radSMR_Destinataires = New DevExpress.XtraEditors.CheckEdit
        Me.radSMR_DRE = New DevExpress.XtraEditors.CheckEdit
        Me.GroupBox5 = New DevExpress.XtraEditors.GroupControl
        Me.cboCompteExport = New DevExpress.XtraEditors.LookUpEdit
        Me.cboSocieteExport = New DevExpress.XtraEditors.LookUpEdit
        Me.lbCompte = New DevExpress.XtraEditors.LabelControl
        Me.Label1 = New DevExpress.XtraEditors.LabelControl
        Me.Panel2 = New DevExpress.XtraEditors.PanelControl
        Me.imgLogoTurbo = New System.Windows.Forms.PictureBox
        Me.Logo = New System.Windows.Forms.PictureBox
        Me.XtraTabControl2 = New DevExpress.XtraTab.XtraTabControl
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.btnParcourirRepBasesExportees = New DevExpress.XtraEditors.SimpleButton
        Me.txtRepertoireBasesDeDonneesExportees = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.GroupBoxCheminDacces, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxCheminDacces.SuspendLayout()
        CType(Me.txtFichierExport.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCheminBasesDeDonnees.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBoxDroits, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxDroits.SuspendLayout()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.Portefeuille.SuspendLayout()
        CType(Me.inclureHisto_Port.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radClients.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radEffets.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Virements.SuspendLayout()
        CType(Me.inclureHisto_Vir.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radBeneficiaires.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radVirements.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.VirEur.SuspendLayout()
        CType(Me.inclureHisto_VirInt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radBenefEur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radVirEur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Prélèvements.SuspendLayout()
        CType(Me.inclureHisto_Prel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radDestinataires.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radPrelevements.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Relevés.SuspendLayout()
        CType(Me.dateFinReleve.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dateFinReleve.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dateDebutReleve.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dateDebutReleve.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkRelevesCFONB_UtiliserDateValeur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkRelevesCFONB_UtiliserDateOperation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Ecritures.SuspendLayout()
        CType(Me.rbEcrituresPrevisionnelles.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDateEcrMax.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDateEcrMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDateEcrMin.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDateEcrMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rbEcrituresRealisees.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SCT.SuspendLayout()
        CType(Me.inclureHisto_VirSEPA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radVirSCT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radBenefSCT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BaseDeDonnees.SuspendLayout()
        CType(Me.chkExportMDBLog.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkExportMDBSemaphore.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkExportMDBMandats.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkExportMDBPaysDevise.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkExportMDBPJSMR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkExportMDBSMR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkExportMDBTSS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkExportMDBConnexion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkExportMDBRating.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEuroPrelevemntSEPA_B2B.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEuroPrelevemntSEPA_B2C.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkReleveLCR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSociete.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTransmission.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkReleve.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEurovirementSEPA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVirementEtrange.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrelevement.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVirement.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPortfeuille.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUniquementLesBases.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkToutesLesBases.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SDD_B2C.SuspendLayout()
        CType(Me.radMandatNum_B2C.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.inclureHisto_PrelSDDB2C.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radMandat_B2C.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radPrelSDD_B2C.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radDestSDD_B2C.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SDD_B2B.SuspendLayout()
        CType(Me.inclureHisto_PrelSDDB2B.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radMandat_B2B.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radPrelSDD_B2B.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radDestSDD_B2B.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Societes.SuspendLayout()
        CType(Me.chkSocieteComptes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SEPAmail.SuspendLayout()
        CType(Me.inclureHisto_DRESMR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radSMR_Destinataires.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radSMR_DRE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        CType(Me.cboCompteExport.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSocieteExport.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl2.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.txtRepertoireBasesDeDonneesExportees.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Appearance.Options.UseBackColor = True
        Me.Panel1.Controls.Add(Me.btnParametre)
        Me.Panel1.Controls.Add(Me.btnQuitter)
        Me.Panel1.Controls.Add(Me.BtnExport)
        Me.Panel1.Controls.Add(Me.BtnAnnuler)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 433)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1077, 43)
        Me.Panel1.TabIndex = 49
        '
        'btnParametre
        '
        Me.btnParametre.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnParametre.Image = My.Resources.Resources.gear
        Me.btnParametre.Location = New System.Drawing.Point(823, 9)
        Me.btnParametre.Name = "btnParametre"
        Me.btnParametre.Size = New System.Drawing.Size(90, 25)
        Me.btnParametre.TabIndex = 8
        Me.btnParametre.Text = "Paramètres"
        '
        'btnQuitter
        '
        Me.btnQuitter.Location = New System.Drawing.Point(997, 9)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(75, 25)
        Me.btnQuitter.TabIndex = 7
        Me.btnQuitter.Text = "Quitter"
        '
        'BtnExport
        '
        Me.BtnExport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnExport.Location = New System.Drawing.Point(919, 9)
        Me.BtnExport.Name = "BtnExport"
        Me.BtnExport.Size = New System.Drawing.Size(72, 25)
        Me.BtnExport.TabIndex = 0
        Me.BtnExport.Text = "Exporter"
        '
        'BtnAnnuler
        '
        Me.BtnAnnuler.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnAnnuler.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnAnnuler.Location = New System.Drawing.Point(12, 9)
        Me.BtnAnnuler.Name = "BtnAnnuler"
        Me.BtnAnnuler.Size = New System.Drawing.Size(124, 25)
        Me.BtnAnnuler.TabIndex = 6
        Me.BtnAnnuler.Text = "<< Page Précédente"
        '
        'GroupBoxCheminDacces
        '
        Me.GroupBoxCheminDacces.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.GroupBoxCheminDacces.Appearance.Options.UseBorderColor = True
        Me.GroupBoxCheminDacces.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GroupBoxCheminDacces.AppearanceCaption.Options.UseFont = True
        Me.GroupBoxCheminDacces.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GroupBoxCheminDacces.Controls.Add(Me.btnParcourirFichierExport)
        Me.GroupBoxCheminDacces.Controls.Add(Me.btnParcourirBasesDeDonnees)
        Me.GroupBoxCheminDacces.Controls.Add(Me.txtFichierExport)
        Me.GroupBoxCheminDacces.Controls.Add(Me.txtCheminBasesDeDonnees)
        Me.GroupBoxCheminDacces.Controls.Add(Me.lblNomFichierExport)
        Me.GroupBoxCheminDacces.Controls.Add(Me.Label4)
        Me.GroupBoxCheminDacces.Location = New System.Drawing.Point(144, 13)
        Me.GroupBoxCheminDacces.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.GroupBoxCheminDacces.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupBoxCheminDacces.Name = "GroupBoxCheminDacces"
        Me.GroupBoxCheminDacces.Size = New System.Drawing.Size(921, 99)
        Me.GroupBoxCheminDacces.TabIndex = 52
        Me.GroupBoxCheminDacces.Text = "Chemin d'accès aux données"
        '
        'btnParcourirFichierExport
        '
        Me.btnParcourirFichierExport.Location = New System.Drawing.Point(745, 63)
        Me.btnParcourirFichierExport.Name = "btnParcourirFichierExport"
        Me.btnParcourirFichierExport.Size = New System.Drawing.Size(80, 26)
        Me.btnParcourirFichierExport.TabIndex = 7
        Me.btnParcourirFichierExport.TabStop = False
        Me.btnParcourirFichierExport.Tag = "FICHIEREXPORT"
        Me.btnParcourirFichierExport.Text = "Parcourir.."
        '
        'btnParcourirBasesDeDonnees
        '
        Me.btnParcourirBasesDeDonnees.Location = New System.Drawing.Point(745, 28)
        Me.btnParcourirBasesDeDonnees.Name = "btnParcourirBasesDeDonnees"
        Me.btnParcourirBasesDeDonnees.Size = New System.Drawing.Size(80, 26)
        Me.btnParcourirBasesDeDonnees.TabIndex = 6
        Me.btnParcourirBasesDeDonnees.TabStop = False
        Me.btnParcourirBasesDeDonnees.Tag = "BASEDEDONNEES"
        Me.btnParcourirBasesDeDonnees.Text = "Parcourir.."
        '
        'txtFichierExport
        '
        Me.txtFichierExport.Location = New System.Drawing.Point(167, 68)
        Me.txtFichierExport.Name = "txtFichierExport"
        Me.txtFichierExport.Size = New System.Drawing.Size(572, 20)
        Me.txtFichierExport.TabIndex = 3
        '
        'txtCheminBasesDeDonnees
        '
        Me.txtCheminBasesDeDonnees.Location = New System.Drawing.Point(167, 34)
        Me.txtCheminBasesDeDonnees.Name = "txtCheminBasesDeDonnees"
        Me.txtCheminBasesDeDonnees.Size = New System.Drawing.Size(572, 20)
        Me.txtCheminBasesDeDonnees.TabIndex = 1
        '
        'lblNomFichierExport
        '
        Me.lblNomFichierExport.Location = New System.Drawing.Point(6, 71)
        Me.lblNomFichierExport.Name = "lblNomFichierExport"
        Me.lblNomFichierExport.Size = New System.Drawing.Size(118, 13)
        Me.lblNomFichierExport.TabIndex = 2
        Me.lblNomFichierExport.Text = "Nom du fichier d'export :"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(6, 37)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(152, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Chemin des bases de données :"
        '
        'GroupBoxDroits
        '
        Me.GroupBoxDroits.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.GroupBoxDroits.Appearance.Options.UseBorderColor = True
        Me.GroupBoxDroits.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GroupBoxDroits.AppearanceCaption.Options.UseFont = True
        Me.GroupBoxDroits.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GroupBoxDroits.Controls.Add(Me.XtraTabControl1)
        Me.GroupBoxDroits.Location = New System.Drawing.Point(144, 214)
        Me.GroupBoxDroits.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.GroupBoxDroits.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupBoxDroits.Name = "GroupBoxDroits"
        Me.GroupBoxDroits.Size = New System.Drawing.Size(921, 209)
        Me.GroupBoxDroits.TabIndex = 53
        Me.GroupBoxDroits.Text = "Données à exporter"
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Location = New System.Drawing.Point(4, 22)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.Portefeuille
        Me.XtraTabControl1.Size = New System.Drawing.Size(912, 182)
        Me.XtraTabControl1.TabIndex = 71
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.Portefeuille, Me.Virements, Me.VirEur, Me.Prélèvements, Me.Relevés, Me.Ecritures, Me.SCT, Me.BaseDeDonnees, Me.SDD_B2C, Me.SDD_B2B, Me.Societes, Me.SEPAmail})
        '
        'Portefeuille
        '
        Me.Portefeuille.Controls.Add(Me.inclureHisto_Port)
        Me.Portefeuille.Controls.Add(Me.radClients)
        Me.Portefeuille.Controls.Add(Me.radEffets)
        Me.Portefeuille.Name = "Portefeuille"
        Me.Portefeuille.Size = New System.Drawing.Size(905, 153)
        Me.Portefeuille.Text = "Portefeuille"
        '
        'inclureHisto_Port
        '
        Me.inclureHisto_Port.Enabled = False
        Me.inclureHisto_Port.Location = New System.Drawing.Point(33, 77)
        Me.inclureHisto_Port.Name = "inclureHisto_Port"
        Me.inclureHisto_Port.Properties.Caption = "Inclure l'historique"
        Me.inclureHisto_Port.Size = New System.Drawing.Size(146, 19)
        Me.inclureHisto_Port.TabIndex = 18
        '
        'radClients
        '
        Me.radClients.EditValue = True
        Me.radClients.Location = New System.Drawing.Point(33, 27)
        Me.radClients.Name = "radClients"
        Me.radClients.Properties.Caption = "Clients"
        Me.radClients.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radClients.Properties.RadioGroupIndex = 6
        Me.radClients.Size = New System.Drawing.Size(104, 19)
        Me.radClients.TabIndex = 10
        '
        'radEffets
        '
        Me.radEffets.Location = New System.Drawing.Point(33, 52)
        Me.radEffets.Name = "radEffets"
        Me.radEffets.Properties.Caption = "Effets"
        Me.radEffets.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radEffets.Properties.RadioGroupIndex = 6
        Me.radEffets.Size = New System.Drawing.Size(104, 19)
        Me.radEffets.TabIndex = 9
        Me.radEffets.TabStop = False
        '
        'Virements
        '
        Me.Virements.Controls.Add(Me.inclureHisto_Vir)
        Me.Virements.Controls.Add(Me.radBeneficiaires)
        Me.Virements.Controls.Add(Me.radVirements)
        Me.Virements.Name = "Virements"
        Me.Virements.Size = New System.Drawing.Size(905, 153)
        Me.Virements.Text = "Virements"
        '
        'inclureHisto_Vir
        '
        Me.inclureHisto_Vir.Enabled = False
        Me.inclureHisto_Vir.Location = New System.Drawing.Point(33, 77)
        Me.inclureHisto_Vir.Name = "inclureHisto_Vir"
        Me.inclureHisto_Vir.Properties.Caption = "Inclure l'historique"
        Me.inclureHisto_Vir.Size = New System.Drawing.Size(146, 19)
        Me.inclureHisto_Vir.TabIndex = 13
        '
        'radBeneficiaires
        '
        Me.radBeneficiaires.EditValue = True
        Me.radBeneficiaires.Location = New System.Drawing.Point(33, 27)
        Me.radBeneficiaires.Name = "radBeneficiaires"
        Me.radBeneficiaires.Properties.Caption = "Bénéficiaires"
        Me.radBeneficiaires.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radBeneficiaires.Properties.RadioGroupIndex = 4
        Me.radBeneficiaires.Size = New System.Drawing.Size(104, 19)
        Me.radBeneficiaires.TabIndex = 10
        '
        'radVirements
        '
        Me.radVirements.Location = New System.Drawing.Point(33, 52)
        Me.radVirements.Name = "radVirements"
        Me.radVirements.Properties.Caption = "Virements"
        Me.radVirements.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radVirements.Properties.RadioGroupIndex = 4
        Me.radVirements.Size = New System.Drawing.Size(104, 19)
        Me.radVirements.TabIndex = 9
        Me.radVirements.TabStop = False
        '
        'VirEur
        '
        Me.VirEur.Controls.Add(Me.inclureHisto_VirInt)
        Me.VirEur.Controls.Add(Me.radBenefEur)
        Me.VirEur.Controls.Add(Me.radVirEur)
        Me.VirEur.Name = "VirEur"
        Me.VirEur.Size = New System.Drawing.Size(905, 153)
        Me.VirEur.Text = "Vir. Eur/Int"
        '
        'inclureHisto_VirInt
        '
        Me.inclureHisto_VirInt.Enabled = False
        Me.inclureHisto_VirInt.Location = New System.Drawing.Point(33, 77)
        Me.inclureHisto_VirInt.Name = "inclureHisto_VirInt"
        Me.inclureHisto_VirInt.Properties.Caption = "Inclure l'historique"
        Me.inclureHisto_VirInt.Size = New System.Drawing.Size(146, 19)
        Me.inclureHisto_VirInt.TabIndex = 12
        '
        'radBenefEur
        '
        Me.radBenefEur.EditValue = True
        Me.radBenefEur.Location = New System.Drawing.Point(33, 27)
        Me.radBenefEur.Name = "radBenefEur"
        Me.radBenefEur.Properties.Caption = "Bénéficiaires Européens / Internationaux"
        Me.radBenefEur.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radBenefEur.Properties.RadioGroupIndex = 2
        Me.radBenefEur.Size = New System.Drawing.Size(242, 19)
        Me.radBenefEur.TabIndex = 10
        '
        'radVirEur
        '
        Me.radVirEur.Location = New System.Drawing.Point(33, 52)
        Me.radVirEur.Name = "radVirEur"
        Me.radVirEur.Properties.Caption = "Virements Européens / Internationaux"
        Me.radVirEur.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radVirEur.Properties.RadioGroupIndex = 2
        Me.radVirEur.Size = New System.Drawing.Size(272, 19)
        Me.radVirEur.TabIndex = 9
        Me.radVirEur.TabStop = False
        '
        'Prélèvements
        '
        Me.Prélèvements.Controls.Add(Me.inclureHisto_Prel)
        Me.Prélèvements.Controls.Add(Me.radDestinataires)
        Me.Prélèvements.Controls.Add(Me.radPrelevements)
        Me.Prélèvements.Name = "Prélèvements"
        Me.Prélèvements.Size = New System.Drawing.Size(905, 153)
        Me.Prélèvements.Text = "Prélèvements"
        '
        'inclureHisto_Prel
        '
        Me.inclureHisto_Prel.Enabled = False
        Me.inclureHisto_Prel.Location = New System.Drawing.Point(33, 77)
        Me.inclureHisto_Prel.Name = "inclureHisto_Prel"
        Me.inclureHisto_Prel.Properties.Caption = "Inclure l'historique"
        Me.inclureHisto_Prel.Size = New System.Drawing.Size(146, 19)
        Me.inclureHisto_Prel.TabIndex = 13
        '
        'radDestinataires
        '
        Me.radDestinataires.EditValue = True
        Me.radDestinataires.Location = New System.Drawing.Point(33, 27)
        Me.radDestinataires.Name = "radDestinataires"
        Me.radDestinataires.Properties.Caption = "Destinataires"
        Me.radDestinataires.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radDestinataires.Properties.RadioGroupIndex = 5
        Me.radDestinataires.Size = New System.Drawing.Size(104, 19)
        Me.radDestinataires.TabIndex = 10
        '
        'radPrelevements
        '
        Me.radPrelevements.Location = New System.Drawing.Point(33, 52)
        Me.radPrelevements.Name = "radPrelevements"
        Me.radPrelevements.Properties.Caption = "Prélèvements"
        Me.radPrelevements.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radPrelevements.Properties.RadioGroupIndex = 5
        Me.radPrelevements.Size = New System.Drawing.Size(104, 19)
        Me.radPrelevements.TabIndex = 9
        Me.radPrelevements.TabStop = False
        '
        'Relevés
        '
        Me.Relevés.Controls.Add(Me.sbInterfaceExportReleve)
        Me.Relevés.Controls.Add(Me.LabelControl2)
        Me.Relevés.Controls.Add(Me.lblNbEcrituresTrouvees_Releve)
        Me.Relevés.Controls.Add(Me.sbReleveFinJourSuivant)
        Me.Relevés.Controls.Add(Me.sbReleveDebutJourSuivant)
        Me.Relevés.Controls.Add(Me.sbReleveFinJourPrecedent)
        Me.Relevés.Controls.Add(Me.sbReleveDebutJourPrecedent)
        Me.Relevés.Controls.Add(Me.lblSoldeReleveFin)
        Me.Relevés.Controls.Add(Me.lblSoldeReleveDebut)
        Me.Relevés.Controls.Add(Me.dateFinReleve)
        Me.Relevés.Controls.Add(Me.dateDebutReleve)
        Me.Relevés.Controls.Add(Me.lbEcrRel)
        Me.Relevés.Controls.Add(Me.chkRelevesCFONB_UtiliserDateValeur)
        Me.Relevés.Controls.Add(Me.chkRelevesCFONB_UtiliserDateOperation)
        Me.Relevés.Name = "Relevés"
        Me.Relevés.Size = New System.Drawing.Size(905, 153)
        Me.Relevés.Text = "Relevés CFONB"
        '
        'sbInterfaceExportReleve
        '
        Me.sbInterfaceExportReleve.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sbInterfaceExportReleve.Location = New System.Drawing.Point(325, 53)
        Me.sbInterfaceExportReleve.Name = "sbInterfaceExportReleve"
        Me.sbInterfaceExportReleve.Size = New System.Drawing.Size(244, 25)
        Me.sbInterfaceExportReleve.TabIndex = 35
        Me.sbInterfaceExportReleve.Text = "Accéder à l'interface"
        Me.sbInterfaceExportReleve.ToolTip = "Lance l'interface d'exportation des relevés"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(12, 18)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl2.TabIndex = 32
        Me.LabelControl2.Text = "Relevés du :"
        Me.LabelControl2.Visible = False
        '
        'lblNbEcrituresTrouvees_Releve
        '
        Me.lblNbEcrituresTrouvees_Releve.Location = New System.Drawing.Point(12, 123)
        Me.lblNbEcrituresTrouvees_Releve.Name = "lblNbEcrituresTrouvees_Releve"
        Me.lblNbEcrituresTrouvees_Releve.Size = New System.Drawing.Size(0, 13)
        Me.lblNbEcrituresTrouvees_Releve.TabIndex = 31
        Me.lblNbEcrituresTrouvees_Releve.Visible = False
        '
        'sbReleveFinJourSuivant
        '
        Me.sbReleveFinJourSuivant.Location = New System.Drawing.Point(134, 88)
        Me.sbReleveFinJourSuivant.Name = "sbReleveFinJourSuivant"
        Me.sbReleveFinJourSuivant.Size = New System.Drawing.Size(16, 20)
        Me.sbReleveFinJourSuivant.TabIndex = 30
        Me.sbReleveFinJourSuivant.Text = ">"
        Me.sbReleveFinJourSuivant.Visible = False
        '
        'sbReleveDebutJourSuivant
        '
        Me.sbReleveDebutJourSuivant.Location = New System.Drawing.Point(134, 38)
        Me.sbReleveDebutJourSuivant.Name = "sbReleveDebutJourSuivant"
        Me.sbReleveDebutJourSuivant.Size = New System.Drawing.Size(16, 20)
        Me.sbReleveDebutJourSuivant.TabIndex = 29
        Me.sbReleveDebutJourSuivant.Text = ">"
        Me.sbReleveDebutJourSuivant.Visible = False
        '
        'sbReleveFinJourPrecedent
        '
        Me.sbReleveFinJourPrecedent.Location = New System.Drawing.Point(12, 88)
        Me.sbReleveFinJourPrecedent.Name = "sbReleveFinJourPrecedent"
        Me.sbReleveFinJourPrecedent.Size = New System.Drawing.Size(16, 20)
        Me.sbReleveFinJourPrecedent.TabIndex = 28
        Me.sbReleveFinJourPrecedent.Text = "<"
        Me.sbReleveFinJourPrecedent.Visible = False
        '
        'sbReleveDebutJourPrecedent
        '
        Me.sbReleveDebutJourPrecedent.Location = New System.Drawing.Point(12, 37)
        Me.sbReleveDebutJourPrecedent.Name = "sbReleveDebutJourPrecedent"
        Me.sbReleveDebutJourPrecedent.Size = New System.Drawing.Size(16, 20)
        Me.sbReleveDebutJourPrecedent.TabIndex = 27
        Me.sbReleveDebutJourPrecedent.Text = "<"
        Me.sbReleveDebutJourPrecedent.Visible = False
        '
        'lblSoldeReleveFin
        '
        Me.lblSoldeReleveFin.Location = New System.Drawing.Point(173, 91)
        Me.lblSoldeReleveFin.Name = "lblSoldeReleveFin"
        Me.lblSoldeReleveFin.Size = New System.Drawing.Size(0, 13)
        Me.lblSoldeReleveFin.TabIndex = 26
        Me.lblSoldeReleveFin.Visible = False
        '
        'lblSoldeReleveDebut
        '
        Me.lblSoldeReleveDebut.Location = New System.Drawing.Point(173, 41)
        Me.lblSoldeReleveDebut.Name = "lblSoldeReleveDebut"
        Me.lblSoldeReleveDebut.Size = New System.Drawing.Size(0, 13)
        Me.lblSoldeReleveDebut.TabIndex = 25
        Me.lblSoldeReleveDebut.Visible = False
        '
        'dateFinReleve
        '
        Me.dateFinReleve.EditValue = Nothing
        Me.dateFinReleve.Location = New System.Drawing.Point(29, 88)
        Me.dateFinReleve.Name = "dateFinReleve"
        Me.dateFinReleve.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dateFinReleve.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dateFinReleve.Size = New System.Drawing.Size(104, 20)
        Me.dateFinReleve.TabIndex = 23
        Me.dateFinReleve.Visible = False
        '
        'dateDebutReleve
        '
        Me.dateDebutReleve.EditValue = Nothing
        Me.dateDebutReleve.Location = New System.Drawing.Point(29, 38)
        Me.dateDebutReleve.Name = "dateDebutReleve"
        Me.dateDebutReleve.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dateDebutReleve.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dateDebutReleve.Size = New System.Drawing.Size(104, 20)
        Me.dateDebutReleve.TabIndex = 22
        Me.dateDebutReleve.Visible = False
        '
        'lbEcrRel
        '
        Me.lbEcrRel.Location = New System.Drawing.Point(12, 65)
        Me.lbEcrRel.Name = "lbEcrRel"
        Me.lbEcrRel.Size = New System.Drawing.Size(19, 13)
        Me.lbEcrRel.TabIndex = 15
        Me.lbEcrRel.Text = "au :"
        Me.lbEcrRel.Visible = False
        '
        'chkRelevesCFONB_UtiliserDateValeur
        '
        Me.chkRelevesCFONB_UtiliserDateValeur.Location = New System.Drawing.Point(159, 85)
        Me.chkRelevesCFONB_UtiliserDateValeur.Name = "chkRelevesCFONB_UtiliserDateValeur"
        Me.chkRelevesCFONB_UtiliserDateValeur.Properties.Caption = "Se baser sur les dates de valeur"
        Me.chkRelevesCFONB_UtiliserDateValeur.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.chkRelevesCFONB_UtiliserDateValeur.Properties.RadioGroupIndex = 83
        Me.chkRelevesCFONB_UtiliserDateValeur.Size = New System.Drawing.Size(52, 19)
        Me.chkRelevesCFONB_UtiliserDateValeur.TabIndex = 34
        Me.chkRelevesCFONB_UtiliserDateValeur.TabStop = False
        Me.chkRelevesCFONB_UtiliserDateValeur.Visible = False
        '
        'chkRelevesCFONB_UtiliserDateOperation
        '
        Me.chkRelevesCFONB_UtiliserDateOperation.EditValue = True
        Me.chkRelevesCFONB_UtiliserDateOperation.Location = New System.Drawing.Point(159, 35)
        Me.chkRelevesCFONB_UtiliserDateOperation.Name = "chkRelevesCFONB_UtiliserDateOperation"
        Me.chkRelevesCFONB_UtiliserDateOperation.Properties.Caption = "Se baser sur les dates d'opération"
        Me.chkRelevesCFONB_UtiliserDateOperation.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.chkRelevesCFONB_UtiliserDateOperation.Properties.RadioGroupIndex = 83
        Me.chkRelevesCFONB_UtiliserDateOperation.Size = New System.Drawing.Size(118, 19)
        Me.chkRelevesCFONB_UtiliserDateOperation.TabIndex = 33
        Me.chkRelevesCFONB_UtiliserDateOperation.Visible = False
        '
        'Ecritures
        '
        Me.Ecritures.Controls.Add(Me.sbInterfaceExportEcritures)
        Me.Ecritures.Controls.Add(Me.lblNbEcrituresTrouvees_Ecritures)
        Me.Ecritures.Controls.Add(Me.sbEcrituresFinJourSuivant)
        Me.Ecritures.Controls.Add(Me.sbEcrituresDebutJourSuivant)
        Me.Ecritures.Controls.Add(Me.sbEcrituresFinJourPrecedent)
        Me.Ecritures.Controls.Add(Me.sbEcrituresDebutJourPrecedent)
        Me.Ecritures.Controls.Add(Me.LabelControl3)
        Me.Ecritures.Controls.Add(Me.rbEcrituresPrevisionnelles)
        Me.Ecritures.Controls.Add(Me.dtpDateEcrMax)
        Me.Ecritures.Controls.Add(Me.dtpDateEcrMin)
        Me.Ecritures.Controls.Add(Me.lbEcr)
        Me.Ecritures.Controls.Add(Me.rbEcrituresRealisees)
        Me.Ecritures.Name = "Ecritures"
        Me.Ecritures.Size = New System.Drawing.Size(905, 153)
        Me.Ecritures.Text = "Ecritures"
        '
        'sbInterfaceExportEcritures
        '
        Me.sbInterfaceExportEcritures.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sbInterfaceExportEcritures.Location = New System.Drawing.Point(325, 53)
        Me.sbInterfaceExportEcritures.Name = "sbInterfaceExportEcritures"
        Me.sbInterfaceExportEcritures.Size = New System.Drawing.Size(244, 25)
        Me.sbInterfaceExportEcritures.TabIndex = 38
        Me.sbInterfaceExportEcritures.Text = "Accéder à l'interface"
        Me.sbInterfaceExportEcritures.ToolTip = "Lance l'interface d'exportation des relevés"
        '
        'lblNbEcrituresTrouvees_Ecritures
        '
        Me.lblNbEcrituresTrouvees_Ecritures.Location = New System.Drawing.Point(12, 123)
        Me.lblNbEcrituresTrouvees_Ecritures.Name = "lblNbEcrituresTrouvees_Ecritures"
        Me.lblNbEcrituresTrouvees_Ecritures.Size = New System.Drawing.Size(0, 13)
        Me.lblNbEcrituresTrouvees_Ecritures.TabIndex = 37
        Me.lblNbEcrituresTrouvees_Ecritures.Visible = False
        '
        'sbEcrituresFinJourSuivant
        '
        Me.sbEcrituresFinJourSuivant.Location = New System.Drawing.Point(686, 91)
        Me.sbEcrituresFinJourSuivant.Name = "sbEcrituresFinJourSuivant"
        Me.sbEcrituresFinJourSuivant.Size = New System.Drawing.Size(16, 20)
        Me.sbEcrituresFinJourSuivant.TabIndex = 34
        Me.sbEcrituresFinJourSuivant.Text = ">"
        Me.sbEcrituresFinJourSuivant.Visible = False
        '
        'sbEcrituresDebutJourSuivant
        '
        Me.sbEcrituresDebutJourSuivant.Location = New System.Drawing.Point(686, 41)
        Me.sbEcrituresDebutJourSuivant.Name = "sbEcrituresDebutJourSuivant"
        Me.sbEcrituresDebutJourSuivant.Size = New System.Drawing.Size(16, 20)
        Me.sbEcrituresDebutJourSuivant.TabIndex = 33
        Me.sbEcrituresDebutJourSuivant.Text = ">"
        Me.sbEcrituresDebutJourSuivant.Visible = False
        '
        'sbEcrituresFinJourPrecedent
        '
        Me.sbEcrituresFinJourPrecedent.Location = New System.Drawing.Point(564, 91)
        Me.sbEcrituresFinJourPrecedent.Name = "sbEcrituresFinJourPrecedent"
        Me.sbEcrituresFinJourPrecedent.Size = New System.Drawing.Size(16, 20)
        Me.sbEcrituresFinJourPrecedent.TabIndex = 32
        Me.sbEcrituresFinJourPrecedent.Text = "<"
        Me.sbEcrituresFinJourPrecedent.Visible = False
        '
        'sbEcrituresDebutJourPrecedent
        '
        Me.sbEcrituresDebutJourPrecedent.Location = New System.Drawing.Point(564, 40)
        Me.sbEcrituresDebutJourPrecedent.Name = "sbEcrituresDebutJourPrecedent"
        Me.sbEcrituresDebutJourPrecedent.Size = New System.Drawing.Size(16, 20)
        Me.sbEcrituresDebutJourPrecedent.TabIndex = 31
        Me.sbEcrituresDebutJourPrecedent.Text = "<"
        Me.sbEcrituresDebutJourPrecedent.Visible = False
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(564, 21)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(64, 13)
        Me.LabelControl3.TabIndex = 20
        Me.LabelControl3.Text = "Ecritures du :"
        Me.LabelControl3.Visible = False
        '
        'rbEcrituresPrevisionnelles
        '
        Me.rbEcrituresPrevisionnelles.Location = New System.Drawing.Point(711, 67)
        Me.rbEcrituresPrevisionnelles.Name = "rbEcrituresPrevisionnelles"
        Me.rbEcrituresPrevisionnelles.Properties.Caption = "Ecritures prévisionnelles"
        Me.rbEcrituresPrevisionnelles.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.rbEcrituresPrevisionnelles.Properties.RadioGroupIndex = 5
        Me.rbEcrituresPrevisionnelles.Size = New System.Drawing.Size(171, 19)
        Me.rbEcrituresPrevisionnelles.TabIndex = 19
        Me.rbEcrituresPrevisionnelles.TabStop = False
        Me.rbEcrituresPrevisionnelles.Visible = False
        '
        'dtpDateEcrMax
        '
        Me.dtpDateEcrMax.EditValue = Nothing
        Me.dtpDateEcrMax.Location = New System.Drawing.Point(581, 91)
        Me.dtpDateEcrMax.Name = "dtpDateEcrMax"
        Me.dtpDateEcrMax.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDateEcrMax.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpDateEcrMax.Size = New System.Drawing.Size(104, 20)
        Me.dtpDateEcrMax.TabIndex = 18
        Me.dtpDateEcrMax.Visible = False
        '
        'dtpDateEcrMin
        '
        Me.dtpDateEcrMin.EditValue = Nothing
        Me.dtpDateEcrMin.Location = New System.Drawing.Point(581, 41)
        Me.dtpDateEcrMin.Name = "dtpDateEcrMin"
        Me.dtpDateEcrMin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDateEcrMin.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpDateEcrMin.Size = New System.Drawing.Size(104, 20)
        Me.dtpDateEcrMin.TabIndex = 17
        Me.dtpDateEcrMin.Visible = False
        '
        'lbEcr
        '
        Me.lbEcr.Location = New System.Drawing.Point(564, 68)
        Me.lbEcr.Name = "lbEcr"
        Me.lbEcr.Size = New System.Drawing.Size(19, 13)
        Me.lbEcr.TabIndex = 9
        Me.lbEcr.Text = "au :"
        Me.lbEcr.Visible = False
        '
        'rbEcrituresRealisees
        '
        Me.rbEcrituresRealisees.EditValue = True
        Me.rbEcrituresRealisees.Location = New System.Drawing.Point(711, 42)
        Me.rbEcrituresRealisees.Name = "rbEcrituresRealisees"
        Me.rbEcrituresRealisees.Properties.Caption = "Ecritures réalisées"
        Me.rbEcrituresRealisees.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.rbEcrituresRealisees.Properties.RadioGroupIndex = 5
        Me.rbEcrituresRealisees.Size = New System.Drawing.Size(153, 19)
        Me.rbEcrituresRealisees.TabIndex = 14
        Me.rbEcrituresRealisees.Visible = False
        '
        'SCT
        '
        Me.SCT.Controls.Add(Me.inclureHisto_VirSEPA)
        Me.SCT.Controls.Add(Me.radVirSCT)
        Me.SCT.Controls.Add(Me.radBenefSCT)
        Me.SCT.Name = "SCT"
        Me.SCT.Size = New System.Drawing.Size(905, 153)
        Me.SCT.Text = "Vir. SEPA"
        '
        'inclureHisto_VirSEPA
        '
        Me.inclureHisto_VirSEPA.Enabled = False
        Me.inclureHisto_VirSEPA.Location = New System.Drawing.Point(33, 77)
        Me.inclureHisto_VirSEPA.Name = "inclureHisto_VirSEPA"
        Me.inclureHisto_VirSEPA.Properties.Caption = "Inclure l'historique"
        Me.inclureHisto_VirSEPA.Size = New System.Drawing.Size(146, 19)
        Me.inclureHisto_VirSEPA.TabIndex = 13
        '
        'radVirSCT
        '
        Me.radVirSCT.Location = New System.Drawing.Point(33, 52)
        Me.radVirSCT.Name = "radVirSCT"
        Me.radVirSCT.Properties.Caption = "Virements SEPA"
        Me.radVirSCT.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radVirSCT.Properties.RadioGroupIndex = 10
        Me.radVirSCT.Size = New System.Drawing.Size(137, 19)
        Me.radVirSCT.TabIndex = 2
        Me.radVirSCT.TabStop = False
        '
        'radBenefSCT
        '
        Me.radBenefSCT.EditValue = True
        Me.radBenefSCT.Location = New System.Drawing.Point(33, 27)
        Me.radBenefSCT.Name = "radBenefSCT"
        Me.radBenefSCT.Properties.Caption = "Bénéficiaires de Virements SEPA"
        Me.radBenefSCT.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radBenefSCT.Properties.RadioGroupIndex = 10
        Me.radBenefSCT.Size = New System.Drawing.Size(230, 19)
        Me.radBenefSCT.TabIndex = 2
        '
        'BaseDeDonnees
        '
        Me.BaseDeDonnees.Controls.Add(Me.chkExportMDBLog)
        Me.BaseDeDonnees.Controls.Add(Me.chkExportMDBSemaphore)
        Me.BaseDeDonnees.Controls.Add(Me.chkExportMDBMandats)
        Me.BaseDeDonnees.Controls.Add(Me.chkExportMDBPaysDevise)
        Me.BaseDeDonnees.Controls.Add(Me.chkExportMDBPJSMR)
        Me.BaseDeDonnees.Controls.Add(Me.chkExportMDBSMR)
        Me.BaseDeDonnees.Controls.Add(Me.chkExportMDBTSS)
        Me.BaseDeDonnees.Controls.Add(Me.chkExportMDBConnexion)
        Me.BaseDeDonnees.Controls.Add(Me.chkExportMDBRating)
        Me.BaseDeDonnees.Controls.Add(Me.chkEuroPrelevemntSEPA_B2B)
        Me.BaseDeDonnees.Controls.Add(Me.chkEuroPrelevemntSEPA_B2C)
        Me.BaseDeDonnees.Controls.Add(Me.chkReleveLCR)
        Me.BaseDeDonnees.Controls.Add(Me.chkSociete)
        Me.BaseDeDonnees.Controls.Add(Me.chkTransmission)
        Me.BaseDeDonnees.Controls.Add(Me.chkReleve)
        Me.BaseDeDonnees.Controls.Add(Me.chkEurovirementSEPA)
        Me.BaseDeDonnees.Controls.Add(Me.chkVirementEtrange)
        Me.BaseDeDonnees.Controls.Add(Me.chkPrelevement)
        Me.BaseDeDonnees.Controls.Add(Me.chkVirement)
        Me.BaseDeDonnees.Controls.Add(Me.chkPortfeuille)
        Me.BaseDeDonnees.Controls.Add(Me.chkUniquementLesBases)
        Me.BaseDeDonnees.Controls.Add(Me.chkToutesLesBases)
        Me.BaseDeDonnees.Name = "BaseDeDonnees"
        Me.BaseDeDonnees.Size = New System.Drawing.Size(905, 153)
        Me.BaseDeDonnees.Text = "Base de données"
        '
        'chkExportMDBLog
        '
        Me.chkExportMDBLog.EditValue = True
        Me.chkExportMDBLog.Enabled = False
        Me.chkExportMDBLog.Location = New System.Drawing.Point(143, 113)
        Me.chkExportMDBLog.Name = "chkExportMDBLog"
        Me.chkExportMDBLog.Properties.Caption = "Logs"
        Me.chkExportMDBLog.Size = New System.Drawing.Size(89, 19)
        Me.chkExportMDBLog.TabIndex = 33
        Me.chkExportMDBLog.Tag = "LOGW"
        '
        'chkExportMDBSemaphore
        '
        Me.chkExportMDBSemaphore.EditValue = True
        Me.chkExportMDBSemaphore.Enabled = False
        Me.chkExportMDBSemaphore.Location = New System.Drawing.Point(35, 113)
        Me.chkExportMDBSemaphore.Name = "chkExportMDBSemaphore"
        Me.chkExportMDBSemaphore.Properties.Caption = "Semaphore"
        Me.chkExportMDBSemaphore.Size = New System.Drawing.Size(136, 19)
        Me.chkExportMDBSemaphore.TabIndex = 32
        Me.chkExportMDBSemaphore.Tag = "Semaphore"
        '
        'chkExportMDBMandats
        '
        Me.chkExportMDBMandats.EditValue = True
        Me.chkExportMDBMandats.Enabled = False
        Me.chkExportMDBMandats.Location = New System.Drawing.Point(666, 88)
        Me.chkExportMDBMandats.Name = "chkExportMDBMandats"
        Me.chkExportMDBMandats.Properties.Caption = "Mandats"
        Me.chkExportMDBMandats.Size = New System.Drawing.Size(136, 19)
        Me.chkExportMDBMandats.TabIndex = 31
        Me.chkExportMDBMandats.Tag = "MANDATS"
        '
        'chkExportMDBPaysDevise
        '
        Me.chkExportMDBPaysDevise.EditValue = True
        Me.chkExportMDBPaysDevise.Enabled = False
        Me.chkExportMDBPaysDevise.Location = New System.Drawing.Point(666, 64)
        Me.chkExportMDBPaysDevise.Name = "chkExportMDBPaysDevise"
        Me.chkExportMDBPaysDevise.Properties.Caption = "Pays et devises"
        Me.chkExportMDBPaysDevise.Size = New System.Drawing.Size(145, 19)
        Me.chkExportMDBPaysDevise.TabIndex = 30
        Me.chkExportMDBPaysDevise.Tag = "PaysDevise"
        '
        'chkExportMDBPJSMR
        '
        Me.chkExportMDBPJSMR.EditValue = True
        Me.chkExportMDBPJSMR.Enabled = False
        Me.chkExportMDBPJSMR.Location = New System.Drawing.Point(524, 88)
        Me.chkExportMDBPJSMR.Name = "chkExportMDBPJSMR"
        Me.chkExportMDBPJSMR.Properties.Caption = "Pièces jointes SEPAmail"
        Me.chkExportMDBPJSMR.Size = New System.Drawing.Size(136, 19)
        Me.chkExportMDBPJSMR.TabIndex = 29
        Me.chkExportMDBPJSMR.Tag = "PJ_SMR"
        '
        'chkExportMDBSMR
        '
        Me.chkExportMDBSMR.EditValue = True
        Me.chkExportMDBSMR.Enabled = False
        Me.chkExportMDBSMR.Location = New System.Drawing.Point(420, 88)
        Me.chkExportMDBSMR.Name = "chkExportMDBSMR"
        Me.chkExportMDBSMR.Properties.Caption = "SEPAmail"
        Me.chkExportMDBSMR.Size = New System.Drawing.Size(89, 19)
        Me.chkExportMDBSMR.TabIndex = 28
        Me.chkExportMDBSMR.Tag = "SMR"
        '
        'chkExportMDBTSS
        '
        Me.chkExportMDBTSS.EditValue = True
        Me.chkExportMDBTSS.Enabled = False
        Me.chkExportMDBTSS.Location = New System.Drawing.Point(302, 88)
        Me.chkExportMDBTSS.Name = "chkExportMDBTSS"
        Me.chkExportMDBTSS.Properties.Caption = "SE Mobile"
        Me.chkExportMDBTSS.Size = New System.Drawing.Size(89, 19)
        Me.chkExportMDBTSS.TabIndex = 27
        Me.chkExportMDBTSS.Tag = "TSS"
        '
        'chkExportMDBConnexion
        '
        Me.chkExportMDBConnexion.EditValue = True
        Me.chkExportMDBConnexion.Enabled = False
        Me.chkExportMDBConnexion.Location = New System.Drawing.Point(143, 88)
        Me.chkExportMDBConnexion.Name = "chkExportMDBConnexion"
        Me.chkExportMDBConnexion.Properties.Caption = "Connexion"
        Me.chkExportMDBConnexion.Size = New System.Drawing.Size(89, 19)
        Me.chkExportMDBConnexion.TabIndex = 26
        Me.chkExportMDBConnexion.Tag = "CONNEXION"
        '
        'chkExportMDBRating
        '
        Me.chkExportMDBRating.EditValue = True
        Me.chkExportMDBRating.Enabled = False
        Me.chkExportMDBRating.Location = New System.Drawing.Point(35, 88)
        Me.chkExportMDBRating.Name = "chkExportMDBRating"
        Me.chkExportMDBRating.Properties.Caption = "@ Rating"
        Me.chkExportMDBRating.Size = New System.Drawing.Size(89, 19)
        Me.chkExportMDBRating.TabIndex = 25
        Me.chkExportMDBRating.Tag = "cofacerating"
        '
        'chkEuroPrelevemntSEPA_B2B
        '
        Me.chkEuroPrelevemntSEPA_B2B.EditValue = True
        Me.chkEuroPrelevemntSEPA_B2B.Enabled = False
        Me.chkEuroPrelevemntSEPA_B2B.Location = New System.Drawing.Point(666, 39)
        Me.chkEuroPrelevemntSEPA_B2B.Name = "chkEuroPrelevemntSEPA_B2B"
        Me.chkEuroPrelevemntSEPA_B2B.Properties.Caption = "Prélèvement SEPA B2B"
        Me.chkEuroPrelevemntSEPA_B2B.Size = New System.Drawing.Size(145, 19)
        Me.chkEuroPrelevemntSEPA_B2B.TabIndex = 24
        Me.chkEuroPrelevemntSEPA_B2B.Tag = "SEPA_DD_B2B"
        '
        'chkEuroPrelevemntSEPA_B2C
        '
        Me.chkEuroPrelevemntSEPA_B2C.EditValue = True
        Me.chkEuroPrelevemntSEPA_B2C.Enabled = False
        Me.chkEuroPrelevemntSEPA_B2C.Location = New System.Drawing.Point(524, 39)
        Me.chkEuroPrelevemntSEPA_B2C.Name = "chkEuroPrelevemntSEPA_B2C"
        Me.chkEuroPrelevemntSEPA_B2C.Properties.Caption = "Prélèvement SEPA B2C"
        Me.chkEuroPrelevemntSEPA_B2C.Size = New System.Drawing.Size(145, 19)
        Me.chkEuroPrelevemntSEPA_B2C.TabIndex = 23
        Me.chkEuroPrelevemntSEPA_B2C.Tag = "SEPA_DD"
        '
        'chkReleveLCR
        '
        Me.chkReleveLCR.EditValue = True
        Me.chkReleveLCR.Enabled = False
        Me.chkReleveLCR.Location = New System.Drawing.Point(420, 63)
        Me.chkReleveLCR.Name = "chkReleveLCR"
        Me.chkReleveLCR.Properties.Caption = "Relevé LCR"
        Me.chkReleveLCR.Size = New System.Drawing.Size(83, 19)
        Me.chkReleveLCR.TabIndex = 22
        Me.chkReleveLCR.Tag = "RELLCRW"
        '
        'chkSociete
        '
        Me.chkSociete.EditValue = True
        Me.chkSociete.Enabled = False
        Me.chkSociete.Location = New System.Drawing.Point(420, 39)
        Me.chkSociete.Name = "chkSociete"
        Me.chkSociete.Properties.Caption = "Société"
        Me.chkSociete.Size = New System.Drawing.Size(83, 19)
        Me.chkSociete.TabIndex = 21
        Me.chkSociete.Tag = "SOCW"
        '
        'chkTransmission
        '
        Me.chkTransmission.EditValue = True
        Me.chkTransmission.Enabled = False
        Me.chkTransmission.Location = New System.Drawing.Point(524, 64)
        Me.chkTransmission.Name = "chkTransmission"
        Me.chkTransmission.Properties.Caption = "Transmission"
        Me.chkTransmission.Size = New System.Drawing.Size(89, 19)
        Me.chkTransmission.TabIndex = 20
        Me.chkTransmission.Tag = "ETEW"
        '
        'chkReleve
        '
        Me.chkReleve.EditValue = True
        Me.chkReleve.Enabled = False
        Me.chkReleve.Location = New System.Drawing.Point(302, 63)
        Me.chkReleve.Name = "chkReleve"
        Me.chkReleve.Properties.Caption = "Relevé"
        Me.chkReleve.Size = New System.Drawing.Size(83, 19)
        Me.chkReleve.TabIndex = 18
        Me.chkReleve.Tag = "RELW"
        '
        'chkEurovirementSEPA
        '
        Me.chkEurovirementSEPA.EditValue = True
        Me.chkEurovirementSEPA.Enabled = False
        Me.chkEurovirementSEPA.Location = New System.Drawing.Point(143, 64)
        Me.chkEurovirementSEPA.Name = "chkEurovirementSEPA"
        Me.chkEurovirementSEPA.Properties.Caption = "Virement SEPA"
        Me.chkEurovirementSEPA.Size = New System.Drawing.Size(119, 19)
        Me.chkEurovirementSEPA.TabIndex = 17
        Me.chkEurovirementSEPA.Tag = "SEPA_CT"
        '
        'chkVirementEtrange
        '
        Me.chkVirementEtrange.EditValue = True
        Me.chkVirementEtrange.Enabled = False
        Me.chkVirementEtrange.Location = New System.Drawing.Point(302, 39)
        Me.chkVirementEtrange.Name = "chkVirementEtrange"
        Me.chkVirementEtrange.Properties.Caption = "Vir. Eur/Int"
        Me.chkVirementEtrange.Size = New System.Drawing.Size(83, 19)
        Me.chkVirementEtrange.TabIndex = 16
        Me.chkVirementEtrange.Tag = "VIRINTW"
        '
        'chkPrelevement
        '
        Me.chkPrelevement.EditValue = True
        Me.chkPrelevement.Enabled = False
        Me.chkPrelevement.Location = New System.Drawing.Point(143, 39)
        Me.chkPrelevement.Name = "chkPrelevement"
        Me.chkPrelevement.Properties.Caption = "Prélèvement"
        Me.chkPrelevement.Size = New System.Drawing.Size(83, 19)
        Me.chkPrelevement.TabIndex = 15
        Me.chkPrelevement.Tag = "PREW"
        '
        'chkVirement
        '
        Me.chkVirement.EditValue = True
        Me.chkVirement.Enabled = False
        Me.chkVirement.Location = New System.Drawing.Point(35, 63)
        Me.chkVirement.Name = "chkVirement"
        Me.chkVirement.Properties.Caption = "Virement"
        Me.chkVirement.Size = New System.Drawing.Size(83, 19)
        Me.chkVirement.TabIndex = 14
        Me.chkVirement.Tag = "VIRW"
        '
        'chkPortfeuille
        '
        Me.chkPortfeuille.EditValue = True
        Me.chkPortfeuille.Enabled = False
        Me.chkPortfeuille.Location = New System.Drawing.Point(35, 39)
        Me.chkPortfeuille.Name = "chkPortfeuille"
        Me.chkPortfeuille.Properties.Caption = "Portefeuille"
        Me.chkPortfeuille.Size = New System.Drawing.Size(83, 19)
        Me.chkPortfeuille.TabIndex = 13
        Me.chkPortfeuille.Tag = "PtfW"
        '
        'chkUniquementLesBases
        '
        Me.chkUniquementLesBases.Location = New System.Drawing.Point(123, 14)
        Me.chkUniquementLesBases.Name = "chkUniquementLesBases"
        Me.chkUniquementLesBases.Properties.Caption = "Uniquement les bases ci-dessous :"
        Me.chkUniquementLesBases.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.chkUniquementLesBases.Properties.RadioGroupIndex = 11
        Me.chkUniquementLesBases.Size = New System.Drawing.Size(191, 19)
        Me.chkUniquementLesBases.TabIndex = 12
        Me.chkUniquementLesBases.TabStop = False
        '
        'chkToutesLesBases
        '
        Me.chkToutesLesBases.EditValue = True
        Me.chkToutesLesBases.Location = New System.Drawing.Point(14, 14)
        Me.chkToutesLesBases.Name = "chkToutesLesBases"
        Me.chkToutesLesBases.Properties.Caption = "Toutes les bases"
        Me.chkToutesLesBases.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.chkToutesLesBases.Properties.RadioGroupIndex = 11
        Me.chkToutesLesBases.Size = New System.Drawing.Size(104, 19)
        Me.chkToutesLesBases.TabIndex = 11
        '
        'SDD_B2C
        '
        Me.SDD_B2C.Controls.Add(Me.radMandatNum_B2C)
        Me.SDD_B2C.Controls.Add(Me.inclureHisto_PrelSDDB2C)
        Me.SDD_B2C.Controls.Add(Me.radMandat_B2C)
        Me.SDD_B2C.Controls.Add(Me.radPrelSDD_B2C)
        Me.SDD_B2C.Controls.Add(Me.radDestSDD_B2C)
        Me.SDD_B2C.Name = "SDD_B2C"
        Me.SDD_B2C.Size = New System.Drawing.Size(905, 153)
        Me.SDD_B2C.Text = "Prél. SEPA (B2C)"
        '
        'radMandatNum_B2C
        '
        Me.radMandatNum_B2C.Location = New System.Drawing.Point(438, 52)
        Me.radMandatNum_B2C.Name = "radMandatNum_B2C"
        Me.radMandatNum_B2C.Properties.Caption = "Mandats Numérisés Business to Client"
        Me.radMandatNum_B2C.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radMandatNum_B2C.Properties.RadioGroupIndex = 10
        Me.radMandatNum_B2C.Size = New System.Drawing.Size(219, 19)
        Me.radMandatNum_B2C.TabIndex = 17
        Me.radMandatNum_B2C.TabStop = False
        '
        'inclureHisto_PrelSDDB2C
        '
        Me.inclureHisto_PrelSDDB2C.Enabled = False
        Me.inclureHisto_PrelSDDB2C.Location = New System.Drawing.Point(33, 77)
        Me.inclureHisto_PrelSDDB2C.Name = "inclureHisto_PrelSDDB2C"
        Me.inclureHisto_PrelSDDB2C.Properties.Caption = "Inclure l'historique"
        Me.inclureHisto_PrelSDDB2C.Size = New System.Drawing.Size(146, 19)
        Me.inclureHisto_PrelSDDB2C.TabIndex = 16
        '
        'radMandat_B2C
        '
        Me.radMandat_B2C.Location = New System.Drawing.Point(438, 27)
        Me.radMandat_B2C.Name = "radMandat_B2C"
        Me.radMandat_B2C.Properties.Caption = "Mandats Business to Client"
        Me.radMandat_B2C.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radMandat_B2C.Properties.RadioGroupIndex = 10
        Me.radMandat_B2C.Size = New System.Drawing.Size(219, 19)
        Me.radMandat_B2C.TabIndex = 5
        Me.radMandat_B2C.TabStop = False
        '
        'radPrelSDD_B2C
        '
        Me.radPrelSDD_B2C.Location = New System.Drawing.Point(33, 52)
        Me.radPrelSDD_B2C.Name = "radPrelSDD_B2C"
        Me.radPrelSDD_B2C.Properties.Caption = "Prélèvements SEPA Business to Client"
        Me.radPrelSDD_B2C.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radPrelSDD_B2C.Properties.RadioGroupIndex = 10
        Me.radPrelSDD_B2C.Size = New System.Drawing.Size(313, 19)
        Me.radPrelSDD_B2C.TabIndex = 4
        Me.radPrelSDD_B2C.TabStop = False
        '
        'radDestSDD_B2C
        '
        Me.radDestSDD_B2C.EditValue = True
        Me.radDestSDD_B2C.Location = New System.Drawing.Point(33, 27)
        Me.radDestSDD_B2C.Name = "radDestSDD_B2C"
        Me.radDestSDD_B2C.Properties.Caption = "Destinataires de prélèvement SEPA Business to Client"
        Me.radDestSDD_B2C.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radDestSDD_B2C.Properties.RadioGroupIndex = 10
        Me.radDestSDD_B2C.Size = New System.Drawing.Size(313, 19)
        Me.radDestSDD_B2C.TabIndex = 3
        '
        'SDD_B2B
        '
        Me.SDD_B2B.Controls.Add(Me.inclureHisto_PrelSDDB2B)
        Me.SDD_B2B.Controls.Add(Me.radMandat_B2B)
        Me.SDD_B2B.Controls.Add(Me.radPrelSDD_B2B)
        Me.SDD_B2B.Controls.Add(Me.radDestSDD_B2B)
        Me.SDD_B2B.Name = "SDD_B2B"
        Me.SDD_B2B.Size = New System.Drawing.Size(905, 153)
        Me.SDD_B2B.Text = "Prél. SEPA (B2B)"
        '
        'inclureHisto_PrelSDDB2B
        '
        Me.inclureHisto_PrelSDDB2B.Enabled = False
        Me.inclureHisto_PrelSDDB2B.Location = New System.Drawing.Point(33, 77)
        Me.inclureHisto_PrelSDDB2B.Name = "inclureHisto_PrelSDDB2B"
        Me.inclureHisto_PrelSDDB2B.Properties.Caption = "Inclure l'historique"
        Me.inclureHisto_PrelSDDB2B.Size = New System.Drawing.Size(146, 19)
        Me.inclureHisto_PrelSDDB2B.TabIndex = 18
        '
        'radMandat_B2B
        '
        Me.radMandat_B2B.Location = New System.Drawing.Point(438, 27)
        Me.radMandat_B2B.Name = "radMandat_B2B"
        Me.radMandat_B2B.Properties.Caption = "Mandats Business to Business"
        Me.radMandat_B2B.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radMandat_B2B.Properties.RadioGroupIndex = 10
        Me.radMandat_B2B.Size = New System.Drawing.Size(219, 19)
        Me.radMandat_B2B.TabIndex = 7
        Me.radMandat_B2B.TabStop = False
        '
        'radPrelSDD_B2B
        '
        Me.radPrelSDD_B2B.Location = New System.Drawing.Point(33, 52)
        Me.radPrelSDD_B2B.Name = "radPrelSDD_B2B"
        Me.radPrelSDD_B2B.Properties.Caption = "Prélèvements SEPA Business to Business"
        Me.radPrelSDD_B2B.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radPrelSDD_B2B.Properties.RadioGroupIndex = 10
        Me.radPrelSDD_B2B.Size = New System.Drawing.Size(313, 19)
        Me.radPrelSDD_B2B.TabIndex = 6
        Me.radPrelSDD_B2B.TabStop = False
        '
        'radDestSDD_B2B
        '
        Me.radDestSDD_B2B.EditValue = True
        Me.radDestSDD_B2B.Enabled = False
        Me.radDestSDD_B2B.Location = New System.Drawing.Point(33, 27)
        Me.radDestSDD_B2B.Name = "radDestSDD_B2B"
        Me.radDestSDD_B2B.Properties.Caption = "Destinataires de prélèvement SEPA Business to Business"
        Me.radDestSDD_B2B.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radDestSDD_B2B.Properties.RadioGroupIndex = 10
        Me.radDestSDD_B2B.Size = New System.Drawing.Size(380, 19)
        Me.radDestSDD_B2B.TabIndex = 5
        '
        'Societes
        '
        Me.Societes.Controls.Add(Me.chkSocieteComptes)
        Me.Societes.Name = "Societes"
        Me.Societes.Size = New System.Drawing.Size(905, 153)
        Me.Societes.Text = "Société"
        '
        'chkSocieteComptes
        '
        Me.chkSocieteComptes.EditValue = True
        Me.chkSocieteComptes.Location = New System.Drawing.Point(33, 27)
        Me.chkSocieteComptes.Name = "chkSocieteComptes"
        Me.chkSocieteComptes.Properties.Caption = "Informations relatives aux sociétés (Nom des sociétés + informations des comptes)"
        Me.chkSocieteComptes.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.chkSocieteComptes.Size = New System.Drawing.Size(424, 19)
        Me.chkSocieteComptes.TabIndex = 0
        '
        'SEPAmail
        '
        Me.SEPAmail.Controls.Add(Me.inclureHisto_DRESMR)
        Me.SEPAmail.Controls.Add(Me.radSMR_Destinataires)
        Me.SEPAmail.Controls.Add(Me.radSMR_DRE)
        Me.SEPAmail.Name = "SEPAmail"
        Me.SEPAmail.Size = New System.Drawing.Size(905, 153)
        Me.SEPAmail.Text = "SEPAmail"
        '
        'inclureHisto_DRESMR
        '
        Me.inclureHisto_DRESMR.Enabled = False
        Me.inclureHisto_DRESMR.Location = New System.Drawing.Point(33, 77)
        Me.inclureHisto_DRESMR.Name = "inclureHisto_DRESMR"
        Me.inclureHisto_DRESMR.Properties.Caption = "Inclure l'historique"
        Me.inclureHisto_DRESMR.Size = New System.Drawing.Size(146, 19)
        Me.inclureHisto_DRESMR.TabIndex = 15
        '
        'radSMR_Destinataires
        '
        Me.radSMR_Destinataires.EditValue = True
        Me.radSMR_Destinataires.Location = New System.Drawing.Point(33, 27)
        Me.radSMR_Destinataires.Name = "radSMR_Destinataires"
        Me.radSMR_Destinataires.Properties.Caption = "Destinataires"
        Me.radSMR_Destinataires.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radSMR_Destinataires.Properties.RadioGroupIndex = 56
        Me.radSMR_Destinataires.Size = New System.Drawing.Size(242, 19)
        Me.radSMR_Destinataires.TabIndex = 14
        '
        'radSMR_DRE
        '
        Me.radSMR_DRE.Location = New System.Drawing.Point(33, 52)
        Me.radSMR_DRE.Name = "radSMR_DRE"
        Me.radSMR_DRE.Properties.Caption = "Destinataires et demandes de règlement"
        Me.radSMR_DRE.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radSMR_DRE.Properties.RadioGroupIndex = 56
        Me.radSMR_DRE.Size = New System.Drawing.Size(272, 19)
        Me.radSMR_DRE.TabIndex = 13
        Me.radSMR_DRE.TabStop = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.GroupBox5.Appearance.Options.UseBorderColor = True
        Me.GroupBox5.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GroupBox5.AppearanceCaption.Options.UseFont = True
        Me.GroupBox5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GroupBox5.Controls.Add(Me.cboCompteExport)
        Me.GroupBox5.Controls.Add(Me.cboSocieteExport)
        Me.GroupBox5.Controls.Add(Me.lbCompte)
        Me.GroupBox5.Controls.Add(Me.Label1)
        Me.GroupBox5.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox5.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.GroupBox5.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(921, 82)
        Me.GroupBox5.TabIndex = 54
        Me.GroupBox5.Text = "Société "
        '
        'cboCompteExport
        '
        Me.cboCompteExport.EditValue = ""
        Me.cboCompteExport.Location = New System.Drawing.Point(167, 50)
        Me.cboCompteExport.Name = "cboCompteExport"
        Me.cboCompteExport.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboCompteExport.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DOS_CODE", "DOS_CODE", 78, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DOS_INTITULE", "DOS_INTITULE", 82, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.cboCompteExport.Properties.NullText = ""
        Me.cboCompteExport.Properties.ShowHeader = False
        Me.cboCompteExport.Size = New System.Drawing.Size(247, 20)
        Me.cboCompteExport.TabIndex = 21
        '
        'cboSocieteExport
        '
        Me.cboSocieteExport.EditValue = ""
        Me.cboSocieteExport.Location = New System.Drawing.Point(167, 24)
        Me.cboSocieteExport.Name = "cboSocieteExport"
        Me.cboSocieteExport.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboSocieteExport.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("SOC_CODE", "SOC_CODE", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("SOC_NOM", "SOC_NOM")})
        Me.cboSocieteExport.Properties.NullText = ""
        Me.cboSocieteExport.Properties.ShowHeader = False
        Me.cboSocieteExport.Size = New System.Drawing.Size(247, 20)
        Me.cboSocieteExport.TabIndex = 20
        '
        'lbCompte
        '
        Me.lbCompte.Location = New System.Drawing.Point(6, 53)
        Me.lbCompte.Name = "lbCompte"
        Me.lbCompte.Size = New System.Drawing.Size(44, 13)
        Me.lbCompte.TabIndex = 17
        Me.lbCompte.Text = "Compte :"
        Me.lbCompte.Visible = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(5, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(131, 13)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Société source de l'export :"
        '
        'Panel2
        '
        Me.Panel2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel2.Appearance.BackColor2 = System.Drawing.Color.White
        Me.Panel2.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Panel2.Appearance.Options.UseBackColor = True
        Me.Panel2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel2.Controls.Add(Me.imgLogoTurbo)
        Me.Panel2.Controls.Add(Me.Logo)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(128, 433)
        Me.Panel2.TabIndex = 70
        '
        'imgLogoTurbo
        '
        Me.imgLogoTurbo.BackColor = System.Drawing.Color.Transparent
        Me.imgLogoTurbo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.imgLogoTurbo.Image = CType(resources.GetObject("imgLogoTurbo.Image"), System.Drawing.Image)
        Me.imgLogoTurbo.Location = New System.Drawing.Point(0, 398)
        Me.imgLogoTurbo.Name = "imgLogoTurbo"
        Me.imgLogoTurbo.Size = New System.Drawing.Size(128, 35)
        Me.imgLogoTurbo.TabIndex = 7
        Me.imgLogoTurbo.TabStop = False
        '
        'Logo
        '
        Me.Logo.BackColor = System.Drawing.Color.Transparent
        Me.Logo.Location = New System.Drawing.Point(10, 17)
        Me.Logo.Name = "Logo"
        Me.Logo.Size = New System.Drawing.Size(104, 112)
        Me.Logo.TabIndex = 4
        Me.Logo.TabStop = False
        '
        'XtraTabControl2
        '
        Me.XtraTabControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraTabControl2.Appearance.BorderColor = System.Drawing.Color.White
        Me.XtraTabControl2.Appearance.Options.UseBackColor = True
        Me.XtraTabControl2.Appearance.Options.UseBorderColor = True
        Me.XtraTabControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.XtraTabControl2.BorderStylePage = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.XtraTabControl2.HeaderLocation = DevExpress.XtraTab.TabHeaderLocation.Left
        Me.XtraTabControl2.HeaderOrientation = DevExpress.XtraTab.TabOrientation.Horizontal
        Me.XtraTabControl2.Location = New System.Drawing.Point(144, 120)
        Me.XtraTabControl2.Name = "XtraTabControl2"
        Me.XtraTabControl2.PaintStyleName = "Standard"
        Me.XtraTabControl2.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl2.Size = New System.Drawing.Size(921, 82)
        Me.XtraTabControl2.TabIndex = 8
        Me.XtraTabControl2.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Appearance.PageClient.BackColor = System.Drawing.Color.White
        Me.XtraTabPage1.Appearance.PageClient.Options.UseBackColor = True
        Me.XtraTabPage1.Controls.Add(Me.GroupBox5)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(854, 82)
        Me.XtraTabPage1.Text = "Export CSV"
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.GroupControl1)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(854, 82)
        Me.XtraTabPage2.Text = "Export BDD"
        '
        'GroupControl1
        '
        Me.GroupControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl1.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.GroupControl1.Appearance.Options.UseBackColor = True
        Me.GroupControl1.Appearance.Options.UseBorderColor = True
        Me.GroupControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GroupControl1.Controls.Add(Me.btnParcourirRepBasesExportees)
        Me.GroupControl1.Controls.Add(Me.txtRepertoireBasesDeDonneesExportees)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.GroupControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(854, 82)
        Me.GroupControl1.TabIndex = 55
        Me.GroupControl1.Text = "Répertoire d'export"
        '
        'btnParcourirRepBasesExportees
        '
        Me.btnParcourirRepBasesExportees.Location = New System.Drawing.Point(463, 29)
        Me.btnParcourirRepBasesExportees.Name = "btnParcourirRepBasesExportees"
        Me.btnParcourirRepBasesExportees.Size = New System.Drawing.Size(80, 26)
        Me.btnParcourirRepBasesExportees.TabIndex = 9
        Me.btnParcourirRepBasesExportees.TabStop = False
        Me.btnParcourirRepBasesExportees.Tag = "BASEDEDONNEES"
        Me.btnParcourirRepBasesExportees.Text = "Parcourir.."
        '
        'txtRepertoireBasesDeDonneesExportees
        '
        Me.txtRepertoireBasesDeDonneesExportees.Location = New System.Drawing.Point(167, 32)
        Me.txtRepertoireBasesDeDonneesExportees.Name = "txtRepertoireBasesDeDonneesExportees"
        Me.txtRepertoireBasesDeDonneesExportees.Size = New System.Drawing.Size(282, 20)
        Me.txtRepertoireBasesDeDonneesExportees.TabIndex = 8
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(6, 35)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(158, 13)
        Me.LabelControl1.TabIndex = 7
        Me.LabelControl1.Text = "Chemin des données exportées :"
        '
        'FormExport
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(1077, 476)
        Me.Controls.Add(Me.XtraTabControl2)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.GroupBoxDroits)
        Me.Controls.Add(Me.GroupBoxCheminDacces)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormExport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Module d'exportation"
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.GroupBoxCheminDacces, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxCheminDacces.ResumeLayout(False)
        Me.GroupBoxCheminDacces.PerformLayout()
        CType(Me.txtFichierExport.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCheminBasesDeDonnees.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupBoxDroits, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxDroits.ResumeLayout(False)
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.Portefeuille.ResumeLayout(False)
        CType(Me.inclureHisto_Port.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radClients.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radEffets.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Virements.ResumeLayout(False)
        CType(Me.inclureHisto_Vir.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radBeneficiaires.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radVirements.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.VirEur.ResumeLayout(False)
        CType(Me.inclureHisto_VirInt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radBenefEur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radVirEur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Prélèvements.ResumeLayout(False)
        CType(Me.inclureHisto_Prel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radDestinataires.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radPrelevements.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Relevés.ResumeLayout(False)
        Me.Relevés.PerformLayout()
        CType(Me.dateFinReleve.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dateFinReleve.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dateDebutReleve.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dateDebutReleve.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkRelevesCFONB_UtiliserDateValeur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkRelevesCFONB_UtiliserDateOperation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Ecritures.ResumeLayout(False)
        Me.Ecritures.PerformLayout()
        CType(Me.rbEcrituresPrevisionnelles.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDateEcrMax.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDateEcrMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDateEcrMin.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDateEcrMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rbEcrituresRealisees.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SCT.ResumeLayout(False)
        CType(Me.inclureHisto_VirSEPA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radVirSCT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radBenefSCT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BaseDeDonnees.ResumeLayout(False)
        CType(Me.chkExportMDBLog.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkExportMDBSemaphore.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkExportMDBMandats.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkExportMDBPaysDevise.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkExportMDBPJSMR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkExportMDBSMR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkExportMDBTSS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkExportMDBConnexion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkExportMDBRating.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEuroPrelevemntSEPA_B2B.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEuroPrelevemntSEPA_B2C.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkReleveLCR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSociete.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTransmission.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkReleve.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEurovirementSEPA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVirementEtrange.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrelevement.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVirement.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPortfeuille.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUniquementLesBases.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkToutesLesBases.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SDD_B2C.ResumeLayout(False)
        CType(Me.radMandatNum_B2C.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.inclureHisto_PrelSDDB2C.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radMandat_B2C.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radPrelSDD_B2C.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radDestSDD_B2C.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SDD_B2B.ResumeLayout(False)
        CType(Me.inclureHisto_PrelSDDB2B.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radMandat_B2B.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radPrelSDD_B2B.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radDestSDD_B2B.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Societes.ResumeLayout(False)
        CType(Me.chkSocieteComptes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SEPAmail.ResumeLayout(False)
        CType(Me.inclureHisto_DRESMR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radSMR_Destinataires.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radSMR_DRE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.cboCompteExport.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSocieteExport.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl2.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        Me.XtraTabPage2.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.txtRepertoireBasesDeDonneesExportees.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
