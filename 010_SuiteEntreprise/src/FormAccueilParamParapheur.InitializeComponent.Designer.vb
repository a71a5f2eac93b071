Partial Class FormAccueilParamParapheur
    Inherits DevExpress.XtraEditors.XtraForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormAccueilParamParapheur))
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl
        Me.btnHabilitationFlux = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.btnChangementTab = New DevExpress.XtraEditors.SimpleButton
        Me.btnAnnuler = New DevExpress.XtraEditors.SimpleButton
        Me.lblEnTete = New DevExpress.XtraEditors.LabelControl
        Me.LogoEvreRa = New System.Windows.Forms.PictureBox
        Me.Panel2 = New DevExpress.XtraEditors.PanelControl
        Me.imgLogoTurbo = New System.Windows.Forms.PictureBox
        Me.Logo = New System.Windows.Forms.PictureBox
        Me.ckeActiverParapheur = New DevExpress.XtraEditors.CheckEdit
        Me.GridControlProfil = New DevExpress.XtraGrid.GridControl
        Me.DataSetGrille = New System.Data.DataSet
        Me.DataTableGrille = New System.Data.DataTable
        Me.PROFIL_SE = New System.Data.DataColumn
        Me.TRANSPORT = New System.Data.DataColumn
        Me.SIGNATURE = New System.Data.DataColumn
        Me.ADRESSEMAIL = New System.Data.DataColumn
        Me.MONTANT_SIMPLE_SIGNATURE = New System.Data.DataColumn
        Me.MONTANT_DOUBLE_SIGNATURE = New System.Data.DataColumn
        Me.GridViewProfil = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colPROFIL = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDROITTRANSPORT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RICETransport = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.colDROITSIGNATURE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RICESignature = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.colADRESSEMAIL = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RITEAdresseMail = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.colMontantSimpleSignature = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RICPlafondSimple = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        Me.colMontantDoubleSignature = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RICPlafondDouble = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        Me.RITEMontantSimpleSignature = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.RITEMontantDoubleSignature = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.icEtats = New DevExpress.Utils.ImageCollection(Me.components)
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl
        Me.XtraTabProfils = New DevExpress.XtraTab.XtraTabPage
        Me.XtraTabServices = New DevExpress.XtraTab.XtraTabPage
        Me.gcPanierSuperSignataire = New DevExpress.XtraGrid.GridControl
        Me.gvPanierSuperSignataire = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colNomProfilSuperSignataire = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPlafondProfilSuperSignataire = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RICPlafondSS = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        Me.lblSuperSignataire = New DevExpress.XtraEditors.LabelControl
        Me.XTCModeSignature = New DevExpress.XtraTab.XtraTabControl
        Me.P2P = New DevExpress.XtraTab.XtraTabPage
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.GridControlP2P = New DevExpress.XtraGrid.GridControl
        Me.GridViewP2P = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colProfil1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colProfil2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPlafond = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemImageComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.RepositoryItemCheckedComboBoxEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit
        Me.RepositoryItemRadioGroup2 = New DevExpress.XtraEditors.Repository.RepositoryItemRadioGroup
        Me.PANIER = New DevExpress.XtraTab.XtraTabPage
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.gcPanier = New DevExpress.XtraGrid.GridControl
        Me.gvPanier = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colPanierProfil = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPanierMontant = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ricbPanierPlafond = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        Me.COLLEGE = New DevExpress.XtraTab.XtraTabPage
        Me.gcCollegeB = New DevExpress.XtraGrid.GridControl
        Me.gvCollegeB = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colCollegeBProfil = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCollegeBPlafond = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ricbCollegeBPlafond = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        Me.gcCollegeA = New DevExpress.XtraGrid.GridControl
        Me.gvCollegeA = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colCollegeAProfil = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCollegeAPlafond = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ricbCollegeAPlafond = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.Vide = New DevExpress.XtraTab.XtraTabPage
        Me.btnSupprimer = New DevExpress.XtraEditors.SimpleButton
        Me.btnModifier = New DevExpress.XtraEditors.SimpleButton
        Me.btnNouveau = New DevExpress.XtraEditors.SimpleButton
        Me.GridControlServices = New DevExpress.XtraGrid.GridControl
        Me.DataSetGrilleServices = New System.Data.DataSet
        Me.DataTableGrilleServices = New System.Data.DataTable
        Me.SOCIETE = New System.Data.DataColumn
        Me.COMPTE = New System.Data.DataColumn
        Me.PROFIL = New System.Data.DataColumn
        Me.OPERATION = New System.Data.DataColumn
        Me.MONTANT = New System.Data.DataColumn
        Me.CREATEUR_REGLE = New System.Data.DataColumn
        Me.MODIFICATEUR_REGLE = New System.Data.DataColumn
        Me.DATE_CREATION = New System.Data.DataColumn
        Me.DATE_MODIFICATION = New System.Data.DataColumn
        Me.ETAT = New System.Data.DataColumn
        Me.DOS_CODE = New System.Data.DataColumn
        Me.NB_SIGNATAIRES_REQUIS = New System.Data.DataColumn
        Me.SOC_CODE = New System.Data.DataColumn
        Me.ID_SERVICE = New System.Data.DataColumn
        Me.TYPE_OPERATION = New System.Data.DataColumn
        Me.MODE = New System.Data.DataColumn
        Me.GridViewServices = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colSOCIETE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCOMPTE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colOPERATION = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colMONTANT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDATE_CREATION = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDATE_MODIFICATION = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCREATEUR_REGLE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colMODIFICATEUR_REGLE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colETAT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RIICCertEbics = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.colCOCHEPROFIL = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDOS_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colNombreSignatures = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colIDSERVICE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colMODE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.chkModifProfil = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.RepositoryItemCheckedComboBoxEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit
        Me.RepositoryItemRadioGroup1 = New DevExpress.XtraEditors.Repository.RepositoryItemRadioGroup
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.btnParametrerMailSpecifique = New DevExpress.XtraEditors.SimpleButton
        Me.chkMailSignataires_Specifique = New DevExpress.XtraEditors.CheckEdit
        Me.chkMailSignataires_ParDefaut = New DevExpress.XtraEditors.CheckEdit
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.rbtPourFluxAvecService = New DevExpress.XtraEditors.CheckEdit
        Me.rbtPourTousLesFlux = New DevExpress.XtraEditors.CheckEdit
        Me.rbtEmpecherEnvoi = New DevExpress.XtraEditors.CheckEdit
        Me.rbtAutoriserEnvoi = New DevExpress.XtraEditors.CheckEdit
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.cbeCheminDonnees = New DevExpress.XtraEditors.ComboBoxEdit
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.LogoEvreRa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckeActiverParapheur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControlProfil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetGrille, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableGrille, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewProfil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RICETransport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RICESignature, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RITEAdresseMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RICPlafondSimple, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RICPlafondDouble, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RITEMontantSimpleSignature, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RITEMontantDoubleSignature, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.icEtats, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabProfils.SuspendLayout()
        Me.XtraTabServices.SuspendLayout()
        CType(Me.gcPanierSuperSignataire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvPanierSuperSignataire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RICPlafondSS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XTCModeSignature, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XTCModeSignature.SuspendLayout()
        Me.P2P.SuspendLayout()
        CType(Me.GridControlP2P, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewP2P, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckedComboBoxEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemRadioGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PANIER.SuspendLayout()
        CType(Me.gcPanier, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvPanier, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ricbPanierPlafond, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.COLLEGE.SuspendLayout()
        CType(Me.gcCollegeB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvCollegeB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ricbCollegeBPlafond, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcCollegeA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvCollegeA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ricbCollegeAPlafond, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControlServices, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetGrilleServices, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableGrilleServices, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewServices, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RIICCertEbics, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkModifProfil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckedComboBoxEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemRadioGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.chkMailSignataires_Specifique.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMailSignataires_ParDefaut.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.rbtPourFluxAvecService.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rbtPourTousLesFlux.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rbtEmpecherEnvoi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rbtAutoriserEnvoi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeCheminDonnees.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.btnHabilitationFlux)
        Me.Panel1.Controls.Add(Me.LabelControl4)
        Me.Panel1.Controls.Add(Me.btnChangementTab)
        Me.Panel1.Controls.Add(Me.btnAnnuler)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 648)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(994, 40)
        Me.Panel1.TabIndex = 0
        '
        'btnHabilitationFlux
        '
        Me.btnHabilitationFlux.Image = My.Resources.Resources.view
        Me.btnHabilitationFlux.Location = New System.Drawing.Point(140, 9)
        Me.btnHabilitationFlux.Name = "btnHabilitationFlux"
        Me.btnHabilitationFlux.Size = New System.Drawing.Size(158, 25)
        Me.btnHabilitationFlux.TabIndex = 1005
        Me.btnHabilitationFlux.Text = "Imprimer le paramétrage"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl4.LineVisible = True
        Me.LabelControl4.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(994, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'btnChangementTab
        '
        Me.btnChangementTab.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnChangementTab.Image = My.Resources.Resources.documents_gear
        Me.btnChangementTab.Location = New System.Drawing.Point(725, 9)
        Me.btnChangementTab.Name = "btnChangementTab"
        Me.btnChangementTab.Size = New System.Drawing.Size(175, 25)
        Me.btnChangementTab.TabIndex = 0
        Me.btnChangementTab.Text = "Paramétrer les services"
        '
        'btnAnnuler
        '
        Me.btnAnnuler.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnnuler.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnuler.Location = New System.Drawing.Point(918, 9)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(64, 25)
        Me.btnAnnuler.TabIndex = 999
        Me.btnAnnuler.Text = "Quitter"
        '
        'lblEnTete
        '
        Me.lblEnTete.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnTete.Appearance.Options.UseFont = True
        Me.lblEnTete.Appearance.Options.UseTextOptions = True
        Me.lblEnTete.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblEnTete.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.lblEnTete.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblEnTete.Location = New System.Drawing.Point(411, 31)
        Me.lblEnTete.Name = "lblEnTete"
        Me.lblEnTete.Size = New System.Drawing.Size(299, 21)
        Me.lblEnTete.TabIndex = 999
        Me.lblEnTete.Text = "Bienvenue dans la gestion du parapheur"
        '
        'LogoEvreRa
        '
        Me.LogoEvreRa.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LogoEvreRa.Location = New System.Drawing.Point(746, 0)
        Me.LogoEvreRa.Name = "LogoEvreRa"
        Me.LogoEvreRa.Size = New System.Drawing.Size(248, 52)
        Me.LogoEvreRa.TabIndex = 999
        Me.LogoEvreRa.TabStop = False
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
        Me.Panel2.Size = New System.Drawing.Size(132, 648)
        Me.Panel2.TabIndex = 999
        '
        'imgLogoTurbo
        '
        Me.imgLogoTurbo.BackColor = System.Drawing.Color.Transparent
        Me.imgLogoTurbo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.imgLogoTurbo.Image = CType(resources.GetObject("imgLogoTurbo.Image"), System.Drawing.Image)
        Me.imgLogoTurbo.Location = New System.Drawing.Point(0, 613)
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
        'ckeActiverParapheur
        '
        Me.ckeActiverParapheur.Location = New System.Drawing.Point(152, 84)
        Me.ckeActiverParapheur.Name = "ckeActiverParapheur"
        Me.ckeActiverParapheur.Properties.Caption = "Activer le Parapheur"
        Me.ckeActiverParapheur.Size = New System.Drawing.Size(180, 18)
        Me.ckeActiverParapheur.TabIndex = 1000
        '
        'GridControlProfil
        '
        Me.GridControlProfil.DataMember = "DataTableGrille"
        Me.GridControlProfil.DataSource = Me.DataSetGrille
        Me.GridControlProfil.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControlProfil.Location = New System.Drawing.Point(0, 0)
        Me.GridControlProfil.MainView = Me.GridViewProfil
        Me.GridControlProfil.Name = "GridControlProfil"
        Me.GridControlProfil.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RICETransport, Me.RICESignature, Me.RITEMontantSimpleSignature, Me.RITEMontantDoubleSignature, Me.RITEAdresseMail, Me.RICPlafondDouble, Me.RICPlafondSimple})
        Me.GridControlProfil.Size = New System.Drawing.Size(837, 504)
        Me.GridControlProfil.TabIndex = 1001
        Me.GridControlProfil.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewProfil})
        '
        'DataSetGrille
        '
        Me.DataSetGrille.DataSetName = "DataSetGrille"
        Me.DataSetGrille.Locale = New System.Globalization.CultureInfo("fr-FR")
        Me.DataSetGrille.Tables.AddRange(New System.Data.DataTable() {Me.DataTableGrille})
        '
        'DataTableGrille
        '
        Me.DataTableGrille.Columns.AddRange(New System.Data.DataColumn() {Me.PROFIL_SE, Me.TRANSPORT, Me.SIGNATURE, Me.ADRESSEMAIL, Me.MONTANT_SIMPLE_SIGNATURE, Me.MONTANT_DOUBLE_SIGNATURE})
        Me.DataTableGrille.TableName = "DataTableGrille"
        '
        'PROFIL_SE
        '
        Me.PROFIL_SE.Caption = "Profil"
        Me.PROFIL_SE.ColumnName = "PROFIL_SE"
        '
        'TRANSPORT
        '
        Me.TRANSPORT.Caption = "Transport"
        Me.TRANSPORT.ColumnName = "TRANSPORT"
        Me.TRANSPORT.DataType = GetType(Boolean)
        '
        'SIGNATURE
        '
        Me.SIGNATURE.Caption = "Signature"
        Me.SIGNATURE.ColumnName = "SIGNATURE"
        Me.SIGNATURE.DataType = GetType(Boolean)
        '
        'ADRESSEMAIL
        '
        Me.ADRESSEMAIL.Caption = "Adresse Mail"
        Me.ADRESSEMAIL.ColumnName = "ADRESSEMAIL"
        '
        'MONTANT_SIMPLE_SIGNATURE
        '
        Me.MONTANT_SIMPLE_SIGNATURE.ColumnName = "MONTANT_SIMPLE_SIGNATURE"
        '
        'MONTANT_DOUBLE_SIGNATURE
        '
        Me.MONTANT_DOUBLE_SIGNATURE.ColumnName = "MONTANT_DOUBLE_SIGNATURE"
        '
        'GridViewProfil
        '
        Me.GridViewProfil.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colPROFIL, Me.colDROITTRANSPORT, Me.colDROITSIGNATURE, Me.colADRESSEMAIL, Me.colMontantSimpleSignature, Me.colMontantDoubleSignature})
        Me.GridViewProfil.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridViewProfil.GridControl = Me.GridControlProfil
        Me.GridViewProfil.Name = "GridViewProfil"
        Me.GridViewProfil.OptionsMenu.EnableColumnMenu = False
        Me.GridViewProfil.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewProfil.OptionsSelection.MultiSelect = True
        Me.GridViewProfil.OptionsView.ShowGroupPanel = False
        Me.GridViewProfil.OptionsView.ShowIndicator = False
        '
        'colPROFIL
        '
        Me.colPROFIL.Caption = "Profil"
        Me.colPROFIL.FieldName = "PROFIL_SE"
        Me.colPROFIL.MinWidth = 80
        Me.colPROFIL.Name = "colPROFIL"
        Me.colPROFIL.OptionsColumn.AllowEdit = False
        Me.colPROFIL.OptionsColumn.AllowSize = False
        Me.colPROFIL.OptionsColumn.FixedWidth = True
        Me.colPROFIL.OptionsFilter.AllowFilter = False
        Me.colPROFIL.Visible = True
        Me.colPROFIL.VisibleIndex = 0
        Me.colPROFIL.Width = 141
        '
        'colDROITTRANSPORT
        '
        Me.colDROITTRANSPORT.AppearanceHeader.Options.UseTextOptions = True
        Me.colDROITTRANSPORT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colDROITTRANSPORT.Caption = "Transport"
        Me.colDROITTRANSPORT.ColumnEdit = Me.RICETransport
        Me.colDROITTRANSPORT.FieldName = "TRANSPORT"
        Me.colDROITTRANSPORT.Name = "colDROITTRANSPORT"
        Me.colDROITTRANSPORT.OptionsColumn.AllowSize = False
        Me.colDROITTRANSPORT.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        Me.colDROITTRANSPORT.Visible = True
        Me.colDROITTRANSPORT.VisibleIndex = 1
        Me.colDROITTRANSPORT.Width = 97
        '
        'RICETransport
        '
        Me.RICETransport.AutoHeight = False
        Me.RICETransport.Name = "RICETransport"
        '
        'colDROITSIGNATURE
        '
        Me.colDROITSIGNATURE.AppearanceHeader.Options.UseTextOptions = True
        Me.colDROITSIGNATURE.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colDROITSIGNATURE.Caption = "Signature"
        Me.colDROITSIGNATURE.ColumnEdit = Me.RICESignature
        Me.colDROITSIGNATURE.FieldName = "SIGNATURE"
        Me.colDROITSIGNATURE.Name = "colDROITSIGNATURE"
        Me.colDROITSIGNATURE.OptionsColumn.AllowSize = False
        Me.colDROITSIGNATURE.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        Me.colDROITSIGNATURE.Visible = True
        Me.colDROITSIGNATURE.VisibleIndex = 2
        Me.colDROITSIGNATURE.Width = 97
        '
        'RICESignature
        '
        Me.RICESignature.AutoHeight = False
        Me.RICESignature.Name = "RICESignature"
        '
        'colADRESSEMAIL
        '
        Me.colADRESSEMAIL.AppearanceHeader.Options.UseTextOptions = True
        Me.colADRESSEMAIL.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colADRESSEMAIL.Caption = "Adresse e-mail"
        Me.colADRESSEMAIL.ColumnEdit = Me.RITEAdresseMail
        Me.colADRESSEMAIL.FieldName = "ADRESSEMAIL"
        Me.colADRESSEMAIL.Name = "colADRESSEMAIL"
        Me.colADRESSEMAIL.OptionsColumn.AllowSize = False
        Me.colADRESSEMAIL.Visible = True
        Me.colADRESSEMAIL.VisibleIndex = 3
        Me.colADRESSEMAIL.Width = 174
        '
        'RITEAdresseMail
        '
        Me.RITEAdresseMail.AutoHeight = False
        Me.RITEAdresseMail.Name = "RITEAdresseMail"
        '
        'colMontantSimpleSignature
        '
        Me.colMontantSimpleSignature.AppearanceCell.Options.UseTextOptions = True
        Me.colMontantSimpleSignature.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colMontantSimpleSignature.AppearanceHeader.Options.UseTextOptions = True
        Me.colMontantSimpleSignature.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colMontantSimpleSignature.Caption = "Plafond Simple Signature"
        Me.colMontantSimpleSignature.ColumnEdit = Me.RICPlafondSimple
        Me.colMontantSimpleSignature.DisplayFormat.FormatString = "#,###,###,##0.00"
        Me.colMontantSimpleSignature.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colMontantSimpleSignature.FieldName = "MONTANT_SIMPLE_SIGNATURE"
        Me.colMontantSimpleSignature.Name = "colMontantSimpleSignature"
        Me.colMontantSimpleSignature.OptionsColumn.AllowSize = False
        Me.colMontantSimpleSignature.Visible = True
        Me.colMontantSimpleSignature.VisibleIndex = 4
        Me.colMontantSimpleSignature.Width = 157
        '
        'RICPlafondSimple
        '
        Me.RICPlafondSimple.Appearance.Options.UseTextOptions = True
        Me.RICPlafondSimple.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.RICPlafondSimple.AutoHeight = False
        Me.RICPlafondSimple.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RICPlafondSimple.EditFormat.FormatString = "#,###,###,##0.00"
        Me.RICPlafondSimple.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RICPlafondSimple.Items.AddRange(New Object() {"Pas de limite", "Entrer un montant ..."})
        Me.RICPlafondSimple.Name = "RICPlafondSimple"
        '
        'colMontantDoubleSignature
        '
        Me.colMontantDoubleSignature.AppearanceCell.Options.UseTextOptions = True
        Me.colMontantDoubleSignature.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colMontantDoubleSignature.AppearanceHeader.Options.UseTextOptions = True
        Me.colMontantDoubleSignature.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colMontantDoubleSignature.Caption = "Plafond Double Signature"
        Me.colMontantDoubleSignature.ColumnEdit = Me.RICPlafondDouble
        Me.colMontantDoubleSignature.DisplayFormat.FormatString = "#,###,###,##0.00"
        Me.colMontantDoubleSignature.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colMontantDoubleSignature.FieldName = "MONTANT_DOUBLE_SIGNATURE"
        Me.colMontantDoubleSignature.Name = "colMontantDoubleSignature"
        Me.colMontantDoubleSignature.OptionsColumn.AllowSize = False
        Me.colMontantDoubleSignature.Visible = True
        Me.colMontantDoubleSignature.VisibleIndex = 5
        Me.colMontantDoubleSignature.Width = 157
        '
        'RICPlafondDouble
        '
        Me.RICPlafondDouble.Appearance.Options.UseTextOptions = True
        Me.RICPlafondDouble.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.RICPlafondDouble.AutoHeight = False
        Me.RICPlafondDouble.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RICPlafondDouble.EditFormat.FormatString = "#,###,###,##0.00"
        Me.RICPlafondDouble.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RICPlafondDouble.Items.AddRange(New Object() {"Pas de limite", "Entrer un montant ..."})
        Me.RICPlafondDouble.Name = "RICPlafondDouble"
        '
        'RITEMontantSimpleSignature
        '
        Me.RITEMontantSimpleSignature.AutoHeight = False
        Me.RITEMontantSimpleSignature.Mask.EditMask = "#,###,###,##0.00"
        Me.RITEMontantSimpleSignature.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RITEMontantSimpleSignature.Name = "RITEMontantSimpleSignature"
        '
        'RITEMontantDoubleSignature
        '
        Me.RITEMontantDoubleSignature.AutoHeight = False
        Me.RITEMontantDoubleSignature.Mask.EditMask = "#,###,###,##0.00"
        Me.RITEMontantDoubleSignature.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RITEMontantDoubleSignature.Name = "RITEMontantDoubleSignature"
        '
        'icEtats
        '
        Me.icEtats.ImageStream = CType(resources.GetObject("icEtats.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.icEtats.Images.SetKeyName(0, "delete2.png")
        Me.icEtats.Images.SetKeyName(1, "check2.png")
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl1.Location = New System.Drawing.Point(138, 110)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabProfils
        Me.XtraTabControl1.Size = New System.Drawing.Size(844, 532)
        Me.XtraTabControl1.TabIndex = 1002
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabProfils, Me.XtraTabServices, Me.XtraTabPage1})
        '
        'XtraTabProfils
        '
        Me.XtraTabProfils.Controls.Add(Me.GridControlProfil)
        Me.XtraTabProfils.Name = "XtraTabProfils"
        Me.XtraTabProfils.Size = New System.Drawing.Size(837, 504)
        Me.XtraTabProfils.Text = "Profils"
        '
        'XtraTabServices
        '
        Me.XtraTabServices.Controls.Add(Me.gcPanierSuperSignataire)
        Me.XtraTabServices.Controls.Add(Me.lblSuperSignataire)
        Me.XtraTabServices.Controls.Add(Me.XTCModeSignature)
        Me.XtraTabServices.Controls.Add(Me.btnSupprimer)
        Me.XtraTabServices.Controls.Add(Me.btnModifier)
        Me.XtraTabServices.Controls.Add(Me.btnNouveau)
        Me.XtraTabServices.Controls.Add(Me.GridControlServices)
        Me.XtraTabServices.Name = "XtraTabServices"
        Me.XtraTabServices.Size = New System.Drawing.Size(837, 504)
        Me.XtraTabServices.Text = "Services"
        '
        'gcPanierSuperSignataire
        '
        Me.gcPanierSuperSignataire.Location = New System.Drawing.Point(116, 380)
        Me.gcPanierSuperSignataire.MainView = Me.gvPanierSuperSignataire
        Me.gcPanierSuperSignataire.Name = "gcPanierSuperSignataire"
        Me.gcPanierSuperSignataire.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RICPlafondSS})
        Me.gcPanierSuperSignataire.Size = New System.Drawing.Size(179, 95)
        Me.gcPanierSuperSignataire.TabIndex = 1025
        Me.gcPanierSuperSignataire.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvPanierSuperSignataire})
        '
        'gvPanierSuperSignataire
        '
        Me.gvPanierSuperSignataire.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colNomProfilSuperSignataire, Me.colPlafondProfilSuperSignataire})
        Me.gvPanierSuperSignataire.GridControl = Me.gcPanierSuperSignataire
        Me.gvPanierSuperSignataire.Name = "gvPanierSuperSignataire"
        Me.gvPanierSuperSignataire.OptionsView.ShowColumnHeaders = False
        Me.gvPanierSuperSignataire.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.gvPanierSuperSignataire.OptionsView.ShowGroupPanel = False
        Me.gvPanierSuperSignataire.OptionsView.ShowIndicator = False
        '
        'colNomProfilSuperSignataire
        '
        Me.colNomProfilSuperSignataire.Caption = "GridColumn1"
        Me.colNomProfilSuperSignataire.FieldName = "PROFIL_SE"
        Me.colNomProfilSuperSignataire.Name = "colNomProfilSuperSignataire"
        Me.colNomProfilSuperSignataire.OptionsColumn.AllowEdit = False
        Me.colNomProfilSuperSignataire.Visible = True
        Me.colNomProfilSuperSignataire.VisibleIndex = 0
        '
        'colPlafondProfilSuperSignataire
        '
        Me.colPlafondProfilSuperSignataire.Caption = "GridColumn1"
        Me.colPlafondProfilSuperSignataire.ColumnEdit = Me.RICPlafondSS
        Me.colPlafondProfilSuperSignataire.DisplayFormat.FormatString = "#,###,###,##0.00"
        Me.colPlafondProfilSuperSignataire.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colPlafondProfilSuperSignataire.FieldName = "PLAFOND"
        Me.colPlafondProfilSuperSignataire.Name = "colPlafondProfilSuperSignataire"
        Me.colPlafondProfilSuperSignataire.OptionsColumn.AllowEdit = False
        Me.colPlafondProfilSuperSignataire.Visible = True
        Me.colPlafondProfilSuperSignataire.VisibleIndex = 1
        '
        'RICPlafondSS
        '
        Me.RICPlafondSS.Appearance.Options.UseTextOptions = True
        Me.RICPlafondSS.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.RICPlafondSS.AutoHeight = False
        Me.RICPlafondSS.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RICPlafondSS.EditFormat.FormatString = "#,###,###,##0.00"
        Me.RICPlafondSS.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RICPlafondSS.Items.AddRange(New Object() {"Pas de limite", "Entrer un montant ..."})
        Me.RICPlafondSS.Name = "RICPlafondSS"
        '
        'lblSuperSignataire
        '
        Me.lblSuperSignataire.Location = New System.Drawing.Point(124, 361)
        Me.lblSuperSignataire.Name = "lblSuperSignataire"
        Me.lblSuperSignataire.Size = New System.Drawing.Size(162, 13)
        Me.lblSuperSignataire.TabIndex = 1016
        Me.lblSuperSignataire.Text = "Confirmation par Simple Signature"
        '
        'XTCModeSignature
        '
        Me.XTCModeSignature.Location = New System.Drawing.Point(3, 350)
        Me.XTCModeSignature.Name = "XTCModeSignature"
        Me.XTCModeSignature.SelectedTabPage = Me.P2P
        Me.XTCModeSignature.ShowHeaderFocus = DevExpress.Utils.DefaultBoolean.[True]
        Me.XTCModeSignature.ShowTabHeader = DevExpress.Utils.DefaultBoolean.[False]
        Me.XTCModeSignature.Size = New System.Drawing.Size(831, 150)
        Me.XTCModeSignature.TabIndex = 1013
        Me.XTCModeSignature.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.PANIER, Me.COLLEGE, Me.P2P, Me.Vide})
        '
        'P2P
        '
        Me.P2P.Controls.Add(Me.LabelControl5)
        Me.P2P.Controls.Add(Me.GridControlP2P)
        Me.P2P.Name = "P2P"
        Me.P2P.Size = New System.Drawing.Size(824, 143)
        Me.P2P.Text = "Liaisons"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Options.UseTextOptions = True
        Me.LabelControl5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl5.Location = New System.Drawing.Point(396, 7)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(418, 15)
        Me.LabelControl5.TabIndex = 1012
        Me.LabelControl5.Text = "Couples - Confirmation par Double Signature"
        '
        'GridControlP2P
        '
        Me.GridControlP2P.DataMember = "DataTableP2P"
        Me.GridControlP2P.Location = New System.Drawing.Point(396, 28)
        Me.GridControlP2P.MainView = Me.GridViewP2P
        Me.GridControlP2P.Name = "GridControlP2P"
        Me.GridControlP2P.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox1, Me.RepositoryItemCheckEdit1, Me.RepositoryItemCheckedComboBoxEdit2, Me.RepositoryItemRadioGroup2})
        Me.GridControlP2P.Size = New System.Drawing.Size(418, 95)
        Me.GridControlP2P.TabIndex = 1010
        Me.GridControlP2P.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewP2P})
        '
        'GridViewP2P
        '
        Me.GridViewP2P.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colProfil1, Me.colProfil2, Me.colPlafond})
        Me.GridViewP2P.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridViewP2P.GridControl = Me.GridControlP2P
        Me.GridViewP2P.Name = "GridViewP2P"
        Me.GridViewP2P.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewP2P.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridViewP2P.OptionsView.ShowColumnHeaders = False
        Me.GridViewP2P.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridViewP2P.OptionsView.ShowGroupPanel = False
        Me.GridViewP2P.OptionsView.ShowIndicator = False
        '
        'colProfil1
        '
        Me.colProfil1.AppearanceCell.Options.UseTextOptions = True
        Me.colProfil1.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colProfil1.Caption = "Premier Profil"
        Me.colProfil1.FieldName = "PROFIL_SE_1"
        Me.colProfil1.Name = "colProfil1"
        Me.colProfil1.OptionsColumn.AllowEdit = False
        Me.colProfil1.Visible = True
        Me.colProfil1.VisibleIndex = 0
        '
        'colProfil2
        '
        Me.colProfil2.AppearanceCell.Options.UseTextOptions = True
        Me.colProfil2.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colProfil2.Caption = "Deuxième Profil"
        Me.colProfil2.FieldName = "PROFIL_SE_2"
        Me.colProfil2.Name = "colProfil2"
        Me.colProfil2.OptionsColumn.AllowEdit = False
        Me.colProfil2.Visible = True
        Me.colProfil2.VisibleIndex = 1
        '
        'colPlafond
        '
        Me.colPlafond.Caption = "GridColumn2"
        Me.colPlafond.FieldName = "PLAFOND"
        Me.colPlafond.Name = "colPlafond"
        Me.colPlafond.OptionsColumn.AllowEdit = False
        Me.colPlafond.Visible = True
        Me.colPlafond.VisibleIndex = 2
        '
        'RepositoryItemImageComboBox1
        '
        Me.RepositoryItemImageComboBox1.Appearance.Options.UseTextOptions = True
        Me.RepositoryItemImageComboBox1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.RepositoryItemImageComboBox1.AutoHeight = False
        Me.RepositoryItemImageComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox1.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.RepositoryItemImageComboBox1.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", CType(0, Object), 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", CType(1, Object), 1)})
        Me.RepositoryItemImageComboBox1.Name = "RepositoryItemImageComboBox1"
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'RepositoryItemCheckedComboBoxEdit2
        '
        Me.RepositoryItemCheckedComboBoxEdit2.AutoHeight = False
        Me.RepositoryItemCheckedComboBoxEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCheckedComboBoxEdit2.Name = "RepositoryItemCheckedComboBoxEdit2"
        '
        'RepositoryItemRadioGroup2
        '
        Me.RepositoryItemRadioGroup2.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem, New DevExpress.XtraEditors.Controls.RadioGroupItem, New DevExpress.XtraEditors.Controls.RadioGroupItem})
        Me.RepositoryItemRadioGroup2.Name = "RepositoryItemRadioGroup2"
        '
        'PANIER
        '
        Me.PANIER.Controls.Add(Me.LabelControl2)
        Me.PANIER.Controls.Add(Me.gcPanier)
        Me.PANIER.Name = "PANIER"
        Me.PANIER.Size = New System.Drawing.Size(824, 143)
        Me.PANIER.Text = "XtraTabPage2"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(551, 9)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(205, 13)
        Me.LabelControl2.TabIndex = 1027
        Me.LabelControl2.Text = "Panier - Confirmation par Double Signature"
        '
        'gcPanier
        '
        Me.gcPanier.Location = New System.Drawing.Point(551, 28)
        Me.gcPanier.MainView = Me.gvPanier
        Me.gcPanier.Name = "gcPanier"
        Me.gcPanier.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ricbPanierPlafond})
        Me.gcPanier.Size = New System.Drawing.Size(205, 95)
        Me.gcPanier.TabIndex = 1026
        Me.gcPanier.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvPanier})
        '
        'gvPanier
        '
        Me.gvPanier.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colPanierProfil, Me.colPanierMontant})
        Me.gvPanier.GridControl = Me.gcPanier
        Me.gvPanier.Name = "gvPanier"
        Me.gvPanier.OptionsView.ShowColumnHeaders = False
        Me.gvPanier.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.gvPanier.OptionsView.ShowGroupPanel = False
        Me.gvPanier.OptionsView.ShowIndicator = False
        '
        'colPanierProfil
        '
        Me.colPanierProfil.Caption = "GridColumn1"
        Me.colPanierProfil.FieldName = "PROFIL_SE"
        Me.colPanierProfil.Name = "colPanierProfil"
        Me.colPanierProfil.OptionsColumn.AllowEdit = False
        Me.colPanierProfil.Visible = True
        Me.colPanierProfil.VisibleIndex = 0
        '
        'colPanierMontant
        '
        Me.colPanierMontant.Caption = "GridColumn1"
        Me.colPanierMontant.ColumnEdit = Me.ricbPanierPlafond
        Me.colPanierMontant.DisplayFormat.FormatString = "#,###,###,##0.00"
        Me.colPanierMontant.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colPanierMontant.FieldName = "PLAFOND"
        Me.colPanierMontant.Name = "colPanierMontant"
        Me.colPanierMontant.OptionsColumn.AllowEdit = False
        Me.colPanierMontant.Visible = True
        Me.colPanierMontant.VisibleIndex = 1
        '
        'ricbPanierPlafond
        '
        Me.ricbPanierPlafond.Appearance.Options.UseTextOptions = True
        Me.ricbPanierPlafond.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ricbPanierPlafond.AutoHeight = False
        Me.ricbPanierPlafond.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ricbPanierPlafond.EditFormat.FormatString = "#,###,###,##0.00"
        Me.ricbPanierPlafond.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ricbPanierPlafond.Items.AddRange(New Object() {"Pas de limite", "Entrer un montant ..."})
        Me.ricbPanierPlafond.Name = "ricbPanierPlafond"
        '
        'COLLEGE
        '
        Me.COLLEGE.Controls.Add(Me.gcCollegeB)
        Me.COLLEGE.Controls.Add(Me.gcCollegeA)
        Me.COLLEGE.Controls.Add(Me.LabelControl7)
        Me.COLLEGE.Name = "COLLEGE"
        Me.COLLEGE.Size = New System.Drawing.Size(824, 143)
        Me.COLLEGE.Text = "College"
        '
        'gcCollegeB
        '
        Me.gcCollegeB.Location = New System.Drawing.Point(622, 28)
        Me.gcCollegeB.MainView = Me.gvCollegeB
        Me.gcCollegeB.Name = "gcCollegeB"
        Me.gcCollegeB.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ricbCollegeBPlafond})
        Me.gcCollegeB.Size = New System.Drawing.Size(199, 95)
        Me.gcCollegeB.TabIndex = 1028
        Me.gcCollegeB.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvCollegeB})
        '
        'gvCollegeB
        '
        Me.gvCollegeB.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colCollegeBProfil, Me.colCollegeBPlafond})
        Me.gvCollegeB.GridControl = Me.gcCollegeB
        Me.gvCollegeB.Name = "gvCollegeB"
        Me.gvCollegeB.OptionsView.ShowColumnHeaders = False
        Me.gvCollegeB.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.gvCollegeB.OptionsView.ShowGroupPanel = False
        Me.gvCollegeB.OptionsView.ShowIndicator = False
        '
        'colCollegeBProfil
        '
        Me.colCollegeBProfil.Caption = "GridColumn1"
        Me.colCollegeBProfil.FieldName = "PROFIL_SE"
        Me.colCollegeBProfil.Name = "colCollegeBProfil"
        Me.colCollegeBProfil.OptionsColumn.AllowEdit = False
        Me.colCollegeBProfil.Visible = True
        Me.colCollegeBProfil.VisibleIndex = 0
        '
        'colCollegeBPlafond
        '
        Me.colCollegeBPlafond.Caption = "GridColumn1"
        Me.colCollegeBPlafond.ColumnEdit = Me.ricbCollegeBPlafond
        Me.colCollegeBPlafond.DisplayFormat.FormatString = "#,###,###,##0.00"
        Me.colCollegeBPlafond.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colCollegeBPlafond.FieldName = "PLAFOND"
        Me.colCollegeBPlafond.Name = "colCollegeBPlafond"
        Me.colCollegeBPlafond.OptionsColumn.AllowEdit = False
        Me.colCollegeBPlafond.Visible = True
        Me.colCollegeBPlafond.VisibleIndex = 1
        '
        'ricbCollegeBPlafond
        '
        Me.ricbCollegeBPlafond.Appearance.Options.UseTextOptions = True
        Me.ricbCollegeBPlafond.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ricbCollegeBPlafond.AutoHeight = False
        Me.ricbCollegeBPlafond.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ricbCollegeBPlafond.EditFormat.FormatString = "#,###,###,##0.00"
        Me.ricbCollegeBPlafond.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ricbCollegeBPlafond.Items.AddRange(New Object() {"Pas de limite", "Entrer un montant ..."})
        Me.ricbCollegeBPlafond.Name = "ricbCollegeBPlafond"
        '
        'gcCollegeA
        '
        Me.gcCollegeA.Location = New System.Drawing.Point(417, 28)
        Me.gcCollegeA.MainView = Me.gvCollegeA
        Me.gcCollegeA.Name = "gcCollegeA"
        Me.gcCollegeA.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ricbCollegeAPlafond})
        Me.gcCollegeA.Size = New System.Drawing.Size(199, 95)
        Me.gcCollegeA.TabIndex = 1027
        Me.gcCollegeA.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvCollegeA})
        '
        'gvCollegeA
        '
        Me.gvCollegeA.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colCollegeAProfil, Me.colCollegeAPlafond})
        Me.gvCollegeA.GridControl = Me.gcCollegeA
        Me.gvCollegeA.Name = "gvCollegeA"
        Me.gvCollegeA.OptionsView.ShowColumnHeaders = False
        Me.gvCollegeA.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.gvCollegeA.OptionsView.ShowGroupPanel = False
        Me.gvCollegeA.OptionsView.ShowIndicator = False
        '
        'colCollegeAProfil
        '
        Me.colCollegeAProfil.Caption = "GridColumn1"
        Me.colCollegeAProfil.FieldName = "PROFIL_SE"
        Me.colCollegeAProfil.Name = "colCollegeAProfil"
        Me.colCollegeAProfil.OptionsColumn.AllowEdit = False
        Me.colCollegeAProfil.Visible = True
        Me.colCollegeAProfil.VisibleIndex = 0
        '
        'colCollegeAPlafond
        '
        Me.colCollegeAPlafond.Caption = "GridColumn1"
        Me.colCollegeAPlafond.ColumnEdit = Me.ricbCollegeAPlafond
        Me.colCollegeAPlafond.DisplayFormat.FormatString = "#,###,###,##0.00"
        Me.colCollegeAPlafond.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colCollegeAPlafond.FieldName = "PLAFOND"
        Me.colCollegeAPlafond.Name = "colCollegeAPlafond"
        Me.colCollegeAPlafond.OptionsColumn.AllowEdit = False
        Me.colCollegeAPlafond.Visible = True
        Me.colCollegeAPlafond.VisibleIndex = 1
        '
        'ricbCollegeAPlafond
        '
        Me.ricbCollegeAPlafond.Appearance.Options.UseTextOptions = True
        Me.ricbCollegeAPlafond.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ricbCollegeAPlafond.AutoHeight = False
        Me.ricbCollegeAPlafond.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ricbCollegeAPlafond.EditFormat.FormatString = "#,###,###,##0.00"
        Me.ricbCollegeAPlafond.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ricbCollegeAPlafond.Items.AddRange(New Object() {"Pas de limite", "Entrer un montant ..."})
        Me.ricbCollegeAPlafond.Name = "ricbCollegeAPlafond"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(515, 9)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(210, 13)
        Me.LabelControl7.TabIndex = 1010
        Me.LabelControl7.Text = "Collège - Confirmation par Double Signature"
        '
        'Vide
        '
        Me.Vide.Name = "Vide"
        Me.Vide.Size = New System.Drawing.Size(824, 143)
        Me.Vide.Text = "Vide"
        '
        'btnSupprimer
        '
        Me.btnSupprimer.Appearance.Options.UseTextOptions = True
        Me.btnSupprimer.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.btnSupprimer.Image = My.Resources.Resources.delete2
        Me.btnSupprimer.Location = New System.Drawing.Point(275, 12)
        Me.btnSupprimer.Name = "btnSupprimer"
        Me.btnSupprimer.Size = New System.Drawing.Size(130, 25)
        Me.btnSupprimer.TabIndex = 1000
        Me.btnSupprimer.Tag = "SUPPRIMER"
        Me.btnSupprimer.Text = "Supprimer"
        '
        'btnModifier
        '
        Me.btnModifier.Appearance.Options.UseTextOptions = True
        Me.btnModifier.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.btnModifier.Image = My.Resources.Resources.document_edit
        Me.btnModifier.Location = New System.Drawing.Point(139, 12)
        Me.btnModifier.Name = "btnModifier"
        Me.btnModifier.Size = New System.Drawing.Size(130, 25)
        Me.btnModifier.TabIndex = 1001
        Me.btnModifier.Tag = "MODIFIER"
        Me.btnModifier.Text = "Modifier"
        '
        'btnNouveau
        '
        Me.btnNouveau.Appearance.Options.UseTextOptions = True
        Me.btnNouveau.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.btnNouveau.Image = My.Resources.Resources.window_add
        Me.btnNouveau.Location = New System.Drawing.Point(3, 12)
        Me.btnNouveau.Name = "btnNouveau"
        Me.btnNouveau.Size = New System.Drawing.Size(130, 25)
        Me.btnNouveau.TabIndex = 1004
        Me.btnNouveau.Tag = "NOUVEAU"
        Me.btnNouveau.Text = "Nouveau service ..."
        '
        'GridControlServices
        '
        Me.GridControlServices.DataMember = "DataTableGrilleServices"
        Me.GridControlServices.DataSource = Me.DataSetGrilleServices
        Me.GridControlServices.Location = New System.Drawing.Point(3, 43)
        Me.GridControlServices.MainView = Me.GridViewServices
        Me.GridControlServices.Name = "GridControlServices"
        Me.GridControlServices.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RIICCertEbics, Me.chkModifProfil, Me.RepositoryItemCheckedComboBoxEdit1, Me.RepositoryItemRadioGroup1})
        Me.GridControlServices.Size = New System.Drawing.Size(826, 301)
        Me.GridControlServices.TabIndex = 1009
        Me.GridControlServices.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewServices})
        '
        'DataSetGrilleServices
        '
        Me.DataSetGrilleServices.DataSetName = "DataSetGrilleServices"
        Me.DataSetGrilleServices.Locale = New System.Globalization.CultureInfo("fr-FR")
        Me.DataSetGrilleServices.Tables.AddRange(New System.Data.DataTable() {Me.DataTableGrilleServices})
        '
        'DataTableGrilleServices
        '
        Me.DataTableGrilleServices.Columns.AddRange(New System.Data.DataColumn() {Me.SOCIETE, Me.COMPTE, Me.PROFIL, Me.OPERATION, Me.MONTANT, Me.CREATEUR_REGLE, Me.MODIFICATEUR_REGLE, Me.DATE_CREATION, Me.DATE_MODIFICATION, Me.ETAT, Me.DOS_CODE, Me.NB_SIGNATAIRES_REQUIS, Me.SOC_CODE, Me.ID_SERVICE, Me.TYPE_OPERATION, Me.MODE})
        Me.DataTableGrilleServices.TableName = "DataTableGrilleServices"
        '
        'SOCIETE
        '
        Me.SOCIETE.Caption = "Société"
        Me.SOCIETE.ColumnName = "SOCIETE"
        '
        'COMPTE
        '
        Me.COMPTE.Caption = "Compte"
        Me.COMPTE.ColumnName = "COMPTE"
        '
        'PROFIL
        '
        Me.PROFIL.Caption = "Profil"
        Me.PROFIL.ColumnName = "PROFIL"
        '
        'OPERATION
        '
        Me.OPERATION.Caption = "Opération"
        Me.OPERATION.ColumnName = "OPERATION"
        '
        'MONTANT
        '
        Me.MONTANT.Caption = "Montant"
        Me.MONTANT.ColumnName = "MONTANT"
        Me.MONTANT.DataType = GetType(Double)
        '
        'CREATEUR_REGLE
        '
        Me.CREATEUR_REGLE.Caption = "Créé par"
        Me.CREATEUR_REGLE.ColumnName = "CREATEUR_REGLE"
        '
        'MODIFICATEUR_REGLE
        '
        Me.MODIFICATEUR_REGLE.Caption = "Modifié par"
        Me.MODIFICATEUR_REGLE.ColumnName = "MODIFICATEUR_REGLE"
        '
        'DATE_CREATION
        '
        Me.DATE_CREATION.Caption = "Créé le"
        Me.DATE_CREATION.ColumnName = "DATE_CREATION"
        '
        'DATE_MODIFICATION
        '
        Me.DATE_MODIFICATION.Caption = "Modifié le"
        Me.DATE_MODIFICATION.ColumnName = "DATE_MODIFICATION"
        '
        'ETAT
        '
        Me.ETAT.Caption = "Etat"
        Me.ETAT.ColumnName = "ETAT"
        Me.ETAT.DataType = GetType(Integer)
        '
        'DOS_CODE
        '
        Me.DOS_CODE.ColumnName = "DOS_CODE"
        Me.DOS_CODE.DataType = GetType(Integer)
        '
        'NB_SIGNATAIRES_REQUIS
        '
        Me.NB_SIGNATAIRES_REQUIS.ColumnName = "NB_SIGNATAIRES_REQUIS"
        '
        'SOC_CODE
        '
        Me.SOC_CODE.ColumnName = "SOC_CODE"
        Me.SOC_CODE.DataType = GetType(Integer)
        '
        'ID_SERVICE
        '
        Me.ID_SERVICE.ColumnName = "ID_SERVICE"
        Me.ID_SERVICE.DataType = GetType(Integer)
        '
        'TYPE_OPERATION
        '
        Me.TYPE_OPERATION.ColumnName = "TYPE_OPERATION"
        '
        'MODE
        '
        Me.MODE.ColumnName = "MODE"
        '
        'GridViewServices
        '
        Me.GridViewServices.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colSOCIETE, Me.colCOMPTE, Me.GridColumn1, Me.colOPERATION, Me.colMONTANT, Me.colDATE_CREATION, Me.colDATE_MODIFICATION, Me.colCREATEUR_REGLE, Me.colMODIFICATEUR_REGLE, Me.colETAT, Me.colCOCHEPROFIL, Me.colDOS_CODE, Me.colNombreSignatures, Me.colIDSERVICE, Me.colMODE})
        Me.GridViewServices.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridViewServices.GridControl = Me.GridControlServices
        Me.GridViewServices.Name = "GridViewServices"
        Me.GridViewServices.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewServices.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridViewServices.OptionsView.ShowGroupPanel = False
        Me.GridViewServices.OptionsView.ShowIndicator = False
        '
        'colSOCIETE
        '
        Me.colSOCIETE.Caption = "Société"
        Me.colSOCIETE.FieldName = "SOCIETE"
        Me.colSOCIETE.ImageAlignment = System.Drawing.StringAlignment.Center
        Me.colSOCIETE.MinWidth = 40
        Me.colSOCIETE.Name = "colSOCIETE"
        Me.colSOCIETE.OptionsColumn.AllowEdit = False
        Me.colSOCIETE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.colSOCIETE.OptionsColumn.AllowSize = False
        Me.colSOCIETE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.colSOCIETE.Visible = True
        Me.colSOCIETE.VisibleIndex = 0
        Me.colSOCIETE.Width = 100
        '
        'colCOMPTE
        '
        Me.colCOMPTE.Caption = "Compte"
        Me.colCOMPTE.FieldName = "COMPTE"
        Me.colCOMPTE.MinWidth = 52
        Me.colCOMPTE.Name = "colCOMPTE"
        Me.colCOMPTE.OptionsColumn.AllowEdit = False
        Me.colCOMPTE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.colCOMPTE.OptionsColumn.AllowSize = False
        Me.colCOMPTE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.colCOMPTE.Visible = True
        Me.colCOMPTE.VisibleIndex = 1
        Me.colCOMPTE.Width = 86
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Profil"
        Me.GridColumn1.FieldName = "PROFIL"
        Me.GridColumn1.MinWidth = 10
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn1.OptionsColumn.AllowSize = False
        Me.GridColumn1.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.GridColumn1.Width = 153
        '
        'colOPERATION
        '
        Me.colOPERATION.Caption = "Opération"
        Me.colOPERATION.FieldName = "OPERATION"
        Me.colOPERATION.MinWidth = 50
        Me.colOPERATION.Name = "colOPERATION"
        Me.colOPERATION.OptionsColumn.AllowEdit = False
        Me.colOPERATION.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.colOPERATION.OptionsColumn.AllowSize = False
        Me.colOPERATION.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.colOPERATION.Visible = True
        Me.colOPERATION.VisibleIndex = 2
        Me.colOPERATION.Width = 88
        '
        'colMONTANT
        '
        Me.colMONTANT.AppearanceHeader.Options.UseTextOptions = True
        Me.colMONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colMONTANT.Caption = "Montant Seuil"
        Me.colMONTANT.DisplayFormat.FormatString = "#,###,###,##0 €"
        Me.colMONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colMONTANT.FieldName = "MONTANT"
        Me.colMONTANT.Name = "colMONTANT"
        Me.colMONTANT.OptionsColumn.AllowEdit = False
        Me.colMONTANT.OptionsColumn.AllowSize = False
        Me.colMONTANT.Visible = True
        Me.colMONTANT.VisibleIndex = 4
        Me.colMONTANT.Width = 71
        '
        'colDATE_CREATION
        '
        Me.colDATE_CREATION.Caption = "Créé le"
        Me.colDATE_CREATION.FieldName = "DATE_CREATION"
        Me.colDATE_CREATION.Name = "colDATE_CREATION"
        Me.colDATE_CREATION.OptionsColumn.AllowEdit = False
        Me.colDATE_CREATION.OptionsColumn.AllowSize = False
        Me.colDATE_CREATION.Width = 110
        '
        'colDATE_MODIFICATION
        '
        Me.colDATE_MODIFICATION.Caption = "Modifié le"
        Me.colDATE_MODIFICATION.FieldName = "DATE_MODIFICATION"
        Me.colDATE_MODIFICATION.Name = "colDATE_MODIFICATION"
        Me.colDATE_MODIFICATION.OptionsColumn.AllowEdit = False
        Me.colDATE_MODIFICATION.OptionsColumn.AllowSize = False
        Me.colDATE_MODIFICATION.Width = 120
        '
        'colCREATEUR_REGLE
        '
        Me.colCREATEUR_REGLE.Caption = "Créé par"
        Me.colCREATEUR_REGLE.FieldName = "CREATEUR_REGLE"
        Me.colCREATEUR_REGLE.Name = "colCREATEUR_REGLE"
        Me.colCREATEUR_REGLE.OptionsColumn.AllowEdit = False
        Me.colCREATEUR_REGLE.OptionsColumn.AllowSize = False
        Me.colCREATEUR_REGLE.Width = 65
        '
        'colMODIFICATEUR_REGLE
        '
        Me.colMODIFICATEUR_REGLE.Caption = "Modifié par"
        Me.colMODIFICATEUR_REGLE.FieldName = "MODIFICATEUR_REGLE"
        Me.colMODIFICATEUR_REGLE.Name = "colMODIFICATEUR_REGLE"
        Me.colMODIFICATEUR_REGLE.OptionsColumn.AllowEdit = False
        Me.colMODIFICATEUR_REGLE.OptionsColumn.AllowSize = False
        Me.colMODIFICATEUR_REGLE.Width = 81
        '
        'colETAT
        '
        Me.colETAT.AppearanceCell.Options.UseTextOptions = True
        Me.colETAT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colETAT.AppearanceHeader.Options.UseTextOptions = True
        Me.colETAT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colETAT.Caption = "Etat"
        Me.colETAT.ColumnEdit = Me.RIICCertEbics
        Me.colETAT.FieldName = "ETAT"
        Me.colETAT.Name = "colETAT"
        Me.colETAT.OptionsColumn.AllowEdit = False
        Me.colETAT.OptionsColumn.AllowSize = False
        Me.colETAT.Width = 70
        '
        'RIICCertEbics
        '
        Me.RIICCertEbics.Appearance.Options.UseTextOptions = True
        Me.RIICCertEbics.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.RIICCertEbics.AutoHeight = False
        Me.RIICCertEbics.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RIICCertEbics.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.RIICCertEbics.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", CType(0, Object), 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", CType(1, Object), 1)})
        Me.RIICCertEbics.Name = "RIICCertEbics"
        '
        'colCOCHEPROFIL
        '
        Me.colCOCHEPROFIL.Name = "colCOCHEPROFIL"
        Me.colCOCHEPROFIL.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.colCOCHEPROFIL.Width = 80
        '
        'colDOS_CODE
        '
        Me.colDOS_CODE.FieldName = "DOS_CODE"
        Me.colDOS_CODE.Name = "colDOS_CODE"
        '
        'colNombreSignatures
        '
        Me.colNombreSignatures.AppearanceCell.Options.UseTextOptions = True
        Me.colNombreSignatures.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colNombreSignatures.AppearanceHeader.Options.UseTextOptions = True
        Me.colNombreSignatures.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colNombreSignatures.Caption = "Nombre de Signataires"
        Me.colNombreSignatures.FieldName = "NB_SIGNATAIRES_REQUIS"
        Me.colNombreSignatures.Name = "colNombreSignatures"
        Me.colNombreSignatures.OptionsColumn.AllowEdit = False
        Me.colNombreSignatures.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.colNombreSignatures.OptionsColumn.AllowMove = False
        Me.colNombreSignatures.OptionsColumn.AllowShowHide = False
        Me.colNombreSignatures.OptionsColumn.AllowSize = False
        Me.colNombreSignatures.Visible = True
        Me.colNombreSignatures.VisibleIndex = 3
        Me.colNombreSignatures.Width = 68
        '
        'colIDSERVICE
        '
        Me.colIDSERVICE.Caption = "ID_SERVICE"
        Me.colIDSERVICE.FieldName = "ID_SERVICE"
        Me.colIDSERVICE.Name = "colIDSERVICE"
        Me.colIDSERVICE.OptionsColumn.AllowEdit = False
        Me.colIDSERVICE.Width = 68
        '
        'colMODE
        '
        Me.colMODE.Caption = "MODE"
        Me.colMODE.FieldName = "MODE"
        Me.colMODE.Name = "colMODE"
        Me.colMODE.OptionsColumn.AllowEdit = False
        Me.colMODE.Width = 60
        '
        'chkModifProfil
        '
        Me.chkModifProfil.AutoHeight = False
        Me.chkModifProfil.Name = "chkModifProfil"
        '
        'RepositoryItemCheckedComboBoxEdit1
        '
        Me.RepositoryItemCheckedComboBoxEdit1.AutoHeight = False
        Me.RepositoryItemCheckedComboBoxEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCheckedComboBoxEdit1.Name = "RepositoryItemCheckedComboBoxEdit1"
        '
        'RepositoryItemRadioGroup1
        '
        Me.RepositoryItemRadioGroup1.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem, New DevExpress.XtraEditors.Controls.RadioGroupItem, New DevExpress.XtraEditors.Controls.RadioGroupItem})
        Me.RepositoryItemRadioGroup1.Name = "RepositoryItemRadioGroup1"
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.PanelControl2)
        Me.XtraTabPage1.Controls.Add(Me.PanelControl1)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(837, 504)
        Me.XtraTabPage1.Text = "Divers"
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.btnParametrerMailSpecifique)
        Me.PanelControl2.Controls.Add(Me.chkMailSignataires_Specifique)
        Me.PanelControl2.Controls.Add(Me.chkMailSignataires_ParDefaut)
        Me.PanelControl2.Controls.Add(Me.LabelControl3)
        Me.PanelControl2.Location = New System.Drawing.Point(401, 24)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(421, 176)
        Me.PanelControl2.TabIndex = 1012
        '
        'btnParametrerMailSpecifique
        '
        Me.btnParametrerMailSpecifique.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnParametrerMailSpecifique.Appearance.Options.UseTextOptions = True
        Me.btnParametrerMailSpecifique.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.btnParametrerMailSpecifique.Enabled = False
        Me.btnParametrerMailSpecifique.Image = My.Resources.Resources.documents_gear
        Me.btnParametrerMailSpecifique.Location = New System.Drawing.Point(140, 63)
        Me.btnParametrerMailSpecifique.Name = "btnParametrerMailSpecifique"
        Me.btnParametrerMailSpecifique.Size = New System.Drawing.Size(120, 25)
        Me.btnParametrerMailSpecifique.TabIndex = 1014
        Me.btnParametrerMailSpecifique.Text = "Paramétrer le mail"
        '
        'chkMailSignataires_Specifique
        '
        Me.chkMailSignataires_Specifique.Location = New System.Drawing.Point(18, 66)
        Me.chkMailSignataires_Specifique.Name = "chkMailSignataires_Specifique"
        Me.chkMailSignataires_Specifique.Properties.Caption = "Mail spécifique"
        Me.chkMailSignataires_Specifique.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.chkMailSignataires_Specifique.Properties.RadioGroupIndex = 2
        Me.chkMailSignataires_Specifique.Size = New System.Drawing.Size(105, 18)
        Me.chkMailSignataires_Specifique.TabIndex = 1013
        Me.chkMailSignataires_Specifique.TabStop = False
        '
        'chkMailSignataires_ParDefaut
        '
        Me.chkMailSignataires_ParDefaut.EditValue = True
        Me.chkMailSignataires_ParDefaut.Location = New System.Drawing.Point(18, 41)
        Me.chkMailSignataires_ParDefaut.Name = "chkMailSignataires_ParDefaut"
        Me.chkMailSignataires_ParDefaut.Properties.Caption = "Mail par défaut"
        Me.chkMailSignataires_ParDefaut.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.chkMailSignataires_ParDefaut.Properties.RadioGroupIndex = 2
        Me.chkMailSignataires_ParDefaut.Size = New System.Drawing.Size(114, 18)
        Me.chkMailSignataires_ParDefaut.TabIndex = 1012
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl3.Appearance.Options.UseBackColor = True
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseTextOptions = True
        Me.LabelControl3.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl3.LineVisible = True
        Me.LabelControl3.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LabelControl3.Size = New System.Drawing.Size(421, 13)
        Me.LabelControl3.TabIndex = 1008
        Me.LabelControl3.Text = "Mail d'alerte des signataires / valideurs"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.rbtPourFluxAvecService)
        Me.PanelControl1.Controls.Add(Me.rbtPourTousLesFlux)
        Me.PanelControl1.Controls.Add(Me.rbtEmpecherEnvoi)
        Me.PanelControl1.Controls.Add(Me.rbtAutoriserEnvoi)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Location = New System.Drawing.Point(14, 24)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(381, 176)
        Me.PanelControl1.TabIndex = 1011
        '
        'rbtPourFluxAvecService
        '
        Me.rbtPourFluxAvecService.Location = New System.Drawing.Point(60, 91)
        Me.rbtPourFluxAvecService.Name = "rbtPourFluxAvecService"
        Me.rbtPourFluxAvecService.Properties.Caption = "Pour les flux associés à un service"
        Me.rbtPourFluxAvecService.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.rbtPourFluxAvecService.Properties.RadioGroupIndex = 2
        Me.rbtPourFluxAvecService.Size = New System.Drawing.Size(225, 18)
        Me.rbtPourFluxAvecService.TabIndex = 1015
        Me.rbtPourFluxAvecService.TabStop = False
        '
        'rbtPourTousLesFlux
        '
        Me.rbtPourTousLesFlux.Location = New System.Drawing.Point(60, 116)
        Me.rbtPourTousLesFlux.Name = "rbtPourTousLesFlux"
        Me.rbtPourTousLesFlux.Properties.Caption = "Pour tous les flux"
        Me.rbtPourTousLesFlux.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.rbtPourTousLesFlux.Properties.RadioGroupIndex = 2
        Me.rbtPourTousLesFlux.Size = New System.Drawing.Size(152, 18)
        Me.rbtPourTousLesFlux.TabIndex = 1014
        Me.rbtPourTousLesFlux.TabStop = False
        '
        'rbtEmpecherEnvoi
        '
        Me.rbtEmpecherEnvoi.Location = New System.Drawing.Point(18, 66)
        Me.rbtEmpecherEnvoi.Name = "rbtEmpecherEnvoi"
        Me.rbtEmpecherEnvoi.Properties.Caption = "Empêcher l'envoi de flux insuffisamment signé :"
        Me.rbtEmpecherEnvoi.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.rbtEmpecherEnvoi.Properties.RadioGroupIndex = 1
        Me.rbtEmpecherEnvoi.Size = New System.Drawing.Size(277, 18)
        Me.rbtEmpecherEnvoi.TabIndex = 1013
        Me.rbtEmpecherEnvoi.TabStop = False
        '
        'rbtAutoriserEnvoi
        '
        Me.rbtAutoriserEnvoi.Location = New System.Drawing.Point(18, 41)
        Me.rbtAutoriserEnvoi.Name = "rbtAutoriserEnvoi"
        Me.rbtAutoriserEnvoi.Properties.Caption = "Autoriser l'envoi de flux insuffisamment signé en mode Transport"
        Me.rbtAutoriserEnvoi.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.rbtAutoriserEnvoi.Properties.RadioGroupIndex = 1
        Me.rbtAutoriserEnvoi.Size = New System.Drawing.Size(347, 18)
        Me.rbtAutoriserEnvoi.TabIndex = 1012
        Me.rbtAutoriserEnvoi.TabStop = False
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl1.LineVisible = True
        Me.LabelControl1.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LabelControl1.Size = New System.Drawing.Size(381, 13)
        Me.LabelControl1.TabIndex = 1008
        Me.LabelControl1.Text = "Gestion des flux insuffisamment signés"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(154, 65)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(307, 13)
        Me.LabelControl6.TabIndex = 1003
        Me.LabelControl6.Text = "Gérer les profils utilisant le chemin de base de données suivant :"
        '
        'cbeCheminDonnees
        '
        Me.cbeCheminDonnees.Location = New System.Drawing.Point(467, 62)
        Me.cbeCheminDonnees.Name = "cbeCheminDonnees"
        Me.cbeCheminDonnees.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeCheminDonnees.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeCheminDonnees.Size = New System.Drawing.Size(381, 20)
        Me.cbeCheminDonnees.TabIndex = 1004
        '
        'FormAccueilParamParapheur
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(994, 688)
        Me.Controls.Add(Me.cbeCheminDonnees)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.ckeActiverParapheur)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblEnTete)
        Me.Controls.Add(Me.LogoEvreRa)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormAccueilParamParapheur"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Suite Entreprise v2 : Accueil gestion du Parapheur"
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.LogoEvreRa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckeActiverParapheur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControlProfil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetGrille, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableGrille, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewProfil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RICETransport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RICESignature, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RITEAdresseMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RICPlafondSimple, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RICPlafondDouble, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RITEMontantSimpleSignature, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RITEMontantDoubleSignature, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.icEtats, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabProfils.ResumeLayout(False)
        Me.XtraTabServices.ResumeLayout(False)
        Me.XtraTabServices.PerformLayout()
        CType(Me.gcPanierSuperSignataire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvPanierSuperSignataire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RICPlafondSS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XTCModeSignature, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XTCModeSignature.ResumeLayout(False)
        Me.P2P.ResumeLayout(False)
        CType(Me.GridControlP2P, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewP2P, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckedComboBoxEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemRadioGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PANIER.ResumeLayout(False)
        Me.PANIER.PerformLayout()
        CType(Me.gcPanier, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvPanier, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ricbPanierPlafond, System.ComponentModel.ISupportInitialize).EndInit()
        Me.COLLEGE.ResumeLayout(False)
        Me.COLLEGE.PerformLayout()
        CType(Me.gcCollegeB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvCollegeB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ricbCollegeBPlafond, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcCollegeA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvCollegeA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ricbCollegeAPlafond, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControlServices, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetGrilleServices, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableGrilleServices, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewServices, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RIICCertEbics, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkModifProfil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckedComboBoxEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemRadioGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.chkMailSignataires_Specifique.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMailSignataires_ParDefaut.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.rbtPourFluxAvecService.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rbtPourTousLesFlux.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rbtEmpecherEnvoi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rbtAutoriserEnvoi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeCheminDonnees.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
