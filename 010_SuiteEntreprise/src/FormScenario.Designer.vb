<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormScenario
    Inherits DevExpress.XtraEditors.XtraForm

    'La procédure substituée Dispose du formulaire
    'pour nettoyer la liste des composants.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents DataSetScenario As System.Data.DataSet
    Friend WithEvents DataTableScenario As System.Data.DataTable
    Friend WithEvents compteur As System.Data.DataColumn
    Friend WithEvents COCHE As System.Data.DataColumn
    Friend WithEvents ID_SERVEUR As System.Data.DataColumn
    Friend WithEvents NOM_SERVEUR As System.Data.DataColumn
    Friend WithEvents ID_OPERATION As System.Data.DataColumn
    Friend WithEvents NOM_OPERATION As System.Data.DataColumn
    Friend WithEvents SENS_TRANSFERT As System.Data.DataColumn
    Friend WithEvents NOM_FICHIER As System.Data.DataColumn
    Friend WithEvents GridControlScenario As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewScenario As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colcompteur As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCOCHE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colID_SERVEUR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNOM_SERVEUR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colID_OPERATION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNOM_OPERATION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSENS_TRANSFERT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNOM_FICHIER As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEditCoche As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.gbxListe = New DevExpress.XtraEditors.GroupControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.pnlDataGridSelect = New DevExpress.XtraEditors.PanelControl
        Me.GridControlScenario = New DevExpress.XtraGrid.GridControl
        Me.DataSetScenario = New System.Data.DataSet
        Me.DataTableScenario = New System.Data.DataTable
        Me.compteur = New System.Data.DataColumn
        Me.COCHE = New System.Data.DataColumn
        Me.ID_SERVEUR = New System.Data.DataColumn
        Me.NOM_SERVEUR = New System.Data.DataColumn
        Me.ID_OPERATION = New System.Data.DataColumn
        Me.NOM_OPERATION = New System.Data.DataColumn
        Me.SENS_TRANSFERT = New System.Data.DataColumn
        Me.NOM_FICHIER = New System.Data.DataColumn
        Me.GridViewScenario = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colcompteur = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCOCHE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemCheckEditCoche = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.colID_SERVEUR = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colNOM_SERVEUR = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colID_OPERATION = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colNOM_OPERATION = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSENS_TRANSFERT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colNOM_FICHIER = New DevExpress.XtraGrid.Columns.GridColumn
        Me.gbxProgrammation = New DevExpress.XtraEditors.GroupControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.lblDebut = New DevExpress.XtraEditors.LabelControl
        Me.dtmHeureLancement = New System.Windows.Forms.DateTimePicker
        Me.radioProgNon = New DevExpress.XtraEditors.CheckEdit
        Me.radioProgOui = New DevExpress.XtraEditors.CheckEdit
        Me.gbxServeur = New DevExpress.XtraEditors.GroupControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.chkScenarioParDefaut = New DevExpress.XtraEditors.CheckEdit
        Me.lblNomOperation = New DevExpress.XtraEditors.LabelControl
        Me.txtNomScenario = New ControlUtil.TextboxAlphaNum
        Me.PanelBoutons = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.btnEnrEtNouveau = New DevExpress.XtraEditors.SimpleButton
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton
        Me.btnEnregistrer = New DevExpress.XtraEditors.SimpleButton
        Me.PanelSepar1 = New DevExpress.XtraEditors.PanelControl
        Me.PanelSepar2 = New DevExpress.XtraEditors.PanelControl
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        CType(Me.gbxListe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxListe.SuspendLayout()
        CType(Me.pnlDataGridSelect, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDataGridSelect.SuspendLayout()
        CType(Me.GridControlScenario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetScenario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableScenario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewScenario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEditCoche, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxProgrammation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxProgrammation.SuspendLayout()
        CType(Me.radioProgNon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radioProgOui.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxServeur, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxServeur.SuspendLayout()
        CType(Me.chkScenarioParDefaut.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomScenario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelBoutons, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBoutons.SuspendLayout()
        CType(Me.PanelSepar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelSepar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbxListe
        '
        Me.gbxListe.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxListe.Appearance.Options.UseBackColor = True
        Me.gbxListe.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxListe.Controls.Add(Me.LabelControl3)
        Me.gbxListe.Controls.Add(Me.pnlDataGridSelect)
        Me.gbxListe.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbxListe.Location = New System.Drawing.Point(0, 130)
        Me.gbxListe.Name = "gbxListe"
        Me.gbxListe.Size = New System.Drawing.Size(585, 250)
        Me.gbxListe.TabIndex = 2
        Me.gbxListe.Text = "Liste des opérations paramétrées *"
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
        Me.LabelControl3.Size = New System.Drawing.Size(585, 21)
        Me.LabelControl3.TabIndex = 999
        Me.LabelControl3.Text = "Liste des opérations paramétrées *"
        '
        'pnlDataGridSelect
        '
        Me.pnlDataGridSelect.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnlDataGridSelect.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.pnlDataGridSelect.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.pnlDataGridSelect.Appearance.Options.UseBorderColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.pnlDataGridSelect.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.pnlDataGridSelect.Controls.Add(Me.GridControlScenario)
        Me.pnlDataGridSelect.Location = New System.Drawing.Point(0, 26)
        Me.pnlDataGridSelect.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.pnlDataGridSelect.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlDataGridSelect.Name = "pnlDataGridSelect"
        Me.pnlDataGridSelect.Size = New System.Drawing.Size(585, 215)
        Me.pnlDataGridSelect.TabIndex = 999
        '
        'GridControlScenario
        '
        Me.GridControlScenario.DataMember = "DataTableScenario"
        Me.GridControlScenario.DataSource = Me.DataSetScenario
        Me.GridControlScenario.Location = New System.Drawing.Point(0, 0)
        Me.GridControlScenario.MainView = Me.GridViewScenario
        Me.GridControlScenario.Name = "GridControlScenario"
        Me.GridControlScenario.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEditCoche})
        Me.GridControlScenario.Size = New System.Drawing.Size(585, 215)
        Me.GridControlScenario.TabIndex = 999
        Me.GridControlScenario.TabStop = False
        Me.GridControlScenario.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewScenario})
        '
        'DataSetScenario
        '
        Me.DataSetScenario.DataSetName = "NewDataSet"
        Me.DataSetScenario.Tables.AddRange(New System.Data.DataTable() {Me.DataTableScenario})
        '
        'DataTableScenario
        '
        Me.DataTableScenario.Columns.AddRange(New System.Data.DataColumn() {Me.compteur, Me.COCHE, Me.ID_SERVEUR, Me.NOM_SERVEUR, Me.ID_OPERATION, Me.NOM_OPERATION, Me.SENS_TRANSFERT, Me.NOM_FICHIER})
        Me.DataTableScenario.TableName = "DataTableScenario"
        '
        'compteur
        '
        Me.compteur.ColumnName = "compteur"
        '
        'COCHE
        '
        Me.COCHE.ColumnName = "COCHE"
        Me.COCHE.DataType = GetType(Boolean)
        '
        'ID_SERVEUR
        '
        Me.ID_SERVEUR.ColumnName = "ID_SERVEUR"
        '
        'NOM_SERVEUR
        '
        Me.NOM_SERVEUR.ColumnName = "NOM_SERVEUR"
        '
        'ID_OPERATION
        '
        Me.ID_OPERATION.ColumnName = "ID_OPERATION"
        '
        'NOM_OPERATION
        '
        Me.NOM_OPERATION.ColumnName = "NOM_OPERATION"
        '
        'SENS_TRANSFERT
        '
        Me.SENS_TRANSFERT.ColumnName = "SENS_TRANSFERT"
        '
        'NOM_FICHIER
        '
        Me.NOM_FICHIER.ColumnName = "NOM_FICHIER"
        '
        'GridViewScenario
        '
        Me.GridViewScenario.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colcompteur, Me.colCOCHE, Me.colID_SERVEUR, Me.colNOM_SERVEUR, Me.colID_OPERATION, Me.colNOM_OPERATION, Me.colSENS_TRANSFERT, Me.colNOM_FICHIER})
        Me.GridViewScenario.GridControl = Me.GridControlScenario
        Me.GridViewScenario.Name = "GridViewScenario"
        Me.GridViewScenario.OptionsMenu.EnableColumnMenu = False
        Me.GridViewScenario.OptionsView.ShowGroupPanel = False
        Me.GridViewScenario.OptionsView.ShowIndicator = False
        '
        'colcompteur
        '
        Me.colcompteur.FieldName = "compteur"
        Me.colcompteur.Name = "colcompteur"
        Me.colcompteur.OptionsFilter.AllowFilter = False
        '
        'colCOCHE
        '
        Me.colCOCHE.Caption = " "
        Me.colCOCHE.ColumnEdit = Me.RepositoryItemCheckEditCoche
        Me.colCOCHE.FieldName = "COCHE"
        Me.colCOCHE.Name = "colCOCHE"
        Me.colCOCHE.OptionsFilter.AllowFilter = False
        Me.colCOCHE.Visible = True
        Me.colCOCHE.VisibleIndex = 0
        Me.colCOCHE.Width = 20
        '
        'RepositoryItemCheckEditCoche
        '
        Me.RepositoryItemCheckEditCoche.AutoHeight = False
        Me.RepositoryItemCheckEditCoche.Name = "RepositoryItemCheckEditCoche"
        '
        'colID_SERVEUR
        '
        Me.colID_SERVEUR.FieldName = "ID_SERVEUR"
        Me.colID_SERVEUR.Name = "colID_SERVEUR"
        Me.colID_SERVEUR.OptionsColumn.AllowEdit = False
        Me.colID_SERVEUR.OptionsFilter.AllowFilter = False
        '
        'colNOM_SERVEUR
        '
        Me.colNOM_SERVEUR.Caption = "Nom serveur"
        Me.colNOM_SERVEUR.FieldName = "NOM_SERVEUR"
        Me.colNOM_SERVEUR.Name = "colNOM_SERVEUR"
        Me.colNOM_SERVEUR.OptionsColumn.AllowEdit = False
        Me.colNOM_SERVEUR.OptionsFilter.AllowFilter = False
        Me.colNOM_SERVEUR.Visible = True
        Me.colNOM_SERVEUR.VisibleIndex = 1
        Me.colNOM_SERVEUR.Width = 139
        '
        'colID_OPERATION
        '
        Me.colID_OPERATION.FieldName = "ID_OPERATION"
        Me.colID_OPERATION.Name = "colID_OPERATION"
        Me.colID_OPERATION.OptionsColumn.AllowEdit = False
        Me.colID_OPERATION.OptionsFilter.AllowFilter = False
        '
        'colNOM_OPERATION
        '
        Me.colNOM_OPERATION.Caption = "Nom opération"
        Me.colNOM_OPERATION.FieldName = "NOM_OPERATION"
        Me.colNOM_OPERATION.Name = "colNOM_OPERATION"
        Me.colNOM_OPERATION.OptionsColumn.AllowEdit = False
        Me.colNOM_OPERATION.OptionsFilter.AllowFilter = False
        Me.colNOM_OPERATION.Visible = True
        Me.colNOM_OPERATION.VisibleIndex = 2
        Me.colNOM_OPERATION.Width = 139
        '
        'colSENS_TRANSFERT
        '
        Me.colSENS_TRANSFERT.Caption = "Sens"
        Me.colSENS_TRANSFERT.FieldName = "SENS_TRANSFERT"
        Me.colSENS_TRANSFERT.Name = "colSENS_TRANSFERT"
        Me.colSENS_TRANSFERT.OptionsColumn.AllowEdit = False
        Me.colSENS_TRANSFERT.OptionsFilter.AllowFilter = False
        Me.colSENS_TRANSFERT.Visible = True
        Me.colSENS_TRANSFERT.VisibleIndex = 3
        Me.colSENS_TRANSFERT.Width = 139
        '
        'colNOM_FICHIER
        '
        Me.colNOM_FICHIER.Caption = "Nom fichier"
        Me.colNOM_FICHIER.FieldName = "NOM_FICHIER"
        Me.colNOM_FICHIER.Name = "colNOM_FICHIER"
        Me.colNOM_FICHIER.OptionsColumn.AllowEdit = False
        Me.colNOM_FICHIER.OptionsFilter.AllowFilter = False
        Me.colNOM_FICHIER.Visible = True
        Me.colNOM_FICHIER.VisibleIndex = 4
        Me.colNOM_FICHIER.Width = 144
        '
        'gbxProgrammation
        '
        Me.gbxProgrammation.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxProgrammation.Appearance.Options.UseBackColor = True
        Me.gbxProgrammation.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxProgrammation.Controls.Add(Me.LabelControl1)
        Me.gbxProgrammation.Controls.Add(Me.lblDebut)
        Me.gbxProgrammation.Controls.Add(Me.dtmHeureLancement)
        Me.gbxProgrammation.Controls.Add(Me.radioProgNon)
        Me.gbxProgrammation.Controls.Add(Me.radioProgOui)
        Me.gbxProgrammation.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbxProgrammation.Location = New System.Drawing.Point(0, 64)
        Me.gbxProgrammation.Name = "gbxProgrammation"
        Me.gbxProgrammation.Size = New System.Drawing.Size(585, 57)
        Me.gbxProgrammation.TabIndex = 1
        Me.gbxProgrammation.Text = "Programmation"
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
        Me.LabelControl1.Size = New System.Drawing.Size(585, 21)
        Me.LabelControl1.TabIndex = 999
        Me.LabelControl1.Text = "Programmation"
        '
        'lblDebut
        '
        Me.lblDebut.Location = New System.Drawing.Point(131, 29)
        Me.lblDebut.Name = "lblDebut"
        Me.lblDebut.Size = New System.Drawing.Size(103, 13)
        Me.lblDebut.TabIndex = 999
        Me.lblDebut.Text = "Heure de lancement :"
        '
        'dtmHeureLancement
        '
        Me.dtmHeureLancement.CustomFormat = "HH:mm"
        Me.dtmHeureLancement.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtmHeureLancement.Location = New System.Drawing.Point(240, 25)
        Me.dtmHeureLancement.Name = "dtmHeureLancement"
        Me.dtmHeureLancement.ShowUpDown = True
        Me.dtmHeureLancement.Size = New System.Drawing.Size(80, 21)
        Me.dtmHeureLancement.TabIndex = 2
        Me.dtmHeureLancement.Value = New Date(2003, 7, 24, 0, 0, 0, 0)
        '
        'radioProgNon
        '
        Me.radioProgNon.Location = New System.Drawing.Point(0, 27)
        Me.radioProgNon.Name = "radioProgNon"
        Me.radioProgNon.Properties.Caption = "Non"
        Me.radioProgNon.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radioProgNon.Properties.RadioGroupIndex = 1
        Me.radioProgNon.Size = New System.Drawing.Size(56, 19)
        Me.radioProgNon.TabIndex = 0
        Me.radioProgNon.TabStop = False
        '
        'radioProgOui
        '
        Me.radioProgOui.EditValue = True
        Me.radioProgOui.Location = New System.Drawing.Point(55, 27)
        Me.radioProgOui.Name = "radioProgOui"
        Me.radioProgOui.Properties.Caption = "Oui"
        Me.radioProgOui.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radioProgOui.Properties.RadioGroupIndex = 1
        Me.radioProgOui.Size = New System.Drawing.Size(112, 19)
        Me.radioProgOui.TabIndex = 1
        '
        'gbxServeur
        '
        Me.gbxServeur.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxServeur.Appearance.Options.UseBackColor = True
        Me.gbxServeur.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxServeur.Controls.Add(Me.LabelControl2)
        Me.gbxServeur.Controls.Add(Me.chkScenarioParDefaut)
        Me.gbxServeur.Controls.Add(Me.lblNomOperation)
        Me.gbxServeur.Controls.Add(Me.txtNomScenario)
        Me.gbxServeur.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbxServeur.Location = New System.Drawing.Point(0, 0)
        Me.gbxServeur.Name = "gbxServeur"
        Me.gbxServeur.Size = New System.Drawing.Size(585, 55)
        Me.gbxServeur.TabIndex = 0
        Me.gbxServeur.Text = "Général"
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
        Me.LabelControl2.Size = New System.Drawing.Size(585, 21)
        Me.LabelControl2.TabIndex = 999
        Me.LabelControl2.Text = "Général"
        '
        'chkScenarioParDefaut
        '
        Me.chkScenarioParDefaut.Location = New System.Drawing.Point(324, 23)
        Me.chkScenarioParDefaut.Name = "chkScenarioParDefaut"
        Me.chkScenarioParDefaut.Properties.Caption = "Scénario ""Connexion Banque"" par défaut"
        Me.chkScenarioParDefaut.Size = New System.Drawing.Size(232, 19)
        Me.chkScenarioParDefaut.TabIndex = 1
        '
        'lblNomOperation
        '
        Me.lblNomOperation.Location = New System.Drawing.Point(0, 25)
        Me.lblNomOperation.Name = "lblNomOperation"
        Me.lblNomOperation.Size = New System.Drawing.Size(88, 13)
        Me.lblNomOperation.TabIndex = 999
        Me.lblNomOperation.Text = "Nom du scénario *"
        '
        'txtNomScenario
        '
        Me.txtNomScenario.AutoriserCaractEspace = True
        Me.txtNomScenario.AutoriserCaractNonAlphaNum = True
        Me.txtNomScenario.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtNomScenario.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtNomScenario.CharacterCasing = "Upper"
        Me.txtNomScenario.EditValue = ""
        Me.txtNomScenario.Location = New System.Drawing.Point(94, 22)
        Me.txtNomScenario.MaxLength = 30
        Me.txtNomScenario.Name = "txtNomScenario"
        Me.txtNomScenario.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtNomScenario.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNomScenario.Properties.MaxLength = 30
        Me.txtNomScenario.ReadOnlyTexte = False
        Me.txtNomScenario.Size = New System.Drawing.Size(224, 20)
        Me.txtNomScenario.TabIndex = 0
        Me.txtNomScenario.TextAlign = ""
        '
        'PanelBoutons
        '
        Me.PanelBoutons.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelBoutons.Controls.Add(Me.LabelControl4)
        Me.PanelBoutons.Controls.Add(Me.btnEnrEtNouveau)
        Me.PanelBoutons.Controls.Add(Me.btnQuitter)
        Me.PanelBoutons.Controls.Add(Me.btnEnregistrer)
        Me.PanelBoutons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBoutons.Location = New System.Drawing.Point(4, 399)
        Me.PanelBoutons.Name = "PanelBoutons"
        Me.PanelBoutons.Size = New System.Drawing.Size(614, 40)
        Me.PanelBoutons.TabIndex = 999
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
        Me.LabelControl4.Size = New System.Drawing.Size(614, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'btnEnrEtNouveau
        '
        Me.btnEnrEtNouveau.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEnrEtNouveau.Appearance.Options.UseFont = True
        Me.btnEnrEtNouveau.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnEnrEtNouveau.Location = New System.Drawing.Point(255, 9)
        Me.btnEnrEtNouveau.Name = "btnEnrEtNouveau"
        Me.btnEnrEtNouveau.Size = New System.Drawing.Size(128, 24)
        Me.btnEnrEtNouveau.TabIndex = 0
        Me.btnEnrEtNouveau.Text = "Enregistrer et Nouveau"
        '
        'btnQuitter
        '
        Me.btnQuitter.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQuitter.Appearance.Options.UseFont = True
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Location = New System.Drawing.Point(496, 9)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(104, 24)
        Me.btnQuitter.TabIndex = 2
        Me.btnQuitter.Text = "Quitter"
        '
        'btnEnregistrer
        '
        Me.btnEnregistrer.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEnregistrer.Appearance.Options.UseFont = True
        Me.btnEnregistrer.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnEnregistrer.Location = New System.Drawing.Point(386, 9)
        Me.btnEnregistrer.Name = "btnEnregistrer"
        Me.btnEnregistrer.Size = New System.Drawing.Size(104, 24)
        Me.btnEnregistrer.TabIndex = 1
        Me.btnEnregistrer.Text = "Enregistrer"
        '
        'PanelSepar1
        '
        Me.PanelSepar1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelSepar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSepar1.Location = New System.Drawing.Point(0, 55)
        Me.PanelSepar1.Name = "PanelSepar1"
        Me.PanelSepar1.Size = New System.Drawing.Size(585, 9)
        Me.PanelSepar1.TabIndex = 999
        '
        'PanelSepar2
        '
        Me.PanelSepar2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelSepar2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSepar2.Location = New System.Drawing.Point(0, 121)
        Me.PanelSepar2.Name = "PanelSepar2"
        Me.PanelSepar2.Size = New System.Drawing.Size(585, 9)
        Me.PanelSepar2.TabIndex = 999
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.gbxListe)
        Me.PanelControl1.Controls.Add(Me.PanelSepar2)
        Me.PanelControl1.Controls.Add(Me.gbxProgrammation)
        Me.PanelControl1.Controls.Add(Me.PanelSepar1)
        Me.PanelControl1.Controls.Add(Me.gbxServeur)
        Me.PanelControl1.Location = New System.Drawing.Point(19, 19)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(585, 381)
        Me.PanelControl1.TabIndex = 999
        '
        'FormScenario
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.CancelButton = Me.btnQuitter
        Me.ClientSize = New System.Drawing.Size(622, 439)
        Me.Controls.Add(Me.PanelBoutons)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormScenario"
        Me.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Scénario"
        CType(Me.gbxListe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxListe.ResumeLayout(False)
        CType(Me.pnlDataGridSelect, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDataGridSelect.ResumeLayout(False)
        CType(Me.GridControlScenario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetScenario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableScenario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewScenario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEditCoche, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxProgrammation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxProgrammation.ResumeLayout(False)
        Me.gbxProgrammation.PerformLayout()
        CType(Me.radioProgNon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radioProgOui.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxServeur, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxServeur.ResumeLayout(False)
        Me.gbxServeur.PerformLayout()
        CType(Me.chkScenarioParDefaut.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomScenario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelBoutons, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBoutons.ResumeLayout(False)
        CType(Me.PanelSepar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelSepar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelBoutons As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnEnregistrer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblDebut As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gbxServeur As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnEnrEtNouveau As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblNomOperation As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtmHeureLancement As System.Windows.Forms.DateTimePicker
    Friend WithEvents radioProgOui As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents radioProgNon As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents gbxProgrammation As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtNomScenario As ControlUtil.TextboxAlphaNum
    Friend WithEvents chkScenarioParDefaut As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents gbxListe As DevExpress.XtraEditors.GroupControl
    Friend WithEvents pnlDataGridSelect As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelSepar1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelSepar2 As DevExpress.XtraEditors.PanelControl
End Class
