<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTraitementEasynageCofaceRating
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Windows Form Designer generated code "
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridControlSiren As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewSiren As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colCLI_RS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCLI_SIREN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCLI_CP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCLI_VILLE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCLI_AD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTATUS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCLI_AD1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCLI_AD2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSOC_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCLI_TEL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCLI_MAIL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNUM_EASY As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colID_CLIENT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBoxStatus As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents ImageCollectionStatus As DevExpress.Utils.ImageCollection
    Friend WithEvents Panel2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Panel3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents imgLogoTurbo As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblEnTete As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DataSetGrille As System.Data.DataSet
    Friend WithEvents DataTableGrille As System.Data.DataTable
    Friend WithEvents CLI_RS As System.Data.DataColumn
    Friend WithEvents CLI_SIREN As System.Data.DataColumn
    Friend WithEvents CLI_CP As System.Data.DataColumn
    Friend WithEvents CLI_VILLE As System.Data.DataColumn
    Friend WithEvents CLI_AD As System.Data.DataColumn
    Friend WithEvents STATUS As System.Data.DataColumn
    Friend WithEvents CLI_AD1 As System.Data.DataColumn
    Friend WithEvents CLI_AD2 As System.Data.DataColumn
    Friend WithEvents SOC_CODE As System.Data.DataColumn
    Friend WithEvents CLI_TEL As System.Data.DataColumn
    Friend WithEvents NUM_EASY As System.Data.DataColumn
    Friend WithEvents CLI_MAIL As System.Data.DataColumn
    Friend WithEvents ID_CLIENT As System.Data.DataColumn
    Friend WithEvents btnReprendre As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDemarrer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnArreter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelAvancement As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblAvancement As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAvancementContenu As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pgAvancement As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents lblPourcentageContenu As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPourcentage As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Logo As System.Windows.Forms.PictureBox
    Friend WithEvents LogoEvreRa As System.Windows.Forms.PictureBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormTraitementEasynageCofaceRating))
        Me.Panel2 = New DevExpress.XtraEditors.PanelControl
        Me.Panel3 = New DevExpress.XtraEditors.PanelControl
        Me.imgLogoTurbo = New System.Windows.Forms.PictureBox
        Me.Logo = New System.Windows.Forms.PictureBox
        Me.LogoEvreRa = New System.Windows.Forms.PictureBox
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.btnDemarrer = New DevExpress.XtraEditors.SimpleButton
        Me.btnArreter = New DevExpress.XtraEditors.SimpleButton
        Me.btnReprendre = New DevExpress.XtraEditors.SimpleButton
        Me.PanelAvancement = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.lblAvancement = New DevExpress.XtraEditors.LabelControl
        Me.lblAvancementContenu = New DevExpress.XtraEditors.LabelControl
        Me.pgAvancement = New DevExpress.XtraEditors.ProgressBarControl
        Me.lblPourcentageContenu = New DevExpress.XtraEditors.LabelControl
        Me.lblPourcentage = New DevExpress.XtraEditors.LabelControl
        Me.lblEnTete = New DevExpress.XtraEditors.LabelControl
        Me.DataTableGrille = New System.Data.DataTable
        Me.CLI_RS = New System.Data.DataColumn
        Me.CLI_SIREN = New System.Data.DataColumn
        Me.CLI_CP = New System.Data.DataColumn
        Me.CLI_VILLE = New System.Data.DataColumn
        Me.CLI_AD = New System.Data.DataColumn
        Me.STATUS = New System.Data.DataColumn
        Me.CLI_AD1 = New System.Data.DataColumn
        Me.CLI_AD2 = New System.Data.DataColumn
        Me.SOC_CODE = New System.Data.DataColumn
        Me.CLI_TEL = New System.Data.DataColumn
        Me.CLI_MAIL = New System.Data.DataColumn
        Me.NUM_EASY = New System.Data.DataColumn
        Me.ID_CLIENT = New System.Data.DataColumn
        Me.DataSetGrille = New System.Data.DataSet
        Me.GridControlSiren = New DevExpress.XtraGrid.GridControl
        Me.GridViewSiren = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colCLI_RS = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCLI_SIREN = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCLI_CP = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCLI_VILLE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCLI_AD = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSTATUS = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemImageComboBoxStatus = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.ImageCollectionStatus = New DevExpress.Utils.ImageCollection(Me.components)
        Me.colCLI_AD1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCLI_AD2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSOC_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCLI_TEL = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCLI_MAIL = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colNUM_EASY = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colID_CLIENT = New DevExpress.XtraGrid.Columns.GridColumn
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.Panel3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LogoEvreRa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.PanelAvancement, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelAvancement.SuspendLayout()
        CType(Me.pgAvancement.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableGrille, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetGrille, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControlSiren, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewSiren, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBoxStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollectionStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.Panel2.Size = New System.Drawing.Size(132, 482)
        Me.Panel2.TabIndex = 999
        '
        'Panel3
        '
        Me.Panel3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Appearance.Options.UseBackColor = True
        Me.Panel3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel3.Controls.Add(Me.imgLogoTurbo)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 413)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(132, 69)
        Me.Panel3.TabIndex = 999
        '
        'imgLogoTurbo
        '
        Me.imgLogoTurbo.BackColor = System.Drawing.Color.Transparent
        Me.imgLogoTurbo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.imgLogoTurbo.Image = CType(resources.GetObject("imgLogoTurbo.Image"), System.Drawing.Image)
        Me.imgLogoTurbo.Location = New System.Drawing.Point(0, 34)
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
        Me.LogoEvreRa.Location = New System.Drawing.Point(546, 0)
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
        Me.Panel1.Controls.Add(Me.btnDemarrer)
        Me.Panel1.Controls.Add(Me.btnArreter)
        Me.Panel1.Controls.Add(Me.btnReprendre)
        Me.Panel1.Controls.Add(Me.PanelAvancement)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 482)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(794, 40)
        Me.Panel1.TabIndex = 0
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
        Me.LabelControl4.Location = New System.Drawing.Point(460, 0)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(334, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'btnDemarrer
        '
        Me.btnDemarrer.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDemarrer.Location = New System.Drawing.Point(645, 9)
        Me.btnDemarrer.Name = "btnDemarrer"
        Me.btnDemarrer.Size = New System.Drawing.Size(133, 26)
        Me.btnDemarrer.TabIndex = 0
        Me.btnDemarrer.Text = "Démarrer la sirenisation"
        '
        'btnArreter
        '
        Me.btnArreter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnArreter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnArreter.Location = New System.Drawing.Point(651, 9)
        Me.btnArreter.Name = "btnArreter"
        Me.btnArreter.Size = New System.Drawing.Size(127, 26)
        Me.btnArreter.TabIndex = 999
        Me.btnArreter.Text = "Arrêter la sirenisation"
        Me.btnArreter.Visible = False
        '
        'btnReprendre
        '
        Me.btnReprendre.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnReprendre.Location = New System.Drawing.Point(498, 9)
        Me.btnReprendre.Name = "btnReprendre"
        Me.btnReprendre.Size = New System.Drawing.Size(141, 26)
        Me.btnReprendre.TabIndex = 999
        Me.btnReprendre.Text = "Reprendre la sirenisation"
        Me.btnReprendre.Visible = False
        '
        'PanelAvancement
        '
        Me.PanelAvancement.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelAvancement.Controls.Add(Me.LabelControl1)
        Me.PanelAvancement.Controls.Add(Me.lblAvancement)
        Me.PanelAvancement.Controls.Add(Me.lblAvancementContenu)
        Me.PanelAvancement.Controls.Add(Me.pgAvancement)
        Me.PanelAvancement.Controls.Add(Me.lblPourcentageContenu)
        Me.PanelAvancement.Controls.Add(Me.lblPourcentage)
        Me.PanelAvancement.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelAvancement.Location = New System.Drawing.Point(0, 0)
        Me.PanelAvancement.Name = "PanelAvancement"
        Me.PanelAvancement.Size = New System.Drawing.Size(460, 40)
        Me.PanelAvancement.TabIndex = 999
        Me.PanelAvancement.Visible = False
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl1.LineVisible = True
        Me.LabelControl1.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(460, 3)
        Me.LabelControl1.TabIndex = 999
        '
        'lblAvancement
        '
        Me.lblAvancement.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblAvancement.Appearance.Options.UseBackColor = True
        Me.lblAvancement.Location = New System.Drawing.Point(2, 7)
        Me.lblAvancement.Name = "lblAvancement"
        Me.lblAvancement.Size = New System.Drawing.Size(67, 13)
        Me.lblAvancement.TabIndex = 999
        Me.lblAvancement.Text = "Avancement :"
        '
        'lblAvancementContenu
        '
        Me.lblAvancementContenu.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblAvancementContenu.Appearance.Options.UseBackColor = True
        Me.lblAvancementContenu.Location = New System.Drawing.Point(75, 3)
        Me.lblAvancementContenu.Name = "lblAvancementContenu"
        Me.lblAvancementContenu.Size = New System.Drawing.Size(0, 13)
        Me.lblAvancementContenu.TabIndex = 999
        '
        'pgAvancement
        '
        Me.pgAvancement.Location = New System.Drawing.Point(75, 22)
        Me.pgAvancement.Name = "pgAvancement"
        Me.pgAvancement.Properties.Appearance.BackColor = System.Drawing.SystemColors.Window
        Me.pgAvancement.Size = New System.Drawing.Size(369, 9)
        Me.pgAvancement.TabIndex = 999
        '
        'lblPourcentageContenu
        '
        Me.lblPourcentageContenu.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblPourcentageContenu.Appearance.Options.UseBackColor = True
        Me.lblPourcentageContenu.Location = New System.Drawing.Point(400, 3)
        Me.lblPourcentageContenu.Name = "lblPourcentageContenu"
        Me.lblPourcentageContenu.Size = New System.Drawing.Size(0, 13)
        Me.lblPourcentageContenu.TabIndex = 999
        '
        'lblPourcentage
        '
        Me.lblPourcentage.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblPourcentage.Appearance.Options.UseBackColor = True
        Me.lblPourcentage.Location = New System.Drawing.Point(433, 3)
        Me.lblPourcentage.Name = "lblPourcentage"
        Me.lblPourcentage.Size = New System.Drawing.Size(11, 13)
        Me.lblPourcentage.TabIndex = 999
        Me.lblPourcentage.Text = "%"
        '
        'lblEnTete
        '
        Me.lblEnTete.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblEnTete.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnTete.Appearance.Options.UseBackColor = True
        Me.lblEnTete.Appearance.Options.UseFont = True
        Me.lblEnTete.Location = New System.Drawing.Point(150, 62)
        Me.lblEnTete.Name = "lblEnTete"
        Me.lblEnTete.Size = New System.Drawing.Size(167, 16)
        Me.lblEnTete.TabIndex = 999
        Me.lblEnTete.Text = "Sirenisation de vos tirés"
        '
        'DataTableGrille
        '
        Me.DataTableGrille.Columns.AddRange(New System.Data.DataColumn() {Me.CLI_RS, Me.CLI_SIREN, Me.CLI_CP, Me.CLI_VILLE, Me.CLI_AD, Me.STATUS, Me.CLI_AD1, Me.CLI_AD2, Me.SOC_CODE, Me.CLI_TEL, Me.CLI_MAIL, Me.NUM_EASY, Me.ID_CLIENT})
        Me.DataTableGrille.TableName = "DataTableGrille"
        '
        'CLI_RS
        '
        Me.CLI_RS.ColumnName = "CLI_RS"
        '
        'CLI_SIREN
        '
        Me.CLI_SIREN.ColumnName = "CLI_SIREN"
        '
        'CLI_CP
        '
        Me.CLI_CP.ColumnName = "CLI_CP"
        '
        'CLI_VILLE
        '
        Me.CLI_VILLE.ColumnName = "CLI_VILLE"
        '
        'CLI_AD
        '
        Me.CLI_AD.ColumnName = "CLI_AD"
        '
        'STATUS
        '
        Me.STATUS.ColumnName = "STATUS"
        '
        'CLI_AD1
        '
        Me.CLI_AD1.ColumnName = "CLI_AD1"
        '
        'CLI_AD2
        '
        Me.CLI_AD2.ColumnName = "CLI_AD2"
        '
        'SOC_CODE
        '
        Me.SOC_CODE.ColumnName = "SOC_CODE"
        Me.SOC_CODE.DataType = GetType(Integer)
        '
        'CLI_TEL
        '
        Me.CLI_TEL.ColumnName = "CLI_TEL"
        '
        'CLI_MAIL
        '
        Me.CLI_MAIL.ColumnName = "CLI_MAIL"
        '
        'NUM_EASY
        '
        Me.NUM_EASY.ColumnName = "NUM_EASY"
        '
        'ID_CLIENT
        '
        Me.ID_CLIENT.ColumnName = "ID_CLIENT"
        Me.ID_CLIENT.DataType = GetType(Integer)
        '
        'DataSetGrille
        '
        Me.DataSetGrille.DataSetName = "NewDataSet"
        Me.DataSetGrille.Locale = New System.Globalization.CultureInfo("fr-FR")
        Me.DataSetGrille.Tables.AddRange(New System.Data.DataTable() {Me.DataTableGrille})
        '
        'GridControlSiren
        '
        Me.GridControlSiren.DataMember = "DataTableGrille"
        Me.GridControlSiren.DataSource = Me.DataSetGrille
        Me.GridControlSiren.Location = New System.Drawing.Point(150, 100)
        Me.GridControlSiren.MainView = Me.GridViewSiren
        Me.GridControlSiren.Name = "GridControlSiren"
        Me.GridControlSiren.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBoxStatus})
        Me.GridControlSiren.Size = New System.Drawing.Size(628, 357)
        Me.GridControlSiren.TabIndex = 999
        Me.GridControlSiren.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewSiren})
        '
        'GridViewSiren
        '
        Me.GridViewSiren.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colCLI_RS, Me.colCLI_SIREN, Me.colCLI_CP, Me.colCLI_VILLE, Me.colCLI_AD, Me.colSTATUS, Me.colCLI_AD1, Me.colCLI_AD2, Me.colSOC_CODE, Me.colCLI_TEL, Me.colCLI_MAIL, Me.colNUM_EASY, Me.colID_CLIENT})
        Me.GridViewSiren.GridControl = Me.GridControlSiren
        Me.GridViewSiren.Name = "GridViewSiren"
        Me.GridViewSiren.OptionsBehavior.Editable = False
        Me.GridViewSiren.OptionsCustomization.AllowSort = False
        Me.GridViewSiren.OptionsMenu.EnableColumnMenu = False
        Me.GridViewSiren.OptionsView.ShowGroupPanel = False
        Me.GridViewSiren.OptionsView.ShowIndicator = False
        '
        'colCLI_RS
        '
        Me.colCLI_RS.Caption = "Raison Sociale"
        Me.colCLI_RS.FieldName = "CLI_RS"
        Me.colCLI_RS.MinWidth = 100
        Me.colCLI_RS.Name = "colCLI_RS"
        Me.colCLI_RS.OptionsColumn.AllowEdit = False
        Me.colCLI_RS.OptionsColumn.AllowSize = False
        Me.colCLI_RS.OptionsColumn.FixedWidth = True
        Me.colCLI_RS.OptionsFilter.AllowFilter = False
        Me.colCLI_RS.Visible = True
        Me.colCLI_RS.VisibleIndex = 0
        Me.colCLI_RS.Width = 97
        '
        'colCLI_SIREN
        '
        Me.colCLI_SIREN.Caption = "SIREN"
        Me.colCLI_SIREN.FieldName = "CLI_SIREN"
        Me.colCLI_SIREN.MinWidth = 83
        Me.colCLI_SIREN.Name = "colCLI_SIREN"
        Me.colCLI_SIREN.OptionsColumn.AllowEdit = False
        Me.colCLI_SIREN.OptionsColumn.AllowSize = False
        Me.colCLI_SIREN.OptionsColumn.FixedWidth = True
        Me.colCLI_SIREN.OptionsFilter.AllowFilter = False
        Me.colCLI_SIREN.Visible = True
        Me.colCLI_SIREN.VisibleIndex = 1
        Me.colCLI_SIREN.Width = 83
        '
        'colCLI_CP
        '
        Me.colCLI_CP.Caption = "Code Postal"
        Me.colCLI_CP.FieldName = "CLI_CP"
        Me.colCLI_CP.MinWidth = 77
        Me.colCLI_CP.Name = "colCLI_CP"
        Me.colCLI_CP.OptionsColumn.AllowEdit = False
        Me.colCLI_CP.OptionsColumn.AllowSize = False
        Me.colCLI_CP.OptionsColumn.FixedWidth = True
        Me.colCLI_CP.OptionsFilter.AllowFilter = False
        Me.colCLI_CP.Visible = True
        Me.colCLI_CP.VisibleIndex = 2
        Me.colCLI_CP.Width = 69
        '
        'colCLI_VILLE
        '
        Me.colCLI_VILLE.Caption = "Ville"
        Me.colCLI_VILLE.FieldName = "CLI_VILLE"
        Me.colCLI_VILLE.MinWidth = 70
        Me.colCLI_VILLE.Name = "colCLI_VILLE"
        Me.colCLI_VILLE.OptionsColumn.AllowEdit = False
        Me.colCLI_VILLE.OptionsColumn.AllowSize = False
        Me.colCLI_VILLE.OptionsColumn.FixedWidth = True
        Me.colCLI_VILLE.OptionsFilter.AllowFilter = False
        Me.colCLI_VILLE.Visible = True
        Me.colCLI_VILLE.VisibleIndex = 3
        Me.colCLI_VILLE.Width = 69
        '
        'colCLI_AD
        '
        Me.colCLI_AD.Caption = "Adresse"
        Me.colCLI_AD.FieldName = "CLI_AD"
        Me.colCLI_AD.MinWidth = 236
        Me.colCLI_AD.Name = "colCLI_AD"
        Me.colCLI_AD.OptionsColumn.AllowEdit = False
        Me.colCLI_AD.OptionsColumn.AllowSize = False
        Me.colCLI_AD.OptionsColumn.FixedWidth = True
        Me.colCLI_AD.OptionsFilter.AllowFilter = False
        Me.colCLI_AD.Visible = True
        Me.colCLI_AD.VisibleIndex = 4
        Me.colCLI_AD.Width = 241
        '
        'colSTATUS
        '
        Me.colSTATUS.Caption = "Status"
        Me.colSTATUS.ColumnEdit = Me.RepositoryItemImageComboBoxStatus
        Me.colSTATUS.FieldName = "STATUS"
        Me.colSTATUS.ImageAlignment = System.Drawing.StringAlignment.Center
        Me.colSTATUS.MinWidth = 51
        Me.colSTATUS.Name = "colSTATUS"
        Me.colSTATUS.OptionsColumn.AllowEdit = False
        Me.colSTATUS.OptionsColumn.AllowSize = False
        Me.colSTATUS.OptionsColumn.FixedWidth = True
        Me.colSTATUS.OptionsFilter.AllowFilter = False
        Me.colSTATUS.Visible = True
        Me.colSTATUS.VisibleIndex = 5
        Me.colSTATUS.Width = 47
        '
        'RepositoryItemImageComboBoxStatus
        '
        Me.RepositoryItemImageComboBoxStatus.AutoHeight = False
        Me.RepositoryItemImageComboBoxStatus.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBoxStatus.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "-1", 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "0", 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "1", 1)})
        Me.RepositoryItemImageComboBoxStatus.LargeImages = Me.ImageCollectionStatus
        Me.RepositoryItemImageComboBoxStatus.Name = "RepositoryItemImageComboBoxStatus"
        Me.RepositoryItemImageComboBoxStatus.SmallImages = Me.ImageCollectionStatus
        '
        'ImageCollectionStatus
        '
        Me.ImageCollectionStatus.ImageStream = CType(resources.GetObject("ImageCollectionStatus.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollectionStatus.Images.SetKeyName(0, "alerte.png")
        Me.ImageCollectionStatus.Images.SetKeyName(1, "check2.png")
        '
        'colCLI_AD1
        '
        Me.colCLI_AD1.Caption = "CLI_AD1"
        Me.colCLI_AD1.FieldName = "CLI_AD1"
        Me.colCLI_AD1.Name = "colCLI_AD1"
        Me.colCLI_AD1.OptionsFilter.AllowFilter = False
        Me.colCLI_AD1.Width = 42
        '
        'colCLI_AD2
        '
        Me.colCLI_AD2.Caption = "CLI_AD2"
        Me.colCLI_AD2.FieldName = "CLI_AD2"
        Me.colCLI_AD2.Name = "colCLI_AD2"
        Me.colCLI_AD2.OptionsFilter.AllowFilter = False
        Me.colCLI_AD2.Width = 42
        '
        'colSOC_CODE
        '
        Me.colSOC_CODE.Caption = "SOC_CODE"
        Me.colSOC_CODE.FieldName = "SOC_CODE"
        Me.colSOC_CODE.Name = "colSOC_CODE"
        Me.colSOC_CODE.OptionsFilter.AllowFilter = False
        Me.colSOC_CODE.Width = 42
        '
        'colCLI_TEL
        '
        Me.colCLI_TEL.Caption = "CLI_TEL"
        Me.colCLI_TEL.FieldName = "CLI_TEL"
        Me.colCLI_TEL.Name = "colCLI_TEL"
        Me.colCLI_TEL.OptionsFilter.AllowFilter = False
        Me.colCLI_TEL.Width = 42
        '
        'colCLI_MAIL
        '
        Me.colCLI_MAIL.Caption = "CLI_MAIL"
        Me.colCLI_MAIL.FieldName = "CLI_MAIL"
        Me.colCLI_MAIL.Name = "colCLI_MAIL"
        Me.colCLI_MAIL.OptionsFilter.AllowFilter = False
        Me.colCLI_MAIL.Width = 42
        '
        'colNUM_EASY
        '
        Me.colNUM_EASY.Caption = "NUM_EASY"
        Me.colNUM_EASY.FieldName = "NUM_EASY"
        Me.colNUM_EASY.Name = "colNUM_EASY"
        Me.colNUM_EASY.OptionsFilter.AllowFilter = False
        Me.colNUM_EASY.Width = 42
        '
        'colID_CLIENT
        '
        Me.colID_CLIENT.Caption = "ID_CLIENT"
        Me.colID_CLIENT.FieldName = "ID_CLIENT"
        Me.colID_CLIENT.Name = "colID_CLIENT"
        Me.colID_CLIENT.OptionsFilter.AllowFilter = False
        Me.colID_CLIENT.Width = 54
        '
        'FormTraitementEasynageCofaceRating
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(794, 522)
        Me.Controls.Add(Me.GridControlSiren)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.LogoEvreRa)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblEnTete)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormTraitementEasynageCofaceRating"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sirenisation de vos tirés"
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.Panel3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LogoEvreRa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.PanelAvancement, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelAvancement.ResumeLayout(False)
        Me.PanelAvancement.PerformLayout()
        CType(Me.pgAvancement.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableGrille, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetGrille, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControlSiren, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewSiren, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBoxStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollectionStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
