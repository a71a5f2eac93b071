Partial Class FormImport
    Inherits DevExpress.XtraEditors.XtraForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormImport))
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.sbImportParCopierColler = New DevExpress.XtraEditors.SimpleButton()
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnImport = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnAnnuler = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupBoxCheminDacces = New DevExpress.XtraEditors.GroupControl()
        Me.lblExtension = New DevExpress.XtraEditors.LabelControl()
        Me.strExtension = New DevExpress.XtraEditors.TextEdit()
        Me.chkRechercheRecursive = New DevExpress.XtraEditors.CheckEdit()
        Me.txtFichierImport = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtCheminBasesDeDonnees = New DevExpress.XtraEditors.ButtonEdit()
        Me.chkImporterDossier = New DevExpress.XtraEditors.CheckEdit()
        Me.chkImportFichier = New DevExpress.XtraEditors.CheckEdit()
        Me.Label4 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupBoxDroits = New DevExpress.XtraEditors.GroupControl()
        Me.XTC = New DevExpress.XtraTab.XtraTabControl()
        Me.Portefeuille = New DevExpress.XtraTab.XtraTabPage()
        Me.radClients = New DevExpress.XtraEditors.CheckEdit()
        Me.radEffets = New DevExpress.XtraEditors.CheckEdit()
        Me.Virements = New DevExpress.XtraTab.XtraTabPage()
        Me.radBeneficiairesBICIBAN = New DevExpress.XtraEditors.CheckEdit()
        Me.radBeneficiaires = New DevExpress.XtraEditors.CheckEdit()
        Me.radVirements = New DevExpress.XtraEditors.CheckEdit()
        Me.Ecritures = New DevExpress.XtraTab.XtraTabPage()
        Me.radEcritures = New DevExpress.XtraEditors.CheckEdit()
        Me.VirEurInt = New DevExpress.XtraTab.XtraTabPage()
        Me.radBenEur = New DevExpress.XtraEditors.CheckEdit()
        Me.radVirEur = New DevExpress.XtraEditors.CheckEdit()
        Me.Prélèvements = New DevExpress.XtraTab.XtraTabPage()
        Me.radDestinataires = New DevExpress.XtraEditors.CheckEdit()
        Me.radPrelevements = New DevExpress.XtraEditors.CheckEdit()
        Me.SCT = New DevExpress.XtraTab.XtraTabPage()
        Me.radBenefSCT = New DevExpress.XtraEditors.CheckEdit()
        Me.radVirSCT = New DevExpress.XtraEditors.CheckEdit()
        Me.SDD_B2C = New DevExpress.XtraTab.XtraTabPage()
        Me.radMandats_SDD_B2C = New DevExpress.XtraEditors.CheckEdit()
        Me.radDestinataires_SDD_B2C = New DevExpress.XtraEditors.CheckEdit()
        Me.radPrelevements_SDD_B2C = New DevExpress.XtraEditors.CheckEdit()
        Me.SDD_B2B = New DevExpress.XtraTab.XtraTabPage()
        Me.radMandats_SDD_B2B = New DevExpress.XtraEditors.CheckEdit()
        Me.radDestinataires_SDD_B2B = New DevExpress.XtraEditors.CheckEdit()
        Me.radPrelevements_SDD_B2B = New DevExpress.XtraEditors.CheckEdit()
        Me.SOC_COMPTES_EMETTEURS = New DevExpress.XtraTab.XtraTabPage()
        Me.chkSocComptesEmetteurs = New DevExpress.XtraEditors.CheckEdit()
        Me.XTP_SMR = New DevExpress.XtraTab.XtraTabPage()
        Me.chkSMRGroupe = New DevExpress.XtraEditors.CheckEdit()
        Me.txtSMRNomGroupe = New DevExpress.XtraEditors.TextEdit()
        Me.chkSMRDestinataires = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSMRDemandesReglement = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupBox5 = New DevExpress.XtraEditors.GroupControl()
        Me.cboSocieteImport = New DevExpress.XtraEditors.LookUpEdit()
        Me.Label1 = New DevExpress.XtraEditors.LabelControl()
        Me.Panel2 = New DevExpress.XtraEditors.PanelControl()
        Me.imgLogoTurbo = New System.Windows.Forms.PictureBox()
        Me.Logo = New System.Windows.Forms.PictureBox()
        Me.panImportFichier = New DevExpress.XtraEditors.PanelControl()
        Me.clbTypeElementsImportes = New DevExpress.XtraEditors.CheckedListBoxControl()
        Me.panImportDossier = New DevExpress.XtraEditors.PanelControl()
        Me.chkImporterRemises = New DevExpress.XtraEditors.CheckEdit()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip()
        Me.chkGestionAutoCycleVieMandat = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.GroupBoxCheminDacces, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxCheminDacces.SuspendLayout()
        CType(Me.strExtension.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkRechercheRecursive.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFichierImport.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCheminBasesDeDonnees.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkImporterDossier.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkImportFichier.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBoxDroits, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XTC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XTC.SuspendLayout()
        Me.Portefeuille.SuspendLayout()
        CType(Me.radClients.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radEffets.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Virements.SuspendLayout()
        CType(Me.radBeneficiairesBICIBAN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radBeneficiaires.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radVirements.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Ecritures.SuspendLayout()
        CType(Me.radEcritures.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.VirEurInt.SuspendLayout()
        CType(Me.radBenEur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radVirEur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Prélèvements.SuspendLayout()
        CType(Me.radDestinataires.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radPrelevements.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SCT.SuspendLayout()
        CType(Me.radBenefSCT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radVirSCT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SDD_B2C.SuspendLayout()
        CType(Me.radMandats_SDD_B2C.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radDestinataires_SDD_B2C.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radPrelevements_SDD_B2C.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SDD_B2B.SuspendLayout()
        CType(Me.radMandats_SDD_B2B.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radDestinataires_SDD_B2B.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radPrelevements_SDD_B2B.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SOC_COMPTES_EMETTEURS.SuspendLayout()
        CType(Me.chkSocComptesEmetteurs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XTP_SMR.SuspendLayout()
        CType(Me.chkSMRGroupe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSMRNomGroupe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSMRDestinataires.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSMRDemandesReglement.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        CType(Me.cboSocieteImport.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panImportFichier, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panImportFichier.SuspendLayout()
        CType(Me.clbTypeElementsImportes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panImportDossier, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panImportDossier.SuspendLayout()
        CType(Me.chkImporterRemises.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGestionAutoCycleVieMandat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Appearance.Options.UseBackColor = True
        Me.Panel1.Controls.Add(Me.SimpleButton1)
        Me.Panel1.Controls.Add(Me.sbImportParCopierColler)
        Me.Panel1.Controls.Add(Me.btnQuitter)
        Me.Panel1.Controls.Add(Me.BtnImport)
        Me.Panel1.Controls.Add(Me.BtnAnnuler)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 472)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(967, 43)
        Me.Panel1.TabIndex = 49
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButton1.Location = New System.Drawing.Point(526, 11)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(124, 24)
        Me.SimpleButton1.TabIndex = 112
        Me.SimpleButton1.Text = "Dernier Rapport"
        Me.SimpleButton1.ToolTip = "Affiche le dernier rapport d'importation"
        '
        'sbImportParCopierColler
        '
        Me.sbImportParCopierColler.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sbImportParCopierColler.Image = My.Resources.Resources.copy_paste_16x
        Me.sbImportParCopierColler.Location = New System.Drawing.Point(656, 11)
        Me.sbImportParCopierColler.Name = "sbImportParCopierColler"
        Me.sbImportParCopierColler.Size = New System.Drawing.Size(158, 24)
        Me.sbImportParCopierColler.TabIndex = 111
        Me.sbImportParCopierColler.Text = "Import par Copier/Coller"
        '
        'btnQuitter
        '
        Me.btnQuitter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnQuitter.Location = New System.Drawing.Point(898, 11)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(64, 24)
        Me.btnQuitter.TabIndex = 110
        Me.btnQuitter.Text = "Quitter"
        '
        'BtnImport
        '
        Me.BtnImport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnImport.Location = New System.Drawing.Point(821, 11)
        Me.BtnImport.Name = "BtnImport"
        Me.BtnImport.Size = New System.Drawing.Size(72, 24)
        Me.BtnImport.TabIndex = 0
        Me.BtnImport.Text = "Importer"
        '
        'BtnAnnuler
        '
        Me.BtnAnnuler.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnAnnuler.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnAnnuler.Location = New System.Drawing.Point(5, 11)
        Me.BtnAnnuler.Name = "BtnAnnuler"
        Me.BtnAnnuler.Size = New System.Drawing.Size(131, 24)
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
        Me.GroupBoxCheminDacces.Controls.Add(Me.lblExtension)
        Me.GroupBoxCheminDacces.Controls.Add(Me.strExtension)
        Me.GroupBoxCheminDacces.Controls.Add(Me.chkRechercheRecursive)
        Me.GroupBoxCheminDacces.Controls.Add(Me.txtFichierImport)
        Me.GroupBoxCheminDacces.Controls.Add(Me.txtCheminBasesDeDonnees)
        Me.GroupBoxCheminDacces.Controls.Add(Me.chkImporterDossier)
        Me.GroupBoxCheminDacces.Controls.Add(Me.chkImportFichier)
        Me.GroupBoxCheminDacces.Controls.Add(Me.Label4)
        Me.GroupBoxCheminDacces.Location = New System.Drawing.Point(144, 17)
        Me.GroupBoxCheminDacces.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.GroupBoxCheminDacces.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupBoxCheminDacces.Name = "GroupBoxCheminDacces"
        Me.GroupBoxCheminDacces.Size = New System.Drawing.Size(811, 133)
        Me.GroupBoxCheminDacces.TabIndex = 52
        Me.GroupBoxCheminDacces.Text = "Chemin d'accès aux données"
        '
        'lblExtension
        '
        Me.lblExtension.Location = New System.Drawing.Point(590, 98)
        Me.lblExtension.Name = "lblExtension"
        Me.lblExtension.Size = New System.Drawing.Size(79, 13)
        Me.lblExtension.TabIndex = 16
        Me.lblExtension.Text = "Extension :    * ."
        Me.lblExtension.Visible = False
        '
        'strExtension
        '
        Me.strExtension.EditValue = "*"
        Me.strExtension.Location = New System.Drawing.Point(670, 95)
        Me.strExtension.Name = "strExtension"
        Me.strExtension.Size = New System.Drawing.Size(52, 20)
        Me.strExtension.TabIndex = 15
        Me.strExtension.Visible = False
        '
        'chkRechercheRecursive
        '
        Me.chkRechercheRecursive.Location = New System.Drawing.Point(160, 95)
        Me.chkRechercheRecursive.Name = "chkRechercheRecursive"
        Me.chkRechercheRecursive.Properties.Caption = "Recherche récursive"
        Me.chkRechercheRecursive.Size = New System.Drawing.Size(140, 18)
        Me.chkRechercheRecursive.TabIndex = 14
        Me.chkRechercheRecursive.ToolTipTitle = "En sélectionnant cette option, l'analyse des fichiers à importer se fera également" &
    " dans les sous-dossiers"
        Me.chkRechercheRecursive.Visible = False
        '
        'txtFichierImport
        '
        Me.txtFichierImport.AllowDrop = True
        Me.txtFichierImport.Location = New System.Drawing.Point(162, 69)
        Me.txtFichierImport.Name = "txtFichierImport"
        Me.txtFichierImport.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtFichierImport.Size = New System.Drawing.Size(560, 20)
        Me.txtFichierImport.TabIndex = 13
        '
        'txtCheminBasesDeDonnees
        '
        Me.txtCheminBasesDeDonnees.Location = New System.Drawing.Point(162, 29)
        Me.txtCheminBasesDeDonnees.Name = "txtCheminBasesDeDonnees"
        Me.txtCheminBasesDeDonnees.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtCheminBasesDeDonnees.Size = New System.Drawing.Size(560, 20)
        Me.txtCheminBasesDeDonnees.TabIndex = 12
        '
        'chkImporterDossier
        '
        Me.chkImporterDossier.Location = New System.Drawing.Point(3, 83)
        Me.chkImporterDossier.Name = "chkImporterDossier"
        Me.chkImporterDossier.Properties.Caption = "Importer un dossier"
        Me.chkImporterDossier.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.chkImporterDossier.Properties.RadioGroupIndex = 10
        Me.chkImporterDossier.Size = New System.Drawing.Size(152, 18)
        Me.chkImporterDossier.TabIndex = 11
        Me.chkImporterDossier.TabStop = False
        '
        'chkImportFichier
        '
        Me.chkImportFichier.EditValue = True
        Me.chkImportFichier.Location = New System.Drawing.Point(3, 58)
        Me.chkImportFichier.Name = "chkImportFichier"
        Me.chkImportFichier.Properties.Caption = "Importer un fichier"
        Me.chkImportFichier.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.chkImportFichier.Properties.RadioGroupIndex = 10
        Me.chkImportFichier.Size = New System.Drawing.Size(152, 18)
        Me.chkImportFichier.TabIndex = 10
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(5, 32)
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
        Me.GroupBoxDroits.Location = New System.Drawing.Point(144, 226)
        Me.GroupBoxDroits.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.GroupBoxDroits.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupBoxDroits.Name = "GroupBoxDroits"
        Me.GroupBoxDroits.Size = New System.Drawing.Size(811, 216)
        Me.GroupBoxDroits.TabIndex = 53
        Me.GroupBoxDroits.Text = "Données à importer"
        '
        'XTC
        '
        Me.XTC.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XTC.Appearance.Options.UseFont = True
        Me.XTC.Location = New System.Drawing.Point(5, 41)
        Me.XTC.Name = "XTC"
        Me.XTC.SelectedTabPage = Me.Portefeuille
        Me.XTC.Size = New System.Drawing.Size(795, 107)
        Me.XTC.TabIndex = 8
        Me.XTC.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.Portefeuille, Me.Virements, Me.Ecritures, Me.VirEurInt, Me.Prélèvements, Me.SCT, Me.SDD_B2C, Me.SDD_B2B, Me.SOC_COMPTES_EMETTEURS, Me.XTP_SMR})
        '
        'Portefeuille
        '
        Me.Portefeuille.Controls.Add(Me.radClients)
        Me.Portefeuille.Controls.Add(Me.radEffets)
        Me.Portefeuille.Name = "Portefeuille"
        Me.Portefeuille.Size = New System.Drawing.Size(788, 79)
        Me.Portefeuille.Text = "Portefeuille"
        '
        'radClients
        '
        Me.radClients.EditValue = True
        Me.radClients.Location = New System.Drawing.Point(19, 18)
        Me.radClients.Name = "radClients"
        Me.radClients.Properties.Caption = "Clients"
        Me.radClients.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.radClients.Properties.RadioGroupIndex = 5
        Me.radClients.Size = New System.Drawing.Size(104, 18)
        Me.radClients.TabIndex = 10
        '
        'radEffets
        '
        Me.radEffets.Location = New System.Drawing.Point(19, 42)
        Me.radEffets.Name = "radEffets"
        Me.radEffets.Properties.Caption = "Effets"
        Me.radEffets.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.radEffets.Properties.RadioGroupIndex = 5
        Me.radEffets.Size = New System.Drawing.Size(104, 18)
        Me.radEffets.TabIndex = 9
        Me.radEffets.TabStop = False
        '
        'Virements
        '
        Me.Virements.Controls.Add(Me.radBeneficiairesBICIBAN)
        Me.Virements.Controls.Add(Me.radBeneficiaires)
        Me.Virements.Controls.Add(Me.radVirements)
        Me.Virements.Name = "Virements"
        Me.Virements.Size = New System.Drawing.Size(788, 79)
        Me.Virements.Text = "Virements"
        '
        'radBeneficiairesBICIBAN
        '
        Me.radBeneficiairesBICIBAN.Location = New System.Drawing.Point(150, 18)
        Me.radBeneficiairesBICIBAN.Name = "radBeneficiairesBICIBAN"
        Me.radBeneficiairesBICIBAN.Properties.Caption = "Bénéficiaires depuis un fichier BIC/IBAN"
        Me.radBeneficiairesBICIBAN.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.radBeneficiairesBICIBAN.Properties.RadioGroupIndex = 3
        Me.radBeneficiairesBICIBAN.Size = New System.Drawing.Size(232, 18)
        Me.radBeneficiairesBICIBAN.TabIndex = 11
        Me.radBeneficiairesBICIBAN.TabStop = False
        Me.radBeneficiairesBICIBAN.Visible = False
        '
        'radBeneficiaires
        '
        Me.radBeneficiaires.Location = New System.Drawing.Point(19, 18)
        Me.radBeneficiaires.Name = "radBeneficiaires"
        Me.radBeneficiaires.Properties.Caption = "Bénéficiaires"
        Me.radBeneficiaires.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.radBeneficiaires.Properties.RadioGroupIndex = 3
        Me.radBeneficiaires.Size = New System.Drawing.Size(104, 18)
        Me.radBeneficiaires.TabIndex = 10
        Me.radBeneficiaires.TabStop = False
        '
        'radVirements
        '
        Me.radVirements.Location = New System.Drawing.Point(19, 42)
        Me.radVirements.Name = "radVirements"
        Me.radVirements.Properties.Caption = "Virements"
        Me.radVirements.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.radVirements.Properties.RadioGroupIndex = 3
        Me.radVirements.Size = New System.Drawing.Size(104, 18)
        Me.radVirements.TabIndex = 9
        Me.radVirements.TabStop = False
        '
        'Ecritures
        '
        Me.Ecritures.Controls.Add(Me.radEcritures)
        Me.Ecritures.Name = "Ecritures"
        Me.Ecritures.Size = New System.Drawing.Size(788, 79)
        Me.Ecritures.Text = "Ecritures"
        '
        'radEcritures
        '
        Me.radEcritures.EditValue = True
        Me.radEcritures.Location = New System.Drawing.Point(19, 18)
        Me.radEcritures.Name = "radEcritures"
        Me.radEcritures.Properties.Caption = "Écritures prévisionnelles"
        Me.radEcritures.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.radEcritures.Properties.RadioGroupIndex = 3
        Me.radEcritures.Size = New System.Drawing.Size(187, 18)
        Me.radEcritures.TabIndex = 11
        '
        'VirEurInt
        '
        Me.VirEurInt.Controls.Add(Me.radBenEur)
        Me.VirEurInt.Controls.Add(Me.radVirEur)
        Me.VirEurInt.Name = "VirEurInt"
        Me.VirEurInt.Size = New System.Drawing.Size(788, 79)
        Me.VirEurInt.Text = "Vir. Int."
        '
        'radBenEur
        '
        Me.radBenEur.Location = New System.Drawing.Point(19, 18)
        Me.radBenEur.Name = "radBenEur"
        Me.radBenEur.Properties.Caption = "Bénéficiaires européens / internationaux"
        Me.radBenEur.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.radBenEur.Properties.RadioGroupIndex = 2
        Me.radBenEur.Size = New System.Drawing.Size(219, 18)
        Me.radBenEur.TabIndex = 10
        Me.radBenEur.TabStop = False
        '
        'radVirEur
        '
        Me.radVirEur.Location = New System.Drawing.Point(19, 42)
        Me.radVirEur.Name = "radVirEur"
        Me.radVirEur.Properties.Caption = "Virements européens / internationaux"
        Me.radVirEur.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.radVirEur.Properties.RadioGroupIndex = 2
        Me.radVirEur.Size = New System.Drawing.Size(271, 18)
        Me.radVirEur.TabIndex = 9
        Me.radVirEur.TabStop = False
        '
        'Prélèvements
        '
        Me.Prélèvements.Controls.Add(Me.radDestinataires)
        Me.Prélèvements.Controls.Add(Me.radPrelevements)
        Me.Prélèvements.Name = "Prélèvements"
        Me.Prélèvements.Size = New System.Drawing.Size(788, 79)
        Me.Prélèvements.Text = "Prélèvements"
        '
        'radDestinataires
        '
        Me.radDestinataires.Location = New System.Drawing.Point(19, 18)
        Me.radDestinataires.Name = "radDestinataires"
        Me.radDestinataires.Properties.Caption = "Destinataires"
        Me.radDestinataires.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.radDestinataires.Properties.RadioGroupIndex = 4
        Me.radDestinataires.Size = New System.Drawing.Size(104, 18)
        Me.radDestinataires.TabIndex = 10
        Me.radDestinataires.TabStop = False
        '
        'radPrelevements
        '
        Me.radPrelevements.Location = New System.Drawing.Point(19, 42)
        Me.radPrelevements.Name = "radPrelevements"
        Me.radPrelevements.Properties.Caption = "Prélèvements"
        Me.radPrelevements.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.radPrelevements.Properties.RadioGroupIndex = 4
        Me.radPrelevements.Size = New System.Drawing.Size(104, 18)
        Me.radPrelevements.TabIndex = 9
        Me.radPrelevements.TabStop = False
        '
        'SCT
        '
        Me.SCT.Controls.Add(Me.radBenefSCT)
        Me.SCT.Controls.Add(Me.radVirSCT)
        Me.SCT.Name = "SCT"
        Me.SCT.Size = New System.Drawing.Size(788, 79)
        Me.SCT.Text = "Vir. SEPA"
        '
        'radBenefSCT
        '
        Me.radBenefSCT.Location = New System.Drawing.Point(19, 18)
        Me.radBenefSCT.Name = "radBenefSCT"
        Me.radBenefSCT.Properties.Caption = "Bénéficiaires de Virement SEPA"
        Me.radBenefSCT.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.radBenefSCT.Properties.RadioGroupIndex = 59
        Me.radBenefSCT.Size = New System.Drawing.Size(228, 18)
        Me.radBenefSCT.TabIndex = 11
        Me.radBenefSCT.TabStop = False
        '
        'radVirSCT
        '
        Me.radVirSCT.Location = New System.Drawing.Point(19, 42)
        Me.radVirSCT.Name = "radVirSCT"
        Me.radVirSCT.Properties.Caption = "Virements SEPA"
        Me.radVirSCT.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.radVirSCT.Properties.RadioGroupIndex = 59
        Me.radVirSCT.Size = New System.Drawing.Size(128, 18)
        Me.radVirSCT.TabIndex = 11
        Me.radVirSCT.TabStop = False
        '
        'SDD_B2C
        '
        Me.SDD_B2C.Controls.Add(Me.radMandats_SDD_B2C)
        Me.SDD_B2C.Controls.Add(Me.radDestinataires_SDD_B2C)
        Me.SDD_B2C.Controls.Add(Me.radPrelevements_SDD_B2C)
        Me.SDD_B2C.Name = "SDD_B2C"
        Me.SDD_B2C.Size = New System.Drawing.Size(788, 79)
        Me.SDD_B2C.Text = "Prél. SEPA (B2C)"
        '
        'radMandats_SDD_B2C
        '
        Me.radMandats_SDD_B2C.Enabled = False
        Me.radMandats_SDD_B2C.Location = New System.Drawing.Point(377, 18)
        Me.radMandats_SDD_B2C.Name = "radMandats_SDD_B2C"
        Me.radMandats_SDD_B2C.Properties.Caption = "Mandats Business to Client"
        Me.radMandats_SDD_B2C.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.radMandats_SDD_B2C.Properties.RadioGroupIndex = 59
        Me.radMandats_SDD_B2C.Size = New System.Drawing.Size(171, 18)
        Me.radMandats_SDD_B2C.TabIndex = 14
        Me.radMandats_SDD_B2C.TabStop = False
        Me.radMandats_SDD_B2C.Visible = False
        '
        'radDestinataires_SDD_B2C
        '
        Me.radDestinataires_SDD_B2C.Location = New System.Drawing.Point(19, 18)
        Me.radDestinataires_SDD_B2C.Name = "radDestinataires_SDD_B2C"
        Me.radDestinataires_SDD_B2C.Properties.Caption = "Destinataires de Prélèvement SEPA Business to Client"
        Me.radDestinataires_SDD_B2C.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.radDestinataires_SDD_B2C.Properties.RadioGroupIndex = 59
        Me.radDestinataires_SDD_B2C.Size = New System.Drawing.Size(327, 18)
        Me.radDestinataires_SDD_B2C.TabIndex = 13
        Me.radDestinataires_SDD_B2C.TabStop = False
        '
        'radPrelevements_SDD_B2C
        '
        Me.radPrelevements_SDD_B2C.Location = New System.Drawing.Point(19, 42)
        Me.radPrelevements_SDD_B2C.Name = "radPrelevements_SDD_B2C"
        Me.radPrelevements_SDD_B2C.Properties.Caption = "Prélèvements SEPA Business to Client"
        Me.radPrelevements_SDD_B2C.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.radPrelevements_SDD_B2C.Properties.RadioGroupIndex = 59
        Me.radPrelevements_SDD_B2C.Size = New System.Drawing.Size(269, 18)
        Me.radPrelevements_SDD_B2C.TabIndex = 12
        Me.radPrelevements_SDD_B2C.TabStop = False
        '
        'SDD_B2B
        '
        Me.SDD_B2B.Controls.Add(Me.radMandats_SDD_B2B)
        Me.SDD_B2B.Controls.Add(Me.radDestinataires_SDD_B2B)
        Me.SDD_B2B.Controls.Add(Me.radPrelevements_SDD_B2B)
        Me.SDD_B2B.Name = "SDD_B2B"
        Me.SDD_B2B.Size = New System.Drawing.Size(788, 79)
        Me.SDD_B2B.Text = "Prél. SEPA (B2B)"
        '
        'radMandats_SDD_B2B
        '
        Me.radMandats_SDD_B2B.Enabled = False
        Me.radMandats_SDD_B2B.Location = New System.Drawing.Point(377, 18)
        Me.radMandats_SDD_B2B.Name = "radMandats_SDD_B2B"
        Me.radMandats_SDD_B2B.Properties.Caption = "Mandats Business to Business"
        Me.radMandats_SDD_B2B.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.radMandats_SDD_B2B.Properties.RadioGroupIndex = 59
        Me.radMandats_SDD_B2B.Size = New System.Drawing.Size(228, 18)
        Me.radMandats_SDD_B2B.TabIndex = 16
        Me.radMandats_SDD_B2B.TabStop = False
        Me.radMandats_SDD_B2B.Visible = False
        '
        'radDestinataires_SDD_B2B
        '
        Me.radDestinataires_SDD_B2B.Enabled = False
        Me.radDestinataires_SDD_B2B.Location = New System.Drawing.Point(19, 18)
        Me.radDestinataires_SDD_B2B.Name = "radDestinataires_SDD_B2B"
        Me.radDestinataires_SDD_B2B.Properties.Caption = "Destinataires de prélèvement SEPA Business to Business"
        Me.radDestinataires_SDD_B2B.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.radDestinataires_SDD_B2B.Properties.RadioGroupIndex = 59
        Me.radDestinataires_SDD_B2B.Size = New System.Drawing.Size(317, 18)
        Me.radDestinataires_SDD_B2B.TabIndex = 15
        Me.radDestinataires_SDD_B2B.TabStop = False
        '
        'radPrelevements_SDD_B2B
        '
        Me.radPrelevements_SDD_B2B.Location = New System.Drawing.Point(19, 42)
        Me.radPrelevements_SDD_B2B.Name = "radPrelevements_SDD_B2B"
        Me.radPrelevements_SDD_B2B.Properties.Caption = "Prélèvements SEPA Business to Business"
        Me.radPrelevements_SDD_B2B.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.radPrelevements_SDD_B2B.Properties.RadioGroupIndex = 59
        Me.radPrelevements_SDD_B2B.Size = New System.Drawing.Size(329, 18)
        Me.radPrelevements_SDD_B2B.TabIndex = 14
        Me.radPrelevements_SDD_B2B.TabStop = False
        '
        'SOC_COMPTES_EMETTEURS
        '
        Me.SOC_COMPTES_EMETTEURS.Controls.Add(Me.chkSocComptesEmetteurs)
        Me.SOC_COMPTES_EMETTEURS.Name = "SOC_COMPTES_EMETTEURS"
        Me.SOC_COMPTES_EMETTEURS.Size = New System.Drawing.Size(788, 79)
        Me.SOC_COMPTES_EMETTEURS.Text = "Sociétés"
        '
        'chkSocComptesEmetteurs
        '
        Me.chkSocComptesEmetteurs.EditValue = True
        Me.chkSocComptesEmetteurs.Location = New System.Drawing.Point(19, 18)
        Me.chkSocComptesEmetteurs.Name = "chkSocComptesEmetteurs"
        Me.chkSocComptesEmetteurs.Properties.Caption = "Sociétés et comptes émetteurs"
        Me.chkSocComptesEmetteurs.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.chkSocComptesEmetteurs.Properties.RadioGroupIndex = 5
        Me.chkSocComptesEmetteurs.Size = New System.Drawing.Size(250, 18)
        Me.chkSocComptesEmetteurs.TabIndex = 11
        '
        'XTP_SMR
        '
        Me.XTP_SMR.Controls.Add(Me.chkSMRGroupe)
        Me.XTP_SMR.Controls.Add(Me.txtSMRNomGroupe)
        Me.XTP_SMR.Controls.Add(Me.chkSMRDestinataires)
        Me.XTP_SMR.Controls.Add(Me.chkSMRDemandesReglement)
        Me.XTP_SMR.Name = "XTP_SMR"
        Me.XTP_SMR.Size = New System.Drawing.Size(788, 79)
        Me.XTP_SMR.Text = "SEPAmail"
        '
        'chkSMRGroupe
        '
        Me.chkSMRGroupe.Location = New System.Drawing.Point(217, 18)
        Me.chkSMRGroupe.Name = "chkSMRGroupe"
        Me.chkSMRGroupe.Properties.Caption = "Indiquer un groupe :"
        Me.chkSMRGroupe.Size = New System.Drawing.Size(126, 18)
        Me.chkSMRGroupe.TabIndex = 17
        Me.chkSMRGroupe.TabStop = False
        '
        'txtSMRNomGroupe
        '
        Me.txtSMRNomGroupe.EditValue = ""
        Me.txtSMRNomGroupe.Enabled = False
        Me.txtSMRNomGroupe.Location = New System.Drawing.Point(349, 18)
        Me.txtSMRNomGroupe.Name = "txtSMRNomGroupe"
        Me.txtSMRNomGroupe.Size = New System.Drawing.Size(110, 20)
        Me.txtSMRNomGroupe.TabIndex = 16
        '
        'chkSMRDestinataires
        '
        Me.chkSMRDestinataires.Location = New System.Drawing.Point(19, 18)
        Me.chkSMRDestinataires.Name = "chkSMRDestinataires"
        Me.chkSMRDestinataires.Properties.Caption = "Destinataires"
        Me.chkSMRDestinataires.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.chkSMRDestinataires.Properties.RadioGroupIndex = 67
        Me.chkSMRDestinataires.Size = New System.Drawing.Size(157, 18)
        Me.chkSMRDestinataires.TabIndex = 15
        Me.chkSMRDestinataires.TabStop = False
        '
        'chkSMRDemandesReglement
        '
        Me.chkSMRDemandesReglement.Location = New System.Drawing.Point(19, 42)
        Me.chkSMRDemandesReglement.Name = "chkSMRDemandesReglement"
        Me.chkSMRDemandesReglement.Properties.Caption = "Demandes de règlement"
        Me.chkSMRDemandesReglement.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.chkSMRDemandesReglement.Properties.RadioGroupIndex = 67
        Me.chkSMRDemandesReglement.Size = New System.Drawing.Size(176, 18)
        Me.chkSMRDemandesReglement.TabIndex = 14
        Me.chkSMRDemandesReglement.TabStop = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.GroupBox5.Appearance.Options.UseBorderColor = True
        Me.GroupBox5.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GroupBox5.AppearanceCaption.Options.UseFont = True
        Me.GroupBox5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GroupBox5.Controls.Add(Me.cboSocieteImport)
        Me.GroupBox5.Controls.Add(Me.Label1)
        Me.GroupBox5.Location = New System.Drawing.Point(144, 156)
        Me.GroupBox5.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.GroupBox5.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(811, 64)
        Me.GroupBox5.TabIndex = 54
        Me.GroupBox5.Text = "Société "
        '
        'cboSocieteImport
        '
        Me.cboSocieteImport.Location = New System.Drawing.Point(160, 28)
        Me.cboSocieteImport.Name = "cboSocieteImport"
        Me.cboSocieteImport.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboSocieteImport.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("SOC_CODE", "SOC_CODE", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("SOC_NOM", "SOC_NOM")})
        Me.cboSocieteImport.Properties.NullText = ""
        Me.cboSocieteImport.Properties.ShowHeader = False
        Me.cboSocieteImport.Size = New System.Drawing.Size(168, 20)
        Me.cboSocieteImport.TabIndex = 20
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(118, 13)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Société cible de l'import :"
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
        Me.Panel2.Size = New System.Drawing.Size(128, 472)
        Me.Panel2.TabIndex = 70
        '
        'imgLogoTurbo
        '
        Me.imgLogoTurbo.BackColor = System.Drawing.Color.Transparent
        Me.imgLogoTurbo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.imgLogoTurbo.Image = CType(resources.GetObject("imgLogoTurbo.Image"), System.Drawing.Image)
        Me.imgLogoTurbo.Location = New System.Drawing.Point(0, 437)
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
        'panImportFichier
        '
        Me.panImportFichier.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.panImportFichier.Controls.Add(Me.XTC)
        Me.panImportFichier.Location = New System.Drawing.Point(147, 248)
        Me.panImportFichier.Name = "panImportFichier"
        Me.panImportFichier.Size = New System.Drawing.Size(803, 189)
        Me.panImportFichier.TabIndex = 9
        '
        'clbTypeElementsImportes
        '
        Me.clbTypeElementsImportes.CheckOnClick = True
        Me.clbTypeElementsImportes.Items.AddRange(New DevExpress.XtraEditors.Controls.CheckedListBoxItem() {New DevExpress.XtraEditors.Controls.CheckedListBoxItem("Tout sélectionner", System.Windows.Forms.CheckState.Checked), New DevExpress.XtraEditors.Controls.CheckedListBoxItem("Clients Portefeuille", System.Windows.Forms.CheckState.Checked), New DevExpress.XtraEditors.Controls.CheckedListBoxItem("Bénéficiaires Virement Domestique", System.Windows.Forms.CheckState.Checked), New DevExpress.XtraEditors.Controls.CheckedListBoxItem("Ecritures Relevés", System.Windows.Forms.CheckState.Checked), New DevExpress.XtraEditors.Controls.CheckedListBoxItem("Bénéficiaires Virements Internationaux", System.Windows.Forms.CheckState.Checked), New DevExpress.XtraEditors.Controls.CheckedListBoxItem("Destinataires Prélèvement Domestique", System.Windows.Forms.CheckState.Checked), New DevExpress.XtraEditors.Controls.CheckedListBoxItem("Bénéficiaires Virements SEPA", System.Windows.Forms.CheckState.Checked), New DevExpress.XtraEditors.Controls.CheckedListBoxItem("Destinataires Prélèvement SEPA B2C", System.Windows.Forms.CheckState.Checked), New DevExpress.XtraEditors.Controls.CheckedListBoxItem("Destinataires Prélèvement SEPA B2B", System.Windows.Forms.CheckState.Checked)})
        Me.clbTypeElementsImportes.Location = New System.Drawing.Point(28, 17)
        Me.clbTypeElementsImportes.Name = "clbTypeElementsImportes"
        Me.clbTypeElementsImportes.Size = New System.Drawing.Size(382, 156)
        Me.clbTypeElementsImportes.TabIndex = 71
        '
        'panImportDossier
        '
        Me.panImportDossier.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.panImportDossier.Controls.Add(Me.chkImporterRemises)
        Me.panImportDossier.Controls.Add(Me.clbTypeElementsImportes)
        Me.panImportDossier.Location = New System.Drawing.Point(147, 248)
        Me.panImportDossier.Name = "panImportDossier"
        Me.panImportDossier.Size = New System.Drawing.Size(617, 189)
        Me.panImportDossier.TabIndex = 72
        Me.panImportDossier.Visible = False
        '
        'chkImporterRemises
        '
        Me.chkImporterRemises.EditValue = True
        Me.chkImporterRemises.Location = New System.Drawing.Point(425, 83)
        Me.chkImporterRemises.Name = "chkImporterRemises"
        Me.chkImporterRemises.Properties.Caption = "Importer les remises"
        Me.chkImporterRemises.Size = New System.Drawing.Size(150, 18)
        Me.chkImporterRemises.TabIndex = 72
        '
        'chkGestionAutoCycleVieMandat
        '
        Me.chkGestionAutoCycleVieMandat.Location = New System.Drawing.Point(171, 447)
        Me.chkGestionAutoCycleVieMandat.Name = "chkGestionAutoCycleVieMandat"
        Me.chkGestionAutoCycleVieMandat.Properties.Caption = "Laisser le module d'import gérer le cycle de vie du mandat"
        Me.chkGestionAutoCycleVieMandat.Size = New System.Drawing.Size(311, 18)
        Me.chkGestionAutoCycleVieMandat.TabIndex = 73
        Me.chkGestionAutoCycleVieMandat.Visible = False
        '
        'FormImport
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(967, 515)
        Me.Controls.Add(Me.chkGestionAutoCycleVieMandat)
        Me.Controls.Add(Me.panImportFichier)
        Me.Controls.Add(Me.panImportDossier)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBoxDroits)
        Me.Controls.Add(Me.GroupBoxCheminDacces)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "FormImport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Module d'importation"
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.GroupBoxCheminDacces, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxCheminDacces.ResumeLayout(False)
        Me.GroupBoxCheminDacces.PerformLayout()
        CType(Me.strExtension.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkRechercheRecursive.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFichierImport.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCheminBasesDeDonnees.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkImporterDossier.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkImportFichier.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupBoxDroits, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XTC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XTC.ResumeLayout(False)
        Me.Portefeuille.ResumeLayout(False)
        CType(Me.radClients.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radEffets.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Virements.ResumeLayout(False)
        CType(Me.radBeneficiairesBICIBAN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radBeneficiaires.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radVirements.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Ecritures.ResumeLayout(False)
        CType(Me.radEcritures.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.VirEurInt.ResumeLayout(False)
        CType(Me.radBenEur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radVirEur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Prélèvements.ResumeLayout(False)
        CType(Me.radDestinataires.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radPrelevements.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SCT.ResumeLayout(False)
        CType(Me.radBenefSCT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radVirSCT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SDD_B2C.ResumeLayout(False)
        CType(Me.radMandats_SDD_B2C.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radDestinataires_SDD_B2C.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radPrelevements_SDD_B2C.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SDD_B2B.ResumeLayout(False)
        CType(Me.radMandats_SDD_B2B.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radDestinataires_SDD_B2B.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radPrelevements_SDD_B2B.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SOC_COMPTES_EMETTEURS.ResumeLayout(False)
        CType(Me.chkSocComptesEmetteurs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XTP_SMR.ResumeLayout(False)
        CType(Me.chkSMRGroupe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSMRNomGroupe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSMRDestinataires.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSMRDemandesReglement.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.cboSocieteImport.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.panImportFichier, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panImportFichier.ResumeLayout(False)
        CType(Me.clbTypeElementsImportes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.panImportDossier, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panImportDossier.ResumeLayout(False)
        CType(Me.chkImporterRemises.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGestionAutoCycleVieMandat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
