<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRenouvellementEBICST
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

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form.
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRenouvellementEBICST))
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.SelectServeur = New DevExpress.XtraEditors.LookUpEdit
        Me.DataSetEBICS = New System.Data.DataSet
        Me.DTServerEBICS = New System.Data.DataTable
        Me.ColCertificat = New System.Data.DataColumn
        Me.SolServeur = New System.Data.DataColumn
        Me.ColDateExp = New System.Data.DataColumn
        Me.ColDiversEBICS = New System.Data.DataColumn
        Me.DataColumn1 = New System.Data.DataColumn
        Me.DataColumn2 = New System.Data.DataColumn
        Me.DataColumn3 = New System.Data.DataColumn
        Me.ColInfo = New System.Data.DataColumn
        Me.ColIdServeur = New System.Data.DataColumn
        Me.ColIdsProfil = New System.Data.DataColumn
        Me.ColNomProfile = New System.Data.DataColumn
        Me.ColHostID = New System.Data.DataColumn
        Me.ColUserID = New System.Data.DataColumn
        Me.ColPartnerID = New System.Data.DataColumn
        Me.ColURLServeur = New System.Data.DataColumn
        Me.DataColumn4 = New System.Data.DataColumn
        Me.DTServeurs = New System.Data.DataTable
        Me.Col_ID = New System.Data.DataColumn
        Me.Col_NOM = New System.Data.DataColumn
        Me.Col_TYPE = New System.Data.DataColumn
        Me.Col_CODE = New System.Data.DataColumn
        Me.DTInfoServ = New System.Data.DataTable
        Me.DataColumn5 = New System.Data.DataColumn
        Me.DataColumn6 = New System.Data.DataColumn
        Me.DataColumn7 = New System.Data.DataColumn
        Me.DataColumn8 = New System.Data.DataColumn
        Me.DTProfils = New System.Data.DataTable
        Me.DataColumn9 = New System.Data.DataColumn
        Me.BtnAuto = New DevExpress.XtraEditors.SimpleButton
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ColSelection = New DevExpress.XtraGrid.Columns.GridColumn
        Me.CBCertificat = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.Certificat = New DevExpress.XtraGrid.Columns.GridColumn
        Me.CoNblServeur = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColNomServeur = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColEtat = New DevExpress.XtraGrid.Columns.GridColumn
        Me.IconeEtat = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.ImgCollectionCertif = New DevExpress.Utils.ImageCollection(Me.components)
        Me.ColDateExpiration = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColDivers = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColInfoTriplet = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        Me.BtnQuitter = New DevExpress.XtraEditors.SimpleButton
        Me.CBSelectAll = New DevExpress.XtraEditors.CheckEdit
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl
        Me.SelectProfil = New DevExpress.XtraEditors.ImageComboBoxEdit
        Me.ImgProfils = New DevExpress.Utils.ImageCollection(Me.components)
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker
        Me.LabelPB = New DevExpress.XtraEditors.LabelControl
        Me.PBar = New DevExpress.XtraEditors.MarqueeProgressBarControl
        Me.CBVisualizeAll = New DevExpress.XtraEditors.CheckEdit
        Me.LabelGridView = New DevExpress.XtraEditors.LabelControl
        Me.MdP = New DevExpress.XtraEditors.TextEdit
        Me.MdP2 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        CType(Me.SelectServeur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetEBICS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTServerEBICS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTServeurs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTInfoServ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTProfils, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CBCertificat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IconeEtat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgCollectionCertif, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CBSelectAll.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.SelectProfil.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgProfils, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CBVisualizeAll.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MdP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(475, 85)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(118, 13)
        Me.LabelControl4.TabIndex = 999
        Me.LabelControl4.Text = "Confirmer mot de passe:"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(475, 59)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(114, 13)
        Me.LabelControl3.TabIndex = 999
        Me.LabelControl3.Text = "Nouveau mot de passe:"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(17, 63)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(45, 13)
        Me.LabelControl1.TabIndex = 1001
        Me.LabelControl1.Text = "Serveur :"
        Me.LabelControl1.Visible = False
        '
        'SelectServeur
        '
        Me.SelectServeur.Location = New System.Drawing.Point(73, 60)
        Me.SelectServeur.Name = "SelectServeur"
        Me.SelectServeur.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SelectServeur.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code_banque", "Id_serveur", 76, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Near]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Type_serveur", "Type_serveur", 74, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Near]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DTServeurs.Nom_serveur", "DT Serveurs.Nom_serveur", 137, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Near]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DTServeurs.Id_serveur", "DT Serveurs.Id_serveur", 126, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Near])})
        Me.SelectServeur.Properties.NullText = "TOUS"
        Me.SelectServeur.Properties.ShowFooter = False
        Me.SelectServeur.Size = New System.Drawing.Size(210, 20)
        Me.SelectServeur.TabIndex = 1000
        Me.SelectServeur.Visible = False
        '
        'DataSetEBICS
        '
        Me.DataSetEBICS.DataSetName = "NewDataSet"
        Me.DataSetEBICS.Tables.AddRange(New System.Data.DataTable() {Me.DTServerEBICS, Me.DTServeurs, Me.DTInfoServ, Me.DTProfils})
        '
        'DTServerEBICS
        '
        Me.DTServerEBICS.Columns.AddRange(New System.Data.DataColumn() {Me.ColCertificat, Me.SolServeur, Me.ColDateExp, Me.ColDiversEBICS, Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.ColInfo, Me.ColIdServeur, Me.ColIdsProfil, Me.ColNomProfile, Me.ColHostID, Me.ColUserID, Me.ColPartnerID, Me.ColURLServeur, Me.DataColumn4})
        Me.DTServerEBICS.TableName = "DTServerEBICS"
        '
        'ColCertificat
        '
        Me.ColCertificat.AllowDBNull = False
        Me.ColCertificat.ColumnName = "Certificat"
        '
        'SolServeur
        '
        Me.SolServeur.AllowDBNull = False
        Me.SolServeur.ColumnName = "NbServeur"
        Me.SolServeur.DataType = GetType(Integer)
        '
        'ColDateExp
        '
        Me.ColDateExp.ColumnName = "DateExpiration"
        Me.ColDateExp.DataType = GetType(Date)
        '
        'ColDiversEBICS
        '
        Me.ColDiversEBICS.ColumnName = "Divers"
        '
        'DataColumn1
        '
        Me.DataColumn1.ColumnName = "Selection"
        Me.DataColumn1.DataType = GetType(Boolean)
        '
        'DataColumn2
        '
        Me.DataColumn2.ColumnName = "Etat"
        Me.DataColumn2.DataType = GetType(Integer)
        '
        'DataColumn3
        '
        Me.DataColumn3.ColumnName = "NomServeur"
        '
        'ColInfo
        '
        Me.ColInfo.ColumnName = "InfoTriplet"
        '
        'ColIdServeur
        '
        Me.ColIdServeur.ColumnName = "IdServeur"
        Me.ColIdServeur.DataType = GetType(Integer)
        '
        'ColIdsProfil
        '
        Me.ColIdsProfil.ColumnName = "IdsProfil"
        '
        'ColNomProfile
        '
        Me.ColNomProfile.ColumnName = "NomProfil"
        '
        'ColHostID
        '
        Me.ColHostID.ColumnName = "HostID"
        '
        'ColUserID
        '
        Me.ColUserID.ColumnName = "UserID"
        '
        'ColPartnerID
        '
        Me.ColPartnerID.ColumnName = "PartnerID"
        '
        'ColURLServeur
        '
        Me.ColURLServeur.Caption = "URLServeur"
        Me.ColURLServeur.ColumnName = "URLServeur"
        '
        'DataColumn4
        '
        Me.DataColumn4.ColumnName = "PasswordProfil"
        '
        'DTServeurs
        '
        Me.DTServeurs.Columns.AddRange(New System.Data.DataColumn() {Me.Col_ID, Me.Col_NOM, Me.Col_TYPE, Me.Col_CODE})
        Me.DTServeurs.TableName = "DTServeurs"
        '
        'Col_ID
        '
        Me.Col_ID.Caption = "Id serveur"
        Me.Col_ID.ColumnName = "Id_serveur"
        Me.Col_ID.DataType = GetType(UInteger)
        '
        'Col_NOM
        '
        Me.Col_NOM.Caption = "Nom serveur"
        Me.Col_NOM.ColumnName = "Nom_serveur"
        '
        'Col_TYPE
        '
        Me.Col_TYPE.Caption = "Type serveur"
        Me.Col_TYPE.ColumnName = "Type_serveur"
        '
        'Col_CODE
        '
        Me.Col_CODE.Caption = "Code banque"
        Me.Col_CODE.ColumnName = "Code_banque"
        '
        'DTInfoServ
        '
        Me.DTInfoServ.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn5, Me.DataColumn6, Me.DataColumn7, Me.DataColumn8})
        Me.DTInfoServ.TableName = "DTInfoServ"
        '
        'DataColumn5
        '
        Me.DataColumn5.ColumnName = "IdServeur"
        Me.DataColumn5.DataType = GetType(Integer)
        '
        'DataColumn6
        '
        Me.DataColumn6.ColumnName = "Nom_Profil_SE"
        '
        'DataColumn7
        '
        Me.DataColumn7.ColumnName = "PartnerId"
        '
        'DataColumn8
        '
        Me.DataColumn8.ColumnName = "UserId"
        '
        'DTProfils
        '
        Me.DTProfils.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn9})
        Me.DTProfils.TableName = "DTProfils"
        '
        'DataColumn9
        '
        Me.DataColumn9.ColumnName = "Nom_Profil_SE"
        '
        'BtnAuto
        '
        Me.BtnAuto.Enabled = False
        Me.BtnAuto.Image = My.Resources.Resources.data_refresh
        Me.BtnAuto.Location = New System.Drawing.Point(567, 469)
        Me.BtnAuto.Name = "BtnAuto"
        Me.BtnAuto.Size = New System.Drawing.Size(100, 23)
        Me.BtnAuto.TabIndex = 6
        Me.BtnAuto.Text = "Renouveler"
        '
        'GridControl1
        '
        Me.GridControl1.Location = New System.Drawing.Point(8, 158)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.CBCertificat, Me.IconeEtat})
        Me.GridControl1.Size = New System.Drawing.Size(774, 293)
        Me.GridControl1.TabIndex = 7
        Me.GridControl1.ToolTipController = Me.ToolTipController1
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GridView1.Appearance.EvenRow.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GridView1.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedCell.BackColor = System.Drawing.Color.Transparent
        Me.GridView1.Appearance.FocusedCell.BackColor2 = System.Drawing.Color.Transparent
        Me.GridView1.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView1.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.OddRow.BackColor2 = System.Drawing.Color.White
        Me.GridView1.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView1.AppearancePrint.OddRow.BackColor = System.Drawing.Color.Gainsboro
        Me.GridView1.AppearancePrint.OddRow.BackColor2 = System.Drawing.Color.Gainsboro
        Me.GridView1.AppearancePrint.OddRow.BorderColor = System.Drawing.Color.Gainsboro
        Me.GridView1.AppearancePrint.OddRow.ForeColor = System.Drawing.Color.Gainsboro
        Me.GridView1.AppearancePrint.OddRow.Options.UseBackColor = True
        Me.GridView1.AppearancePrint.OddRow.Options.UseBorderColor = True
        Me.GridView1.AppearancePrint.OddRow.Options.UseForeColor = True
        Me.GridView1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColSelection, Me.Certificat, Me.CoNblServeur, Me.ColNomServeur, Me.ColEtat, Me.ColDateExpiration, Me.ColDivers, Me.ColInfoTriplet, Me.GridColumn6, Me.GridColumn5, Me.GridColumn7, Me.GridColumn8, Me.GridColumn2, Me.GridColumn1, Me.GridColumn4, Me.GridColumn3})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Images = Me.ImgCollectionCertif
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.AutoPopulateColumns = False
        Me.GridView1.OptionsBehavior.AutoSelectAllInEditor = False
        Me.GridView1.OptionsCustomization.AllowColumnMoving = False
        Me.GridView1.OptionsCustomization.AllowFilter = False
        Me.GridView1.OptionsCustomization.AllowGroup = False
        Me.GridView1.OptionsCustomization.AllowQuickHideColumns = False
        Me.GridView1.OptionsLayout.Columns.AddNewColumns = False
        Me.GridView1.OptionsLayout.Columns.RemoveOldColumns = False
        Me.GridView1.OptionsMenu.EnableColumnMenu = False
        Me.GridView1.OptionsMenu.EnableFooterMenu = False
        Me.GridView1.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView1.OptionsPrint.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsPrint.EnableAppearanceOddRow = True
        Me.GridView1.OptionsPrint.UsePrintStyles = True
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridView1.OptionsSelection.EnableAppearanceHideSelection = False
        Me.GridView1.OptionsView.AnimationType = DevExpress.XtraGrid.Views.Base.GridAnimationType.AnimateAllContent
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.RowAutoHeight = True
        Me.GridView1.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.RowHeight = 24
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColDateExpiration, DevExpress.Data.ColumnSortOrder.Descending)})
        '
        'ColSelection
        '
        Me.ColSelection.Caption = "Sélection"
        Me.ColSelection.ColumnEdit = Me.CBCertificat
        Me.ColSelection.FieldName = "Selection"
        Me.ColSelection.MaxWidth = 60
        Me.ColSelection.MinWidth = 40
        Me.ColSelection.Name = "ColSelection"
        Me.ColSelection.OptionsColumn.AllowFocus = False
        Me.ColSelection.OptionsColumn.AllowMove = False
        Me.ColSelection.OptionsColumn.AllowSize = False
        Me.ColSelection.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColSelection.UnboundType = DevExpress.Data.UnboundColumnType.[Boolean]
        Me.ColSelection.Visible = True
        Me.ColSelection.VisibleIndex = 0
        Me.ColSelection.Width = 60
        '
        'CBCertificat
        '
        Me.CBCertificat.AllowFocused = False
        Me.CBCertificat.AutoHeight = False
        Me.CBCertificat.Caption = ""
        Me.CBCertificat.Name = "CBCertificat"
        '
        'Certificat
        '
        Me.Certificat.Caption = "Triplet des certificats"
        Me.Certificat.FieldName = "Certificat"
        Me.Certificat.MaxWidth = 200
        Me.Certificat.MinWidth = 35
        Me.Certificat.Name = "Certificat"
        Me.Certificat.OptionsColumn.AllowEdit = False
        Me.Certificat.OptionsColumn.AllowFocus = False
        Me.Certificat.OptionsColumn.ReadOnly = True
        Me.Certificat.OptionsFilter.AllowAutoFilter = False
        Me.Certificat.OptionsFilter.AllowFilter = False
        Me.Certificat.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.Certificat.Width = 150
        '
        'CoNblServeur
        '
        Me.CoNblServeur.AppearanceCell.Options.UseTextOptions = True
        Me.CoNblServeur.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.CoNblServeur.Caption = "Nb serveur"
        Me.CoNblServeur.FieldName = "NbServeur"
        Me.CoNblServeur.MaxWidth = 70
        Me.CoNblServeur.MinWidth = 70
        Me.CoNblServeur.Name = "CoNblServeur"
        Me.CoNblServeur.OptionsColumn.AllowEdit = False
        Me.CoNblServeur.OptionsColumn.AllowFocus = False
        Me.CoNblServeur.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.CoNblServeur.OptionsColumn.ReadOnly = True
        Me.CoNblServeur.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        Me.CoNblServeur.Visible = True
        Me.CoNblServeur.VisibleIndex = 2
        Me.CoNblServeur.Width = 70
        '
        'ColNomServeur
        '
        Me.ColNomServeur.Caption = "Nom du serveur"
        Me.ColNomServeur.FieldName = "NomServeur"
        Me.ColNomServeur.MinWidth = 100
        Me.ColNomServeur.Name = "ColNomServeur"
        Me.ColNomServeur.OptionsColumn.AllowEdit = False
        Me.ColNomServeur.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColNomServeur.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.ColNomServeur.Visible = True
        Me.ColNomServeur.VisibleIndex = 3
        Me.ColNomServeur.Width = 156
        '
        'ColEtat
        '
        Me.ColEtat.AppearanceCell.Options.UseTextOptions = True
        Me.ColEtat.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColEtat.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.ColEtat.Caption = " "
        Me.ColEtat.ColumnEdit = Me.IconeEtat
        Me.ColEtat.FieldName = "Etat"
        Me.ColEtat.ImageAlignment = System.Drawing.StringAlignment.Far
        Me.ColEtat.MaxWidth = 20
        Me.ColEtat.Name = "ColEtat"
        Me.ColEtat.OptionsColumn.AllowEdit = False
        Me.ColEtat.OptionsColumn.AllowFocus = False
        Me.ColEtat.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColEtat.OptionsColumn.AllowMove = False
        Me.ColEtat.OptionsColumn.AllowShowHide = False
        Me.ColEtat.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColEtat.OptionsFilter.AllowAutoFilter = False
        Me.ColEtat.OptionsFilter.AllowFilter = False
        Me.ColEtat.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        Me.ColEtat.Visible = True
        Me.ColEtat.VisibleIndex = 4
        Me.ColEtat.Width = 20
        '
        'IconeEtat
        '
        Me.IconeEtat.Appearance.Options.UseTextOptions = True
        Me.IconeEtat.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.IconeEtat.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.IconeEtat.AutoHeight = False
        Me.IconeEtat.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.IconeEtat.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 0, 1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 1, 2), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 2, 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 3, 4), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 4, 5), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 5, 3), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 6, 6), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 7, 7), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 8, 8)})
        Me.IconeEtat.Name = "IconeEtat"
        Me.IconeEtat.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.IconeEtat.ShowPopupShadow = False
        Me.IconeEtat.SmallImages = Me.ImgCollectionCertif
        '
        'ImgCollectionCertif
        '
        Me.ImgCollectionCertif.ImageStream = CType(resources.GetObject("ImgCollectionCertif.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImgCollectionCertif.Images.SetKeyName(0, "Err32x32.png")
        Me.ImgCollectionCertif.Images.SetKeyName(1, "Ok32x32.png")
        Me.ImgCollectionCertif.Images.SetKeyName(2, "War32x32.png")
        Me.ImgCollectionCertif.Images.SetKeyName(3, "icon erreur.png")
        Me.ImgCollectionCertif.Images.SetKeyName(4, "icon ok.png")
        Me.ImgCollectionCertif.Images.SetKeyName(5, "icon warn.png")
        Me.ImgCollectionCertif.Images.SetKeyName(6, "OK16x16.png")
        Me.ImgCollectionCertif.Images.SetKeyName(7, "WAR16x16.png")
        Me.ImgCollectionCertif.Images.SetKeyName(8, "err16x16.png")
        '
        'ColDateExpiration
        '
        Me.ColDateExpiration.AppearanceCell.Options.UseImage = True
        Me.ColDateExpiration.AppearanceCell.Options.UseTextOptions = True
        Me.ColDateExpiration.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.ColDateExpiration.Caption = "Date d'expiration"
        Me.ColDateExpiration.FieldName = "DateExpiration"
        Me.ColDateExpiration.MaxWidth = 160
        Me.ColDateExpiration.MinWidth = 30
        Me.ColDateExpiration.Name = "ColDateExpiration"
        Me.ColDateExpiration.OptionsColumn.AllowEdit = False
        Me.ColDateExpiration.OptionsColumn.AllowFocus = False
        Me.ColDateExpiration.OptionsColumn.AllowIncrementalSearch = False
        Me.ColDateExpiration.UnboundType = DevExpress.Data.UnboundColumnType.[DateTime]
        Me.ColDateExpiration.Visible = True
        Me.ColDateExpiration.VisibleIndex = 5
        Me.ColDateExpiration.Width = 160
        '
        'ColDivers
        '
        Me.ColDivers.Caption = "Divers"
        Me.ColDivers.FieldName = "Divers"
        Me.ColDivers.Name = "ColDivers"
        Me.ColDivers.OptionsColumn.AllowEdit = False
        Me.ColDivers.OptionsColumn.AllowFocus = False
        Me.ColDivers.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColDivers.OptionsColumn.ReadOnly = True
        Me.ColDivers.Width = 214
        '
        'ColInfoTriplet
        '
        Me.ColInfoTriplet.Caption = "InfoTriplet"
        Me.ColInfoTriplet.FieldName = "InfoTriplet"
        Me.ColInfoTriplet.Name = "ColInfoTriplet"
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "IdServeur"
        Me.GridColumn6.FieldName = "IdServeur"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "IdsProfil"
        Me.GridColumn5.FieldName = "IdsProfil"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Profil"
        Me.GridColumn7.FieldName = "NomProfil"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.AllowEdit = False
        Me.GridColumn7.OptionsColumn.AllowFocus = False
        Me.GridColumn7.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 1
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "PasswordProfil"
        Me.GridColumn8.FieldName = "GridColumn8"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "PartnerID"
        Me.GridColumn2.FieldName = "PartnerID"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "HostID"
        Me.GridColumn1.FieldName = "HostID"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "UserID"
        Me.GridColumn4.FieldName = "UserID"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "URLServeur"
        Me.GridColumn3.FieldName = "URLServeur"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'ToolTipController1
        '
        '
        'ToolTipController1.Appearance
        '
        Me.ToolTipController1.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        '
        'ToolTipController1.AppearanceTitle
        '
        Me.ToolTipController1.AppearanceTitle.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ToolTipController1.AppearanceTitle.BorderColor = System.Drawing.Color.Silver
        Me.ToolTipController1.AppearanceTitle.Options.UseBackColor = True
        Me.ToolTipController1.AppearanceTitle.Options.UseBorderColor = True
        Me.ToolTipController1.AppearanceTitle.Options.UseTextOptions = True
        Me.ToolTipController1.AppearanceTitle.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ToolTipController1.AutoPopDelay = 6000
        Me.ToolTipController1.ImageList = Me.ImgCollectionCertif
        Me.ToolTipController1.InitialDelay = 200
        Me.ToolTipController1.Rounded = True
        Me.ToolTipController1.RoundRadius = 3
        Me.ToolTipController1.ShowShadow = False
        Me.ToolTipController1.ToolTipLocation = DevExpress.Utils.ToolTipLocation.Fixed
        '
        'BtnQuitter
        '
        Me.BtnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnQuitter.Location = New System.Drawing.Point(682, 469)
        Me.BtnQuitter.Name = "BtnQuitter"
        Me.BtnQuitter.Size = New System.Drawing.Size(100, 23)
        Me.BtnQuitter.TabIndex = 9
        Me.BtnQuitter.Text = "Quitter"
        '
        'CBSelectAll
        '
        Me.CBSelectAll.Location = New System.Drawing.Point(11, 133)
        Me.CBSelectAll.Name = "CBSelectAll"
        Me.CBSelectAll.Properties.Caption = "&Sélectionner tous les certificats"
        Me.CBSelectAll.Size = New System.Drawing.Size(204, 19)
        Me.CBSelectAll.TabIndex = 1003
        '
        'GroupControl2
        '
        Me.GroupControl2.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.GroupControl2.Appearance.Options.UseBorderColor = True
        Me.GroupControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GroupControl2.Controls.Add(Me.MdP2)
        Me.GroupControl2.Controls.Add(Me.MdP)
        Me.GroupControl2.Controls.Add(Me.SelectProfil)
        Me.GroupControl2.Controls.Add(Me.LabelControl5)
        Me.GroupControl2.Controls.Add(Me.LabelControl2)
        Me.GroupControl2.Controls.Add(Me.LabelControl3)
        Me.GroupControl2.Controls.Add(Me.LabelControl1)
        Me.GroupControl2.Controls.Add(Me.LabelControl4)
        Me.GroupControl2.Controls.Add(Me.SelectServeur)
        Me.GroupControl2.Location = New System.Drawing.Point(8, 7)
        Me.GroupControl2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.GroupControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(774, 120)
        Me.GroupControl2.TabIndex = 1003
        Me.GroupControl2.Text = "Identifiant EBICS"
        '
        'SelectProfil
        '
        Me.SelectProfil.Location = New System.Drawing.Point(73, 26)
        Me.SelectProfil.Name = "SelectProfil"
        Me.SelectProfil.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SelectProfil.Properties.SmallImages = Me.ImgProfils
        Me.SelectProfil.Size = New System.Drawing.Size(210, 20)
        Me.SelectProfil.TabIndex = 1008
        '
        'ImgProfils
        '
        Me.ImgProfils.ImageStream = CType(resources.GetObject("ImgProfils.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImgProfils.Images.SetKeyName(0, "transport.png")
        Me.ImgProfils.Images.SetKeyName(1, "user.png")
        Me.ImgProfils.Images.SetKeyName(2, "users.png")
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(17, 29)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(31, 13)
        Me.LabelControl5.TabIndex = 1007
        Me.LabelControl5.Text = "Profil :"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(458, 29)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(295, 13)
        Me.LabelControl2.TabIndex = 1003
        Me.LabelControl2.Text = "* Indiquer le mot de passe des nouveaux certificats:"
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        '
        'LabelPB
        '
        Me.LabelPB.Location = New System.Drawing.Point(13, 457)
        Me.LabelPB.Name = "LabelPB"
        Me.LabelPB.Size = New System.Drawing.Size(136, 13)
        Me.LabelPB.TabIndex = 1005
        Me.LabelPB.Text = "Renouvellement en cours ..."
        Me.LabelPB.Visible = False
        '
        'PBar
        '
        Me.PBar.EditValue = 0
        Me.PBar.Location = New System.Drawing.Point(13, 476)
        Me.PBar.Name = "PBar"
        Me.PBar.Properties.EndColor = System.Drawing.Color.LawnGreen
        Me.PBar.Properties.MarqueeAnimationSpeed = 70
        Me.PBar.Properties.ProgressAnimationMode = DevExpress.Utils.Drawing.ProgressAnimationMode.Cycle
        Me.PBar.Properties.ProgressViewStyle = DevExpress.XtraEditors.Controls.ProgressViewStyle.Broken
        Me.PBar.Size = New System.Drawing.Size(431, 20)
        Me.PBar.TabIndex = 1007
        Me.PBar.Visible = False
        '
        'CBVisualizeAll
        '
        Me.CBVisualizeAll.Location = New System.Drawing.Point(601, 133)
        Me.CBVisualizeAll.Name = "CBVisualizeAll"
        Me.CBVisualizeAll.Properties.Caption = "&Visualiser tous les certificats"
        Me.CBVisualizeAll.Size = New System.Drawing.Size(185, 19)
        Me.CBVisualizeAll.TabIndex = 1008
        Me.CBVisualizeAll.Visible = False
        '
        'LabelGridView
        '
        Me.LabelGridView.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelGridView.Appearance.BackColor2 = System.Drawing.Color.Transparent
        Me.LabelGridView.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LabelGridView.Appearance.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LabelGridView.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelGridView.Appearance.ImageIndex = 6
        Me.LabelGridView.Appearance.ImageList = Me.ImgCollectionCertif
        Me.LabelGridView.Appearance.Options.UseBackColor = True
        Me.LabelGridView.Appearance.Options.UseFont = True
        Me.LabelGridView.Appearance.Options.UseForeColor = True
        Me.LabelGridView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelGridView.LineColor = System.Drawing.Color.White
        Me.LabelGridView.Location = New System.Drawing.Point(285, 248)
        Me.LabelGridView.LookAndFeel.UseDefaultLookAndFeel = False
        Me.LabelGridView.Name = "LabelGridView"
        Me.LabelGridView.Size = New System.Drawing.Size(274, 16)
        Me.LabelGridView.TabIndex = 1009
        Me.LabelGridView.Text = "     Aucun certificat ne doit être renouvelé"
        Me.LabelGridView.Visible = False
        '
        'MdP
        '
        Me.MdP.Location = New System.Drawing.Point(596, 56)
        Me.MdP.Name = "MdP"
        Me.MdP.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.MdP.Size = New System.Drawing.Size(157, 20)
        Me.MdP.TabIndex = 1009
        '
        'MdP2
        '
        Me.MdP2.Location = New System.Drawing.Point(596, 82)
        Me.MdP2.Name = "MdP2"
        Me.MdP2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.MdP2.Size = New System.Drawing.Size(157, 20)
        Me.MdP2.TabIndex = 1010
        '
        'FormRenouvellementEBICST
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(798, 504)
        Me.Controls.Add(Me.LabelGridView)
        Me.Controls.Add(Me.CBVisualizeAll)
        Me.Controls.Add(Me.PBar)
        Me.Controls.Add(Me.LabelPB)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.CBSelectAll)
        Me.Controls.Add(Me.BtnQuitter)
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.BtnAuto)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormRenouvellementEBICST"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Renouvellement des certificats EBICS"
        CType(Me.SelectServeur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetEBICS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTServerEBICS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTServeurs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTInfoServ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTProfils, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CBCertificat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IconeEtat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgCollectionCertif, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CBSelectAll.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.SelectProfil.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgProfils, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CBVisualizeAll.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MdP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnAuto As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SelectServeur As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColSelection As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CBCertificat As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents Certificat As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CoNblServeur As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDateExpiration As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDivers As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BtnQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DataSetEBICS As System.Data.DataSet
    Friend WithEvents DTServerEBICS As System.Data.DataTable
    Friend WithEvents ColCertificat As System.Data.DataColumn
    Friend WithEvents SolServeur As System.Data.DataColumn
    Friend WithEvents ColDateExp As System.Data.DataColumn
    Friend WithEvents ColDiversEBICS As System.Data.DataColumn
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents ColEtat As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents IconeEtat As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents ImgCollectionCertif As DevExpress.Utils.ImageCollection
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents ColNomServeur As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents DTServeurs As System.Data.DataTable
    Friend WithEvents Col_ID As System.Data.DataColumn
    Friend WithEvents Col_NOM As System.Data.DataColumn
    Friend WithEvents Col_TYPE As System.Data.DataColumn
    Friend WithEvents Col_CODE As System.Data.DataColumn
    Friend WithEvents CBSelectAll As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ToolTipController1 As DevExpress.Utils.ToolTipController
    Friend WithEvents ColInfoTriplet As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColInfo As System.Data.DataColumn
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents ColIdServeur As System.Data.DataColumn
    Friend WithEvents ColIdsProfil As System.Data.DataColumn
    Friend WithEvents ColNomProfile As System.Data.DataColumn
    Friend WithEvents ColHostID As System.Data.DataColumn
    Friend WithEvents ColUserID As System.Data.DataColumn
    Friend WithEvents ColPartnerID As System.Data.DataColumn
    Friend WithEvents ColURLServeur As System.Data.DataColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DataColumn4 As System.Data.DataColumn
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelPB As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PBar As DevExpress.XtraEditors.MarqueeProgressBarControl
    Friend WithEvents CBVisualizeAll As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelGridView As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DTInfoServ As System.Data.DataTable
    Friend WithEvents DataColumn5 As System.Data.DataColumn
    Friend WithEvents DataColumn6 As System.Data.DataColumn
    Friend WithEvents DataColumn7 As System.Data.DataColumn
    Friend WithEvents DataColumn8 As System.Data.DataColumn
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DTProfils As System.Data.DataTable
    Friend WithEvents DataColumn9 As System.Data.DataColumn
    Friend WithEvents SelectProfil As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents ImgProfils As DevExpress.Utils.ImageCollection
    Friend WithEvents MdP2 As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents MdP As DevExpress.XtraEditors.TextEdit
End Class
