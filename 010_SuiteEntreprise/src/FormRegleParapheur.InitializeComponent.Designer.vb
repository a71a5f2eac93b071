Partial Public Class FormRegleParapheur
    Inherits DevExpress.XtraEditors.XtraForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRegleParapheur))
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnEnregistrerEtDupliquer = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEnregistrerEtNouveau = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAnnuler = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.btnEnregistrer = New DevExpress.XtraEditors.SimpleButton()
        Me.LogoEvreRa = New System.Windows.Forms.PictureBox()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.lueOperation = New DevExpress.XtraEditors.LookUpEdit()
        Me.lueSociete = New DevExpress.XtraEditors.LookUpEdit()
        Me.lueCompte = New DevExpress.XtraEditors.LookUpEdit()
        Me.DataTableCompte = New System.Data.DataTable()
        Me.DOS_CODE = New System.Data.DataColumn()
        Me.DOS_INTITULE = New System.Data.DataColumn()
        Me.DataTableSociete = New System.Data.DataTable()
        Me.SOC_CODE = New System.Data.DataColumn()
        Me.SOC_NOM = New System.Data.DataColumn()
        Me.LIBELLE = New System.Data.DataColumn()
        Me.EXTENSION = New System.Data.DataColumn()
        Me.DataTableOperation = New System.Data.DataTable()
        Me.DataSetOperation = New System.Data.DataSet()
        Me.txtMontant = New DevExpress.XtraEditors.TextEdit()
        Me.ckeMontantDoubleSignature = New DevExpress.XtraEditors.CheckEdit()
        Me.pnlDetail = New DevExpress.XtraEditors.PanelControl()
        Me.lblGeneral = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.gcPanierSuperSignataire = New DevExpress.XtraGrid.GridControl()
        Me.gvPanierSuperSignataire = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colNomProfilSuperSignataire = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPlafondProfilSuperSignataire = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RICPlafondSS = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.LBCPanierProfilsDispoSuperSignataire = New DevExpress.XtraEditors.ListBoxControl()
        Me.RetirerDuPanierSuperSignataire = New DevExpress.XtraEditors.SimpleButton()
        Me.AjouterAuPanierSuperSignataire = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.ricbP2PPlafond = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.rbtModeP2P = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.rbtModeCollege = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.rbtModePanier = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.XTCModeSignature = New DevExpress.XtraTab.XtraTabControl()
        Me.PANIER = New DevExpress.XtraTab.XtraTabPage()
        Me.gcPanier = New DevExpress.XtraGrid.GridControl()
        Me.gvPanier = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colPanierProfil = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPanierMontant = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ricbPanierPlafond = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.LBCPanierProfilsDispo = New DevExpress.XtraEditors.ListBoxControl()
        Me.RetirerDuPanier = New DevExpress.XtraEditors.SimpleButton()
        Me.AjouterAuPanier = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.COLLEGE = New DevExpress.XtraTab.XtraTabPage()
        Me.gcCollegeB = New DevExpress.XtraGrid.GridControl()
        Me.gvCollegeB = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colCollegeBProfil = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCollegeBPlafond = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ricbCollegeBPlafond = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.gcCollegeA = New DevExpress.XtraGrid.GridControl()
        Me.gvCollegeA = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colCollegeAProfil = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCollegeAPlafond = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ricbCollegeAPlafond = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.LBCProfilsSignataires = New DevExpress.XtraEditors.ListBoxControl()
        Me.SupprimerDuGroupeA = New DevExpress.XtraEditors.SimpleButton()
        Me.SupprimerDuGroupeB = New DevExpress.XtraEditors.SimpleButton()
        Me.AjouterAuGroupeB = New DevExpress.XtraEditors.SimpleButton()
        Me.AjouterAuGroupeA = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.P2P = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControlP2P = New DevExpress.XtraGrid.GridControl()
        Me.GridViewP2P = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colProfil1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RIIProfil1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.colProfil2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RIIProfil2 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.colSupprimer = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.riicbSuppr = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.icP2P = New DevExpress.Utils.ImageCollection(Me.components)
        Me.colPlafond2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DataSetP2P = New System.Data.DataSet()
        Me.DataTableP2P = New System.Data.DataTable()
        Me.PROFIL_SE_1 = New System.Data.DataColumn()
        Me.PROFIL_SE_2 = New System.Data.DataColumn()
        Me.SUPPRIMER = New System.Data.DataColumn()
        Me.PLAFOND = New System.Data.DataColumn()
        Me.DataTableProfilsPotentielsP2P = New System.Data.DataTable()
        Me.PROFIL_SE_1_P = New System.Data.DataColumn()
        Me.PROFIL_SE_2_P = New System.Data.DataColumn()
        Me.DataSetCollege = New System.Data.DataSet()
        Me.DataTableGroupeA = New System.Data.DataTable()
        Me.PROFIL_GROUPE_A = New System.Data.DataColumn()
        Me.PLAFOND_A = New System.Data.DataColumn()
        Me.DataTableGroupeB = New System.Data.DataTable()
        Me.PROFIL_GROUPE_B = New System.Data.DataColumn()
        Me.PLAFOND_B = New System.Data.DataColumn()
        Me.DataTableProfilsPotentielsCollege = New System.Data.DataTable()
        Me.PROFIL_GROUPE_P = New System.Data.DataColumn()
        Me.DataSetPanier = New System.Data.DataSet()
        Me.DataTablePanier = New System.Data.DataTable()
        Me.PROFIL_PANIER = New System.Data.DataColumn()
        Me.PLAFOND_PANIER = New System.Data.DataColumn()
        Me.DataTableProfilsPotentielsPanier = New System.Data.DataTable()
        Me.PROFIL_PANIER_P = New System.Data.DataColumn()
        Me.DataTablePanierSuperSignataire = New System.Data.DataTable()
        Me.PROFIL_PANIER_SS = New System.Data.DataColumn()
        Me.PLAFOND_SS = New System.Data.DataColumn()
        Me.DataTableProfilsPotentielsPanierSuperSignataire = New System.Data.DataTable()
        Me.PROFIL_PANIER_P_SS = New System.Data.DataColumn()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.LogoEvreRa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueOperation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueSociete.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueCompte.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableSociete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableOperation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetOperation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMontant.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckeMontantDoubleSignature.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDetail.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.gcPanierSuperSignataire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvPanierSuperSignataire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RICPlafondSS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LBCPanierProfilsDispoSuperSignataire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ricbP2PPlafond, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.XTCModeSignature, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XTCModeSignature.SuspendLayout()
        Me.PANIER.SuspendLayout()
        CType(Me.gcPanier, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvPanier, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ricbPanierPlafond, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LBCPanierProfilsDispo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.COLLEGE.SuspendLayout()
        CType(Me.gcCollegeB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvCollegeB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ricbCollegeBPlafond, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcCollegeA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvCollegeA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ricbCollegeAPlafond, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LBCProfilsSignataires, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P2P.SuspendLayout()
        CType(Me.GridControlP2P, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewP2P, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RIIProfil1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RIIProfil2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.riicbSuppr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.icP2P, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetP2P, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableP2P, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableProfilsPotentielsP2P, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetCollege, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableGroupeA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableGroupeB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableProfilsPotentielsCollege, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetPanier, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTablePanier, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableProfilsPotentielsPanier, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTablePanierSuperSignataire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableProfilsPotentielsPanierSuperSignataire, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.btnEnregistrerEtDupliquer)
        Me.Panel1.Controls.Add(Me.btnEnregistrerEtNouveau)
        Me.Panel1.Controls.Add(Me.btnAnnuler)
        Me.Panel1.Controls.Add(Me.LabelControl4)
        Me.Panel1.Controls.Add(Me.btnEnregistrer)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 601)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(794, 40)
        Me.Panel1.TabIndex = 0
        '
        'btnEnregistrerEtDupliquer
        '
        Me.btnEnregistrerEtDupliquer.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEnregistrerEtDupliquer.Location = New System.Drawing.Point(326, 9)
        Me.btnEnregistrerEtDupliquer.Name = "btnEnregistrerEtDupliquer"
        Me.btnEnregistrerEtDupliquer.Size = New System.Drawing.Size(130, 26)
        Me.btnEnregistrerEtDupliquer.TabIndex = 1003
        Me.btnEnregistrerEtDupliquer.Text = "Enregistrer et Dupliquer"
        '
        'btnEnregistrerEtNouveau
        '
        Me.btnEnregistrerEtNouveau.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEnregistrerEtNouveau.Location = New System.Drawing.Point(462, 9)
        Me.btnEnregistrerEtNouveau.Name = "btnEnregistrerEtNouveau"
        Me.btnEnregistrerEtNouveau.Size = New System.Drawing.Size(130, 26)
        Me.btnEnregistrerEtNouveau.TabIndex = 1002
        Me.btnEnregistrerEtNouveau.Text = "Enregistrer et Nouveau"
        '
        'btnAnnuler
        '
        Me.btnAnnuler.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnnuler.Location = New System.Drawing.Point(695, 9)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(87, 26)
        Me.btnAnnuler.TabIndex = 1001
        Me.btnAnnuler.Text = "Quitter"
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
        Me.LabelControl4.Size = New System.Drawing.Size(794, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'btnEnregistrer
        '
        Me.btnEnregistrer.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEnregistrer.Location = New System.Drawing.Point(598, 9)
        Me.btnEnregistrer.Name = "btnEnregistrer"
        Me.btnEnregistrer.Size = New System.Drawing.Size(91, 26)
        Me.btnEnregistrer.TabIndex = 0
        Me.btnEnregistrer.Text = "Enregistrer"
        '
        'LogoEvreRa
        '
        Me.LogoEvreRa.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LogoEvreRa.Location = New System.Drawing.Point(-1996, 0)
        Me.LogoEvreRa.Name = "LogoEvreRa"
        Me.LogoEvreRa.Size = New System.Drawing.Size(248, 52)
        Me.LogoEvreRa.TabIndex = 999
        Me.LogoEvreRa.TabStop = False
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(352, 20)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(130, 13)
        Me.LabelControl1.TabIndex = 1001
        Me.LabelControl1.Text = "PANIER DE SIGNATAIRES :"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(11, 52)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(88, 13)
        Me.LabelControl2.TabIndex = 1002
        Me.LabelControl2.Text = "Compte rattaché :"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(292, 52)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(88, 13)
        Me.LabelControl5.TabIndex = 1004
        Me.LabelControl5.Text = "Type d'opération :"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(11, 26)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(42, 13)
        Me.LabelControl6.TabIndex = 1005
        Me.LabelControl6.Text = "Société :"
        '
        'lueOperation
        '
        Me.lueOperation.Location = New System.Drawing.Point(386, 49)
        Me.lueOperation.Name = "lueOperation"
        Me.lueOperation.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.lueOperation.Properties.BestFitRowCount = 11
        Me.lueOperation.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueOperation.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LIBELLE", 5, "LIBELLE")})
        Me.lueOperation.Properties.DropDownRows = 11
        Me.lueOperation.Properties.NullText = ""
        Me.lueOperation.Properties.PopupSizeable = False
        Me.lueOperation.Properties.ShowFooter = False
        Me.lueOperation.Properties.ShowHeader = False
        Me.lueOperation.Size = New System.Drawing.Size(166, 20)
        Me.lueOperation.TabIndex = 1011
        '
        'lueSociete
        '
        Me.lueSociete.Location = New System.Drawing.Point(105, 23)
        Me.lueSociete.Name = "lueSociete"
        Me.lueSociete.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueSociete.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("SOC_CODE", "SOC_CODE", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("SOC_NOM", "SOC_NOM")})
        Me.lueSociete.Properties.NullText = ""
        Me.lueSociete.Properties.PopupSizeable = False
        Me.lueSociete.Properties.ShowFooter = False
        Me.lueSociete.Properties.ShowHeader = False
        Me.lueSociete.Size = New System.Drawing.Size(166, 20)
        Me.lueSociete.TabIndex = 1012
        '
        'lueCompte
        '
        Me.lueCompte.Location = New System.Drawing.Point(105, 49)
        Me.lueCompte.Name = "lueCompte"
        Me.lueCompte.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueCompte.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DOS_CODE", "DOS_CODE", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DOS_INTITULE", "DOS_INTITULE")})
        Me.lueCompte.Properties.NullText = ""
        Me.lueCompte.Properties.PopupSizeable = False
        Me.lueCompte.Properties.ShowFooter = False
        Me.lueCompte.Properties.ShowHeader = False
        Me.lueCompte.Size = New System.Drawing.Size(166, 20)
        Me.lueCompte.TabIndex = 1013
        '
        'DataTableCompte
        '
        Me.DataTableCompte.Columns.AddRange(New System.Data.DataColumn() {Me.DOS_CODE, Me.DOS_INTITULE})
        Me.DataTableCompte.TableName = "DataTableCompte"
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
        'DataTableSociete
        '
        Me.DataTableSociete.Columns.AddRange(New System.Data.DataColumn() {Me.SOC_CODE, Me.SOC_NOM})
        Me.DataTableSociete.TableName = "DataTableSociete"
        '
        'SOC_CODE
        '
        Me.SOC_CODE.ColumnName = "SOC_CODE"
        Me.SOC_CODE.DataType = GetType(Integer)
        '
        'SOC_NOM
        '
        Me.SOC_NOM.ColumnName = "SOC_NOM"
        '
        'LIBELLE
        '
        Me.LIBELLE.ColumnName = "LIBELLE"
        '
        'EXTENSION
        '
        Me.EXTENSION.ColumnName = "EXTENSION"
        '
        'DataTableOperation
        '
        Me.DataTableOperation.Columns.AddRange(New System.Data.DataColumn() {Me.EXTENSION, Me.LIBELLE})
        Me.DataTableOperation.TableName = "DataTableOperation"
        '
        'DataSetOperation
        '
        Me.DataSetOperation.DataSetName = "NewDataSet"
        Me.DataSetOperation.Tables.AddRange(New System.Data.DataTable() {Me.DataTableOperation, Me.DataTableSociete, Me.DataTableCompte})
        '
        'txtMontant
        '
        Me.txtMontant.EditValue = ""
        Me.txtMontant.Location = New System.Drawing.Point(96, 28)
        Me.txtMontant.Name = "txtMontant"
        Me.txtMontant.Properties.DisplayFormat.FormatString = "#,###,###,##0 €"
        Me.txtMontant.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtMontant.Properties.Mask.EditMask = "c0"
        Me.txtMontant.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtMontant.Properties.Mask.ShowPlaceHolders = False
        Me.txtMontant.Properties.MaxLength = 12
        Me.txtMontant.Size = New System.Drawing.Size(140, 20)
        Me.txtMontant.TabIndex = 1015
        '
        'ckeMontantDoubleSignature
        '
        Me.ckeMontantDoubleSignature.Location = New System.Drawing.Point(11, 28)
        Me.ckeMontantDoubleSignature.Name = "ckeMontantDoubleSignature"
        Me.ckeMontantDoubleSignature.Properties.Caption = "A partir de :"
        Me.ckeMontantDoubleSignature.Size = New System.Drawing.Size(79, 19)
        Me.ckeMontantDoubleSignature.TabIndex = 1017
        '
        'pnlDetail
        '
        Me.pnlDetail.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlDetail.Controls.Add(Me.lblGeneral)
        Me.pnlDetail.Controls.Add(Me.lueOperation)
        Me.pnlDetail.Controls.Add(Me.LabelControl5)
        Me.pnlDetail.Controls.Add(Me.LabelControl6)
        Me.pnlDetail.Controls.Add(Me.lueSociete)
        Me.pnlDetail.Controls.Add(Me.lueCompte)
        Me.pnlDetail.Controls.Add(Me.LabelControl2)
        Me.pnlDetail.Location = New System.Drawing.Point(91, 12)
        Me.pnlDetail.Name = "pnlDetail"
        Me.pnlDetail.Size = New System.Drawing.Size(594, 75)
        Me.pnlDetail.TabIndex = 1018
        '
        'lblGeneral
        '
        Me.lblGeneral.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblGeneral.Appearance.Options.UseBackColor = True
        Me.lblGeneral.Appearance.Options.UseFont = True
        Me.lblGeneral.Appearance.Options.UseTextOptions = True
        Me.lblGeneral.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblGeneral.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblGeneral.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblGeneral.LineVisible = True
        Me.lblGeneral.Location = New System.Drawing.Point(0, 0)
        Me.lblGeneral.Name = "lblGeneral"
        Me.lblGeneral.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblGeneral.Size = New System.Drawing.Size(594, 13)
        Me.lblGeneral.TabIndex = 1008
        Me.lblGeneral.Text = "Service"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.SimpleButton1)
        Me.PanelControl1.Controls.Add(Me.LabelControl7)
        Me.PanelControl1.Controls.Add(Me.XtraTabControl1)
        Me.PanelControl1.Location = New System.Drawing.Point(90, 95)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(595, 205)
        Me.PanelControl1.TabIndex = 1031
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Image = CType(resources.GetObject("SimpleButton1.Image"), System.Drawing.Image)
        Me.SimpleButton1.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton1.Location = New System.Drawing.Point(205, 0)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(20, 20)
        Me.SimpleButton1.TabIndex = 1023
        Me.SimpleButton1.ToolTipTitle = "Indiquez les profils dont la signature confirmera à elle seule le flux en attente " & _
            "de signature"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl7.Appearance.Options.UseBackColor = True
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl7.LineVisible = True
        Me.LabelControl7.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LabelControl7.Size = New System.Drawing.Size(595, 19)
        Me.LabelControl7.TabIndex = 1022
        Me.LabelControl7.Text = "Confirmation par Simple Signature         "
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Location = New System.Drawing.Point(15, 29)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.ShowTabHeader = DevExpress.Utils.DefaultBoolean.[False]
        Me.XtraTabControl1.Size = New System.Drawing.Size(570, 173)
        Me.XtraTabControl1.TabIndex = 1010
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.gcPanierSuperSignataire)
        Me.XtraTabPage1.Controls.Add(Me.LBCPanierProfilsDispoSuperSignataire)
        Me.XtraTabPage1.Controls.Add(Me.RetirerDuPanierSuperSignataire)
        Me.XtraTabPage1.Controls.Add(Me.AjouterAuPanierSuperSignataire)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl8)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl15)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(563, 166)
        Me.XtraTabPage1.Text = "Panier"
        '
        'gcPanierSuperSignataire
        '
        Me.gcPanierSuperSignataire.Location = New System.Drawing.Point(352, 39)
        Me.gcPanierSuperSignataire.MainView = Me.gvPanierSuperSignataire
        Me.gcPanierSuperSignataire.Name = "gcPanierSuperSignataire"
        Me.gcPanierSuperSignataire.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RICPlafondSS})
        Me.gcPanierSuperSignataire.Size = New System.Drawing.Size(179, 119)
        Me.gcPanierSuperSignataire.TabIndex = 1024
        Me.gcPanierSuperSignataire.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvPanierSuperSignataire})
        '
        'gvPanierSuperSignataire
        '
        Me.gvPanierSuperSignataire.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colNomProfilSuperSignataire, Me.colPlafondProfilSuperSignataire})
        Me.gvPanierSuperSignataire.GridControl = Me.gcPanierSuperSignataire
        Me.gvPanierSuperSignataire.Name = "gvPanierSuperSignataire"
        Me.gvPanierSuperSignataire.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.gvPanierSuperSignataire.OptionsView.ShowGroupPanel = False
        Me.gvPanierSuperSignataire.OptionsView.ShowIndicator = False
        '
        'colNomProfilSuperSignataire
        '
        Me.colNomProfilSuperSignataire.Caption = "Profil"
        Me.colNomProfilSuperSignataire.FieldName = "PROFIL_SE"
        Me.colNomProfilSuperSignataire.Name = "colNomProfilSuperSignataire"
        Me.colNomProfilSuperSignataire.OptionsColumn.AllowEdit = False
        Me.colNomProfilSuperSignataire.Visible = True
        Me.colNomProfilSuperSignataire.VisibleIndex = 0
        '
        'colPlafondProfilSuperSignataire
        '
        Me.colPlafondProfilSuperSignataire.Caption = "Plafond"
        Me.colPlafondProfilSuperSignataire.ColumnEdit = Me.RICPlafondSS
        Me.colPlafondProfilSuperSignataire.DisplayFormat.FormatString = "#,###,###,##0.00"
        Me.colPlafondProfilSuperSignataire.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colPlafondProfilSuperSignataire.FieldName = "PLAFOND"
        Me.colPlafondProfilSuperSignataire.Name = "colPlafondProfilSuperSignataire"
        Me.colPlafondProfilSuperSignataire.Visible = True
        Me.colPlafondProfilSuperSignataire.VisibleIndex = 1
        '
        'RICPlafondSS
        '
        Me.RICPlafondSS.Appearance.Options.UseTextOptions = True
        Me.RICPlafondSS.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.RICPlafondSS.AutoHeight = False
        Me.RICPlafondSS.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RICPlafondSS.EditFormat.FormatString = "#,###,###,##0.00"
        Me.RICPlafondSS.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RICPlafondSS.Items.AddRange(New Object() {"Pas de limite", "Entrer un montant ..."})
        Me.RICPlafondSS.Name = "RICPlafondSS"
        '
        'LBCPanierProfilsDispoSuperSignataire
        '
        Me.LBCPanierProfilsDispoSuperSignataire.Location = New System.Drawing.Point(20, 39)
        Me.LBCPanierProfilsDispoSuperSignataire.Name = "LBCPanierProfilsDispoSuperSignataire"
        Me.LBCPanierProfilsDispoSuperSignataire.Size = New System.Drawing.Size(184, 119)
        Me.LBCPanierProfilsDispoSuperSignataire.TabIndex = 1023
        '
        'RetirerDuPanierSuperSignataire
        '
        Me.RetirerDuPanierSuperSignataire.Location = New System.Drawing.Point(239, 98)
        Me.RetirerDuPanierSuperSignataire.Name = "RetirerDuPanierSuperSignataire"
        Me.RetirerDuPanierSuperSignataire.Size = New System.Drawing.Size(88, 23)
        Me.RetirerDuPanierSuperSignataire.TabIndex = 1022
        Me.RetirerDuPanierSuperSignataire.Text = "<<"
        '
        'AjouterAuPanierSuperSignataire
        '
        Me.AjouterAuPanierSuperSignataire.Location = New System.Drawing.Point(239, 69)
        Me.AjouterAuPanierSuperSignataire.Name = "AjouterAuPanierSuperSignataire"
        Me.AjouterAuPanierSuperSignataire.Size = New System.Drawing.Size(88, 23)
        Me.AjouterAuPanierSuperSignataire.TabIndex = 1021
        Me.AjouterAuPanierSuperSignataire.Text = ">>"
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(20, 20)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(117, 13)
        Me.LabelControl8.TabIndex = 1020
        Me.LabelControl8.Text = "PROFILS DISPONIBLES :"
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(352, 20)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(130, 13)
        Me.LabelControl15.TabIndex = 1001
        Me.LabelControl15.Text = "PANIER DE SIGNATAIRES :"
        '
        'ricbP2PPlafond
        '
        Me.ricbP2PPlafond.Appearance.Options.UseTextOptions = True
        Me.ricbP2PPlafond.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ricbP2PPlafond.AutoHeight = False
        Me.ricbP2PPlafond.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ricbP2PPlafond.EditFormat.FormatString = "#,###,###,##0.00"
        Me.ricbP2PPlafond.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ricbP2PPlafond.Items.AddRange(New Object() {"Pas de limite", "Entrer un montant ..."})
        Me.ricbP2PPlafond.Name = "ricbP2PPlafond"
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
        Me.ToolTipController1.AutoPopDelay = 50000
        Me.ToolTipController1.CloseOnClick = DevExpress.Utils.DefaultBoolean.[False]
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.SimpleButton2)
        Me.PanelControl3.Controls.Add(Me.LabelControl9)
        Me.PanelControl3.Controls.Add(Me.LabelControl3)
        Me.PanelControl3.Controls.Add(Me.rbtModeP2P)
        Me.PanelControl3.Controls.Add(Me.rbtModeCollege)
        Me.PanelControl3.Controls.Add(Me.rbtModePanier)
        Me.PanelControl3.Controls.Add(Me.XTCModeSignature)
        Me.PanelControl3.Controls.Add(Me.ckeMontantDoubleSignature)
        Me.PanelControl3.Controls.Add(Me.txtMontant)
        Me.PanelControl3.Location = New System.Drawing.Point(90, 322)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(595, 268)
        Me.PanelControl3.TabIndex = 1021
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Image = CType(resources.GetObject("SimpleButton2.Image"), System.Drawing.Image)
        Me.SimpleButton2.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton2.Location = New System.Drawing.Point(206, 0)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(20, 20)
        Me.SimpleButton2.TabIndex = 1025
        Me.SimpleButton2.ToolTipTitle = "Indiquez les profils dans le cas d'une confirmation par double signature"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl9.Appearance.Options.UseBackColor = True
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl9.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl9.LineVisible = True
        Me.LabelControl9.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LabelControl9.Size = New System.Drawing.Size(595, 19)
        Me.LabelControl9.TabIndex = 1024
        Me.LabelControl9.Text = "Confirmation par Double Signature         "
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(242, 31)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(328, 13)
        Me.LabelControl3.TabIndex = 1018
        Me.LabelControl3.Text = "(si non coché : double signature obligatoire quel que soit le montant)"
        '
        'rbtModeP2P
        '
        Me.rbtModeP2P.Location = New System.Drawing.Point(353, 60)
        Me.rbtModeP2P.Name = "rbtModeP2P"
        Me.rbtModeP2P.Size = New System.Drawing.Size(66, 20)
        Me.rbtModeP2P.TabIndex = 1011
        Me.rbtModeP2P.Values.Text = "Couples"
        '
        'rbtModeCollege
        '
        Me.rbtModeCollege.Location = New System.Drawing.Point(260, 60)
        Me.rbtModeCollege.Name = "rbtModeCollege"
        Me.rbtModeCollege.Size = New System.Drawing.Size(64, 20)
        Me.rbtModeCollege.TabIndex = 1011
        Me.rbtModeCollege.Values.Text = "Collège"
        '
        'rbtModePanier
        '
        Me.rbtModePanier.Checked = True
        Me.rbtModePanier.Location = New System.Drawing.Point(180, 60)
        Me.rbtModePanier.Name = "rbtModePanier"
        Me.rbtModePanier.Size = New System.Drawing.Size(56, 20)
        Me.rbtModePanier.TabIndex = 1011
        Me.rbtModePanier.Values.Text = "Panier"
        '
        'XTCModeSignature
        '
        Me.XTCModeSignature.Location = New System.Drawing.Point(10, 90)
        Me.XTCModeSignature.Name = "XTCModeSignature"
        Me.XTCModeSignature.SelectedTabPage = Me.PANIER
        Me.XTCModeSignature.ShowTabHeader = DevExpress.Utils.DefaultBoolean.[False]
        Me.XTCModeSignature.Size = New System.Drawing.Size(570, 173)
        Me.XTCModeSignature.TabIndex = 1009
        Me.XTCModeSignature.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.PANIER, Me.COLLEGE, Me.P2P})
        '
        'PANIER
        '
        Me.PANIER.Controls.Add(Me.gcPanier)
        Me.PANIER.Controls.Add(Me.LBCPanierProfilsDispo)
        Me.PANIER.Controls.Add(Me.RetirerDuPanier)
        Me.PANIER.Controls.Add(Me.AjouterAuPanier)
        Me.PANIER.Controls.Add(Me.LabelControl14)
        Me.PANIER.Controls.Add(Me.LabelControl1)
        Me.PANIER.Name = "PANIER"
        Me.PANIER.Size = New System.Drawing.Size(563, 166)
        Me.PANIER.Text = "Panier"
        '
        'gcPanier
        '
        Me.gcPanier.Location = New System.Drawing.Point(352, 39)
        Me.gcPanier.MainView = Me.gvPanier
        Me.gcPanier.Name = "gcPanier"
        Me.gcPanier.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ricbPanierPlafond})
        Me.gcPanier.Size = New System.Drawing.Size(179, 119)
        Me.gcPanier.TabIndex = 1025
        Me.gcPanier.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvPanier})
        '
        'gvPanier
        '
        Me.gvPanier.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colPanierProfil, Me.colPanierMontant})
        Me.gvPanier.GridControl = Me.gcPanier
        Me.gvPanier.Name = "gvPanier"
        Me.gvPanier.OptionsHint.ShowColumnHeaderHints = False
        Me.gvPanier.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.gvPanier.OptionsView.ShowGroupPanel = False
        Me.gvPanier.OptionsView.ShowIndicator = False
        '
        'colPanierProfil
        '
        Me.colPanierProfil.Caption = "Profil"
        Me.colPanierProfil.FieldName = "PROFIL_SE"
        Me.colPanierProfil.Name = "colPanierProfil"
        Me.colPanierProfil.OptionsColumn.AllowEdit = False
        Me.colPanierProfil.Visible = True
        Me.colPanierProfil.VisibleIndex = 0
        '
        'colPanierMontant
        '
        Me.colPanierMontant.Caption = "Plafond"
        Me.colPanierMontant.ColumnEdit = Me.ricbPanierPlafond
        Me.colPanierMontant.DisplayFormat.FormatString = "#,###,###,##0.00"
        Me.colPanierMontant.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colPanierMontant.FieldName = "PLAFOND"
        Me.colPanierMontant.Name = "colPanierMontant"
        Me.colPanierMontant.Visible = True
        Me.colPanierMontant.VisibleIndex = 1
        '
        'ricbPanierPlafond
        '
        Me.ricbPanierPlafond.Appearance.Options.UseTextOptions = True
        Me.ricbPanierPlafond.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ricbPanierPlafond.AutoHeight = False
        Me.ricbPanierPlafond.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ricbPanierPlafond.EditFormat.FormatString = "#,###,###,##0.00"
        Me.ricbPanierPlafond.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ricbPanierPlafond.Items.AddRange(New Object() {"Pas de limite", "Entrer un montant ..."})
        Me.ricbPanierPlafond.Name = "ricbPanierPlafond"

        '
        'LBCPanierProfilsDispo
        '
        Me.LBCPanierProfilsDispo.Location = New System.Drawing.Point(20, 39)
        Me.LBCPanierProfilsDispo.Name = "LBCPanierProfilsDispo"
        Me.LBCPanierProfilsDispo.Size = New System.Drawing.Size(184, 119)
        Me.LBCPanierProfilsDispo.TabIndex = 1023
        '
        'RetirerDuPanier
        '
        Me.RetirerDuPanier.Location = New System.Drawing.Point(239, 98)
        Me.RetirerDuPanier.Name = "RetirerDuPanier"
        Me.RetirerDuPanier.Size = New System.Drawing.Size(88, 23)
        Me.RetirerDuPanier.TabIndex = 1022
        Me.RetirerDuPanier.Text = "<<"
        '
        'AjouterAuPanier
        '
        Me.AjouterAuPanier.Location = New System.Drawing.Point(239, 69)
        Me.AjouterAuPanier.Name = "AjouterAuPanier"
        Me.AjouterAuPanier.Size = New System.Drawing.Size(88, 23)
        Me.AjouterAuPanier.TabIndex = 1021
        Me.AjouterAuPanier.Text = ">>"
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(20, 20)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(117, 13)
        Me.LabelControl14.TabIndex = 1020
        Me.LabelControl14.Text = "PROFILS DISPONIBLES :"
        '
        'COLLEGE
        '
        Me.COLLEGE.Controls.Add(Me.gcCollegeB)
        Me.COLLEGE.Controls.Add(Me.gcCollegeA)
        Me.COLLEGE.Controls.Add(Me.LBCProfilsSignataires)
        Me.COLLEGE.Controls.Add(Me.SupprimerDuGroupeA)
        Me.COLLEGE.Controls.Add(Me.SupprimerDuGroupeB)
        Me.COLLEGE.Controls.Add(Me.AjouterAuGroupeB)
        Me.COLLEGE.Controls.Add(Me.AjouterAuGroupeA)
        Me.COLLEGE.Controls.Add(Me.LabelControl13)
        Me.COLLEGE.Controls.Add(Me.LabelControl12)
        Me.COLLEGE.Controls.Add(Me.LabelControl11)
        Me.COLLEGE.Name = "COLLEGE"
        Me.COLLEGE.Size = New System.Drawing.Size(563, 166)
        Me.COLLEGE.Text = "Collège"
        '
        'gcCollegeB
        '
        Me.gcCollegeB.Location = New System.Drawing.Point(352, 97)
        Me.gcCollegeB.MainView = Me.gvCollegeB
        Me.gcCollegeB.Name = "gcCollegeB"
        Me.gcCollegeB.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ricbCollegeBPlafond})
        Me.gcCollegeB.Size = New System.Drawing.Size(199, 65)
        Me.gcCollegeB.TabIndex = 1026
        Me.gcCollegeB.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvCollegeB})
        '
        'gvCollegeB
        '
        Me.gvCollegeB.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colCollegeBProfil, Me.colCollegeBPlafond})
        Me.gvCollegeB.GridControl = Me.gcCollegeB
        Me.gvCollegeB.Name = "gvCollegeB"
        Me.gvCollegeB.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.gvCollegeB.OptionsView.ShowGroupPanel = False
        Me.gvCollegeB.OptionsView.ShowIndicator = False
        '
        'colCollegeBProfil
        '
        Me.colCollegeBProfil.Caption = "Profil"
        Me.colCollegeBProfil.FieldName = "PROFIL_SE"
        Me.colCollegeBProfil.Name = "colCollegeBProfil"
        Me.colCollegeBProfil.OptionsColumn.AllowEdit = False
        Me.colCollegeBProfil.Visible = True
        Me.colCollegeBProfil.VisibleIndex = 0
        '
        'colCollegeBPlafond
        '
        Me.colCollegeBPlafond.Caption = "Plafond"
        Me.colCollegeBPlafond.ColumnEdit = Me.ricbCollegeBPlafond
        Me.colCollegeBPlafond.DisplayFormat.FormatString = "#,###,###,##0.00"
        Me.colCollegeBPlafond.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colCollegeBPlafond.FieldName = "PLAFOND"
        Me.colCollegeBPlafond.Name = "colCollegeBPlafond"
        Me.colCollegeBPlafond.Visible = True
        Me.colCollegeBPlafond.VisibleIndex = 1
        '
        'ricbCollegeBPlafond
        '
        Me.ricbCollegeBPlafond.Appearance.Options.UseTextOptions = True
        Me.ricbCollegeBPlafond.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ricbCollegeBPlafond.AutoHeight = False
        Me.ricbCollegeBPlafond.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ricbCollegeBPlafond.EditFormat.FormatString = "#,###,###,##0.00"
        Me.ricbCollegeBPlafond.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ricbCollegeBPlafond.Items.AddRange(New Object() {"Pas de limite", "Entrer un montant ..."})
        Me.ricbCollegeBPlafond.Name = "ricbCollegeBPlafond"
        '
        'gcCollegeA
        '
        Me.gcCollegeA.Location = New System.Drawing.Point(352, 16)
        Me.gcCollegeA.MainView = Me.gvCollegeA
        Me.gcCollegeA.Name = "gcCollegeA"
        Me.gcCollegeA.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ricbCollegeAPlafond})
        Me.gcCollegeA.Size = New System.Drawing.Size(199, 65)
        Me.gcCollegeA.TabIndex = 1025
        Me.gcCollegeA.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvCollegeA})
        '
        'gvCollegeA
        '
        Me.gvCollegeA.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colCollegeAProfil, Me.colCollegeAPlafond})
        Me.gvCollegeA.GridControl = Me.gcCollegeA
        Me.gvCollegeA.Name = "gvCollegeA"
        Me.gvCollegeA.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.gvCollegeA.OptionsView.ShowGroupPanel = False
        Me.gvCollegeA.OptionsView.ShowIndicator = False
        '
        'colCollegeAProfil
        '
        Me.colCollegeAProfil.Caption = "Profil"
        Me.colCollegeAProfil.FieldName = "PROFIL_SE"
        Me.colCollegeAProfil.Name = "colCollegeAProfil"
        Me.colCollegeAProfil.OptionsColumn.AllowEdit = False
        Me.colCollegeAProfil.Visible = True
        Me.colCollegeAProfil.VisibleIndex = 0
        '
        'colCollegeAPlafond
        '
        Me.colCollegeAPlafond.Caption = "Plafond"
        Me.colCollegeAPlafond.ColumnEdit = Me.ricbCollegeAPlafond
        Me.colCollegeAPlafond.DisplayFormat.FormatString = "#,###,###,##0.00"
        Me.colCollegeAPlafond.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colCollegeAPlafond.FieldName = "PLAFOND"
        Me.colCollegeAPlafond.Name = "colCollegeAPlafond"
        Me.colCollegeAPlafond.Visible = True
        Me.colCollegeAPlafond.VisibleIndex = 1
        '
        'ricbCollegeAPlafond
        '
        Me.ricbCollegeAPlafond.Appearance.Options.UseTextOptions = True
        Me.ricbCollegeAPlafond.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ricbCollegeAPlafond.AutoHeight = False
        Me.ricbCollegeAPlafond.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ricbCollegeAPlafond.EditFormat.FormatString = "#,###,###,##0.00"
        Me.ricbCollegeAPlafond.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ricbCollegeAPlafond.Items.AddRange(New Object() {"Pas de limite", "Entrer un montant ..."})
        Me.ricbCollegeAPlafond.Name = "ricbCollegeAPlafond"
        '
        'LBCProfilsSignataires
        '
        Me.LBCProfilsSignataires.Location = New System.Drawing.Point(20, 22)
        Me.LBCProfilsSignataires.Name = "LBCProfilsSignataires"
        Me.LBCProfilsSignataires.Size = New System.Drawing.Size(184, 140)
        Me.LBCProfilsSignataires.TabIndex = 1018
        '
        'SupprimerDuGroupeA
        '
        Me.SupprimerDuGroupeA.Location = New System.Drawing.Point(239, 51)
        Me.SupprimerDuGroupeA.Name = "SupprimerDuGroupeA"
        Me.SupprimerDuGroupeA.Size = New System.Drawing.Size(88, 23)
        Me.SupprimerDuGroupeA.TabIndex = 1017
        Me.SupprimerDuGroupeA.Text = "<<"
        '
        'SupprimerDuGroupeB
        '
        Me.SupprimerDuGroupeB.Location = New System.Drawing.Point(239, 139)
        Me.SupprimerDuGroupeB.Name = "SupprimerDuGroupeB"
        Me.SupprimerDuGroupeB.Size = New System.Drawing.Size(88, 23)
        Me.SupprimerDuGroupeB.TabIndex = 1016
        Me.SupprimerDuGroupeB.Text = "<<"
        '
        'AjouterAuGroupeB
        '
        Me.AjouterAuGroupeB.Location = New System.Drawing.Point(239, 110)
        Me.AjouterAuGroupeB.Name = "AjouterAuGroupeB"
        Me.AjouterAuGroupeB.Size = New System.Drawing.Size(88, 23)
        Me.AjouterAuGroupeB.TabIndex = 1015
        Me.AjouterAuGroupeB.Text = ">>"
        '
        'AjouterAuGroupeA
        '
        Me.AjouterAuGroupeA.Location = New System.Drawing.Point(239, 22)
        Me.AjouterAuGroupeA.Name = "AjouterAuGroupeA"
        Me.AjouterAuGroupeA.Size = New System.Drawing.Size(88, 23)
        Me.AjouterAuGroupeA.TabIndex = 1014
        Me.AjouterAuGroupeA.Text = ">>"
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(20, 3)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(117, 13)
        Me.LabelControl13.TabIndex = 1013
        Me.LabelControl13.Text = "PROFILS DISPONIBLES :"
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(402, 85)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl12.TabIndex = 1011
        Me.LabelControl12.Text = "GROUPE B"
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(401, 3)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl11.TabIndex = 1010
        Me.LabelControl11.Text = "GROUPE A"
        '
        'P2P
        '
        Me.P2P.Controls.Add(Me.GridControlP2P)
        Me.P2P.Name = "P2P"
        Me.P2P.Size = New System.Drawing.Size(563, 166)
        Me.P2P.Text = "Liaisons"
        '
        'GridControlP2P
        '
        Me.GridControlP2P.Location = New System.Drawing.Point(3, 3)
        Me.GridControlP2P.MainView = Me.GridViewP2P
        Me.GridControlP2P.Name = "GridControlP2P"
        Me.GridControlP2P.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RIIProfil1, Me.RIIProfil2, Me.riicbSuppr, Me.ricbP2PPlafond})
        Me.GridControlP2P.Size = New System.Drawing.Size(560, 160)
        Me.GridControlP2P.TabIndex = 1004
        Me.GridControlP2P.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewP2P})
        '
        'GridViewP2P
        '
        Me.GridViewP2P.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colProfil1, Me.colProfil2, Me.colSupprimer, Me.colPlafond2})
        Me.GridViewP2P.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        Me.GridViewP2P.GridControl = Me.GridControlP2P
        Me.GridViewP2P.Name = "GridViewP2P"
        Me.GridViewP2P.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridViewP2P.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewP2P.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridViewP2P.OptionsView.ShowGroupPanel = False
        Me.GridViewP2P.OptionsView.ShowIndicator = False
        '
        'colProfil1
        '
        Me.colProfil1.Caption = "Premier Profil"
        Me.colProfil1.ColumnEdit = Me.RIIProfil1
        Me.colProfil1.FieldName = "PROFIL_SE_1"
        Me.colProfil1.Name = "colProfil1"
        Me.colProfil1.Visible = True
        Me.colProfil1.VisibleIndex = 0
        Me.colProfil1.Width = 140
        '
        'RIIProfil1
        '
        Me.RIIProfil1.AutoHeight = False
        Me.RIIProfil1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RIIProfil1.Name = "RIIProfil1"
        Me.RIIProfil1.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'colProfil2
        '
        Me.colProfil2.Caption = "Deuxième Profil"
        Me.colProfil2.ColumnEdit = Me.RIIProfil2
        Me.colProfil2.FieldName = "PROFIL_SE_2"
        Me.colProfil2.Name = "colProfil2"
        Me.colProfil2.Visible = True
        Me.colProfil2.VisibleIndex = 1
        Me.colProfil2.Width = 189
        '
        'RIIProfil2
        '
        Me.RIIProfil2.AutoHeight = False
        Me.RIIProfil2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RIIProfil2.Name = "RIIProfil2"
        Me.RIIProfil2.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'colSupprimer
        '
        Me.colSupprimer.AppearanceCell.Options.UseTextOptions = True
        Me.colSupprimer.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colSupprimer.AppearanceHeader.Options.UseTextOptions = True
        Me.colSupprimer.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colSupprimer.Caption = "Suppr."
        Me.colSupprimer.ColumnEdit = Me.riicbSuppr
        Me.colSupprimer.FieldName = "SUPPRIMER"
        Me.colSupprimer.ImageAlignment = System.Drawing.StringAlignment.Center
        Me.colSupprimer.Name = "colSupprimer"
        Me.colSupprimer.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        Me.colSupprimer.Visible = True
        Me.colSupprimer.VisibleIndex = 3
        Me.colSupprimer.Width = 50
        '
        'riicbSuppr
        '
        Me.riicbSuppr.AutoHeight = False
        Me.riicbSuppr.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.riicbSuppr.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 0, 0)})
        Me.riicbSuppr.LargeImages = Me.icP2P
        Me.riicbSuppr.Name = "riicbSuppr"
        Me.riicbSuppr.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.riicbSuppr.SmallImages = Me.icP2P
        '
        'icP2P
        '
        Me.icP2P.ImageStream = CType(resources.GetObject("icP2P.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.icP2P.Images.SetKeyName(0, "delete2.png")
        '
        'colPlafond2
        '
        Me.colPlafond2.Caption = "Plafond"
        Me.colPlafond2.ColumnEdit = Me.ricbP2PPlafond
        Me.colPlafond2.FieldName = "PLAFOND"
        Me.colPlafond2.Name = "colPlafond2"
        Me.colPlafond2.Visible = True
        Me.colPlafond2.VisibleIndex = 2
        Me.colPlafond2.Width = 90
        '
        'DataSetP2P
        '
        Me.DataSetP2P.DataSetName = "DataSetP2P"
        Me.DataSetP2P.Tables.AddRange(New System.Data.DataTable() {Me.DataTableP2P, Me.DataTableProfilsPotentielsP2P})
        '
        'DataTableP2P
        '
        Me.DataTableP2P.Columns.AddRange(New System.Data.DataColumn() {Me.PROFIL_SE_1, Me.PROFIL_SE_2, Me.SUPPRIMER, Me.PLAFOND})
        Me.DataTableP2P.TableName = "DataTableP2P"
        '
        'PROFIL_SE_1
        '
        Me.PROFIL_SE_1.Caption = "PROFIL_SE_1"
        Me.PROFIL_SE_1.ColumnName = "PROFIL_SE_1"
        '
        'PROFIL_SE_2
        '
        Me.PROFIL_SE_2.Caption = "PROFIL_SE_2"
        Me.PROFIL_SE_2.ColumnName = "PROFIL_SE_2"
        '
        'SUPPRIMER
        '
        Me.SUPPRIMER.Caption = ""
        Me.SUPPRIMER.ColumnName = "SUPPRIMER"
        Me.SUPPRIMER.DataType = GetType(Integer)
        Me.SUPPRIMER.DefaultValue = 0
        '
        'PLAFOND
        '
        Me.PLAFOND.Caption = "PLAFOND"
        Me.PLAFOND.ColumnName = "PLAFOND"
        '
        'DataTableProfilsPotentielsP2P
        '
        Me.DataTableProfilsPotentielsP2P.Columns.AddRange(New System.Data.DataColumn() {Me.PROFIL_SE_1_P, Me.PROFIL_SE_2_P})
        Me.DataTableProfilsPotentielsP2P.TableName = "DataTableProfilsPotentielsP2P"
        '
        'PROFIL_SE_1_P
        '
        Me.PROFIL_SE_1_P.ColumnName = "PROFIL_SE_1_P"
        '
        'PROFIL_SE_2_P
        '
        Me.PROFIL_SE_2_P.ColumnName = "PROFIL_SE_2_P"
        '
        'DataSetCollege
        '
        Me.DataSetCollege.DataSetName = "NewDataSet"
        Me.DataSetCollege.Tables.AddRange(New System.Data.DataTable() {Me.DataTableGroupeA, Me.DataTableGroupeB, Me.DataTableProfilsPotentielsCollege})
        '
        'DataTableGroupeA
        '
        Me.DataTableGroupeA.Columns.AddRange(New System.Data.DataColumn() {Me.PROFIL_GROUPE_A, Me.PLAFOND_A})
        Me.DataTableGroupeA.TableName = "DataTableGroupeA"
        '
        'PROFIL_GROUPE_A
        '
        Me.PROFIL_GROUPE_A.ColumnName = "PROFIL_SE"
        '
        'PLAFOND_A
        '
        Me.PLAFOND_A.ColumnName = "PLAFOND"
        '
        'DataTableGroupeB
        '
        Me.DataTableGroupeB.Columns.AddRange(New System.Data.DataColumn() {Me.PROFIL_GROUPE_B, Me.PLAFOND_B})
        Me.DataTableGroupeB.TableName = "DataTableGroupeB"
        '
        'PROFIL_GROUPE_B
        '
        Me.PROFIL_GROUPE_B.ColumnName = "PROFIL_SE"
        '
        'PLAFOND_B
        '
        Me.PLAFOND_B.ColumnName = "PLAFOND"
        '
        'DataTableProfilsPotentielsCollege
        '
        Me.DataTableProfilsPotentielsCollege.Columns.AddRange(New System.Data.DataColumn() {Me.PROFIL_GROUPE_P})
        Me.DataTableProfilsPotentielsCollege.TableName = "DataTableProfilsPotentielsCollege"
        '
        'PROFIL_GROUPE_P
        '
        Me.PROFIL_GROUPE_P.ColumnName = "PROFIL_SE"
        '
        'DataSetPanier
        '
        Me.DataSetPanier.DataSetName = "NewDataSet"
        Me.DataSetPanier.Tables.AddRange(New System.Data.DataTable() {Me.DataTablePanier, Me.DataTableProfilsPotentielsPanier})
        '
        'DataTablePanier
        '
        Me.DataTablePanier.Columns.AddRange(New System.Data.DataColumn() {Me.PROFIL_PANIER, Me.PLAFOND_PANIER})
        Me.DataTablePanier.TableName = "DataTablePanier"
        '
        'PROFIL_PANIER
        '
        Me.PROFIL_PANIER.ColumnName = "PROFIL_SE"
        '
        'PLAFOND_PANIER
        '
        Me.PLAFOND_PANIER.ColumnName = "PLAFOND"
        '
        'DataTableProfilsPotentielsPanier
        '
        Me.DataTableProfilsPotentielsPanier.Columns.AddRange(New System.Data.DataColumn() {Me.PROFIL_PANIER_P})
        Me.DataTableProfilsPotentielsPanier.TableName = "DataTableProfilsPotentielsPanier"
        '
        'PROFIL_PANIER_P
        '
        Me.PROFIL_PANIER_P.ColumnName = "PROFIL_SE"
        '
        'DataTablePanierSuperSignataire
        '
        Me.DataTablePanierSuperSignataire.Columns.AddRange(New System.Data.DataColumn() {Me.PROFIL_PANIER_SS, Me.PLAFOND_SS})
        Me.DataTablePanierSuperSignataire.TableName = "DataTablePanierSuperSignataire"
        '
        'PROFIL_PANIER_SS
        '
        Me.PROFIL_PANIER_SS.ColumnName = "PROFIL_SE"
        '
        'PLAFOND_SS
        '
        Me.PLAFOND_SS.Caption = "PLAFOND"
        Me.PLAFOND_SS.ColumnName = "PLAFOND"
        '
        'DataTableProfilsPotentielsPanierSuperSignataire
        '
        Me.DataTableProfilsPotentielsPanierSuperSignataire.Columns.AddRange(New System.Data.DataColumn() {Me.PROFIL_PANIER_P_SS})
        Me.DataTableProfilsPotentielsPanierSuperSignataire.TableName = "DataTableProfilsPotentielsPanierSuperSignataire"
        '
        'PROFIL_PANIER_P_SS
        '
        Me.PROFIL_PANIER_P_SS.ColumnName = "PROFIL_SE"
        '
        'FormRegleParapheur
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(794, 641)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.PanelControl3)
        Me.Controls.Add(Me.pnlDetail)
        Me.Controls.Add(Me.LogoEvreRa)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormRegleParapheur"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ajout / Modification de service"
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.LogoEvreRa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueOperation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueSociete.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueCompte.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableCompte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableSociete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableOperation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetOperation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMontant.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckeMontantDoubleSignature.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDetail.ResumeLayout(False)
        Me.pnlDetail.PerformLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        Me.XtraTabPage1.PerformLayout()
        CType(Me.gcPanierSuperSignataire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvPanierSuperSignataire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RICPlafondSS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LBCPanierProfilsDispoSuperSignataire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ricbP2PPlafond, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.XTCModeSignature, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XTCModeSignature.ResumeLayout(False)
        Me.PANIER.ResumeLayout(False)
        Me.PANIER.PerformLayout()
        CType(Me.gcPanier, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvPanier, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ricbPanierPlafond, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LBCPanierProfilsDispo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.COLLEGE.ResumeLayout(False)
        Me.COLLEGE.PerformLayout()
        CType(Me.gcCollegeB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvCollegeB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ricbCollegeBPlafond, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcCollegeA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvCollegeA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ricbCollegeAPlafond, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LBCProfilsSignataires, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P2P.ResumeLayout(False)
        CType(Me.GridControlP2P, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewP2P, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RIIProfil1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RIIProfil2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.riicbSuppr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.icP2P, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetP2P, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableP2P, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableProfilsPotentielsP2P, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetCollege, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableGroupeA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableGroupeB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableProfilsPotentielsCollege, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetPanier, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTablePanier, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableProfilsPotentielsPanier, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTablePanierSuperSignataire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableProfilsPotentielsPanierSuperSignataire, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
