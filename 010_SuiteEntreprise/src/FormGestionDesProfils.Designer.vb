Imports TurboDLL
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormGestionDesProfils
    Inherits DevExpress.XtraEditors.XtraForm

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerStepThrough()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridControlProfil As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewProfil As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colUTILISATEUR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colACCES_PORT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colACCES_VIR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colACCES_VIREUR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colACCES_PREL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colACCES_REL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colACCES_TRANS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colACCES_SOC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colACCES_ADMIN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colACCES_VIRINT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colACCES_OPESWIFT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colACCES_SCT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colACCES_SDD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnParafeur As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colCHEMINDONNEES As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CHEMINDONNEES As System.Data.DataColumn
    Friend WithEvents colIMPRESSION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemButtonEditImpression As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents RepositoryItemPictureEditImpression As DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents ACCES_SDD_B2B As System.Data.DataColumn
    Friend WithEvents colACCES_SDD_B2B As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colACCES_SMR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ACCES_SMR As Data.DataColumn
    Private components As System.ComponentModel.IContainer
    Friend WithEvents Label2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnModifier As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAjouter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnParametrage As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DataSetGrille As System.Data.DataSet
    Friend WithEvents DataTableGrille As System.Data.DataTable
    Friend WithEvents UTILISATEUR As System.Data.DataColumn
    Friend WithEvents ACCES_PORT As System.Data.DataColumn
    Friend WithEvents ACCES_VIR As System.Data.DataColumn
    Friend WithEvents ACCES_VIREUR As System.Data.DataColumn
    Friend WithEvents ACCES_PREL As System.Data.DataColumn
    Friend WithEvents ACCES_REL As System.Data.DataColumn
    Friend WithEvents ACCES_TRANS As System.Data.DataColumn
    Friend WithEvents ACCES_SOC As System.Data.DataColumn
    Friend WithEvents btnSupprimer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ACCES_ADMIN As System.Data.DataColumn
    Friend WithEvents Panel2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents imgLogoTurbo As System.Windows.Forms.PictureBox
    Friend WithEvents ACCES_VIRINT As System.Data.DataColumn
    Friend WithEvents ACCES_OPESWIFT As System.Data.DataColumn
    Friend WithEvents ACCES_SCT As System.Data.DataColumn
    Friend WithEvents ACCES_SDD As System.Data.DataColumn
    Friend WithEvents Logo As System.Windows.Forms.PictureBox
    Friend WithEvents LogoEvreRa As System.Windows.Forms.PictureBox
    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormGestionDesProfils))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject
        Me.Label2 = New DevExpress.XtraEditors.LabelControl
        Me.LogoEvreRa = New System.Windows.Forms.PictureBox
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl
        Me.btnParafeur = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.btnParametrage = New DevExpress.XtraEditors.SimpleButton
        Me.btnAjouter = New DevExpress.XtraEditors.SimpleButton
        Me.btnSupprimer = New DevExpress.XtraEditors.SimpleButton
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton
        Me.btnModifier = New DevExpress.XtraEditors.SimpleButton
        Me.DataSetGrille = New System.Data.DataSet
        Me.DataTableGrille = New System.Data.DataTable
        Me.UTILISATEUR = New System.Data.DataColumn
        Me.ACCES_PORT = New System.Data.DataColumn
        Me.ACCES_VIR = New System.Data.DataColumn
        Me.ACCES_VIREUR = New System.Data.DataColumn
        Me.ACCES_PREL = New System.Data.DataColumn
        Me.ACCES_REL = New System.Data.DataColumn
        Me.ACCES_TRANS = New System.Data.DataColumn
        Me.ACCES_SOC = New System.Data.DataColumn
        Me.ACCES_ADMIN = New System.Data.DataColumn
        Me.ACCES_VIRINT = New System.Data.DataColumn
        Me.ACCES_OPESWIFT = New System.Data.DataColumn
        Me.ACCES_SCT = New System.Data.DataColumn
        Me.ACCES_SDD = New System.Data.DataColumn
        Me.CHEMINDONNEES = New System.Data.DataColumn
        Me.ACCES_SDD_B2B = New System.Data.DataColumn
        Me.ACCES_SMR = New System.Data.DataColumn
        Me.Panel2 = New DevExpress.XtraEditors.PanelControl
        Me.imgLogoTurbo = New System.Windows.Forms.PictureBox
        Me.Logo = New System.Windows.Forms.PictureBox
        Me.GridControlProfil = New DevExpress.XtraGrid.GridControl
        Me.GridViewProfil = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colUTILISATEUR = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colACCES_PORT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colACCES_VIR = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colACCES_VIREUR = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colACCES_PREL = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colACCES_REL = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colACCES_TRANS = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colACCES_SOC = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colACCES_VIRINT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colACCES_OPESWIFT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colACCES_SCT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colACCES_SDD = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colACCES_SDD_B2B = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colACCES_SMR = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colACCES_ADMIN = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCHEMINDONNEES = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colIMPRESSION = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemButtonEditImpression = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
        Me.RepositoryItemPictureEditImpression = New DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
        CType(Me.LogoEvreRa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.DataSetGrille, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableGrille, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControlProfil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewProfil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEditImpression, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemPictureEditImpression, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Appearance.Options.UseFont = True
        Me.Label2.Location = New System.Drawing.Point(412, 75)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(130, 16)
        Me.Label2.TabIndex = 999
        Me.Label2.Text = "Gestion des profils"
        '
        'LogoEvreRa
        '
        Me.LogoEvreRa.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LogoEvreRa.Location = New System.Drawing.Point(656, 0)
        Me.LogoEvreRa.Name = "LogoEvreRa"
        Me.LogoEvreRa.Size = New System.Drawing.Size(248, 52)
        Me.LogoEvreRa.TabIndex = 999
        Me.LogoEvreRa.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.btnParafeur)
        Me.Panel1.Controls.Add(Me.LabelControl4)
        Me.Panel1.Controls.Add(Me.btnParametrage)
        Me.Panel1.Controls.Add(Me.btnAjouter)
        Me.Panel1.Controls.Add(Me.btnSupprimer)
        Me.Panel1.Controls.Add(Me.btnQuitter)
        Me.Panel1.Controls.Add(Me.btnModifier)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 405)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(904, 40)
        Me.Panel1.TabIndex = 0
        '
        'btnParafeur
        '
        Me.btnParafeur.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnParafeur.Image = Global.SuiteEntreprise.My.Resources.Resources.rubberstamp16x16
        Me.btnParafeur.Location = New System.Drawing.Point(343, 9)
        Me.btnParafeur.Name = "btnParafeur"
        Me.btnParafeur.Size = New System.Drawing.Size(141, 25)
        Me.btnParafeur.TabIndex = 999
        Me.btnParafeur.Tag = "PARAFEUR"
        Me.btnParafeur.Text = "Gestion du parapheur"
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
        Me.LabelControl4.Size = New System.Drawing.Size(904, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'btnParametrage
        '
        Me.btnParametrage.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnParametrage.Location = New System.Drawing.Point(187, 9)
        Me.btnParametrage.Name = "btnParametrage"
        Me.btnParametrage.Size = New System.Drawing.Size(80, 25)
        Me.btnParametrage.TabIndex = 4
        Me.btnParametrage.Tag = "PARAMETRAGE"
        Me.btnParametrage.Text = "Paramétrage"
        '
        'btnAjouter
        '
        Me.btnAjouter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAjouter.Location = New System.Drawing.Point(548, 9)
        Me.btnAjouter.Name = "btnAjouter"
        Me.btnAjouter.Size = New System.Drawing.Size(72, 25)
        Me.btnAjouter.TabIndex = 1
        Me.btnAjouter.Tag = "AJOUTER"
        Me.btnAjouter.Text = "Ajouter"
        '
        'btnSupprimer
        '
        Me.btnSupprimer.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSupprimer.Location = New System.Drawing.Point(704, 9)
        Me.btnSupprimer.Name = "btnSupprimer"
        Me.btnSupprimer.Size = New System.Drawing.Size(72, 25)
        Me.btnSupprimer.TabIndex = 3
        Me.btnSupprimer.Tag = "SUPPRIMER"
        Me.btnSupprimer.Text = "Supprimer"
        '
        'btnQuitter
        '
        Me.btnQuitter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Location = New System.Drawing.Point(782, 9)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(64, 25)
        Me.btnQuitter.TabIndex = 5
        Me.btnQuitter.Tag = "QUITTER"
        Me.btnQuitter.Text = "Quitter"
        '
        'btnModifier
        '
        Me.btnModifier.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnModifier.Location = New System.Drawing.Point(626, 9)
        Me.btnModifier.Name = "btnModifier"
        Me.btnModifier.Size = New System.Drawing.Size(72, 25)
        Me.btnModifier.TabIndex = 2
        Me.btnModifier.Tag = "MODIFIER"
        Me.btnModifier.Text = "Modifier"
        '
        'DataSetGrille
        '
        Me.DataSetGrille.DataSetName = "DataSetGrille"
        Me.DataSetGrille.Locale = New System.Globalization.CultureInfo("fr-FR")
        Me.DataSetGrille.Tables.AddRange(New System.Data.DataTable() {Me.DataTableGrille})
        '
        'DataTableGrille
        '
        Me.DataTableGrille.Columns.AddRange(New System.Data.DataColumn() {Me.UTILISATEUR, Me.ACCES_PORT, Me.ACCES_VIR, Me.ACCES_VIREUR, Me.ACCES_PREL, Me.ACCES_REL, Me.ACCES_TRANS, Me.ACCES_SOC, Me.ACCES_ADMIN, Me.ACCES_VIRINT, Me.ACCES_OPESWIFT, Me.ACCES_SCT, Me.ACCES_SDD, Me.CHEMINDONNEES, Me.ACCES_SDD_B2B, Me.ACCES_SMR})
        Me.DataTableGrille.TableName = "DataTableGrille"
        '
        'UTILISATEUR
        '
        Me.UTILISATEUR.ColumnName = "UTILISATEUR"
        '
        'ACCES_PORT
        '
        Me.ACCES_PORT.ColumnName = "ACCES_PORT"
        Me.ACCES_PORT.DataType = GetType(Boolean)
        '
        'ACCES_VIR
        '
        Me.ACCES_VIR.ColumnName = "ACCES_VIR"
        Me.ACCES_VIR.DataType = GetType(Boolean)
        '
        'ACCES_VIREUR
        '
        Me.ACCES_VIREUR.ColumnName = "ACCES_VIREUR"
        Me.ACCES_VIREUR.DataType = GetType(Boolean)
        '
        'ACCES_PREL
        '
        Me.ACCES_PREL.ColumnName = "ACCES_PREL"
        Me.ACCES_PREL.DataType = GetType(Boolean)
        '
        'ACCES_REL
        '
        Me.ACCES_REL.ColumnName = "ACCES_REL"
        Me.ACCES_REL.DataType = GetType(Boolean)
        '
        'ACCES_TRANS
        '
        Me.ACCES_TRANS.ColumnName = "ACCES_TRANS"
        Me.ACCES_TRANS.DataType = GetType(Boolean)
        '
        'ACCES_SOC
        '
        Me.ACCES_SOC.ColumnName = "ACCES_SOC"
        Me.ACCES_SOC.DataType = GetType(Boolean)
        '
        'ACCES_ADMIN
        '
        Me.ACCES_ADMIN.ColumnName = "ACCES_ADMIN"
        Me.ACCES_ADMIN.DataType = GetType(Boolean)
        '
        'ACCES_VIRINT
        '
        Me.ACCES_VIRINT.ColumnName = "ACCES_VIRINT"
        Me.ACCES_VIRINT.DataType = GetType(Boolean)
        '
        'ACCES_OPESWIFT
        '
        Me.ACCES_OPESWIFT.ColumnName = "ACCES_OPESWIFT"
        Me.ACCES_OPESWIFT.DataType = GetType(Boolean)
        '
        'ACCES_SCT
        '
        Me.ACCES_SCT.ColumnName = "ACCES_SCT"
        Me.ACCES_SCT.DataType = GetType(Boolean)
        '
        'ACCES_SDD
        '
        Me.ACCES_SDD.ColumnName = "ACCES_SDD"
        Me.ACCES_SDD.DataType = GetType(Boolean)
        '
        'CHEMINDONNEES
        '
        Me.CHEMINDONNEES.ColumnName = "CHEMINDONNEES"
        '
        'ACCES_SDD_B2B
        '
        Me.ACCES_SDD_B2B.ColumnName = "ACCES_SDD_B2B"
        Me.ACCES_SDD_B2B.DataType = GetType(Boolean)
        '
        'ACCES_SMR
        '
        Me.ACCES_SMR.ColumnName = "ACCES_SMR"
        Me.ACCES_SMR.DataType = GetType(Boolean)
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
        Me.Panel2.Size = New System.Drawing.Size(132, 405)
        Me.Panel2.TabIndex = 999
        '
        'imgLogoTurbo
        '
        Me.imgLogoTurbo.BackColor = System.Drawing.Color.Transparent
        Me.imgLogoTurbo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.imgLogoTurbo.Image = CType(resources.GetObject("imgLogoTurbo.Image"), System.Drawing.Image)
        Me.imgLogoTurbo.Location = New System.Drawing.Point(0, 370)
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
        'GridControlProfil
        '
        Me.GridControlProfil.DataMember = "DataTableGrille"
        Me.GridControlProfil.DataSource = Me.DataSetGrille
        Me.GridControlProfil.Location = New System.Drawing.Point(138, 112)
        Me.GridControlProfil.MainView = Me.GridViewProfil
        Me.GridControlProfil.Name = "GridControlProfil"
        Me.GridControlProfil.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemButtonEditImpression})
        Me.GridControlProfil.Size = New System.Drawing.Size(754, 287)
        Me.GridControlProfil.TabIndex = 999
        Me.GridControlProfil.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewProfil})
        '
        'GridViewProfil
        '
        Me.GridViewProfil.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colUTILISATEUR, Me.colACCES_PORT, Me.colACCES_VIR, Me.colACCES_VIREUR, Me.colACCES_PREL, Me.colACCES_REL, Me.colACCES_TRANS, Me.colACCES_SOC, Me.colACCES_VIRINT, Me.colACCES_OPESWIFT, Me.colACCES_SCT, Me.colACCES_SDD, Me.colACCES_SDD_B2B, Me.colACCES_SMR, Me.colACCES_ADMIN, Me.colCHEMINDONNEES, Me.colIMPRESSION})
        Me.GridViewProfil.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridViewProfil.GridControl = Me.GridControlProfil
        Me.GridViewProfil.Name = "GridViewProfil"
        Me.GridViewProfil.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewProfil.OptionsSelection.MultiSelect = True
        Me.GridViewProfil.OptionsView.ShowGroupPanel = False
        Me.GridViewProfil.OptionsView.ShowIndicator = False
        '
        'colUTILISATEUR
        '
        Me.colUTILISATEUR.Caption = "Utilisateur"
        Me.colUTILISATEUR.FieldName = "UTILISATEUR"
        Me.colUTILISATEUR.MinWidth = 80
        Me.colUTILISATEUR.Name = "colUTILISATEUR"
        Me.colUTILISATEUR.OptionsColumn.AllowEdit = False
        Me.colUTILISATEUR.OptionsFilter.AllowFilter = False
        Me.colUTILISATEUR.Visible = True
        Me.colUTILISATEUR.VisibleIndex = 0
        Me.colUTILISATEUR.Width = 177
        '
        'colACCES_PORT
        '
        Me.colACCES_PORT.Caption = "Port."
        Me.colACCES_PORT.FieldName = "ACCES_PORT"
        Me.colACCES_PORT.MinWidth = 10
        Me.colACCES_PORT.Name = "colACCES_PORT"
        Me.colACCES_PORT.OptionsColumn.AllowEdit = False
        Me.colACCES_PORT.OptionsFilter.AllowFilter = False
        Me.colACCES_PORT.Visible = True
        Me.colACCES_PORT.VisibleIndex = 1
        Me.colACCES_PORT.Width = 37
        '
        'colACCES_VIR
        '
        Me.colACCES_VIR.Caption = "Vir."
        Me.colACCES_VIR.FieldName = "ACCES_VIR"
        Me.colACCES_VIR.MinWidth = 10
        Me.colACCES_VIR.Name = "colACCES_VIR"
        Me.colACCES_VIR.OptionsColumn.AllowEdit = False
        Me.colACCES_VIR.OptionsFilter.AllowFilter = False
        Me.colACCES_VIR.Visible = True
        Me.colACCES_VIR.VisibleIndex = 2
        Me.colACCES_VIR.Width = 29
        '
        'colACCES_VIREUR
        '
        Me.colACCES_VIREUR.Caption = "VireEur."
        Me.colACCES_VIREUR.FieldName = "ACCES_VIREUR"
        Me.colACCES_VIREUR.MinWidth = 58
        Me.colACCES_VIREUR.Name = "colACCES_VIREUR"
        Me.colACCES_VIREUR.OptionsColumn.AllowEdit = False
        Me.colACCES_VIREUR.OptionsFilter.AllowFilter = False
        Me.colACCES_VIREUR.Visible = True
        Me.colACCES_VIREUR.VisibleIndex = 3
        Me.colACCES_VIREUR.Width = 60
        '
        'colACCES_PREL
        '
        Me.colACCES_PREL.Caption = "Prel."
        Me.colACCES_PREL.FieldName = "ACCES_PREL"
        Me.colACCES_PREL.MinWidth = 10
        Me.colACCES_PREL.Name = "colACCES_PREL"
        Me.colACCES_PREL.OptionsColumn.AllowEdit = False
        Me.colACCES_PREL.OptionsFilter.AllowFilter = False
        Me.colACCES_PREL.Visible = True
        Me.colACCES_PREL.VisibleIndex = 4
        Me.colACCES_PREL.Width = 35
        '
        'colACCES_REL
        '
        Me.colACCES_REL.Caption = "Rel."
        Me.colACCES_REL.FieldName = "ACCES_REL"
        Me.colACCES_REL.MinWidth = 10
        Me.colACCES_REL.Name = "colACCES_REL"
        Me.colACCES_REL.OptionsColumn.AllowEdit = False
        Me.colACCES_REL.OptionsFilter.AllowFilter = False
        Me.colACCES_REL.Visible = True
        Me.colACCES_REL.VisibleIndex = 5
        Me.colACCES_REL.Width = 32
        '
        'colACCES_TRANS
        '
        Me.colACCES_TRANS.Caption = "Trans."
        Me.colACCES_TRANS.FieldName = "ACCES_TRANS"
        Me.colACCES_TRANS.MinWidth = 52
        Me.colACCES_TRANS.Name = "colACCES_TRANS"
        Me.colACCES_TRANS.OptionsColumn.AllowEdit = False
        Me.colACCES_TRANS.OptionsFilter.AllowFilter = False
        Me.colACCES_TRANS.Visible = True
        Me.colACCES_TRANS.VisibleIndex = 6
        Me.colACCES_TRANS.Width = 54
        '
        'colACCES_SOC
        '
        Me.colACCES_SOC.Caption = "Soc."
        Me.colACCES_SOC.FieldName = "ACCES_SOC"
        Me.colACCES_SOC.MinWidth = 10
        Me.colACCES_SOC.Name = "colACCES_SOC"
        Me.colACCES_SOC.OptionsColumn.AllowEdit = False
        Me.colACCES_SOC.OptionsFilter.AllowFilter = False
        Me.colACCES_SOC.Visible = True
        Me.colACCES_SOC.VisibleIndex = 7
        Me.colACCES_SOC.Width = 34
        '
        'colACCES_VIRINT
        '
        Me.colACCES_VIRINT.Caption = "VirInt."
        Me.colACCES_VIRINT.FieldName = "ACCES_VIRINT"
        Me.colACCES_VIRINT.MinWidth = 50
        Me.colACCES_VIRINT.Name = "colACCES_VIRINT"
        Me.colACCES_VIRINT.OptionsColumn.AllowEdit = False
        Me.colACCES_VIRINT.OptionsFilter.AllowFilter = False
        Me.colACCES_VIRINT.Visible = True
        Me.colACCES_VIRINT.VisibleIndex = 8
        Me.colACCES_VIRINT.Width = 52
        '
        'colACCES_OPESWIFT
        '
        Me.colACCES_OPESWIFT.Caption = "MT101"
        Me.colACCES_OPESWIFT.FieldName = "ACCES_OPESWIFT"
        Me.colACCES_OPESWIFT.MinWidth = 52
        Me.colACCES_OPESWIFT.Name = "colACCES_OPESWIFT"
        Me.colACCES_OPESWIFT.OptionsColumn.AllowEdit = False
        Me.colACCES_OPESWIFT.OptionsFilter.AllowFilter = False
        Me.colACCES_OPESWIFT.Visible = True
        Me.colACCES_OPESWIFT.VisibleIndex = 9
        Me.colACCES_OPESWIFT.Width = 54
        '
        'colACCES_SCT
        '
        Me.colACCES_SCT.Caption = "SCT"
        Me.colACCES_SCT.FieldName = "ACCES_SCT"
        Me.colACCES_SCT.MinWidth = 10
        Me.colACCES_SCT.Name = "colACCES_SCT"
        Me.colACCES_SCT.OptionsColumn.AllowEdit = False
        Me.colACCES_SCT.OptionsFilter.AllowFilter = False
        Me.colACCES_SCT.Visible = True
        Me.colACCES_SCT.VisibleIndex = 10
        Me.colACCES_SCT.Width = 32
        '
        'colACCES_SDD
        '
        Me.colACCES_SDD.Caption = "SDD"
        Me.colACCES_SDD.FieldName = "ACCES_SDD"
        Me.colACCES_SDD.MinWidth = 10
        Me.colACCES_SDD.Name = "colACCES_SDD"
        Me.colACCES_SDD.OptionsColumn.AllowEdit = False
        Me.colACCES_SDD.OptionsFilter.AllowFilter = False
        Me.colACCES_SDD.Visible = True
        Me.colACCES_SDD.VisibleIndex = 11
        Me.colACCES_SDD.Width = 33
        '
        'colACCES_SDD_B2B
        '
        Me.colACCES_SDD_B2B.Caption = "SDD B2B"
        Me.colACCES_SDD_B2B.FieldName = "ACCES_SDD_B2B"
        Me.colACCES_SDD_B2B.MinWidth = 10
        Me.colACCES_SDD_B2B.Name = "colACCES_SDD_B2B"
        Me.colACCES_SDD_B2B.OptionsColumn.AllowEdit = False
        Me.colACCES_SDD_B2B.OptionsFilter.AllowFilter = False
        Me.colACCES_SDD_B2B.Visible = True
        Me.colACCES_SDD_B2B.VisibleIndex = 12
        Me.colACCES_SDD_B2B.Width = 55
        '
        'colACCES_SMR
        '
        Me.colACCES_SMR.Caption = "SMR"
        Me.colACCES_SMR.FieldName = "ACCES_SMR"
        Me.colACCES_SMR.MinWidth = 10
        Me.colACCES_SMR.Name = "colACCES_SMR"
        Me.colACCES_SMR.OptionsColumn.AllowEdit = False
        Me.colACCES_SMR.OptionsFilter.AllowFilter = False
        Me.colACCES_SMR.Visible = True
        Me.colACCES_SMR.VisibleIndex = 13
        Me.colACCES_SMR.Width = 34
        '
        'colACCES_ADMIN
        '
        Me.colACCES_ADMIN.FieldName = "ACCES_ADMIN"
        Me.colACCES_ADMIN.MinWidth = 30
        Me.colACCES_ADMIN.Name = "colACCES_ADMIN"
        Me.colACCES_ADMIN.OptionsColumn.AllowEdit = False
        Me.colACCES_ADMIN.OptionsFilter.AllowFilter = False
        Me.colACCES_ADMIN.Width = 84
        '
        'colCHEMINDONNEES
        '
        Me.colCHEMINDONNEES.Caption = "CHEMINDONNEES"
        Me.colCHEMINDONNEES.FieldName = "CHEMINDONNEES"
        Me.colCHEMINDONNEES.Name = "colCHEMINDONNEES"
        Me.colCHEMINDONNEES.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colIMPRESSION
        '
        Me.colIMPRESSION.Caption = " "
        Me.colIMPRESSION.ColumnEdit = Me.RepositoryItemButtonEditImpression
        Me.colIMPRESSION.Name = "colIMPRESSION"
        Me.colIMPRESSION.Visible = True
        Me.colIMPRESSION.VisibleIndex = 14
        Me.colIMPRESSION.Width = 32
        '
        'RepositoryItemButtonEditImpression
        '
        Me.RepositoryItemButtonEditImpression.Appearance.Image = Global.SuiteEntreprise.My.Resources.Resources.view
        Me.RepositoryItemButtonEditImpression.Appearance.Options.UseImage = True
        SerializableAppearanceObject1.Image = Global.SuiteEntreprise.My.Resources.Resources.view
        SerializableAppearanceObject1.Options.UseImage = True
        Me.RepositoryItemButtonEditImpression.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, " ", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Global.SuiteEntreprise.My.Resources.Resources.view, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, False)})
        Me.RepositoryItemButtonEditImpression.Name = "RepositoryItemButtonEditImpression"
        Me.RepositoryItemButtonEditImpression.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'RepositoryItemPictureEditImpression
        '
        Me.RepositoryItemPictureEditImpression.Name = "RepositoryItemPictureEditImpression"
        '
        'RepositoryItemImageEdit1
        '
        Me.RepositoryItemImageEdit1.AutoHeight = False
        Me.RepositoryItemImageEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageEdit1.Name = "RepositoryItemImageEdit1"
        '
        'FormGestionDesProfils
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(904, 445)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LogoEvreRa)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GridControlProfil)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormGestionDesProfils"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Suite Entreprise v2 : Gestion des profils"
        CType(Me.LogoEvreRa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.DataSetGrille, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableGrille, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControlProfil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewProfil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEditImpression, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemPictureEditImpression, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
