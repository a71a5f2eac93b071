Partial Class FormChoixBanque
    Inherits DevExpress.XtraEditors.XtraForm


    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Private components As System.ComponentModel.IContainer
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DataSetBanque As System.Data.DataSet
    Friend WithEvents DataTableBanque As System.Data.DataTable
    Friend WithEvents GridControlBanque As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewBanque As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ID_BANQUE As System.Data.DataColumn
    Friend WithEvents BQE_NOM As System.Data.DataColumn
    Friend WithEvents BQE_BIC As System.Data.DataColumn
    Friend WithEvents BQE_AD1 As System.Data.DataColumn
    Friend WithEvents BQE_AD2 As System.Data.DataColumn
    Friend WithEvents BQE_AD3 As System.Data.DataColumn
    Friend WithEvents colID_BANQUE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBQE_NOM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBQE_BIC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBQE_AD1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBQE_AD2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBQE_AD3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Button1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtNom As ControlUtil.TextboxAlphaNum
    Friend WithEvents lblNom As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboPays As ControlUtil.ComboAlphaNum
    Friend WithEvents lblPays As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnlGridSelect As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnRechercher As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gbxSelection As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gbxRecherche As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblAdresse As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAdresse As ControlUtil.TextboxAlphaNum
    Friend WithEvents gbxBanque As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblB2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBQE_AD1 As DevExpress.XtraEditors.LabelControl
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton
        Me.gbxSelection = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.lblPays = New DevExpress.XtraEditors.LabelControl
        Me.cboPays = New ControlUtil.ComboAlphaNum
        Me.btnRechercher = New DevExpress.XtraEditors.SimpleButton
        Me.lblNom = New DevExpress.XtraEditors.LabelControl
        Me.txtNom = New ControlUtil.TextboxAlphaNum
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.pnlGridSelect = New DevExpress.XtraEditors.PanelControl
        Me.GridControlBanque = New DevExpress.XtraGrid.GridControl
        Me.GridViewBanque = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colID_BANQUE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBQE_NOM = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBQE_BIC = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBQE_AD1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBQE_AD2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBQE_AD3 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.DataSetBanque = New System.Data.DataSet
        Me.DataTableBanque = New System.Data.DataTable
        Me.ID_BANQUE = New System.Data.DataColumn
        Me.BQE_NOM = New System.Data.DataColumn
        Me.BQE_BIC = New System.Data.DataColumn
        Me.BQE_AD1 = New System.Data.DataColumn
        Me.BQE_AD2 = New System.Data.DataColumn
        Me.BQE_AD3 = New System.Data.DataColumn
        Me.gbxRecherche = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.txtAdresse = New ControlUtil.TextboxAlphaNum
        Me.lblAdresse = New DevExpress.XtraEditors.LabelControl
        Me.gbxBanque = New DevExpress.XtraEditors.PanelControl
        Me.lblBQE_AD1 = New DevExpress.XtraEditors.LabelControl
        Me.lblB2 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        CType(Me.gbxSelection, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxSelection.SuspendLayout()
        CType(Me.cboPays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.pnlGridSelect, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlGridSelect.SuspendLayout()
        CType(Me.GridControlBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxRecherche, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxRecherche.SuspendLayout()
        CType(Me.txtAdresse.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxBanque.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Enabled = False
        Me.btnOK.Location = New System.Drawing.Point(407, 6)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(80, 25)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "OK"
        '
        'btnQuitter
        '
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Location = New System.Drawing.Point(493, 6)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(72, 25)
        Me.btnQuitter.TabIndex = 1
        Me.btnQuitter.Text = "Quitter"
        '
        'gbxSelection
        '
        Me.gbxSelection.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxSelection.Appearance.Options.UseBackColor = True
        Me.gbxSelection.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxSelection.Controls.Add(Me.LabelControl3)
        Me.gbxSelection.Controls.Add(Me.lblPays)
        Me.gbxSelection.Controls.Add(Me.cboPays)
        Me.gbxSelection.Location = New System.Drawing.Point(19, 19)
        Me.gbxSelection.Name = "gbxSelection"
        Me.gbxSelection.Size = New System.Drawing.Size(546, 46)
        Me.gbxSelection.TabIndex = 0
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl3.Appearance.Options.UseBackColor = True
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseTextOptions = True
        Me.LabelControl3.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl3.LineVisible = True
        Me.LabelControl3.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(546, 21)
        Me.LabelControl3.TabIndex = 999
        Me.LabelControl3.Text = "Sélection"
        '
        'lblPays
        '
        Me.lblPays.Location = New System.Drawing.Point(0, 29)
        Me.lblPays.Name = "lblPays"
        Me.lblPays.Size = New System.Drawing.Size(23, 13)
        Me.lblPays.TabIndex = 999
        Me.lblPays.Text = "Pays"
        '
        'cboPays
        '
        Me.cboPays.AutoriserAutoCompletion = True
        Me.cboPays.AutoriserCaractAlpha = True
        Me.cboPays.AutoriserCaractEspace = True
        Me.cboPays.AutoriserCaractNonAlphaNum = True
        Me.cboPays.AutoriserCaractNonAlphaNumSEPA = False
        Me.cboPays.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cboPays.CausesValidation = False
        Me.cboPays.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboPays.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPays.DropDownWidth = 296
        Me.cboPays.Location = New System.Drawing.Point(144, 26)
        Me.cboPays.MaxDropDownItems = 6
        Me.cboPays.MaxLength = 24
        Me.cboPays.Name = "cboPays"
        Me.cboPays.Size = New System.Drawing.Size(296, 21)
        Me.cboPays.TabIndex = 0
        '
        'btnRechercher
        '
        Me.btnRechercher.Enabled = False
        Me.btnRechercher.Location = New System.Drawing.Point(446, 35)
        Me.btnRechercher.Name = "btnRechercher"
        Me.btnRechercher.Size = New System.Drawing.Size(100, 26)
        Me.btnRechercher.TabIndex = 999
        Me.btnRechercher.Text = "Rechercher"
        '
        'lblNom
        '
        Me.lblNom.Location = New System.Drawing.Point(0, 29)
        Me.lblNom.Name = "lblNom"
        Me.lblNom.Size = New System.Drawing.Size(138, 13)
        Me.lblNom.TabIndex = 999
        Me.lblNom.Text = "Nom de la banque contenant"
        '
        'txtNom
        '
        Me.txtNom.AutoriserCaractEspace = True
        Me.txtNom.AutoriserCaractNonAlphaNum = True
        Me.txtNom.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtNom.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtNom.CharacterCasing = "Upper"
        Me.txtNom.EditValue = ""
        Me.txtNom.Location = New System.Drawing.Point(144, 26)
        Me.txtNom.MaxLength = 30
        Me.txtNom.Name = "txtNom"
        Me.txtNom.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtNom.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNom.Properties.MaxLength = 30
        Me.txtNom.Properties.ReadOnly = True
        Me.txtNom.ReadOnlyTexte = True
        Me.txtNom.Size = New System.Drawing.Size(296, 20)
        Me.txtNom.TabIndex = 1
        Me.txtNom.TextAlign = ""
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.LabelControl4)
        Me.Panel1.Controls.Add(Me.btnOK)
        Me.Panel1.Controls.Add(Me.btnQuitter)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(4, 494)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(577, 40)
        Me.Panel1.TabIndex = 999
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
        Me.LabelControl4.Size = New System.Drawing.Size(577, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'pnlGridSelect
        '
        Me.pnlGridSelect.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnlGridSelect.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.pnlGridSelect.Appearance.Options.UseBackColor = True
        Me.pnlGridSelect.Appearance.Options.UseBorderColor = True
        Me.pnlGridSelect.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlGridSelect.Controls.Add(Me.GridControlBanque)
        Me.pnlGridSelect.Location = New System.Drawing.Point(19, 149)
        Me.pnlGridSelect.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.pnlGridSelect.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlGridSelect.Name = "pnlGridSelect"
        Me.pnlGridSelect.Size = New System.Drawing.Size(546, 262)
        Me.pnlGridSelect.TabIndex = 2
        '
        'GridControlBanque
        '
        Me.GridControlBanque.Location = New System.Drawing.Point(0, 0)
        Me.GridControlBanque.MainView = Me.GridViewBanque
        Me.GridControlBanque.Name = "GridControlBanque"
        Me.GridControlBanque.Size = New System.Drawing.Size(546, 262)
        Me.GridControlBanque.TabIndex = 999
        Me.GridControlBanque.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewBanque})
        '
        'GridViewBanque
        '
        Me.GridViewBanque.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID_BANQUE, Me.colBQE_NOM, Me.colBQE_BIC, Me.colBQE_AD1, Me.colBQE_AD2, Me.colBQE_AD3})
        Me.GridViewBanque.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridViewBanque.GridControl = Me.GridControlBanque
        Me.GridViewBanque.Name = "GridViewBanque"
        Me.GridViewBanque.OptionsMenu.EnableColumnMenu = False
        Me.GridViewBanque.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewBanque.OptionsView.ShowGroupPanel = False
        Me.GridViewBanque.OptionsView.ShowIndicator = False
        '
        'colID_BANQUE
        '
        Me.colID_BANQUE.FieldName = "ID_BANQUE"
        Me.colID_BANQUE.Name = "colID_BANQUE"
        Me.colID_BANQUE.OptionsColumn.AllowEdit = False
        Me.colID_BANQUE.OptionsColumn.AllowSize = False
        Me.colID_BANQUE.OptionsColumn.FixedWidth = True
        Me.colID_BANQUE.OptionsFilter.AllowFilter = False
        '
        'colBQE_NOM
        '
        Me.colBQE_NOM.Caption = "Nom"
        Me.colBQE_NOM.FieldName = "BQE_NOM"
        Me.colBQE_NOM.MinWidth = 300
        Me.colBQE_NOM.Name = "colBQE_NOM"
        Me.colBQE_NOM.OptionsColumn.AllowEdit = False
        Me.colBQE_NOM.OptionsColumn.AllowSize = False
        Me.colBQE_NOM.OptionsColumn.FixedWidth = True
        Me.colBQE_NOM.OptionsFilter.AllowFilter = False
        Me.colBQE_NOM.Visible = True
        Me.colBQE_NOM.VisibleIndex = 0
        '
        'colBQE_BIC
        '
        Me.colBQE_BIC.Caption = "BIC"
        Me.colBQE_BIC.FieldName = "BQE_BIC"
        Me.colBQE_BIC.MinWidth = 200
        Me.colBQE_BIC.Name = "colBQE_BIC"
        Me.colBQE_BIC.OptionsColumn.AllowEdit = False
        Me.colBQE_BIC.OptionsColumn.AllowSize = False
        Me.colBQE_BIC.OptionsColumn.FixedWidth = True
        Me.colBQE_BIC.OptionsFilter.AllowFilter = False
        Me.colBQE_BIC.Visible = True
        Me.colBQE_BIC.VisibleIndex = 1
        '
        'colBQE_AD1
        '
        Me.colBQE_AD1.FieldName = "BQE_AD1"
        Me.colBQE_AD1.Name = "colBQE_AD1"
        Me.colBQE_AD1.OptionsColumn.AllowEdit = False
        Me.colBQE_AD1.OptionsColumn.AllowSize = False
        Me.colBQE_AD1.OptionsColumn.FixedWidth = True
        Me.colBQE_AD1.OptionsFilter.AllowFilter = False
        '
        'colBQE_AD2
        '
        Me.colBQE_AD2.FieldName = "BQE_AD2"
        Me.colBQE_AD2.Name = "colBQE_AD2"
        Me.colBQE_AD2.OptionsColumn.AllowEdit = False
        Me.colBQE_AD2.OptionsColumn.AllowSize = False
        Me.colBQE_AD2.OptionsColumn.FixedWidth = True
        Me.colBQE_AD2.OptionsFilter.AllowFilter = False
        '
        'colBQE_AD3
        '
        Me.colBQE_AD3.FieldName = "BQE_AD3"
        Me.colBQE_AD3.Name = "colBQE_AD3"
        Me.colBQE_AD3.OptionsColumn.AllowEdit = False
        Me.colBQE_AD3.OptionsColumn.AllowSize = False
        Me.colBQE_AD3.OptionsColumn.FixedWidth = True
        Me.colBQE_AD3.OptionsFilter.AllowFilter = False
        '
        'DataSetBanque
        '
        Me.DataSetBanque.DataSetName = "NewDataSet"
        Me.DataSetBanque.Tables.AddRange(New System.Data.DataTable() {Me.DataTableBanque})
        '
        'DataTableBanque
        '
        Me.DataTableBanque.Columns.AddRange(New System.Data.DataColumn() {Me.ID_BANQUE, Me.BQE_NOM, Me.BQE_BIC, Me.BQE_AD1, Me.BQE_AD2, Me.BQE_AD3})
        Me.DataTableBanque.TableName = "DataTableBanque"
        '
        'ID_BANQUE
        '
        Me.ID_BANQUE.ColumnName = "ID_BANQUE"
        '
        'BQE_NOM
        '
        Me.BQE_NOM.ColumnName = "BQE_NOM"
        '
        'BQE_BIC
        '
        Me.BQE_BIC.ColumnName = "BQE_BIC"
        '
        'BQE_AD1
        '
        Me.BQE_AD1.ColumnName = "BQE_AD1"
        '
        'BQE_AD2
        '
        Me.BQE_AD2.ColumnName = "BQE_AD2"
        '
        'BQE_AD3
        '
        Me.BQE_AD3.ColumnName = "BQE_AD3"
        '
        'gbxRecherche
        '
        Me.gbxRecherche.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxRecherche.Appearance.Options.UseBackColor = True
        Me.gbxRecherche.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxRecherche.Controls.Add(Me.LabelControl1)
        Me.gbxRecherche.Controls.Add(Me.txtAdresse)
        Me.gbxRecherche.Controls.Add(Me.lblAdresse)
        Me.gbxRecherche.Controls.Add(Me.txtNom)
        Me.gbxRecherche.Controls.Add(Me.lblNom)
        Me.gbxRecherche.Controls.Add(Me.btnRechercher)
        Me.gbxRecherche.Location = New System.Drawing.Point(19, 71)
        Me.gbxRecherche.Name = "gbxRecherche"
        Me.gbxRecherche.Size = New System.Drawing.Size(546, 72)
        Me.gbxRecherche.TabIndex = 1
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl1.LineVisible = True
        Me.LabelControl1.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(546, 21)
        Me.LabelControl1.TabIndex = 999
        Me.LabelControl1.Text = "Recherche"
        '
        'txtAdresse
        '
        Me.txtAdresse.AutoriserCaractEspace = True
        Me.txtAdresse.AutoriserCaractNonAlphaNum = True
        Me.txtAdresse.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtAdresse.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtAdresse.CharacterCasing = "Upper"
        Me.txtAdresse.EditValue = ""
        Me.txtAdresse.Location = New System.Drawing.Point(144, 52)
        Me.txtAdresse.MaxLength = 30
        Me.txtAdresse.Name = "txtAdresse"
        Me.txtAdresse.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtAdresse.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAdresse.Properties.MaxLength = 30
        Me.txtAdresse.Properties.ReadOnly = True
        Me.txtAdresse.ReadOnlyTexte = True
        Me.txtAdresse.Size = New System.Drawing.Size(296, 20)
        Me.txtAdresse.TabIndex = 2
        Me.txtAdresse.TextAlign = ""
        '
        'lblAdresse
        '
        Me.lblAdresse.Location = New System.Drawing.Point(0, 55)
        Me.lblAdresse.Name = "lblAdresse"
        Me.lblAdresse.Size = New System.Drawing.Size(91, 13)
        Me.lblAdresse.TabIndex = 999
        Me.lblAdresse.Text = "Adresse contenant"
        '
        'gbxBanque
        '
        Me.gbxBanque.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxBanque.Appearance.Options.UseBackColor = True
        Me.gbxBanque.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxBanque.Controls.Add(Me.lblBQE_AD1)
        Me.gbxBanque.Controls.Add(Me.lblB2)
        Me.gbxBanque.Controls.Add(Me.LabelControl2)
        Me.gbxBanque.Location = New System.Drawing.Point(19, 417)
        Me.gbxBanque.Name = "gbxBanque"
        Me.gbxBanque.Size = New System.Drawing.Size(546, 77)
        Me.gbxBanque.TabIndex = 3
        '
        'lblBQE_AD1
        '
        Me.lblBQE_AD1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblBQE_AD1.Appearance.Options.UseBackColor = True
        Me.lblBQE_AD1.Appearance.Options.UseTextOptions = True
        Me.lblBQE_AD1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblBQE_AD1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.lblBQE_AD1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblBQE_AD1.Location = New System.Drawing.Point(45, 29)
        Me.lblBQE_AD1.Name = "lblBQE_AD1"
        Me.lblBQE_AD1.Size = New System.Drawing.Size(500, 48)
        Me.lblBQE_AD1.TabIndex = 999
        '
        'lblB2
        '
        Me.lblB2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblB2.Appearance.Options.UseBackColor = True
        Me.lblB2.Location = New System.Drawing.Point(0, 29)
        Me.lblB2.Name = "lblB2"
        Me.lblB2.Size = New System.Drawing.Size(39, 13)
        Me.lblB2.TabIndex = 999
        Me.lblB2.Text = "Adresse"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl2.Appearance.Options.UseBackColor = True
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseTextOptions = True
        Me.LabelControl2.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl2.LineVisible = True
        Me.LabelControl2.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(546, 21)
        Me.LabelControl2.TabIndex = 999
        Me.LabelControl2.Text = "Détail banque sélectionnée"
        '
        'FormChoixBanque
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.CancelButton = Me.btnQuitter
        Me.ClientSize = New System.Drawing.Size(585, 534)
        Me.Controls.Add(Me.gbxBanque)
        Me.Controls.Add(Me.gbxRecherche)
        Me.Controls.Add(Me.pnlGridSelect)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.gbxSelection)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormChoixBanque"
        Me.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Recherche d'une banque"
        Me.TopMost = True
        CType(Me.gbxSelection, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxSelection.ResumeLayout(False)
        Me.gbxSelection.PerformLayout()
        CType(Me.cboPays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.pnlGridSelect, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlGridSelect.ResumeLayout(False)
        CType(Me.GridControlBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxRecherche, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxRecherche.ResumeLayout(False)
        Me.gbxRecherche.PerformLayout()
        CType(Me.txtAdresse.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxBanque, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxBanque.ResumeLayout(False)
        Me.gbxBanque.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
