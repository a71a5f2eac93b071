Imports System.Data.SqlClient
Imports System.Drawing.Imaging

Partial Public Class FormTransfert
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Code généré"

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.cboSociete2 = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        Me.pnlDataGrid2 = New DevExpress.XtraEditors.PanelControl
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colID2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCODE2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colRS2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.DataSet2 = New System.Data.DataSet
        Me.DataTable2 = New System.Data.DataTable
        Me.ID_DataTable2 = New System.Data.DataColumn
        Me.CODE_DataTable2 = New System.Data.DataColumn
        Me.RS_DataTable2 = New System.Data.DataColumn
        Me.btnDeselect = New DevExpress.XtraEditors.SimpleButton
        Me.btnSelect = New DevExpress.XtraEditors.SimpleButton
        Me.pnlDataGrid1 = New DevExpress.XtraEditors.PanelControl
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCODE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colRS = New DevExpress.XtraGrid.Columns.GridColumn
        Me.DataSet1 = New System.Data.DataSet
        Me.DataTable1 = New System.Data.DataTable
        Me.ID_DataTable1 = New System.Data.DataColumn
        Me.CODE_DataTable1 = New System.Data.DataColumn
        Me.RS_DataTable1 = New System.Data.DataColumn
        Me.txtSociete1 = New ControlUtil.TextboxAlphaNum
        Me.lblTexte2 = New DevExpress.XtraEditors.LabelControl
        Me.lblTexte1 = New DevExpress.XtraEditors.LabelControl
        Me.Label1 = New DevExpress.XtraEditors.LabelControl
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton
        Me.btnValider = New DevExpress.XtraEditors.SimpleButton
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage
        Me.cbSelTotSoc = New DevExpress.XtraEditors.CheckEdit
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage
        Me.cbSelTousMod = New DevExpress.XtraEditors.CheckEdit
        Me.cboModules = New DevExpress.XtraEditors.LookUpEdit
        Me.Label3 = New DevExpress.XtraEditors.LabelControl
        Me.btnDeselect2 = New DevExpress.XtraEditors.SimpleButton
        Me.btnSelect2 = New DevExpress.XtraEditors.SimpleButton
        Me.TxtModuleStart = New ControlUtil.TextboxAlphaNum
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.GridControl3 = New DevExpress.XtraGrid.GridControl
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colID3 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCODE3 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colRS3 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl
        Me.GridControl4 = New DevExpress.XtraGrid.GridControl
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colID4 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCODE4 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colRS4 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.LabelCboModules = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.DataSetModules = New System.Data.DataSet
        Me.DataTableModules = New System.Data.DataTable
        Me.ColValeurModules = New System.Data.DataColumn
        Me.ColNomModule = New System.Data.DataColumn
        Me.LabelCopieVers = New System.Windows.Forms.Label
        Me.BarCopieVers = New DevExpress.XtraEditors.ProgressBarControl
        Me.LabelCopieVers0 = New System.Windows.Forms.Label
        CType(Me.cboSociete2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlDataGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDataGrid2.SuspendLayout()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlDataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDataGrid1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSociete1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.cbSelTotSoc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.cbSelTousMod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboModules.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtModuleStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.GridControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.GridControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetModules, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableModules, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarCopieVers.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()

        Me.cboSociete2.CausesValidation = False
        Me.cboSociete2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSociete2.DropDownWidth = 280
        Me.cboSociete2.Location = New System.Drawing.Point(394, 30)
        Me.cboSociete2.MaxDropDownItems = 4
        Me.cboSociete2.MaxLength = 35
        Me.cboSociete2.Name = "cboSociete2"
        Me.cboSociete2.Size = New System.Drawing.Size(336, 21)
        Me.cboSociete2.TabIndex = 1

        Me.pnlDataGrid2.Appearance.BackColor = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.pnlDataGrid2.Appearance.BorderColor = System.Drawing.Color.FromArgb(171, 193, 222)
        Me.pnlDataGrid2.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.pnlDataGrid2.Appearance.Options.UseBorderColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.pnlDataGrid2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.pnlDataGrid2.Controls.Add(Me.GridControl2)
        Me.pnlDataGrid2.Location = New System.Drawing.Point(394, 61)
        Me.pnlDataGrid2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.pnlDataGrid2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlDataGrid2.Name = "pnlDataGrid2"
        Me.pnlDataGrid2.Size = New System.Drawing.Size(336, 242)
        Me.pnlDataGrid2.TabIndex = 999

        Me.GridControl2.Location = New System.Drawing.Point(0, 0)
        Me.GridControl2.MainView = Me.GridView2
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.Size = New System.Drawing.Size(336, 242)
        Me.GridControl2.TabIndex = 999
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})

        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID2, Me.colCODE2, Me.colRS2})
        Me.GridView2.GridControl = Me.GridControl2
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.Editable = False
        Me.GridView2.OptionsMenu.EnableColumnMenu = False
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsSelection.MultiSelect = True
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.GridView2.OptionsView.ShowIndicator = False

        Me.colID2.FieldName = "ID"
        Me.colID2.Name = "colID2"
        Me.colID2.OptionsFilter.AllowFilter = False

        Me.colCODE2.Caption = "Code"
        Me.colCODE2.FieldName = "CODE"
        Me.colCODE2.Name = "colCODE2"
        Me.colCODE2.OptionsFilter.AllowFilter = False
        Me.colCODE2.Visible = True
        Me.colCODE2.VisibleIndex = 0

        Me.colRS2.Caption = "Nom ou raison sociale"
        Me.colRS2.FieldName = "RS"
        Me.colRS2.Name = "colRS2"
        Me.colRS2.OptionsFilter.AllowFilter = False
        Me.colRS2.Visible = True
        Me.colRS2.VisibleIndex = 1

        Me.DataSet2.DataSetName = "NewDataSet"
        Me.DataSet2.Tables.AddRange(New System.Data.DataTable() {Me.DataTable2})

        Me.DataTable2.Columns.AddRange(New System.Data.DataColumn() {Me.ID_DataTable2, Me.CODE_DataTable2, Me.RS_DataTable2})
        Me.DataTable2.TableName = "DataTable2"

        Me.ID_DataTable2.Caption = "ID"
        Me.ID_DataTable2.ColumnName = "ID"

        Me.CODE_DataTable2.ColumnName = "CODE"

        Me.RS_DataTable2.ColumnName = "RS"

        Me.btnDeselect.Location = New System.Drawing.Point(356, 202)
        Me.btnDeselect.Name = "btnDeselect"
        Me.btnDeselect.Size = New System.Drawing.Size(28, 25)
        Me.btnDeselect.TabIndex = 999

        Me.btnSelect.Location = New System.Drawing.Point(356, 172)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(28, 24)
        Me.btnSelect.TabIndex = 999

        Me.pnlDataGrid1.Appearance.BackColor = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.pnlDataGrid1.Appearance.BorderColor = System.Drawing.Color.FromArgb(171, 193, 222)
        Me.pnlDataGrid1.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.pnlDataGrid1.Appearance.Options.UseBorderColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.pnlDataGrid1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.pnlDataGrid1.Controls.Add(Me.GridControl1)
        Me.pnlDataGrid1.Location = New System.Drawing.Point(12, 61)
        Me.pnlDataGrid1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.pnlDataGrid1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlDataGrid1.Name = "pnlDataGrid1"
        Me.pnlDataGrid1.Size = New System.Drawing.Size(336, 242)
        Me.pnlDataGrid1.TabIndex = 999

        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(336, 242)
        Me.GridControl1.TabIndex = 999
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})

        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID, Me.colCODE, Me.colRS})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsMenu.EnableColumnMenu = False
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsSelection.MultiSelect = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowIndicator = False

        Me.colID.FieldName = "ID"
        Me.colID.Name = "colID"
        Me.colID.OptionsFilter.AllowFilter = False

        Me.colCODE.Caption = "Code"
        Me.colCODE.FieldName = "CODE"
        Me.colCODE.Name = "colCODE"
        Me.colCODE.OptionsFilter.AllowFilter = False
        Me.colCODE.Visible = True
        Me.colCODE.VisibleIndex = 0

        Me.colRS.Caption = "Nom ou raison sociale"
        Me.colRS.FieldName = "RS"
        Me.colRS.Name = "colRS"
        Me.colRS.OptionsFilter.AllowFilter = False
        Me.colRS.Visible = True
        Me.colRS.VisibleIndex = 1

        Me.DataSet1.DataSetName = "NewDataSet"
        Me.DataSet1.Tables.AddRange(New System.Data.DataTable() {Me.DataTable1})

        Me.DataTable1.Columns.AddRange(New System.Data.DataColumn() {Me.ID_DataTable1, Me.CODE_DataTable1, Me.RS_DataTable1})
        Me.DataTable1.TableName = "DataTable1"

        Me.ID_DataTable1.ColumnName = "ID"

        Me.CODE_DataTable1.ColumnName = "CODE"

        Me.RS_DataTable1.ColumnName = "RS"

        Me.txtSociete1.AutoriserCaractEspace = True
        Me.txtSociete1.AutoriserCaractNonAlphaNum = True
        Me.txtSociete1.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtSociete1.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtSociete1.CausesValidation = False
        Me.txtSociete1.CharacterCasing = "Upper"
        Me.txtSociete1.EditValue = ""
        Me.txtSociete1.Location = New System.Drawing.Point(12, 31)
        Me.txtSociete1.MaxLength = 35
        Me.txtSociete1.Name = "txtSociete1"
        Me.txtSociete1.PasswordChar = ChrW(0)
        Me.txtSociete1.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSociete1.Properties.MaxLength = 35
        Me.txtSociete1.Properties.ReadOnly = True
        Me.txtSociete1.ReadOnlyTexte = True
        Me.txtSociete1.Size = New System.Drawing.Size(336, 20)
        Me.txtSociete1.TabIndex = 0
        Me.txtSociete1.TabStop = False
        Me.txtSociete1.TextAlign = ""

        Me.lblTexte2.Location = New System.Drawing.Point(394, 12)
        Me.lblTexte2.Name = "lblTexte2"
        Me.lblTexte2.Size = New System.Drawing.Size(272, 13)
        Me.lblTexte2.TabIndex = 999
        Me.lblTexte2.Text = "Sélectionnez la société vers laquelle copier les éléments :"

        Me.lblTexte1.Location = New System.Drawing.Point(12, 34)
        Me.lblTexte1.Name = "lblTexte1"
        Me.lblTexte1.Size = New System.Drawing.Size(197, 13)
        Me.lblTexte1.TabIndex = 999
        Me.lblTexte1.Text = "Société contenant les éléments à copier :"

        Me.Label1.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Appearance.Options.UseFont = True
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(205, 13)
        Me.Label1.TabIndex = 999
        Me.Label1.Text = "Sélectionnez les éléments à copier :"

        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.LabelControl4)
        Me.PanelControl1.Controls.Add(Me.btnQuitter)
        Me.PanelControl1.Controls.Add(Me.btnValider)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(4, 406)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(747, 40)
        Me.PanelControl1.TabIndex = 999

        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl4.LineVisible = True
        Me.LabelControl4.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(747, 3)
        Me.LabelControl4.TabIndex = 999

        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Location = New System.Drawing.Point(394, 10)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(80, 25)
        Me.btnQuitter.TabIndex = 1
        Me.btnQuitter.Text = "Annuler"

        Me.btnValider.CausesValidation = False
        Me.btnValider.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnValider.Location = New System.Drawing.Point(266, 10)
        Me.btnValider.Name = "btnValider"
        Me.btnValider.Size = New System.Drawing.Size(80, 25)
        Me.btnValider.TabIndex = 0
        Me.btnValider.Text = "Valider"

        Me.XtraTabControl1.Location = New System.Drawing.Point(7, 3)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(743, 361)
        Me.XtraTabControl1.TabIndex = 1000
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2})

        Me.XtraTabPage1.Controls.Add(Me.cbSelTotSoc)
        Me.XtraTabPage1.Controls.Add(Me.Label1)
        Me.XtraTabPage1.Controls.Add(Me.btnDeselect)
        Me.XtraTabPage1.Controls.Add(Me.btnSelect)
        Me.XtraTabPage1.Controls.Add(Me.txtSociete1)
        Me.XtraTabPage1.Controls.Add(Me.pnlDataGrid2)
        Me.XtraTabPage1.Controls.Add(Me.pnlDataGrid1)
        Me.XtraTabPage1.Controls.Add(Me.cboSociete2)
        Me.XtraTabPage1.Controls.Add(Me.lblTexte2)
        Me.XtraTabPage1.Controls.Add(Me.lblTexte1)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(736, 332)
        Me.XtraTabPage1.Text = "Copie vers autre société"

        Me.cbSelTotSoc.Location = New System.Drawing.Point(10, 307)
        Me.cbSelTotSoc.Name = "cbSelTotSoc"
        Me.cbSelTotSoc.Properties.Caption = "Tout sélectionner"
        Me.cbSelTotSoc.Size = New System.Drawing.Size(117, 19)
        Me.cbSelTotSoc.TabIndex = 1011

        Me.XtraTabPage2.Controls.Add(Me.cbSelTousMod)
        Me.XtraTabPage2.Controls.Add(Me.cboModules)
        Me.XtraTabPage2.Controls.Add(Me.Label3)
        Me.XtraTabPage2.Controls.Add(Me.btnDeselect2)
        Me.XtraTabPage2.Controls.Add(Me.btnSelect2)
        Me.XtraTabPage2.Controls.Add(Me.TxtModuleStart)
        Me.XtraTabPage2.Controls.Add(Me.PanelControl2)
        Me.XtraTabPage2.Controls.Add(Me.PanelControl3)
        Me.XtraTabPage2.Controls.Add(Me.LabelCboModules)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl3)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(736, 332)
        Me.XtraTabPage2.Text = "Copie vers autre module"

        Me.cbSelTousMod.Location = New System.Drawing.Point(10, 307)
        Me.cbSelTousMod.Name = "cbSelTousMod"
        Me.cbSelTousMod.Properties.Caption = "Tout sélectionner"
        Me.cbSelTousMod.Size = New System.Drawing.Size(117, 19)
        Me.cbSelTousMod.TabIndex = 1010

        Me.cboModules.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cboModules.Location = New System.Drawing.Point(394, 33)
        Me.cboModules.Name = "cboModules"
        Me.cboModules.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboModules.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ValeurModule", "ValeurModule", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("NomModule", 100, "NomModule")})
        Me.cboModules.Properties.NullText = ""
        Me.cboModules.Properties.ShowFooter = False
        Me.cboModules.Properties.ShowHeader = False
        Me.cboModules.Properties.ShowLines = False
        Me.cboModules.Properties.ShowPopupShadow = False
        Me.cboModules.Size = New System.Drawing.Size(336, 20)
        Me.cboModules.TabIndex = 1009

        Me.Label3.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Appearance.Options.UseFont = True
        Me.Label3.Location = New System.Drawing.Point(12, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(205, 13)
        Me.Label3.TabIndex = 1006
        Me.Label3.Text = "Sélectionnez les éléments à copier :"

        Me.btnDeselect2.Location = New System.Drawing.Point(356, 202)
        Me.btnDeselect2.Name = "btnDeselect2"
        Me.btnDeselect2.Size = New System.Drawing.Size(28, 25)
        Me.btnDeselect2.TabIndex = 1005

        Me.btnSelect2.Location = New System.Drawing.Point(356, 172)
        Me.btnSelect2.Name = "btnSelect2"
        Me.btnSelect2.Size = New System.Drawing.Size(28, 24)
        Me.btnSelect2.TabIndex = 1008

        Me.TxtModuleStart.AutoriserCaractEspace = True
        Me.TxtModuleStart.AutoriserCaractNonAlphaNum = True
        Me.TxtModuleStart.AutoriserCaractNonAlphaNumSEPA = True
        Me.TxtModuleStart.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.TxtModuleStart.CausesValidation = False
        Me.TxtModuleStart.CharacterCasing = ""
        Me.TxtModuleStart.EditValue = ""
        Me.TxtModuleStart.Location = New System.Drawing.Point(12, 31)
        Me.TxtModuleStart.MaxLength = 35
        Me.TxtModuleStart.Name = "TxtModuleStart"
        Me.TxtModuleStart.PasswordChar = ChrW(0)
        Me.TxtModuleStart.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtModuleStart.Properties.MaxLength = 35
        Me.TxtModuleStart.Properties.ReadOnly = True
        Me.TxtModuleStart.ReadOnlyTexte = True
        Me.TxtModuleStart.Size = New System.Drawing.Size(336, 20)
        Me.TxtModuleStart.TabIndex = 1000
        Me.TxtModuleStart.TabStop = False
        Me.TxtModuleStart.TextAlign = ""

        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.PanelControl2.Appearance.BorderColor = System.Drawing.Color.FromArgb(171, 193, 222)
        Me.PanelControl2.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.PanelControl2.Appearance.Options.UseBorderColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl2.Controls.Add(Me.GridControl3)
        Me.PanelControl2.Location = New System.Drawing.Point(394, 61)
        Me.PanelControl2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.PanelControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(336, 242)
        Me.PanelControl2.TabIndex = 1007

        Me.GridControl3.Location = New System.Drawing.Point(0, 0)
        Me.GridControl3.MainView = Me.GridView3
        Me.GridControl3.Name = "GridControl3"
        Me.GridControl3.Size = New System.Drawing.Size(336, 242)
        Me.GridControl3.TabIndex = 999
        Me.GridControl3.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView3})

        Me.GridView3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID3, Me.colCODE3, Me.colRS3})
        Me.GridView3.GridControl = Me.GridControl3
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsBehavior.Editable = False
        Me.GridView3.OptionsMenu.EnableColumnMenu = False
        Me.GridView3.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView3.OptionsSelection.MultiSelect = True
        Me.GridView3.OptionsView.ShowGroupPanel = False
        Me.GridView3.OptionsView.ShowIndicator = False

        Me.colID3.FieldName = "ID"
        Me.colID3.Name = "colID3"
        Me.colID3.OptionsFilter.AllowFilter = False

        Me.colCODE3.Caption = "Code"
        Me.colCODE3.FieldName = "CODE"
        Me.colCODE3.Name = "colCODE3"
        Me.colCODE3.OptionsFilter.AllowFilter = False
        Me.colCODE3.Visible = True
        Me.colCODE3.VisibleIndex = 0

        Me.colRS3.Caption = "Nom ou raison sociale"
        Me.colRS3.FieldName = "RS"
        Me.colRS3.Name = "colRS3"
        Me.colRS3.OptionsFilter.AllowFilter = False
        Me.colRS3.Visible = True
        Me.colRS3.VisibleIndex = 1

        Me.PanelControl3.Appearance.BackColor = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.PanelControl3.Appearance.BorderColor = System.Drawing.Color.FromArgb(171, 193, 222)
        Me.PanelControl3.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.PanelControl3.Appearance.Options.UseBorderColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl3.Controls.Add(Me.GridControl4)
        Me.PanelControl3.Location = New System.Drawing.Point(12, 61)
        Me.PanelControl3.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.PanelControl3.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(336, 242)
        Me.PanelControl3.TabIndex = 1002

        Me.GridControl4.Location = New System.Drawing.Point(0, 0)
        Me.GridControl4.MainView = Me.GridView4
        Me.GridControl4.Name = "GridControl4"
        Me.GridControl4.Size = New System.Drawing.Size(336, 242)
        Me.GridControl4.TabIndex = 999
        Me.GridControl4.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView4})

        Me.GridView4.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID4, Me.colCODE4, Me.colRS4})
        Me.GridView4.GridControl = Me.GridControl4
        Me.GridView4.Name = "GridView4"
        Me.GridView4.OptionsBehavior.Editable = False
        Me.GridView4.OptionsMenu.EnableColumnMenu = False
        Me.GridView4.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView4.OptionsSelection.MultiSelect = True
        Me.GridView4.OptionsView.ShowGroupPanel = False
        Me.GridView4.OptionsView.ShowIndicator = False

        Me.colID4.FieldName = "ID"
        Me.colID4.Name = "colID4"
        Me.colID4.OptionsFilter.AllowFilter = False

        Me.colCODE4.Caption = "Code"
        Me.colCODE4.FieldName = "CODE"
        Me.colCODE4.Name = "colCODE4"
        Me.colCODE4.OptionsFilter.AllowFilter = False
        Me.colCODE4.Visible = True
        Me.colCODE4.VisibleIndex = 0

        Me.colRS4.Caption = "Nom ou raison sociale"
        Me.colRS4.FieldName = "RS"
        Me.colRS4.Name = "colRS4"
        Me.colRS4.OptionsFilter.AllowFilter = False
        Me.colRS4.Visible = True
        Me.colRS4.VisibleIndex = 1

        Me.LabelCboModules.Location = New System.Drawing.Point(394, 12)
        Me.LabelCboModules.Name = "LabelCboModules"
        Me.LabelCboModules.Size = New System.Drawing.Size(264, 13)
        Me.LabelCboModules.TabIndex = 1003
        Me.LabelCboModules.Text = "Sélectionnez le module vers lequel copier les éléments :"

        Me.LabelControl3.Location = New System.Drawing.Point(12, 34)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(197, 13)
        Me.LabelControl3.TabIndex = 1004
        Me.LabelControl3.Text = "Société contenant les éléments à copier :"

        Me.DataSetModules.DataSetName = "NewDataSet"
        Me.DataSetModules.Tables.AddRange(New System.Data.DataTable() {Me.DataTableModules})

        Me.DataTableModules.Columns.AddRange(New System.Data.DataColumn() {Me.ColValeurModules, Me.ColNomModule})
        Me.DataTableModules.TableName = "Table1"

        Me.ColValeurModules.ColumnName = "ValeurModule"

        Me.ColNomModule.ColumnName = "NomModule"

        Me.LabelCopieVers.AutoSize = True
        Me.LabelCopieVers.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelCopieVers.Location = New System.Drawing.Point(465, 386)
        Me.LabelCopieVers.Name = "LabelCopieVers"
        Me.LabelCopieVers.Size = New System.Drawing.Size(0, 13)
        Me.LabelCopieVers.TabIndex = 1002
        Me.LabelCopieVers.Visible = False

        Me.BarCopieVers.Location = New System.Drawing.Point(15, 385)
        Me.BarCopieVers.Name = "BarCopieVers"
        Me.BarCopieVers.Size = New System.Drawing.Size(446, 18)
        Me.BarCopieVers.TabIndex = 1004
        Me.BarCopieVers.Visible = False

        Me.LabelCopieVers0.AutoSize = True
        Me.LabelCopieVers0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelCopieVers0.Location = New System.Drawing.Point(12, 367)
        Me.LabelCopieVers0.Name = "LabelCopieVers0"
        Me.LabelCopieVers0.Size = New System.Drawing.Size(95, 13)
        Me.LabelCopieVers0.TabIndex = 1005
        Me.LabelCopieVers0.Text = "Copie en cours :"
        Me.LabelCopieVers0.Visible = False

        Me.AllowDrop = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(755, 446)
        Me.Controls.Add(Me.LabelCopieVers0)
        Me.Controls.Add(Me.BarCopieVers)
        Me.Controls.Add(Me.LabelCopieVers)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormTransfert"
        Me.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Copie d'éléments de Société à Société"
        CType(Me.cboSociete2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlDataGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDataGrid2.ResumeLayout(False)
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTable2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlDataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDataGrid1.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSociete1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        Me.XtraTabPage1.PerformLayout()
        CType(Me.cbSelTotSoc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage2.ResumeLayout(False)
        Me.XtraTabPage2.PerformLayout()
        CType(Me.cbSelTousMod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboModules.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtModuleStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.GridControl3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.GridControl4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetModules, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableModules, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarCopieVers.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
