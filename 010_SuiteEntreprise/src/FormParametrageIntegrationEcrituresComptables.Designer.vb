<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormParametrageIntegrationEcrituresComptables
    Inherits DevExpress.XtraEditors.XtraForm

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormParametrageIntegrationEcrituresComptables))
        Me.lbSuiteEnt = New DevExpress.XtraEditors.LabelControl()
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.Panel2 = New DevExpress.XtraEditors.PanelControl()
        Me.imgLogoTurbo = New System.Windows.Forms.PictureBox()
        Me.Logo = New System.Windows.Forms.PictureBox()
        Me.LogoEvreRa = New System.Windows.Forms.PictureBox()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCheminIntegration = New DevExpress.XtraEditors.TextEdit()
        Me.btnParcourir = New DevExpress.XtraEditors.SimpleButton()
        Me.cbeFormat = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.lblResultat = New DevExpress.XtraEditors.LabelControl()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.sbPersonnaliser = New DevExpress.XtraEditors.SimpleButton()
        Me.chkFormatSpecifique = New DevExpress.XtraEditors.CheckEdit()
        Me.chkFormatPredefini = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.gcOperations = New DevExpress.XtraGrid.GridControl()
        Me.gvOperations = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colCLE_OPERATION = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colVALEUR_OPERATION = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lueCodesOperations = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.gcComptes = New DevExpress.XtraGrid.GridControl()
        Me.gvComptes = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colCLE_COMPTE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colVALEUR_COMPTE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lueComptes = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.DS_ASSOCIATIONS_OPERATIONS_COMPTES = New System.Data.DataSet()
        Me.DT_ASSOCIATIONS_COMPTES = New System.Data.DataTable()
        Me.CLE_COMPTE = New System.Data.DataColumn()
        Me.VALEUR_COMPTE = New System.Data.DataColumn()
        Me.DT_ASSOCIATIONS_OPERATIONS = New System.Data.DataTable()
        Me.CLE_OPERATION = New System.Data.DataColumn()
        Me.VALEUR_OPERATION = New System.Data.DataColumn()
        Me.DataTableComptes = New System.Data.DataTable()
        Me.SOC_CODE = New System.Data.DataColumn()
        Me.SOC_NOM = New System.Data.DataColumn()
        Me.DOS_CODE = New System.Data.DataColumn()
        Me.DOS_INTITULE = New System.Data.DataColumn()
        Me.DataTableCodesOperations = New System.Data.DataTable()
        Me.LIBELLE_OPERATION = New System.Data.DataColumn()
        Me.CODE_OPERATION = New System.Data.DataColumn()
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LogoEvreRa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCheminIntegration.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeFormat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.chkFormatSpecifique.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFormatPredefini.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.gcOperations, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvOperations, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueCodesOperations, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcComptes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvComptes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueComptes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_ASSOCIATIONS_OPERATIONS_COMPTES, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_ASSOCIATIONS_COMPTES, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_ASSOCIATIONS_OPERATIONS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableComptes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableCodesOperations, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbSuiteEnt
        '
        Me.lbSuiteEnt.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lbSuiteEnt.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSuiteEnt.Appearance.Options.UseBackColor = True
        Me.lbSuiteEnt.Appearance.Options.UseFont = True
        Me.lbSuiteEnt.Location = New System.Drawing.Point(277, 77)
        Me.lbSuiteEnt.Name = "lbSuiteEnt"
        Me.lbSuiteEnt.Size = New System.Drawing.Size(376, 16)
        Me.lbSuiteEnt.TabIndex = 999
        Me.lbSuiteEnt.Text = "Paramétrage de l'intégration des écritures comptables"
        '
        'Panel1
        '
        Me.Panel1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.LabelControl4)
        Me.Panel1.Controls.Add(Me.btnOK)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 478)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(798, 40)
        Me.Panel1.TabIndex = 0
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
        Me.LabelControl4.Size = New System.Drawing.Size(798, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(722, 6)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(64, 26)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "OK"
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
        Me.Panel2.Size = New System.Drawing.Size(132, 478)
        Me.Panel2.TabIndex = 999
        '
        'imgLogoTurbo
        '
        Me.imgLogoTurbo.BackColor = System.Drawing.Color.Transparent
        Me.imgLogoTurbo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.imgLogoTurbo.Image = CType(resources.GetObject("imgLogoTurbo.Image"), System.Drawing.Image)
        Me.imgLogoTurbo.Location = New System.Drawing.Point(0, 443)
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
        'LogoEvreRa
        '
        Me.LogoEvreRa.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LogoEvreRa.Location = New System.Drawing.Point(550, 0)
        Me.LogoEvreRa.Name = "LogoEvreRa"
        Me.LogoEvreRa.Size = New System.Drawing.Size(248, 52)
        Me.LogoEvreRa.TabIndex = 999
        Me.LogoEvreRa.TabStop = False
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 50)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(156, 13)
        Me.LabelControl1.TabIndex = 1000
        Me.LabelControl1.Text = "Chemin des fichiers comptables :"
        '
        'txtCheminIntegration
        '
        Me.txtCheminIntegration.Location = New System.Drawing.Point(174, 47)
        Me.txtCheminIntegration.Name = "txtCheminIntegration"
        Me.txtCheminIntegration.Size = New System.Drawing.Size(309, 20)
        Me.txtCheminIntegration.TabIndex = 1001
        '
        'btnParcourir
        '
        Me.btnParcourir.Location = New System.Drawing.Point(521, 45)
        Me.btnParcourir.Name = "btnParcourir"
        Me.btnParcourir.Size = New System.Drawing.Size(111, 23)
        Me.btnParcourir.TabIndex = 1002
        Me.btnParcourir.Text = "Parcourir ..."
        '
        'cbeFormat
        '
        Me.cbeFormat.EditValue = ""
        Me.cbeFormat.Location = New System.Drawing.Point(174, 74)
        Me.cbeFormat.Name = "cbeFormat"
        Me.cbeFormat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeFormat.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeFormat.Size = New System.Drawing.Size(157, 20)
        Me.cbeFormat.TabIndex = 1004
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'lblResultat
        '
        Me.lblResultat.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblResultat.Appearance.Options.UseFont = True
        Me.lblResultat.Location = New System.Drawing.Point(209, 138)
        Me.lblResultat.Name = "lblResultat"
        Me.lblResultat.Size = New System.Drawing.Size(234, 13)
        Me.lblResultat.TabIndex = 1006
        Me.lblResultat.Text = "x fichier(s) trouvé(s) dont x intégrable(s)"
        Me.lblResultat.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.lblResultat.ToolTipTitle = "Résultat de l'analyse"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.SimpleButton2)
        Me.GroupBox1.Controls.Add(Me.SimpleButton1)
        Me.GroupBox1.Controls.Add(Me.sbPersonnaliser)
        Me.GroupBox1.Controls.Add(Me.chkFormatSpecifique)
        Me.GroupBox1.Controls.Add(Me.chkFormatPredefini)
        Me.GroupBox1.Controls.Add(Me.txtCheminIntegration)
        Me.GroupBox1.Controls.Add(Me.lblResultat)
        Me.GroupBox1.Controls.Add(Me.LabelControl1)
        Me.GroupBox1.Controls.Add(Me.cbeFormat)
        Me.GroupBox1.Controls.Add(Me.btnParcourir)
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.Location = New System.Drawing.Point(138, 112)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(648, 171)
        Me.GroupBox1.TabIndex = 1007
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Chemin et Format d'intégration"
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Image = My.Resources.Resources.question_mark
        Me.SimpleButton2.Location = New System.Drawing.Point(174, 132)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(25, 25)
        Me.SimpleButton2.TabIndex = 1014
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Image = My.Resources.Resources.refresh___16px
        Me.SimpleButton1.Location = New System.Drawing.Point(489, 45)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(25, 25)
        Me.SimpleButton1.TabIndex = 1012
        '
        'sbPersonnaliser
        '
        Me.sbPersonnaliser.Location = New System.Drawing.Point(174, 103)
        Me.sbPersonnaliser.Name = "sbPersonnaliser"
        Me.sbPersonnaliser.Size = New System.Drawing.Size(89, 23)
        Me.sbPersonnaliser.TabIndex = 1009
        Me.sbPersonnaliser.Text = "Personnaliser"
        '
        'chkFormatSpecifique
        '
        Me.chkFormatSpecifique.Location = New System.Drawing.Point(10, 105)
        Me.chkFormatSpecifique.Name = "chkFormatSpecifique"
        Me.chkFormatSpecifique.Properties.Caption = "Format spécifique :"
        Me.chkFormatSpecifique.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.chkFormatSpecifique.Properties.RadioGroupIndex = 1
        Me.chkFormatSpecifique.Size = New System.Drawing.Size(134, 18)
        Me.chkFormatSpecifique.TabIndex = 1008
        Me.chkFormatSpecifique.TabStop = False
        '
        'chkFormatPredefini
        '
        Me.chkFormatPredefini.Location = New System.Drawing.Point(10, 74)
        Me.chkFormatPredefini.Name = "chkFormatPredefini"
        Me.chkFormatPredefini.Properties.Caption = "Format prédéfini :"
        Me.chkFormatPredefini.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.chkFormatPredefini.Properties.RadioGroupIndex = 1
        Me.chkFormatPredefini.Size = New System.Drawing.Size(134, 18)
        Me.chkFormatPredefini.TabIndex = 1007
        Me.chkFormatPredefini.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.gcOperations)
        Me.GroupBox2.Controls.Add(Me.gcComptes)
        Me.GroupBox2.Controls.Add(Me.LabelControl5)
        Me.GroupBox2.Controls.Add(Me.LabelControl3)
        Me.GroupBox2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GroupBox2.Location = New System.Drawing.Point(138, 289)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(648, 183)
        Me.GroupBox2.TabIndex = 1008
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Liste des associations déjà trouvées"
        '
        'gcOperations
        '
        Me.gcOperations.Location = New System.Drawing.Point(349, 51)
        Me.gcOperations.MainView = Me.gvOperations
        Me.gcOperations.Name = "gcOperations"
        Me.gcOperations.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.lueCodesOperations, Me.RepositoryItemTextEdit1})
        Me.gcOperations.Size = New System.Drawing.Size(283, 126)
        Me.gcOperations.TabIndex = 1004
        Me.gcOperations.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvOperations})
        '
        'gvOperations
        '
        Me.gvOperations.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colCLE_OPERATION, Me.colVALEUR_OPERATION})
        Me.gvOperations.GridControl = Me.gcOperations
        Me.gvOperations.Name = "gvOperations"
        Me.gvOperations.OptionsView.ShowGroupPanel = False
        '
        'colCLE_OPERATION
        '
        Me.colCLE_OPERATION.AppearanceHeader.Options.UseTextOptions = True
        Me.colCLE_OPERATION.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colCLE_OPERATION.Caption = "Opération du fichier"
        Me.colCLE_OPERATION.ColumnEdit = Me.RepositoryItemTextEdit1
        Me.colCLE_OPERATION.FieldName = "CLE_OPERATION"
        Me.colCLE_OPERATION.Name = "colCLE_OPERATION"
        Me.colCLE_OPERATION.Visible = True
        Me.colCLE_OPERATION.VisibleIndex = 0
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'colVALEUR_OPERATION
        '
        Me.colVALEUR_OPERATION.AppearanceHeader.Options.UseTextOptions = True
        Me.colVALEUR_OPERATION.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colVALEUR_OPERATION.Caption = "Code opération"
        Me.colVALEUR_OPERATION.ColumnEdit = Me.lueCodesOperations
        Me.colVALEUR_OPERATION.FieldName = "VALEUR_OPERATION"
        Me.colVALEUR_OPERATION.Name = "colVALEUR_OPERATION"
        Me.colVALEUR_OPERATION.Visible = True
        Me.colVALEUR_OPERATION.VisibleIndex = 1
        '
        'lueCodesOperations
        '
        Me.lueCodesOperations.AutoHeight = False
        Me.lueCodesOperations.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.lueCodesOperations.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueCodesOperations.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LIBELLE_OPERATION", "LIBELLE_OPERATION")})
        Me.lueCodesOperations.Name = "lueCodesOperations"
        '
        'gcComptes
        '
        Me.gcComptes.Location = New System.Drawing.Point(12, 51)
        Me.gcComptes.MainView = Me.gvComptes
        Me.gcComptes.Name = "gcComptes"
        Me.gcComptes.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.lueComptes, Me.RepositoryItemTextEdit2})
        Me.gcComptes.Size = New System.Drawing.Size(283, 126)
        Me.gcComptes.TabIndex = 1003
        Me.gcComptes.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvComptes})
        '
        'gvComptes
        '
        Me.gvComptes.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colCLE_COMPTE, Me.colVALEUR_COMPTE})
        Me.gvComptes.GridControl = Me.gcComptes
        Me.gvComptes.Name = "gvComptes"
        Me.gvComptes.OptionsView.ShowGroupPanel = False
        '
        'colCLE_COMPTE
        '
        Me.colCLE_COMPTE.AppearanceHeader.Options.UseTextOptions = True
        Me.colCLE_COMPTE.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colCLE_COMPTE.Caption = "Compte du fichier"
        Me.colCLE_COMPTE.ColumnEdit = Me.RepositoryItemTextEdit2
        Me.colCLE_COMPTE.FieldName = "CLE_COMPTE"
        Me.colCLE_COMPTE.Name = "colCLE_COMPTE"
        Me.colCLE_COMPTE.Visible = True
        Me.colCLE_COMPTE.VisibleIndex = 0
        '
        'RepositoryItemTextEdit2
        '
        Me.RepositoryItemTextEdit2.AutoHeight = False
        Me.RepositoryItemTextEdit2.Name = "RepositoryItemTextEdit2"
        '
        'colVALEUR_COMPTE
        '
        Me.colVALEUR_COMPTE.AppearanceHeader.Options.UseTextOptions = True
        Me.colVALEUR_COMPTE.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colVALEUR_COMPTE.Caption = "Compte SEv2"
        Me.colVALEUR_COMPTE.ColumnEdit = Me.lueComptes
        Me.colVALEUR_COMPTE.FieldName = "VALEUR_COMPTE"
        Me.colVALEUR_COMPTE.Name = "colVALEUR_COMPTE"
        Me.colVALEUR_COMPTE.Visible = True
        Me.colVALEUR_COMPTE.VisibleIndex = 1
        '
        'lueComptes
        '
        Me.lueComptes.AutoHeight = False
        Me.lueComptes.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.lueComptes.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueComptes.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DOS_INTITULE", "DOS_INTITULE")})
        Me.lueComptes.Name = "lueComptes"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(429, 31)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(133, 13)
        Me.LabelControl5.TabIndex = 1002
        Me.LabelControl5.Text = "Associations des opérations"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(91, 31)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(122, 13)
        Me.LabelControl3.TabIndex = 1001
        Me.LabelControl3.Text = "Associations des comptes"
        '
        'DS_ASSOCIATIONS_OPERATIONS_COMPTES
        '
        Me.DS_ASSOCIATIONS_OPERATIONS_COMPTES.DataSetName = "NewDataSet"
        Me.DS_ASSOCIATIONS_OPERATIONS_COMPTES.Tables.AddRange(New System.Data.DataTable() {Me.DT_ASSOCIATIONS_COMPTES, Me.DT_ASSOCIATIONS_OPERATIONS, Me.DataTableComptes, Me.DataTableCodesOperations})
        '
        'DT_ASSOCIATIONS_COMPTES
        '
        Me.DT_ASSOCIATIONS_COMPTES.Columns.AddRange(New System.Data.DataColumn() {Me.CLE_COMPTE, Me.VALEUR_COMPTE})
        Me.DT_ASSOCIATIONS_COMPTES.TableName = "DT_ASSOCIATIONS_COMPTES"
        '
        'CLE_COMPTE
        '
        Me.CLE_COMPTE.ColumnName = "CLE_COMPTE"
        '
        'VALEUR_COMPTE
        '
        Me.VALEUR_COMPTE.ColumnName = "VALEUR_COMPTE"
        '
        'DT_ASSOCIATIONS_OPERATIONS
        '
        Me.DT_ASSOCIATIONS_OPERATIONS.Columns.AddRange(New System.Data.DataColumn() {Me.CLE_OPERATION, Me.VALEUR_OPERATION})
        Me.DT_ASSOCIATIONS_OPERATIONS.TableName = "DT_ASSOCIATIONS_OPERATIONS"
        '
        'CLE_OPERATION
        '
        Me.CLE_OPERATION.ColumnName = "CLE_OPERATION"
        '
        'VALEUR_OPERATION
        '
        Me.VALEUR_OPERATION.ColumnName = "VALEUR_OPERATION"
        '
        'DataTableComptes
        '
        Me.DataTableComptes.Columns.AddRange(New System.Data.DataColumn() {Me.SOC_CODE, Me.SOC_NOM, Me.DOS_CODE, Me.DOS_INTITULE})
        Me.DataTableComptes.TableName = "DataTableComptes"
        '
        'SOC_CODE
        '
        Me.SOC_CODE.ColumnName = "SOC_CODE"
        '
        'SOC_NOM
        '
        Me.SOC_NOM.ColumnName = "SOC_NOM"
        '
        'DOS_CODE
        '
        Me.DOS_CODE.ColumnName = "DOS_CODE"
        '
        'DOS_INTITULE
        '
        Me.DOS_INTITULE.ColumnName = "DOS_INTITULE"
        '
        'DataTableCodesOperations
        '
        Me.DataTableCodesOperations.Columns.AddRange(New System.Data.DataColumn() {Me.LIBELLE_OPERATION, Me.CODE_OPERATION})
        Me.DataTableCodesOperations.TableName = "DataTableCodesOperations"
        '
        'LIBELLE_OPERATION
        '
        Me.LIBELLE_OPERATION.ColumnName = "LIBELLE_OPERATION"
        '
        'CODE_OPERATION
        '
        Me.CODE_OPERATION.ColumnName = "CODE_OPERATION"
        '
        'ToolTipController1
        '
        Me.ToolTipController1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.ToolTipController1.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.ToolTipController1.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(101, Byte), Integer))
        Me.ToolTipController1.Appearance.Options.UseBackColor = True
        Me.ToolTipController1.Appearance.Options.UseBorderColor = True
        '
        'FormParametrageIntegrationEcrituresComptables
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(798, 518)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.LogoEvreRa)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lbSuiteEnt)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormParametrageIntegrationEcrituresComptables"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Paramétrage de l'intégration des écritures comptables"
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LogoEvreRa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCheminIntegration.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeFormat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.chkFormatSpecifique.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFormatPredefini.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.gcOperations, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvOperations, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueCodesOperations, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcComptes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvComptes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueComptes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_ASSOCIATIONS_OPERATIONS_COMPTES, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_ASSOCIATIONS_COMPTES, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_ASSOCIATIONS_OPERATIONS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableComptes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableCodesOperations, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lbSuiteEnt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Panel2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents imgLogoTurbo As System.Windows.Forms.PictureBox
    Friend WithEvents Logo As System.Windows.Forms.PictureBox
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCheminIntegration As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnParcourir As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cbeFormat As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents lblResultat As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gcOperations As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvOperations As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colCLE_OPERATION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVALEUR_OPERATION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcComptes As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvComptes As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colCLE_COMPTE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVALEUR_COMPTE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DS_ASSOCIATIONS_OPERATIONS_COMPTES As System.Data.DataSet
    Friend WithEvents DT_ASSOCIATIONS_COMPTES As System.Data.DataTable
    Friend WithEvents CLE_COMPTE As System.Data.DataColumn
    Friend WithEvents VALEUR_COMPTE As System.Data.DataColumn
    Friend WithEvents DT_ASSOCIATIONS_OPERATIONS As System.Data.DataTable
    Friend WithEvents CLE_OPERATION As System.Data.DataColumn
    Friend WithEvents VALEUR_OPERATION As System.Data.DataColumn
    Friend WithEvents lueCodesOperations As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents DataTableComptes As System.Data.DataTable
    Friend WithEvents DataTableCodesOperations As System.Data.DataTable
    Friend WithEvents SOC_CODE As System.Data.DataColumn
    Friend WithEvents SOC_NOM As System.Data.DataColumn
    Friend WithEvents DOS_CODE As System.Data.DataColumn
    Friend WithEvents DOS_INTITULE As System.Data.DataColumn
    Friend WithEvents LIBELLE_OPERATION As System.Data.DataColumn
    Friend WithEvents CODE_OPERATION As System.Data.DataColumn
    Friend WithEvents lueComptes As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemTextEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents chkFormatPredefini As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents sbPersonnaliser As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkFormatSpecifique As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ToolTipController1 As DevExpress.Utils.ToolTipController
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LogoEvreRa As System.Windows.Forms.PictureBox
End Class
