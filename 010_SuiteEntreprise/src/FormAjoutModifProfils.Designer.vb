Partial Class FormAjoutModifProfils
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormAjoutModifProfils))
        Me.Label2 = New DevExpress.XtraEditors.LabelControl
        Me.LogoEvreRa = New System.Windows.Forms.PictureBox
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.btnEnregistrer = New DevExpress.XtraEditors.SimpleButton
        Me.btnAnnuler = New DevExpress.XtraEditors.SimpleButton
        Me.GroupBoxProfils = New DevExpress.XtraEditors.PanelControl
        Me.lblMsg = New DevExpress.XtraEditors.LabelControl
        Me.chxDroitsAdministrateur = New DevExpress.XtraEditors.CheckEdit
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.chxDroitsManagerRisque = New DevExpress.XtraEditors.CheckEdit
        Me.Label3 = New DevExpress.XtraEditors.LabelControl
        Me.txtMDP = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.Label1 = New DevExpress.XtraEditors.LabelControl
        Me.txtNomUtilisateur = New DevExpress.XtraEditors.TextEdit
        Me.GroupBoxCheminDacces = New DevExpress.XtraEditors.PanelControl
        Me.btnParcourirBasesDeDonnees = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.cboSocDefaut = New ControlUtil.ComboAlphaNum
        Me.Label7 = New DevExpress.XtraEditors.LabelControl
        Me.btnParcourirRemisesEnAttente = New DevExpress.XtraEditors.SimpleButton
        Me.btnParcourirFichiersBancaires = New DevExpress.XtraEditors.SimpleButton
        Me.txtRemisesEnAttente = New DevExpress.XtraEditors.TextEdit
        Me.txtFichiersBancaires = New DevExpress.XtraEditors.TextEdit
        Me.txtBasesDeDonnees = New DevExpress.XtraEditors.TextEdit
        Me.Label6 = New DevExpress.XtraEditors.LabelControl
        Me.Label5 = New DevExpress.XtraEditors.LabelControl
        Me.Label4 = New DevExpress.XtraEditors.LabelControl
        Me.gcProfilListeSocCompte = New DevExpress.XtraGrid.GridControl
        Me.gvProfilListeSocCompte = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemImageComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.chkVerrouSociete = New DevExpress.XtraEditors.CheckEdit
        Me.GroupBoxDroits = New DevExpress.XtraEditors.PanelControl
        Me.chxSEPAmailRUBIS = New DevExpress.XtraEditors.CheckEdit
        Me.chxEuroPrelevementsSEPAB2b = New DevExpress.XtraEditors.CheckEdit
        Me.chxPlacementExcedent = New DevExpress.XtraEditors.CheckEdit
        Me.chxVirEqui = New DevExpress.XtraEditors.CheckEdit
        Me.chxRapprochement = New DevExpress.XtraEditors.CheckEdit
        Me.RadioGroupSelectionGroupe = New DevExpress.XtraEditors.RadioGroup
        Me.chxReleve = New DevExpress.XtraEditors.CheckEdit
        Me.chxOperationSWIFT = New DevExpress.XtraEditors.CheckEdit
        Me.chxEuroPrelevementsSEPA = New DevExpress.XtraEditors.CheckEdit
        Me.chxTransmission = New DevExpress.XtraEditors.CheckEdit
        Me.chxVirInt = New DevExpress.XtraEditors.CheckEdit
        Me.chxEuroVirementsSEPA = New DevExpress.XtraEditors.CheckEdit
        Me.chxPrelevements = New DevExpress.XtraEditors.CheckEdit
        Me.chxSociete = New DevExpress.XtraEditors.CheckEdit
        Me.chxVirEur = New DevExpress.XtraEditors.CheckEdit
        Me.chxVirements = New DevExpress.XtraEditors.CheckEdit
        Me.chxPortefeuille = New DevExpress.XtraEditors.CheckEdit
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.ceInterdireVisuHistorique = New DevExpress.XtraEditors.CheckEdit
        Me.chxActiverAccesGestionClients = New DevExpress.XtraEditors.CheckEdit
        Me.Panel2 = New DevExpress.XtraEditors.PanelControl
        Me.Panel3 = New DevExpress.XtraEditors.PanelControl
        Me.imgLogoTurbo = New System.Windows.Forms.PictureBox
        Me.Logo = New System.Windows.Forms.PictureBox
        Me.DataSetListeSocCompte = New System.Data.DataSet
        Me.DataTableListeSocCompte = New System.Data.DataTable
        Me.DataColumn1 = New System.Data.DataColumn
        Me.DataColumn2 = New System.Data.DataColumn
        Me.DOS_CODE = New System.Data.DataColumn
        Me.DOS_INTITULE = New System.Data.DataColumn
        Me.TYPE = New System.Data.DataColumn
        Me.IMAGE = New System.Data.DataColumn
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl
        Me.XtraTabControl = New DevExpress.XtraTab.XtraTabControl
        Me.XtraTabPageAccesModules = New DevExpress.XtraTab.XtraTabPage
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.CheckEditInterdireVisuVirementsSalaire = New DevExpress.XtraEditors.CheckEdit
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        Me.CheckEditInterdireVisuJournalTransmission = New DevExpress.XtraEditors.CheckEdit
        Me.CheckEditInterdireVisuJournalAction = New DevExpress.XtraEditors.CheckEdit
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.XtraTabPageRestrictionCompte = New DevExpress.XtraTab.XtraTabPage
        Me.XtraTabPageSQLServer = New DevExpress.XtraTab.XtraTabPage
        Me.SQLServer_sbAjouter = New DevExpress.XtraEditors.SimpleButton
        Me.SQLServer_lblResultTestConnection = New DevExpress.XtraEditors.LabelControl
        Me.SQLServer_sbMigrerBdd = New DevExpress.XtraEditors.SimpleButton
        Me.SQLServer_rtbResult = New RichTextBoxEx
        Me.SQLServer_sbTesterConnectionString = New DevExpress.XtraEditors.SimpleButton
        Me.SQLServer_chkBddReleves = New System.Windows.Forms.CheckBox
        Me.SQLServer_chkBddTSS = New System.Windows.Forms.CheckBox
        Me.SQLServer_chkBddConnexion = New System.Windows.Forms.CheckBox
        Me.SQLServer_chkBddLog = New System.Windows.Forms.CheckBox
        Me.SQLServer_txtConnectionstring = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker
        CType(Me.LogoEvreRa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.GroupBoxProfils, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxProfils.SuspendLayout()
        CType(Me.chxDroitsAdministrateur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chxDroitsManagerRisque.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomUtilisateur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBoxCheminDacces, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxCheminDacces.SuspendLayout()
        CType(Me.cboSocDefaut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRemisesEnAttente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFichiersBancaires.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBasesDeDonnees.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcProfilListeSocCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvProfilListeSocCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVerrouSociete.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBoxDroits, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxDroits.SuspendLayout()
        CType(Me.chxSEPAmailRUBIS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chxEuroPrelevementsSEPAB2b.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chxPlacementExcedent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chxVirEqui.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chxRapprochement.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadioGroupSelectionGroupe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chxReleve.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chxOperationSWIFT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chxEuroPrelevementsSEPA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chxTransmission.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chxVirInt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chxEuroVirementsSEPA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chxPrelevements.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chxSociete.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chxVirEur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chxVirements.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chxPortefeuille.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceInterdireVisuHistorique.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chxActiverAccesGestionClients.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.Panel3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetListeSocCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableListeSocCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.XtraTabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl.SuspendLayout()
        Me.XtraTabPageAccesModules.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.CheckEditInterdireVisuVirementsSalaire.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditInterdireVisuJournalTransmission.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditInterdireVisuJournalAction.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPageRestrictionCompte.SuspendLayout()
        Me.XtraTabPageSQLServer.SuspendLayout()
        CType(Me.SQLServer_txtConnectionstring.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Appearance.Options.UseFont = True
        Me.Label2.Location = New System.Drawing.Point(33, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(228, 16)
        Me.Label2.TabIndex = 999
        Me.Label2.Text = "Création / Modification de profils."
        '
        'LogoEvreRa
        '
        Me.LogoEvreRa.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LogoEvreRa.Location = New System.Drawing.Point(618, 0)
        Me.LogoEvreRa.Name = "LogoEvreRa"
        Me.LogoEvreRa.Size = New System.Drawing.Size(248, 52)
        Me.LogoEvreRa.TabIndex = 999
        Me.LogoEvreRa.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.Appearance.Options.UseBackColor = True
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.LabelControl4)
        Me.Panel1.Controls.Add(Me.btnEnregistrer)
        Me.Panel1.Controls.Add(Me.btnAnnuler)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 645)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(994, 40)
        Me.Panel1.TabIndex = 999
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl4.LineVisible = True
        Me.LabelControl4.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(994, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'btnEnregistrer
        '
        Me.btnEnregistrer.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnEnregistrer.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnEnregistrer.Location = New System.Drawing.Point(775, 9)
        Me.btnEnregistrer.Name = "btnEnregistrer"
        Me.btnEnregistrer.Size = New System.Drawing.Size(81, 25)
        Me.btnEnregistrer.TabIndex = 0
        Me.btnEnregistrer.Text = "Enregistrer"
        '
        'btnAnnuler
        '
        Me.btnAnnuler.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnAnnuler.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnuler.Location = New System.Drawing.Point(862, 9)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(81, 25)
        Me.btnAnnuler.TabIndex = 999
        Me.btnAnnuler.Text = "Annuler"
        '
        'GroupBoxProfils
        '
        Me.GroupBoxProfils.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxProfils.Appearance.Options.UseBackColor = True
        Me.GroupBoxProfils.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GroupBoxProfils.Controls.Add(Me.lblMsg)
        Me.GroupBoxProfils.Controls.Add(Me.chxDroitsAdministrateur)
        Me.GroupBoxProfils.Controls.Add(Me.LabelControl1)
        Me.GroupBoxProfils.Controls.Add(Me.chxDroitsManagerRisque)
        Me.GroupBoxProfils.Controls.Add(Me.Label3)
        Me.GroupBoxProfils.Controls.Add(Me.txtMDP)
        Me.GroupBoxProfils.Controls.Add(Me.Label1)
        Me.GroupBoxProfils.Controls.Add(Me.txtNomUtilisateur)
        Me.GroupBoxProfils.Location = New System.Drawing.Point(19, 52)
        Me.GroupBoxProfils.Name = "GroupBoxProfils"
        Me.GroupBoxProfils.Size = New System.Drawing.Size(844, 79)
        Me.GroupBoxProfils.TabIndex = 0
        '
        'lblMsg
        '
        Me.lblMsg.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.lblMsg.Appearance.Options.UseForeColor = True
        Me.lblMsg.Appearance.Options.UseTextOptions = True
        Me.lblMsg.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblMsg.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.lblMsg.Location = New System.Drawing.Point(380, 27)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Size = New System.Drawing.Size(248, 13)
        Me.lblMsg.TabIndex = 999
        Me.lblMsg.Text = "Le premier profil est obligatoirement administrateur."
        Me.lblMsg.Visible = False
        '
        'chxDroitsAdministrateur
        '
        Me.chxDroitsAdministrateur.Location = New System.Drawing.Point(211, 25)
        Me.chxDroitsAdministrateur.Name = "chxDroitsAdministrateur"
        Me.chxDroitsAdministrateur.Properties.Caption = "Droits administrateur"
        Me.chxDroitsAdministrateur.Size = New System.Drawing.Size(124, 19)
        Me.chxDroitsAdministrateur.TabIndex = 2
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl1.LineVisible = True
        Me.LabelControl1.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(844, 21)
        Me.LabelControl1.TabIndex = 999
        Me.LabelControl1.Text = "Profils"
        '
        'chxDroitsManagerRisque
        '
        Me.chxDroitsManagerRisque.Location = New System.Drawing.Point(211, 50)
        Me.chxDroitsManagerRisque.Name = "chxDroitsManagerRisque"
        Me.chxDroitsManagerRisque.Properties.Caption = "Droits gestionnaire du risque"
        Me.chxDroitsManagerRisque.Size = New System.Drawing.Size(168, 19)
        Me.chxDroitsManagerRisque.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(0, 53)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 13)
        Me.Label3.TabIndex = 999
        Me.Label3.Text = "Mot de passe :"
        '
        'txtMDP
        '
        Me.txtMDP.Location = New System.Drawing.Point(115, 50)
        Me.txtMDP.Name = "txtMDP"
        Me.txtMDP.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtMDP.Size = New System.Drawing.Size(96, 23)
        Me.txtMDP.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(0, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(87, 13)
        Me.Label1.TabIndex = 999
        Me.Label1.Text = "Nom utilisateur : *"
        '
        'txtNomUtilisateur
        '
        Me.txtNomUtilisateur.Location = New System.Drawing.Point(115, 24)
        Me.txtNomUtilisateur.Name = "txtNomUtilisateur"
        Me.txtNomUtilisateur.Size = New System.Drawing.Size(96, 20)
        Me.txtNomUtilisateur.TabIndex = 0
        '
        'GroupBoxCheminDacces
        '
        Me.GroupBoxCheminDacces.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxCheminDacces.Appearance.Options.UseBackColor = True
        Me.GroupBoxCheminDacces.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GroupBoxCheminDacces.Controls.Add(Me.btnParcourirBasesDeDonnees)
        Me.GroupBoxCheminDacces.Controls.Add(Me.LabelControl2)
        Me.GroupBoxCheminDacces.Controls.Add(Me.cboSocDefaut)
        Me.GroupBoxCheminDacces.Controls.Add(Me.Label7)
        Me.GroupBoxCheminDacces.Controls.Add(Me.btnParcourirRemisesEnAttente)
        Me.GroupBoxCheminDacces.Controls.Add(Me.btnParcourirFichiersBancaires)
        Me.GroupBoxCheminDacces.Controls.Add(Me.txtRemisesEnAttente)
        Me.GroupBoxCheminDacces.Controls.Add(Me.txtFichiersBancaires)
        Me.GroupBoxCheminDacces.Controls.Add(Me.txtBasesDeDonnees)
        Me.GroupBoxCheminDacces.Controls.Add(Me.Label6)
        Me.GroupBoxCheminDacces.Controls.Add(Me.Label5)
        Me.GroupBoxCheminDacces.Controls.Add(Me.Label4)
        Me.GroupBoxCheminDacces.Location = New System.Drawing.Point(19, 132)
        Me.GroupBoxCheminDacces.Name = "GroupBoxCheminDacces"
        Me.GroupBoxCheminDacces.Size = New System.Drawing.Size(844, 125)
        Me.GroupBoxCheminDacces.TabIndex = 1
        '
        'btnParcourirBasesDeDonnees
        '
        Me.btnParcourirBasesDeDonnees.Location = New System.Drawing.Point(752, 18)
        Me.btnParcourirBasesDeDonnees.Name = "btnParcourirBasesDeDonnees"
        Me.btnParcourirBasesDeDonnees.Size = New System.Drawing.Size(89, 26)
        Me.btnParcourirBasesDeDonnees.TabIndex = 999
        Me.btnParcourirBasesDeDonnees.TabStop = False
        Me.btnParcourirBasesDeDonnees.Tag = "BASEDEDONNEES"
        Me.btnParcourirBasesDeDonnees.Text = "Parcourir.."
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
        Me.LabelControl2.Size = New System.Drawing.Size(844, 21)
        Me.LabelControl2.TabIndex = 999
        Me.LabelControl2.Text = "Chemin d'accès du profil"
        '
        'cboSocDefaut
        '
        Me.cboSocDefaut.AutoriserAutoCompletion = False
        Me.cboSocDefaut.AutoriserCaractAlpha = True
        Me.cboSocDefaut.AutoriserCaractEspace = True
        Me.cboSocDefaut.AutoriserCaractNonAlphaNum = True
        Me.cboSocDefaut.AutoriserCaractNonAlphaNumSEPA = False
        Me.cboSocDefaut.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cboSocDefaut.CausesValidation = False
        Me.cboSocDefaut.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboSocDefaut.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSocDefaut.DropDownWidth = 272
        Me.cboSocDefaut.Location = New System.Drawing.Point(115, 99)
        Me.cboSocDefaut.MaxDropDownItems = 6
        Me.cboSocDefaut.MaxLength = 35
        Me.cboSocDefaut.Name = "cboSocDefaut"
        Me.cboSocDefaut.Size = New System.Drawing.Size(422, 21)
        Me.cboSocDefaut.TabIndex = 3
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(0, 102)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(96, 13)
        Me.Label7.TabIndex = 999
        Me.Label7.Text = "Société par défaut :"
        '
        'btnParcourirRemisesEnAttente
        '
        Me.btnParcourirRemisesEnAttente.Location = New System.Drawing.Point(752, 70)
        Me.btnParcourirRemisesEnAttente.Name = "btnParcourirRemisesEnAttente"
        Me.btnParcourirRemisesEnAttente.Size = New System.Drawing.Size(89, 25)
        Me.btnParcourirRemisesEnAttente.TabIndex = 999
        Me.btnParcourirRemisesEnAttente.TabStop = False
        Me.btnParcourirRemisesEnAttente.Tag = "REMISESENATTENTE"
        Me.btnParcourirRemisesEnAttente.Text = "Parcourir.."
        '
        'btnParcourirFichiersBancaires
        '
        Me.btnParcourirFichiersBancaires.Location = New System.Drawing.Point(752, 44)
        Me.btnParcourirFichiersBancaires.Name = "btnParcourirFichiersBancaires"
        Me.btnParcourirFichiersBancaires.Size = New System.Drawing.Size(89, 26)
        Me.btnParcourirFichiersBancaires.TabIndex = 999
        Me.btnParcourirFichiersBancaires.TabStop = False
        Me.btnParcourirFichiersBancaires.Tag = "FICHIERSBANCAIRES"
        Me.btnParcourirFichiersBancaires.Text = "Parcourir.."
        '
        'txtRemisesEnAttente
        '
        Me.txtRemisesEnAttente.Location = New System.Drawing.Point(115, 73)
        Me.txtRemisesEnAttente.Name = "txtRemisesEnAttente"
        Me.txtRemisesEnAttente.Size = New System.Drawing.Size(631, 20)
        Me.txtRemisesEnAttente.TabIndex = 2
        '
        'txtFichiersBancaires
        '
        Me.txtFichiersBancaires.Location = New System.Drawing.Point(115, 47)
        Me.txtFichiersBancaires.Name = "txtFichiersBancaires"
        Me.txtFichiersBancaires.Size = New System.Drawing.Size(631, 20)
        Me.txtFichiersBancaires.TabIndex = 1
        '
        'txtBasesDeDonnees
        '
        Me.txtBasesDeDonnees.Location = New System.Drawing.Point(115, 21)
        Me.txtBasesDeDonnees.Name = "txtBasesDeDonnees"
        Me.txtBasesDeDonnees.Size = New System.Drawing.Size(631, 20)
        Me.txtBasesDeDonnees.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(0, 76)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(109, 13)
        Me.Label6.TabIndex = 999
        Me.Label6.Text = "Remises en attente : *"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(0, 50)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(101, 13)
        Me.Label5.TabIndex = 999
        Me.Label5.Text = "Fichiers bancaires : *"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(0, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(103, 13)
        Me.Label4.TabIndex = 999
        Me.Label4.Text = "Bases de données : *"
        '
        'gcProfilListeSocCompte
        '
        Me.gcProfilListeSocCompte.Location = New System.Drawing.Point(5, 28)
        Me.gcProfilListeSocCompte.MainView = Me.gvProfilListeSocCompte
        Me.gcProfilListeSocCompte.Name = "gcProfilListeSocCompte"
        Me.gcProfilListeSocCompte.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox1})
        Me.gcProfilListeSocCompte.Size = New System.Drawing.Size(828, 303)
        Me.gcProfilListeSocCompte.TabIndex = 999
        Me.gcProfilListeSocCompte.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvProfilListeSocCompte})
        '
        'gvProfilListeSocCompte
        '
        Me.gvProfilListeSocCompte.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.White
        Me.gvProfilListeSocCompte.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.White
        Me.gvProfilListeSocCompte.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.White
        Me.gvProfilListeSocCompte.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.White
        Me.gvProfilListeSocCompte.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.gvProfilListeSocCompte.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.gvProfilListeSocCompte.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.gvProfilListeSocCompte.Appearance.CustomizationFormHint.BackColor = System.Drawing.Color.White
        Me.gvProfilListeSocCompte.Appearance.CustomizationFormHint.BackColor2 = System.Drawing.Color.White
        Me.gvProfilListeSocCompte.Appearance.CustomizationFormHint.BorderColor = System.Drawing.Color.White
        Me.gvProfilListeSocCompte.Appearance.CustomizationFormHint.ForeColor = System.Drawing.Color.White
        Me.gvProfilListeSocCompte.Appearance.CustomizationFormHint.Options.UseBackColor = True
        Me.gvProfilListeSocCompte.Appearance.CustomizationFormHint.Options.UseBorderColor = True
        Me.gvProfilListeSocCompte.Appearance.CustomizationFormHint.Options.UseForeColor = True
        Me.gvProfilListeSocCompte.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.White
        Me.gvProfilListeSocCompte.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.White
        Me.gvProfilListeSocCompte.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.White
        Me.gvProfilListeSocCompte.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.White
        Me.gvProfilListeSocCompte.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.gvProfilListeSocCompte.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.gvProfilListeSocCompte.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvProfilListeSocCompte.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.gvProfilListeSocCompte.Appearance.FilterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.gvProfilListeSocCompte.Appearance.FilterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.gvProfilListeSocCompte.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.gvProfilListeSocCompte.Appearance.FilterPanel.Options.UseBackColor = True
        Me.gvProfilListeSocCompte.Appearance.FilterPanel.Options.UseBorderColor = True
        Me.gvProfilListeSocCompte.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvProfilListeSocCompte.Appearance.FixedLine.BackColor = System.Drawing.Color.White
        Me.gvProfilListeSocCompte.Appearance.FixedLine.BackColor2 = System.Drawing.Color.White
        Me.gvProfilListeSocCompte.Appearance.FixedLine.BorderColor = System.Drawing.Color.White
        Me.gvProfilListeSocCompte.Appearance.FixedLine.ForeColor = System.Drawing.Color.White
        Me.gvProfilListeSocCompte.Appearance.FixedLine.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvProfilListeSocCompte.Appearance.FixedLine.Options.UseBackColor = True
        Me.gvProfilListeSocCompte.Appearance.FixedLine.Options.UseBorderColor = True
        Me.gvProfilListeSocCompte.Appearance.FixedLine.Options.UseForeColor = True
        Me.gvProfilListeSocCompte.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.gvProfilListeSocCompte.Appearance.FocusedRow.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.gvProfilListeSocCompte.Appearance.FocusedRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.gvProfilListeSocCompte.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.gvProfilListeSocCompte.Appearance.FocusedRow.Options.UseBackColor = True
        Me.gvProfilListeSocCompte.Appearance.FocusedRow.Options.UseBorderColor = True
        Me.gvProfilListeSocCompte.Appearance.FocusedRow.Options.UseForeColor = True
        Me.gvProfilListeSocCompte.Appearance.FooterPanel.BackColor = System.Drawing.Color.White
        Me.gvProfilListeSocCompte.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.White
        Me.gvProfilListeSocCompte.Appearance.FooterPanel.BorderColor = System.Drawing.Color.White
        Me.gvProfilListeSocCompte.Appearance.FooterPanel.ForeColor = System.Drawing.Color.White
        Me.gvProfilListeSocCompte.Appearance.FooterPanel.Options.UseBackColor = True
        Me.gvProfilListeSocCompte.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.gvProfilListeSocCompte.Appearance.FooterPanel.Options.UseForeColor = True
        Me.gvProfilListeSocCompte.Appearance.GroupButton.BackColor = System.Drawing.Color.White
        Me.gvProfilListeSocCompte.Appearance.GroupButton.BackColor2 = System.Drawing.Color.White
        Me.gvProfilListeSocCompte.Appearance.GroupButton.BorderColor = System.Drawing.Color.White
        Me.gvProfilListeSocCompte.Appearance.GroupButton.Options.UseBackColor = True
        Me.gvProfilListeSocCompte.Appearance.GroupButton.Options.UseBorderColor = True
        Me.gvProfilListeSocCompte.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.gvProfilListeSocCompte.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.gvProfilListeSocCompte.Appearance.GroupPanel.BackColor = System.Drawing.Color.White
        Me.gvProfilListeSocCompte.Appearance.GroupPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gvProfilListeSocCompte.Appearance.GroupPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.gvProfilListeSocCompte.Appearance.GroupPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvProfilListeSocCompte.Appearance.GroupPanel.Options.UseBackColor = True
        Me.gvProfilListeSocCompte.Appearance.GroupPanel.Options.UseBorderColor = True
        Me.gvProfilListeSocCompte.Appearance.GroupRow.BackColor = System.Drawing.Color.White
        Me.gvProfilListeSocCompte.Appearance.GroupRow.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gvProfilListeSocCompte.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.gvProfilListeSocCompte.Appearance.GroupRow.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvProfilListeSocCompte.Appearance.GroupRow.Options.UseBackColor = True
        Me.gvProfilListeSocCompte.Appearance.GroupRow.Options.UseBorderColor = True
        Me.gvProfilListeSocCompte.Appearance.HeaderPanel.BackColor = System.Drawing.Color.White
        Me.gvProfilListeSocCompte.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gvProfilListeSocCompte.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.gvProfilListeSocCompte.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvProfilListeSocCompte.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.gvProfilListeSocCompte.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.gvProfilListeSocCompte.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.Black
        Me.gvProfilListeSocCompte.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.gvProfilListeSocCompte.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.gvProfilListeSocCompte.Appearance.HorzLine.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.gvProfilListeSocCompte.Appearance.HorzLine.BorderColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.gvProfilListeSocCompte.Appearance.HorzLine.ForeColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.gvProfilListeSocCompte.Appearance.HorzLine.Options.UseBackColor = True
        Me.gvProfilListeSocCompte.Appearance.HorzLine.Options.UseBorderColor = True
        Me.gvProfilListeSocCompte.Appearance.HorzLine.Options.UseForeColor = True
        Me.gvProfilListeSocCompte.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.gvProfilListeSocCompte.Appearance.RowSeparator.BackColor2 = System.Drawing.Color.White
        Me.gvProfilListeSocCompte.Appearance.RowSeparator.BorderColor = System.Drawing.Color.White
        Me.gvProfilListeSocCompte.Appearance.RowSeparator.ForeColor = System.Drawing.Color.White
        Me.gvProfilListeSocCompte.Appearance.RowSeparator.Options.UseBackColor = True
        Me.gvProfilListeSocCompte.Appearance.RowSeparator.Options.UseBorderColor = True
        Me.gvProfilListeSocCompte.Appearance.RowSeparator.Options.UseForeColor = True
        Me.gvProfilListeSocCompte.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.gvProfilListeSocCompte.Appearance.SelectedRow.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.gvProfilListeSocCompte.Appearance.SelectedRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.gvProfilListeSocCompte.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.gvProfilListeSocCompte.Appearance.SelectedRow.Options.UseBackColor = True
        Me.gvProfilListeSocCompte.Appearance.SelectedRow.Options.UseBorderColor = True
        Me.gvProfilListeSocCompte.Appearance.SelectedRow.Options.UseForeColor = True
        Me.gvProfilListeSocCompte.Appearance.TopNewRow.BackColor = System.Drawing.Color.White
        Me.gvProfilListeSocCompte.Appearance.TopNewRow.BackColor2 = System.Drawing.Color.White
        Me.gvProfilListeSocCompte.Appearance.TopNewRow.BorderColor = System.Drawing.Color.White
        Me.gvProfilListeSocCompte.Appearance.TopNewRow.ForeColor = System.Drawing.Color.White
        Me.gvProfilListeSocCompte.Appearance.TopNewRow.Options.UseBackColor = True
        Me.gvProfilListeSocCompte.Appearance.TopNewRow.Options.UseBorderColor = True
        Me.gvProfilListeSocCompte.Appearance.TopNewRow.Options.UseForeColor = True
        Me.gvProfilListeSocCompte.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.gvProfilListeSocCompte.Appearance.VertLine.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.gvProfilListeSocCompte.Appearance.VertLine.BorderColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.gvProfilListeSocCompte.Appearance.VertLine.ForeColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.gvProfilListeSocCompte.Appearance.VertLine.Options.UseBackColor = True
        Me.gvProfilListeSocCompte.Appearance.VertLine.Options.UseBorderColor = True
        Me.gvProfilListeSocCompte.Appearance.VertLine.Options.UseForeColor = True
        Me.gvProfilListeSocCompte.Appearance.ViewCaption.BackColor = System.Drawing.Color.White
        Me.gvProfilListeSocCompte.Appearance.ViewCaption.BackColor2 = System.Drawing.Color.White
        Me.gvProfilListeSocCompte.Appearance.ViewCaption.BorderColor = System.Drawing.Color.White
        Me.gvProfilListeSocCompte.Appearance.ViewCaption.ForeColor = System.Drawing.Color.White
        Me.gvProfilListeSocCompte.Appearance.ViewCaption.Options.UseBackColor = True
        Me.gvProfilListeSocCompte.Appearance.ViewCaption.Options.UseBorderColor = True
        Me.gvProfilListeSocCompte.Appearance.ViewCaption.Options.UseForeColor = True
        Me.gvProfilListeSocCompte.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn6, Me.GridColumn1, Me.GridColumn3, Me.GridColumn4, Me.GridColumn2, Me.GridColumn5})
        Me.gvProfilListeSocCompte.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.None
        Me.gvProfilListeSocCompte.GridControl = Me.gcProfilListeSocCompte
        Me.gvProfilListeSocCompte.Images = Me.ImageCollection1
        Me.gvProfilListeSocCompte.Name = "gvProfilListeSocCompte"
        Me.gvProfilListeSocCompte.OptionsCustomization.AllowColumnMoving = False
        Me.gvProfilListeSocCompte.OptionsCustomization.AllowFilter = False
        Me.gvProfilListeSocCompte.OptionsCustomization.AllowGroup = False
        Me.gvProfilListeSocCompte.OptionsCustomization.AllowSort = False
        Me.gvProfilListeSocCompte.OptionsMenu.EnableColumnMenu = False
        Me.gvProfilListeSocCompte.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvProfilListeSocCompte.OptionsSelection.MultiSelect = True
        Me.gvProfilListeSocCompte.OptionsView.ShowGroupPanel = False
        Me.gvProfilListeSocCompte.OptionsView.ShowIndicator = False
        '
        'GridColumn6
        '
        Me.GridColumn6.AppearanceHeader.BorderColor = System.Drawing.Color.White
        Me.GridColumn6.AppearanceHeader.Options.UseBorderColor = True
        Me.GridColumn6.Caption = " "
        Me.GridColumn6.ColumnEdit = Me.RepositoryItemImageComboBox1
        Me.GridColumn6.FieldName = "IMAGE"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.AllowEdit = False
        Me.GridColumn6.OptionsFilter.AllowFilter = False
        Me.GridColumn6.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 0
        Me.GridColumn6.Width = 57
        '
        'RepositoryItemImageComboBox1
        '
        Me.RepositoryItemImageComboBox1.AutoHeight = False
        Me.RepositoryItemImageComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox1.CycleOnDblClick = False
        Me.RepositoryItemImageComboBox1.HideSelection = False
        Me.RepositoryItemImageComboBox1.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 0, 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 1, 1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 2, 2), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 3, 3)})
        Me.RepositoryItemImageComboBox1.LargeImages = Me.ImageCollection1
        Me.RepositoryItemImageComboBox1.Name = "RepositoryItemImageComboBox1"
        Me.RepositoryItemImageComboBox1.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.RepositoryItemImageComboBox1.ShowPopupShadow = False
        Me.RepositoryItemImageComboBox1.SmallImages = Me.ImageCollection1
        Me.RepositoryItemImageComboBox1.UseCtrlScroll = False
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageSize = New System.Drawing.Size(32, 16)
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.Images.SetKeyName(0, "SocieteUncheckedTransparent.png")
        Me.ImageCollection1.Images.SetKeyName(1, "SocieteCheckedTransparent.png")
        Me.ImageCollection1.Images.SetKeyName(2, "CompteUncheckedTransparent.png")
        Me.ImageCollection1.Images.SetKeyName(3, "CompteCheckedTransparent.png")
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "SOC_CODE"
        Me.GridColumn1.FieldName = "SOC_CODE"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.OptionsColumn.AllowSize = False
        Me.GridColumn1.OptionsColumn.FixedWidth = True
        Me.GridColumn1.OptionsFilter.AllowFilter = False
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "DOS_CODE"
        Me.GridColumn3.FieldName = "DOS_CODE"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowEdit = False
        Me.GridColumn3.OptionsColumn.AllowFocus = False
        Me.GridColumn3.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn3.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn3.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn3.OptionsColumn.AllowMove = False
        Me.GridColumn3.OptionsColumn.AllowShowHide = False
        Me.GridColumn3.OptionsColumn.AllowSize = False
        Me.GridColumn3.OptionsColumn.ShowCaption = False
        Me.GridColumn3.OptionsColumn.ShowInCustomizationForm = False
        Me.GridColumn3.OptionsColumn.TabStop = False
        Me.GridColumn3.OptionsFilter.AllowFilter = False
        Me.GridColumn3.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "TYPE"
        Me.GridColumn4.FieldName = "TYPE"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowEdit = False
        Me.GridColumn4.OptionsFilter.AllowFilter = False
        Me.GridColumn4.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.GridColumn4.Width = 77
        '
        'GridColumn2
        '
        Me.GridColumn2.AppearanceHeader.BorderColor = System.Drawing.Color.White
        Me.GridColumn2.AppearanceHeader.Options.UseBorderColor = True
        Me.GridColumn2.Caption = "Société"
        Me.GridColumn2.FieldName = "SOC_NOM"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.OptionsColumn.AllowSize = False
        Me.GridColumn2.OptionsColumn.FixedWidth = True
        Me.GridColumn2.OptionsFilter.AllowFilter = False
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        Me.GridColumn2.Width = 169
        '
        'GridColumn5
        '
        Me.GridColumn5.AppearanceHeader.BorderColor = System.Drawing.Color.White
        Me.GridColumn5.AppearanceHeader.Options.UseBorderColor = True
        Me.GridColumn5.Caption = "Compte bancaire"
        Me.GridColumn5.FieldName = "DOS_INTITULE"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.AllowEdit = False
        Me.GridColumn5.OptionsFilter.AllowFilter = False
        Me.GridColumn5.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 2
        Me.GridColumn5.Width = 336
        '
        'chkVerrouSociete
        '
        Me.chkVerrouSociete.Location = New System.Drawing.Point(3, 3)
        Me.chkVerrouSociete.Name = "chkVerrouSociete"
        Me.chkVerrouSociete.Properties.Caption = "Limiter l'accès de ce profil aux sociétés suivantes (sélectionnez-les dans la list" & _
            "e) :"
        Me.chkVerrouSociete.Size = New System.Drawing.Size(408, 19)
        Me.chkVerrouSociete.TabIndex = 4
        '
        'GroupBoxDroits
        '
        Me.GroupBoxDroits.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxDroits.Appearance.Options.UseBackColor = True
        Me.GroupBoxDroits.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GroupBoxDroits.Controls.Add(Me.chxSEPAmailRUBIS)
        Me.GroupBoxDroits.Controls.Add(Me.chxEuroPrelevementsSEPAB2b)
        Me.GroupBoxDroits.Controls.Add(Me.chxPlacementExcedent)
        Me.GroupBoxDroits.Controls.Add(Me.chxVirEqui)
        Me.GroupBoxDroits.Controls.Add(Me.chxRapprochement)
        Me.GroupBoxDroits.Controls.Add(Me.RadioGroupSelectionGroupe)
        Me.GroupBoxDroits.Controls.Add(Me.chxReleve)
        Me.GroupBoxDroits.Controls.Add(Me.chxOperationSWIFT)
        Me.GroupBoxDroits.Controls.Add(Me.chxEuroPrelevementsSEPA)
        Me.GroupBoxDroits.Controls.Add(Me.chxTransmission)
        Me.GroupBoxDroits.Controls.Add(Me.chxVirInt)
        Me.GroupBoxDroits.Controls.Add(Me.chxEuroVirementsSEPA)
        Me.GroupBoxDroits.Controls.Add(Me.chxPrelevements)
        Me.GroupBoxDroits.Controls.Add(Me.chxSociete)
        Me.GroupBoxDroits.Controls.Add(Me.chxVirEur)
        Me.GroupBoxDroits.Controls.Add(Me.chxVirements)
        Me.GroupBoxDroits.Controls.Add(Me.chxPortefeuille)
        Me.GroupBoxDroits.Controls.Add(Me.LabelControl3)
        Me.GroupBoxDroits.Location = New System.Drawing.Point(12, 3)
        Me.GroupBoxDroits.Name = "GroupBoxDroits"
        Me.GroupBoxDroits.Size = New System.Drawing.Size(821, 242)
        Me.GroupBoxDroits.TabIndex = 2
        '
        'chxSEPAmailRUBIS
        '
        Me.chxSEPAmailRUBIS.Location = New System.Drawing.Point(427, 72)
        Me.chxSEPAmailRUBIS.Name = "chxSEPAmailRUBIS"
        Me.chxSEPAmailRUBIS.Properties.Caption = "SEPAmail"
        Me.chxSEPAmailRUBIS.Size = New System.Drawing.Size(137, 19)
        Me.chxSEPAmailRUBIS.TabIndex = 1005
        '
        'chxEuroPrelevementsSEPAB2b
        '
        Me.chxEuroPrelevementsSEPAB2b.Location = New System.Drawing.Point(427, 47)
        Me.chxEuroPrelevementsSEPAB2b.Name = "chxEuroPrelevementsSEPAB2b"
        Me.chxEuroPrelevementsSEPAB2b.Properties.Caption = "Prélèvement SEPA B2B"
        Me.chxEuroPrelevementsSEPAB2b.Size = New System.Drawing.Size(137, 19)
        Me.chxEuroPrelevementsSEPAB2b.TabIndex = 1004
        '
        'chxPlacementExcedent
        '
        Me.chxPlacementExcedent.Enabled = False
        Me.chxPlacementExcedent.Location = New System.Drawing.Point(236, 197)
        Me.chxPlacementExcedent.Name = "chxPlacementExcedent"
        Me.chxPlacementExcedent.Properties.Caption = "Placement d'excédent"
        Me.chxPlacementExcedent.Size = New System.Drawing.Size(129, 19)
        Me.chxPlacementExcedent.TabIndex = 1003
        '
        'chxVirEqui
        '
        Me.chxVirEqui.Enabled = False
        Me.chxVirEqui.Location = New System.Drawing.Point(236, 172)
        Me.chxVirEqui.Name = "chxVirEqui"
        Me.chxVirEqui.Properties.Caption = "Virement d'équilibrage"
        Me.chxVirEqui.Size = New System.Drawing.Size(129, 19)
        Me.chxVirEqui.TabIndex = 1002
        '
        'chxRapprochement
        '
        Me.chxRapprochement.Enabled = False
        Me.chxRapprochement.Location = New System.Drawing.Point(236, 147)
        Me.chxRapprochement.Name = "chxRapprochement"
        Me.chxRapprochement.Properties.Caption = "Rapprochement"
        Me.chxRapprochement.Size = New System.Drawing.Size(110, 19)
        Me.chxRapprochement.TabIndex = 1001
        '
        'RadioGroupSelectionGroupe
        '
        Me.RadioGroupSelectionGroupe.EditValue = "AUCUN_MODULE"
        Me.RadioGroupSelectionGroupe.Location = New System.Drawing.Point(3, 17)
        Me.RadioGroupSelectionGroupe.Name = "RadioGroupSelectionGroupe"
        Me.RadioGroupSelectionGroupe.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.RadioGroupSelectionGroupe.Properties.Appearance.Options.UseBackColor = True
        Me.RadioGroupSelectionGroupe.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("TOUS_MODULES", "Tous modules"), New DevExpress.XtraEditors.Controls.RadioGroupItem("AUCUN_MODULE", "Aucun module"), New DevExpress.XtraEditors.Controls.RadioGroupItem("PERSO", "Personnalisé")})
        Me.RadioGroupSelectionGroupe.Size = New System.Drawing.Size(318, 24)
        Me.RadioGroupSelectionGroupe.TabIndex = 1000
        '
        'chxReleve
        '
        Me.chxReleve.Location = New System.Drawing.Point(215, 122)
        Me.chxReleve.Name = "chxReleve"
        Me.chxReleve.Properties.Caption = "Relevé"
        Me.chxReleve.Size = New System.Drawing.Size(96, 19)
        Me.chxReleve.TabIndex = 6
        '
        'chxOperationSWIFT
        '
        Me.chxOperationSWIFT.Location = New System.Drawing.Point(3, 172)
        Me.chxOperationSWIFT.Name = "chxOperationSWIFT"
        Me.chxOperationSWIFT.Properties.Caption = "Opérations SWIFT"
        Me.chxOperationSWIFT.Size = New System.Drawing.Size(109, 19)
        Me.chxOperationSWIFT.TabIndex = 11
        '
        'chxEuroPrelevementsSEPA
        '
        Me.chxEuroPrelevementsSEPA.Location = New System.Drawing.Point(3, 97)
        Me.chxEuroPrelevementsSEPA.Name = "chxEuroPrelevementsSEPA"
        Me.chxEuroPrelevementsSEPA.Properties.Caption = "Prélèvement SEPA"
        Me.chxEuroPrelevementsSEPA.Size = New System.Drawing.Size(137, 19)
        Me.chxEuroPrelevementsSEPA.TabIndex = 8
        '
        'chxTransmission
        '
        Me.chxTransmission.Location = New System.Drawing.Point(215, 97)
        Me.chxTransmission.Name = "chxTransmission"
        Me.chxTransmission.Properties.Caption = "Transmission"
        Me.chxTransmission.Size = New System.Drawing.Size(96, 19)
        Me.chxTransmission.TabIndex = 7
        '
        'chxVirInt
        '
        Me.chxVirInt.Location = New System.Drawing.Point(215, 47)
        Me.chxVirInt.Name = "chxVirInt"
        Me.chxVirInt.Properties.Caption = "Virements Internationaux"
        Me.chxVirInt.Size = New System.Drawing.Size(150, 19)
        Me.chxVirInt.TabIndex = 10
        '
        'chxEuroVirementsSEPA
        '
        Me.chxEuroVirementsSEPA.Location = New System.Drawing.Point(3, 147)
        Me.chxEuroVirementsSEPA.Name = "chxEuroVirementsSEPA"
        Me.chxEuroVirementsSEPA.Properties.Caption = "Virement SEPA"
        Me.chxEuroVirementsSEPA.Size = New System.Drawing.Size(120, 19)
        Me.chxEuroVirementsSEPA.TabIndex = 3
        '
        'chxPrelevements
        '
        Me.chxPrelevements.Location = New System.Drawing.Point(3, 72)
        Me.chxPrelevements.Name = "chxPrelevements"
        Me.chxPrelevements.Properties.Caption = "Prélèvements"
        Me.chxPrelevements.Size = New System.Drawing.Size(96, 19)
        Me.chxPrelevements.TabIndex = 5
        '
        'chxSociete
        '
        Me.chxSociete.Location = New System.Drawing.Point(215, 72)
        Me.chxSociete.Name = "chxSociete"
        Me.chxSociete.Properties.Caption = "Société"
        Me.chxSociete.Size = New System.Drawing.Size(98, 19)
        Me.chxSociete.TabIndex = 9
        '
        'chxVirEur
        '
        Me.chxVirEur.Location = New System.Drawing.Point(4, 197)
        Me.chxVirEur.Name = "chxVirEur"
        Me.chxVirEur.Properties.Caption = "Virements Européens"
        Me.chxVirEur.Size = New System.Drawing.Size(136, 19)
        Me.chxVirEur.TabIndex = 2
        '
        'chxVirements
        '
        Me.chxVirements.Location = New System.Drawing.Point(3, 122)
        Me.chxVirements.Name = "chxVirements"
        Me.chxVirements.Properties.Caption = "Virements"
        Me.chxVirements.Size = New System.Drawing.Size(88, 19)
        Me.chxVirements.TabIndex = 1
        '
        'chxPortefeuille
        '
        Me.chxPortefeuille.Location = New System.Drawing.Point(3, 47)
        Me.chxPortefeuille.Name = "chxPortefeuille"
        Me.chxPortefeuille.Properties.Caption = "Portefeuille"
        Me.chxPortefeuille.Size = New System.Drawing.Size(88, 19)
        Me.chxPortefeuille.TabIndex = 0
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl3.Appearance.Options.UseBackColor = True
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseTextOptions = True
        Me.LabelControl3.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl3.LineVisible = True
        Me.LabelControl3.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(821, 21)
        Me.LabelControl3.TabIndex = 999
        Me.LabelControl3.Text = "Droits d'accès aux modules"
        '
        'ceInterdireVisuHistorique
        '
        Me.ceInterdireVisuHistorique.Location = New System.Drawing.Point(3, 44)
        Me.ceInterdireVisuHistorique.Name = "ceInterdireVisuHistorique"
        Me.ceInterdireVisuHistorique.Properties.Appearance.Options.UseTextOptions = True
        Me.ceInterdireVisuHistorique.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ceInterdireVisuHistorique.Properties.Caption = "Interdire la visualisation de l'historique"
        Me.ceInterdireVisuHistorique.Size = New System.Drawing.Size(217, 19)
        Me.ceInterdireVisuHistorique.TabIndex = 1000
        '
        'chxActiverAccesGestionClients
        '
        Me.chxActiverAccesGestionClients.Location = New System.Drawing.Point(3, 19)
        Me.chxActiverAccesGestionClients.Name = "chxActiverAccesGestionClients"
        Me.chxActiverAccesGestionClients.Properties.Appearance.Options.UseTextOptions = True
        Me.chxActiverAccesGestionClients.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.chxActiverAccesGestionClients.Properties.Caption = "Interdire la gestion des bénéficiaires/destinataires et clients"
        Me.chxActiverAccesGestionClients.Size = New System.Drawing.Size(346, 19)
        Me.chxActiverAccesGestionClients.TabIndex = 4
        '
        'Panel2
        '
        Me.Panel2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel2.Appearance.BackColor2 = System.Drawing.Color.White
        Me.Panel2.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Panel2.Appearance.Options.UseBackColor = True
        Me.Panel2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.Logo)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.Panel2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(128, 645)
        Me.Panel2.TabIndex = 999
        '
        'Panel3
        '
        Me.Panel3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Appearance.Options.UseBackColor = True
        Me.Panel3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel3.Controls.Add(Me.imgLogoTurbo)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 551)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(128, 94)
        Me.Panel3.TabIndex = 999
        '
        'imgLogoTurbo
        '
        Me.imgLogoTurbo.BackColor = System.Drawing.Color.Transparent
        Me.imgLogoTurbo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.imgLogoTurbo.Image = CType(resources.GetObject("imgLogoTurbo.Image"), System.Drawing.Image)
        Me.imgLogoTurbo.Location = New System.Drawing.Point(0, 59)
        Me.imgLogoTurbo.Name = "imgLogoTurbo"
        Me.imgLogoTurbo.Size = New System.Drawing.Size(128, 35)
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
        'DataSetListeSocCompte
        '
        Me.DataSetListeSocCompte.DataSetName = "DataSetListeSocCompte"
        Me.DataSetListeSocCompte.Tables.AddRange(New System.Data.DataTable() {Me.DataTableListeSocCompte})
        '
        'DataTableListeSocCompte
        '
        Me.DataTableListeSocCompte.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DOS_CODE, Me.DOS_INTITULE, Me.TYPE, Me.IMAGE})
        Me.DataTableListeSocCompte.TableName = "DataTableListeSocCompte"
        '
        'DataColumn1
        '
        Me.DataColumn1.ColumnName = "SOC_CODE"
        Me.DataColumn1.DataType = GetType(Integer)
        '
        'DataColumn2
        '
        Me.DataColumn2.ColumnName = "SOC_NOM"
        '
        'DOS_CODE
        '
        Me.DOS_CODE.ColumnName = "DOS_CODE"
        Me.DOS_CODE.DataType = GetType(Integer)
        '
        'DOS_INTITULE
        '
        Me.DOS_INTITULE.ColumnName = "DOS_INTITULE"
        '
        'TYPE
        '
        Me.TYPE.ColumnName = "TYPE"
        '
        'IMAGE
        '
        Me.IMAGE.ColumnName = "IMAGE"
        Me.IMAGE.DataType = GetType(Integer)
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.XtraScrollableControl1.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl1.Controls.Add(Me.XtraTabControl)
        Me.XtraScrollableControl1.Controls.Add(Me.LogoEvreRa)
        Me.XtraScrollableControl1.Controls.Add(Me.GroupBoxProfils)
        Me.XtraScrollableControl1.Controls.Add(Me.Label2)
        Me.XtraScrollableControl1.Controls.Add(Me.GroupBoxCheminDacces)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(128, 0)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(866, 645)
        Me.XtraScrollableControl1.TabIndex = 1000
        '
        'XtraTabControl
        '
        Me.XtraTabControl.Location = New System.Drawing.Point(19, 263)
        Me.XtraTabControl.Name = "XtraTabControl"
        Me.XtraTabControl.SelectedTabPage = Me.XtraTabPageAccesModules
        Me.XtraTabControl.Size = New System.Drawing.Size(844, 376)
        Me.XtraTabControl.TabIndex = 1000
        Me.XtraTabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPageAccesModules, Me.XtraTabPageRestrictionCompte, Me.XtraTabPageSQLServer})
        '
        'XtraTabPageAccesModules
        '
        Me.XtraTabPageAccesModules.Controls.Add(Me.GroupBoxDroits)
        Me.XtraTabPageAccesModules.Controls.Add(Me.PanelControl1)
        Me.XtraTabPageAccesModules.Name = "XtraTabPageAccesModules"
        Me.XtraTabPageAccesModules.Size = New System.Drawing.Size(837, 347)
        Me.XtraTabPageAccesModules.Text = "Accès aux modules"
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.CheckEditInterdireVisuVirementsSalaire)
        Me.PanelControl1.Controls.Add(Me.CheckEditInterdireVisuJournalTransmission)
        Me.PanelControl1.Controls.Add(Me.CheckEditInterdireVisuJournalAction)
        Me.PanelControl1.Controls.Add(Me.LabelControl5)
        Me.PanelControl1.Controls.Add(Me.ceInterdireVisuHistorique)
        Me.PanelControl1.Controls.Add(Me.chxActiverAccesGestionClients)
        Me.PanelControl1.Location = New System.Drawing.Point(12, 251)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(821, 93)
        Me.PanelControl1.TabIndex = 1001
        '
        'CheckEditInterdireVisuVirementsSalaire
        '
        Me.CheckEditInterdireVisuVirementsSalaire.Location = New System.Drawing.Point(4, 69)
        Me.CheckEditInterdireVisuVirementsSalaire.Name = "CheckEditInterdireVisuVirementsSalaire"
        Me.CheckEditInterdireVisuVirementsSalaire.Properties.Appearance.Options.UseTextOptions = True
        Me.CheckEditInterdireVisuVirementsSalaire.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.CheckEditInterdireVisuVirementsSalaire.Properties.Caption = "Interdire la visualisation des virements de salaire"
        Me.CheckEditInterdireVisuVirementsSalaire.Size = New System.Drawing.Size(275, 19)
        Me.CheckEditInterdireVisuVirementsSalaire.TabIndex = 1003
        Me.CheckEditInterdireVisuVirementsSalaire.ToolTip = resources.GetString("CheckEditInterdireVisuVirementsSalaire.ToolTip")
        Me.CheckEditInterdireVisuVirementsSalaire.ToolTipController = Me.ToolTipController1
        Me.CheckEditInterdireVisuVirementsSalaire.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.CheckEditInterdireVisuVirementsSalaire.ToolTipTitle = "Interdire la visualisation des virements de salaire dans l'historique, et leur édi" & _
            "tion détaillée dans la boite d'envoi et le parapheur"
        '
        'ToolTipController1
        '
        Me.ToolTipController1.AutoPopDelay = 10000
        '
        'CheckEditInterdireVisuJournalTransmission
        '
        Me.CheckEditInterdireVisuJournalTransmission.Location = New System.Drawing.Point(355, 19)
        Me.CheckEditInterdireVisuJournalTransmission.Name = "CheckEditInterdireVisuJournalTransmission"
        Me.CheckEditInterdireVisuJournalTransmission.Properties.Appearance.Options.UseTextOptions = True
        Me.CheckEditInterdireVisuJournalTransmission.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.CheckEditInterdireVisuJournalTransmission.Properties.Caption = "Interdire la visualisation du journal de télétransmission"
        Me.CheckEditInterdireVisuJournalTransmission.Size = New System.Drawing.Size(310, 19)
        Me.CheckEditInterdireVisuJournalTransmission.TabIndex = 1002
        '
        'CheckEditInterdireVisuJournalAction
        '
        Me.CheckEditInterdireVisuJournalAction.Location = New System.Drawing.Point(355, 44)
        Me.CheckEditInterdireVisuJournalAction.Name = "CheckEditInterdireVisuJournalAction"
        Me.CheckEditInterdireVisuJournalAction.Properties.Appearance.Options.UseTextOptions = True
        Me.CheckEditInterdireVisuJournalAction.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.CheckEditInterdireVisuJournalAction.Properties.Caption = "Interdire la visualisation du journal d'action"
        Me.CheckEditInterdireVisuJournalAction.Size = New System.Drawing.Size(275, 19)
        Me.CheckEditInterdireVisuJournalAction.TabIndex = 1001
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Appearance.Options.UseTextOptions = True
        Me.LabelControl5.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl5.LineVisible = True
        Me.LabelControl5.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(821, 21)
        Me.LabelControl5.TabIndex = 999
        Me.LabelControl5.Text = "Droits divers"
        '
        'XtraTabPageRestrictionCompte
        '
        Me.XtraTabPageRestrictionCompte.Controls.Add(Me.chkVerrouSociete)
        Me.XtraTabPageRestrictionCompte.Controls.Add(Me.gcProfilListeSocCompte)
        Me.XtraTabPageRestrictionCompte.Name = "XtraTabPageRestrictionCompte"
        Me.XtraTabPageRestrictionCompte.Size = New System.Drawing.Size(837, 347)
        Me.XtraTabPageRestrictionCompte.Text = "Restriction Comptes Bancaires"
        '
        'XtraTabPageSQLServer
        '
        Me.XtraTabPageSQLServer.Controls.Add(Me.ProgressBar1)
        Me.XtraTabPageSQLServer.Controls.Add(Me.SQLServer_sbAjouter)
        Me.XtraTabPageSQLServer.Controls.Add(Me.SQLServer_lblResultTestConnection)
        Me.XtraTabPageSQLServer.Controls.Add(Me.SQLServer_sbMigrerBdd)
        Me.XtraTabPageSQLServer.Controls.Add(Me.SQLServer_rtbResult)
        Me.XtraTabPageSQLServer.Controls.Add(Me.SQLServer_sbTesterConnectionString)
        Me.XtraTabPageSQLServer.Controls.Add(Me.SQLServer_chkBddReleves)
        Me.XtraTabPageSQLServer.Controls.Add(Me.SQLServer_chkBddTSS)
        Me.XtraTabPageSQLServer.Controls.Add(Me.SQLServer_chkBddConnexion)
        Me.XtraTabPageSQLServer.Controls.Add(Me.SQLServer_chkBddLog)
        Me.XtraTabPageSQLServer.Controls.Add(Me.SQLServer_txtConnectionstring)
        Me.XtraTabPageSQLServer.Controls.Add(Me.LabelControl7)
        Me.XtraTabPageSQLServer.Controls.Add(Me.LabelControl6)
        Me.XtraTabPageSQLServer.Name = "XtraTabPageSQLServer"
        Me.XtraTabPageSQLServer.Size = New System.Drawing.Size(837, 347)
        Me.XtraTabPageSQLServer.Text = "SQLServer"
        '
        'SQLServer_sbAjouter
        '
        Me.SQLServer_sbAjouter.Location = New System.Drawing.Point(176, 53)
        Me.SQLServer_sbAjouter.Name = "SQLServer_sbAjouter"
        Me.SQLServer_sbAjouter.Size = New System.Drawing.Size(89, 26)
        Me.SQLServer_sbAjouter.TabIndex = 1011
        Me.SQLServer_sbAjouter.TabStop = False
        Me.SQLServer_sbAjouter.Tag = ""
        Me.SQLServer_sbAjouter.Text = "Ajouter ..."
        '
        'SQLServer_lblResultTestConnection
        '
        Me.SQLServer_lblResultTestConnection.Location = New System.Drawing.Point(367, 59)
        Me.SQLServer_lblResultTestConnection.Name = "SQLServer_lblResultTestConnection"
        Me.SQLServer_lblResultTestConnection.Size = New System.Drawing.Size(63, 13)
        Me.SQLServer_lblResultTestConnection.TabIndex = 1010
        Me.SQLServer_lblResultTestConnection.Text = "                     "
        '
        'SQLServer_sbMigrerBdd
        '
        Me.SQLServer_sbMigrerBdd.Location = New System.Drawing.Point(12, 197)
        Me.SQLServer_sbMigrerBdd.Name = "SQLServer_sbMigrerBdd"
        Me.SQLServer_sbMigrerBdd.Size = New System.Drawing.Size(228, 26)
        Me.SQLServer_sbMigrerBdd.TabIndex = 1009
        Me.SQLServer_sbMigrerBdd.TabStop = False
        Me.SQLServer_sbMigrerBdd.Tag = ""
        Me.SQLServer_sbMigrerBdd.Text = "Migrer  les bases de données Access"
        '
        'SQLServer_rtbResult
        '
        Me.SQLServer_rtbResult.Location = New System.Drawing.Point(12, 229)
        Me.SQLServer_rtbResult.Name = "SQLServer_rtbResult"
        Me.SQLServer_rtbResult.Size = New System.Drawing.Size(804, 99)
        Me.SQLServer_rtbResult.TabIndex = 1008
        Me.SQLServer_rtbResult.Text = ""
        '
        'SQLServer_sbTesterConnectionString
        '
        Me.SQLServer_sbTesterConnectionString.Location = New System.Drawing.Point(271, 53)
        Me.SQLServer_sbTesterConnectionString.Name = "SQLServer_sbTesterConnectionString"
        Me.SQLServer_sbTesterConnectionString.Size = New System.Drawing.Size(89, 26)
        Me.SQLServer_sbTesterConnectionString.TabIndex = 1007
        Me.SQLServer_sbTesterConnectionString.TabStop = False
        Me.SQLServer_sbTesterConnectionString.Tag = ""
        Me.SQLServer_sbTesterConnectionString.Text = "Tester"
        '
        'SQLServer_chkBddReleves
        '
        Me.SQLServer_chkBddReleves.AutoSize = True
        Me.SQLServer_chkBddReleves.Location = New System.Drawing.Point(491, 152)
        Me.SQLServer_chkBddReleves.Name = "SQLServer_chkBddReleves"
        Me.SQLServer_chkBddReleves.Size = New System.Drawing.Size(64, 17)
        Me.SQLServer_chkBddReleves.TabIndex = 1006
        Me.SQLServer_chkBddReleves.Text = "Relevés"
        Me.SQLServer_chkBddReleves.UseVisualStyleBackColor = True
        '
        'SQLServer_chkBddTSS
        '
        Me.SQLServer_chkBddTSS.AutoSize = True
        Me.SQLServer_chkBddTSS.Location = New System.Drawing.Point(304, 152)
        Me.SQLServer_chkBddTSS.Name = "SQLServer_chkBddTSS"
        Me.SQLServer_chkBddTSS.Size = New System.Drawing.Size(135, 17)
        Me.SQLServer_chkBddTSS.TabIndex = 1005
        Me.SQLServer_chkBddTSS.Text = "Suite Mobile"
        Me.SQLServer_chkBddTSS.UseVisualStyleBackColor = True
        '
        'SQLServer_chkBddConnexion
        '
        Me.SQLServer_chkBddConnexion.AutoSize = True
        Me.SQLServer_chkBddConnexion.Location = New System.Drawing.Point(175, 152)
        Me.SQLServer_chkBddConnexion.Name = "SQLServer_chkBddConnexion"
        Me.SQLServer_chkBddConnexion.Size = New System.Drawing.Size(77, 17)
        Me.SQLServer_chkBddConnexion.TabIndex = 1004
        Me.SQLServer_chkBddConnexion.Text = "Connexion"
        Me.SQLServer_chkBddConnexion.UseVisualStyleBackColor = True
        '
        'SQLServer_chkBddLog
        '
        Me.SQLServer_chkBddLog.AutoSize = True
        Me.SQLServer_chkBddLog.Location = New System.Drawing.Point(67, 152)
        Me.SQLServer_chkBddLog.Name = "SQLServer_chkBddLog"
        Me.SQLServer_chkBddLog.Size = New System.Drawing.Size(43, 17)
        Me.SQLServer_chkBddLog.TabIndex = 1003
        Me.SQLServer_chkBddLog.Text = "Log"
        Me.SQLServer_chkBddLog.UseVisualStyleBackColor = True
        '
        'SQLServer_txtConnectionstring
        '
        Me.SQLServer_txtConnectionstring.Location = New System.Drawing.Point(176, 27)
        Me.SQLServer_txtConnectionstring.Name = "SQLServer_txtConnectionstring"
        Me.SQLServer_txtConnectionstring.Size = New System.Drawing.Size(640, 20)
        Me.SQLServer_txtConnectionstring.TabIndex = 1002
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(11, 120)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(135, 13)
        Me.LabelControl7.TabIndex = 1001
        Me.LabelControl7.Text = "Bases de données utilisées :"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(12, 30)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(110, 13)
        Me.LabelControl6.TabIndex = 1000
        Me.LabelControl6.Text = "Chaine de connexion : "
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(271, 85)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(89, 10)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.ProgressBar1.TabIndex = 1012
        Me.ProgressBar1.Visible = False
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'FormAjoutModifProfils
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(994, 685)
        Me.Controls.Add(Me.XtraScrollableControl1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormAjoutModifProfils"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Suite Entreprise v2 : Création / Modification de profils."
        CType(Me.LogoEvreRa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.GroupBoxProfils, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxProfils.ResumeLayout(False)
        Me.GroupBoxProfils.PerformLayout()
        CType(Me.chxDroitsAdministrateur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chxDroitsManagerRisque.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomUtilisateur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupBoxCheminDacces, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxCheminDacces.ResumeLayout(False)
        Me.GroupBoxCheminDacces.PerformLayout()
        CType(Me.cboSocDefaut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRemisesEnAttente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFichiersBancaires.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBasesDeDonnees.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcProfilListeSocCompte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvProfilListeSocCompte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVerrouSociete.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupBoxDroits, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxDroits.ResumeLayout(False)
        CType(Me.chxSEPAmailRUBIS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chxEuroPrelevementsSEPAB2b.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chxPlacementExcedent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chxVirEqui.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chxRapprochement.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadioGroupSelectionGroupe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chxReleve.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chxOperationSWIFT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chxEuroPrelevementsSEPA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chxTransmission.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chxVirInt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chxEuroVirementsSEPA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chxPrelevements.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chxSociete.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chxVirEur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chxVirements.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chxPortefeuille.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceInterdireVisuHistorique.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chxActiverAccesGestionClients.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.Panel3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetListeSocCompte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableListeSocCompte, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl1.ResumeLayout(False)
        Me.XtraScrollableControl1.PerformLayout()
        CType(Me.XtraTabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl.ResumeLayout(False)
        Me.XtraTabPageAccesModules.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.CheckEditInterdireVisuVirementsSalaire.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditInterdireVisuJournalTransmission.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditInterdireVisuJournalAction.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPageRestrictionCompte.ResumeLayout(False)
        Me.XtraTabPageSQLServer.ResumeLayout(False)
        Me.XtraTabPageSQLServer.PerformLayout()
        CType(Me.SQLServer_txtConnectionstring.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
