<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormVirementEquilibrage
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents SimpleButtonAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButtonDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButtonModifier As DevExpress.XtraEditors.SimpleButton

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblInfo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridControlHisto As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewHisto As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumnPivot_Histo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnEsclave_Histo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnTyeOpe_Histo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnMontantOpe As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnSoldeApresEqui_Histo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBoxHisto As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridColumnSoldeInitial As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnAnnulation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemButtonEditAnnuler As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents RepositoryItemButtonEditPasAnnuler As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents GridColumnSoldeInitPivot As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnSoldeApresEquiPivot As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnNomEmetteur As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnNomDest As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnCompteDestinataire As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnCompteEmetteur As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnSocCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnSoldeDernierReleveEmetteur As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnSoldeApresOperationEmetteur As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEditMontant As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents SimpleButtonRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents XtraTabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPageMain As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPageHistorique As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents RepositoryItemComboBoxTypeOpe As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents RepositoryItemImageComboBox As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridColumnSoldeDernierReleve As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnSensOpe As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ImageCollection As DevExpress.Utils.ImageCollection
    Friend WithEvents GridColumnSoldeApresOpe As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Parametrage As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Valider As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Annuler As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridColumnTypeOperation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnMontantOperation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblNbOpe As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormVirementEquilibrage))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumnTypeOperation = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemComboBoxTypeOpe = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.GridColumnMontantOperation = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEditMontant = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridColumnSoldeApresOpe = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnSensOpe = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemImageComboBox = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.ImageCollection = New DevExpress.Utils.ImageCollection(Me.components)
        Me.GridColumnSoldeDernierReleve = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnSocCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnSoldeDernierReleveEmetteur = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnSoldeApresOperationEmetteur = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnNomEmetteur = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnNomDest = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Parametrage = New DevExpress.XtraEditors.SimpleButton()
        Me.Valider = New DevExpress.XtraEditors.SimpleButton()
        Me.Annuler = New DevExpress.XtraEditors.SimpleButton()
        Me.lblNbOpe = New System.Windows.Forms.Label()
        Me.XtraTabControl = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPageMain = New DevExpress.XtraTab.XtraTabPage()
        Me.SimpleButtonAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButtonDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButtonModifier = New DevExpress.XtraEditors.SimpleButton()
        Me.lblInfo = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButtonRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.XtraTabPageHistorique = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControlHisto = New DevExpress.XtraGrid.GridControl()
        Me.GridViewHisto = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumnPivot_Histo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnEsclave_Histo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnTyeOpe_Histo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnMontantOpe = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnSoldeApresEqui_Histo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnSoldeInitial = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnAnnulation = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemButtonEditAnnuler = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GridColumnSoldeInitPivot = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnSoldeApresEquiPivot = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemImageComboBoxHisto = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.RepositoryItemButtonEditPasAnnuler = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GridColumnCompteDestinataire = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnCompteEmetteur = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxTypeOpe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEditMontant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl.SuspendLayout()
        Me.XtraTabPageMain.SuspendLayout()
        Me.XtraTabPageHistorique.SuspendLayout()
        CType(Me.GridControlHisto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewHisto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEditAnnuler, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBoxHisto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEditPasAnnuler, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl
        '
        Me.GridControl.Location = New System.Drawing.Point(3, 49)
        Me.GridControl.MainView = Me.GridView
        Me.GridControl.Name = "GridControl"
        Me.GridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox, Me.RepositoryItemComboBoxTypeOpe, Me.RepositoryItemTextEditMontant})
        Me.GridControl.Size = New System.Drawing.Size(992, 481)
        Me.GridControl.TabIndex = 0
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnTypeOperation, Me.GridColumnMontantOperation, Me.GridColumnSoldeApresOpe, Me.GridColumnSensOpe, Me.GridColumnSoldeDernierReleve, Me.GridColumnSocCode, Me.GridColumnSoldeDernierReleveEmetteur, Me.GridColumnSoldeApresOperationEmetteur, Me.GridColumnNomEmetteur, Me.GridColumnNomDest})
        Me.GridView.GridControl = Me.GridControl
        Me.GridView.GroupCount = 1
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsCustomization.AllowFilter = False
        Me.GridView.OptionsCustomization.AllowGroup = False
        Me.GridView.OptionsSelection.MultiSelect = True
        Me.GridView.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridView.OptionsView.ShowGroupPanel = False
        Me.GridView.OptionsView.ShowIndicator = False
        Me.GridView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumnSocCode, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumnTypeOperation
        '
        Me.GridColumnTypeOperation.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnTypeOperation.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumnTypeOperation.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnTypeOperation.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumnTypeOperation.Caption = "Type opé."
        Me.GridColumnTypeOperation.ColumnEdit = Me.RepositoryItemComboBoxTypeOpe
        Me.GridColumnTypeOperation.FieldName = "TYPE_OPE"
        Me.GridColumnTypeOperation.Name = "GridColumnTypeOperation"
        Me.GridColumnTypeOperation.Visible = True
        Me.GridColumnTypeOperation.VisibleIndex = 3
        Me.GridColumnTypeOperation.Width = 110
        '
        'RepositoryItemComboBoxTypeOpe
        '
        Me.RepositoryItemComboBoxTypeOpe.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBoxTypeOpe.Items.AddRange(New Object() {"Virement SEPA", "V.S.O.T. (Vir. Trésorerie)", "Virement normal", "Aucune opération"})
        Me.RepositoryItemComboBoxTypeOpe.Name = "RepositoryItemComboBoxTypeOpe"
        Me.RepositoryItemComboBoxTypeOpe.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'GridColumnMontantOperation
        '
        Me.GridColumnMontantOperation.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnMontantOperation.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnMontantOperation.Caption = "Montant"
        Me.GridColumnMontantOperation.ColumnEdit = Me.RepositoryItemTextEditMontant
        Me.GridColumnMontantOperation.DisplayFormat.FormatString = "### ### ##0.00"
        Me.GridColumnMontantOperation.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnMontantOperation.FieldName = "MONTANT"
        Me.GridColumnMontantOperation.Name = "GridColumnMontantOperation"
        Me.GridColumnMontantOperation.OptionsColumn.AllowEdit = False
        Me.GridColumnMontantOperation.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        Me.GridColumnMontantOperation.Visible = True
        Me.GridColumnMontantOperation.VisibleIndex = 6
        Me.GridColumnMontantOperation.Width = 83
        '
        'RepositoryItemTextEditMontant
        '
        Me.RepositoryItemTextEditMontant.AutoHeight = False
        Me.RepositoryItemTextEditMontant.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RepositoryItemTextEditMontant.MaxLength = 12
        Me.RepositoryItemTextEditMontant.Name = "RepositoryItemTextEditMontant"
        '
        'GridColumnSoldeApresOpe
        '
        Me.GridColumnSoldeApresOpe.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnSoldeApresOpe.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnSoldeApresOpe.Caption = "Solde après (dest.)"
        Me.GridColumnSoldeApresOpe.DisplayFormat.FormatString = "### ### ##0.00"
        Me.GridColumnSoldeApresOpe.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnSoldeApresOpe.FieldName = "SOLDE_APRES_EQUI"
        Me.GridColumnSoldeApresOpe.Name = "GridColumnSoldeApresOpe"
        Me.GridColumnSoldeApresOpe.OptionsColumn.AllowEdit = False
        Me.GridColumnSoldeApresOpe.Visible = True
        Me.GridColumnSoldeApresOpe.VisibleIndex = 5
        Me.GridColumnSoldeApresOpe.Width = 126
        '
        'GridColumnSensOpe
        '
        Me.GridColumnSensOpe.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnSensOpe.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumnSensOpe.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnSensOpe.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumnSensOpe.Caption = "Sens"
        Me.GridColumnSensOpe.ColumnEdit = Me.RepositoryItemImageComboBox
        Me.GridColumnSensOpe.FieldName = "SENS_OPE"
        Me.GridColumnSensOpe.ImageAlignment = System.Drawing.StringAlignment.Center
        Me.GridColumnSensOpe.Name = "GridColumnSensOpe"
        Me.GridColumnSensOpe.OptionsColumn.AllowEdit = False
        Me.GridColumnSensOpe.OptionsColumn.AllowSize = False
        Me.GridColumnSensOpe.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        Me.GridColumnSensOpe.Width = 37
        '
        'RepositoryItemImageComboBox
        '
        Me.RepositoryItemImageComboBox.Appearance.Options.UseImage = True
        Me.RepositoryItemImageComboBox.Appearance.Options.UseTextOptions = True
        Me.RepositoryItemImageComboBox.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.RepositoryItemImageComboBox.AutoHeight = False
        Me.RepositoryItemImageComboBox.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.RepositoryItemImageComboBox.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 0, 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 1, 1)})
        Me.RepositoryItemImageComboBox.LargeImages = Me.ImageCollection
        Me.RepositoryItemImageComboBox.Name = "RepositoryItemImageComboBox"
        Me.RepositoryItemImageComboBox.SmallImages = Me.ImageCollection
        '
        'ImageCollection
        '
        Me.ImageCollection.ImageStream = CType(resources.GetObject("ImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageCollection.Images.SetKeyName(0, "arrow_left - 32px.png")
        Me.ImageCollection.Images.SetKeyName(1, "arrow_left - 32px.png")
        '
        'GridColumnSoldeDernierReleve
        '
        Me.GridColumnSoldeDernierReleve.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnSoldeDernierReleve.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnSoldeDernierReleve.Caption = "Solde initial (dest.)"
        Me.GridColumnSoldeDernierReleve.DisplayFormat.FormatString = "### ### ##0.00"
        Me.GridColumnSoldeDernierReleve.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnSoldeDernierReleve.FieldName = "SOLDE_VALEUR_PREV"
        Me.GridColumnSoldeDernierReleve.Name = "GridColumnSoldeDernierReleve"
        Me.GridColumnSoldeDernierReleve.OptionsColumn.AllowEdit = False
        Me.GridColumnSoldeDernierReleve.Visible = True
        Me.GridColumnSoldeDernierReleve.VisibleIndex = 7
        Me.GridColumnSoldeDernierReleve.Width = 125
        '
        'GridColumnSocCode
        '
        Me.GridColumnSocCode.Caption = "Société"
        Me.GridColumnSocCode.FieldName = "SOC_CODE"
        Me.GridColumnSocCode.Name = "GridColumnSocCode"
        Me.GridColumnSocCode.OptionsColumn.AllowEdit = False
        '
        'GridColumnSoldeDernierReleveEmetteur
        '
        Me.GridColumnSoldeDernierReleveEmetteur.Caption = "Solde initial (emet.)"
        Me.GridColumnSoldeDernierReleveEmetteur.DisplayFormat.FormatString = "### ### ##0.00"
        Me.GridColumnSoldeDernierReleveEmetteur.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnSoldeDernierReleveEmetteur.FieldName = "SOLDE_VALEUR_PREV_EMETTEUR"
        Me.GridColumnSoldeDernierReleveEmetteur.Name = "GridColumnSoldeDernierReleveEmetteur"
        Me.GridColumnSoldeDernierReleveEmetteur.OptionsColumn.AllowEdit = False
        Me.GridColumnSoldeDernierReleveEmetteur.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        Me.GridColumnSoldeDernierReleveEmetteur.Visible = True
        Me.GridColumnSoldeDernierReleveEmetteur.VisibleIndex = 1
        Me.GridColumnSoldeDernierReleveEmetteur.Width = 118
        '
        'GridColumnSoldeApresOperationEmetteur
        '
        Me.GridColumnSoldeApresOperationEmetteur.Caption = "Solde après (emet.)"
        Me.GridColumnSoldeApresOperationEmetteur.DisplayFormat.FormatString = "### ### ##0.00"
        Me.GridColumnSoldeApresOperationEmetteur.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnSoldeApresOperationEmetteur.FieldName = "SOLDE_APRES_EQUI_EMETTEUR"
        Me.GridColumnSoldeApresOperationEmetteur.Name = "GridColumnSoldeApresOperationEmetteur"
        Me.GridColumnSoldeApresOperationEmetteur.OptionsColumn.AllowEdit = False
        Me.GridColumnSoldeApresOperationEmetteur.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        Me.GridColumnSoldeApresOperationEmetteur.Visible = True
        Me.GridColumnSoldeApresOperationEmetteur.VisibleIndex = 2
        Me.GridColumnSoldeApresOperationEmetteur.Width = 123
        '
        'GridColumnNomEmetteur
        '
        Me.GridColumnNomEmetteur.Caption = "Cpt. Emetteur"
        Me.GridColumnNomEmetteur.FieldName = "NOM_CPT_EMETTEUR"
        Me.GridColumnNomEmetteur.Name = "GridColumnNomEmetteur"
        Me.GridColumnNomEmetteur.OptionsColumn.AllowEdit = False
        Me.GridColumnNomEmetteur.Visible = True
        Me.GridColumnNomEmetteur.VisibleIndex = 0
        Me.GridColumnNomEmetteur.Width = 150
        '
        'GridColumnNomDest
        '
        Me.GridColumnNomDest.Caption = "Cpt. Destinataire"
        Me.GridColumnNomDest.FieldName = "NOM_CPT_DEST"
        Me.GridColumnNomDest.Name = "GridColumnNomDest"
        Me.GridColumnNomDest.OptionsColumn.AllowEdit = False
        Me.GridColumnNomDest.Visible = True
        Me.GridColumnNomDest.VisibleIndex = 4
        Me.GridColumnNomDest.Width = 153
        '
        'Parametrage
        '
        Me.Parametrage.Location = New System.Drawing.Point(2, 582)
        Me.Parametrage.Name = "Parametrage"
        Me.Parametrage.Size = New System.Drawing.Size(104, 24)
        Me.Parametrage.TabIndex = 1
        Me.Parametrage.Text = "Paramétrage"
        '
        'Valider
        '
        Me.Valider.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Valider.Location = New System.Drawing.Point(764, 582)
        Me.Valider.Name = "Valider"
        Me.Valider.Size = New System.Drawing.Size(104, 24)
        Me.Valider.TabIndex = 2
        Me.Valider.Text = "Valider"
        '
        'Annuler
        '
        Me.Annuler.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Annuler.Location = New System.Drawing.Point(891, 582)
        Me.Annuler.Name = "Annuler"
        Me.Annuler.Size = New System.Drawing.Size(104, 24)
        Me.Annuler.TabIndex = 3
        Me.Annuler.Text = "Annuler"
        '
        'lblNbOpe
        '
        Me.lblNbOpe.Location = New System.Drawing.Point(17, 543)
        Me.lblNbOpe.Name = "lblNbOpe"
        Me.lblNbOpe.Size = New System.Drawing.Size(269, 13)
        Me.lblNbOpe.TabIndex = 11
        Me.lblNbOpe.Text = "0 opérations d'équilibrage"
        Me.lblNbOpe.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'XtraTabControl
        '
        Me.XtraTabControl.Location = New System.Drawing.Point(7, 7)
        Me.XtraTabControl.Name = "XtraTabControl"
        Me.XtraTabControl.SelectedTabPage = Me.XtraTabPageMain
        Me.XtraTabControl.Size = New System.Drawing.Size(1005, 638)
        Me.XtraTabControl.TabIndex = 1020
        Me.XtraTabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPageMain, Me.XtraTabPageHistorique})
        '
        'XtraTabPageMain
        '
        Me.XtraTabPageMain.Controls.Add(Me.SimpleButtonAdd)
        Me.XtraTabPageMain.Controls.Add(Me.SimpleButtonDelete)
        Me.XtraTabPageMain.Controls.Add(Me.SimpleButtonModifier)
        Me.XtraTabPageMain.Controls.Add(Me.lblInfo)
        Me.XtraTabPageMain.Controls.Add(Me.SimpleButtonRefresh)
        Me.XtraTabPageMain.Controls.Add(Me.GridControl)
        Me.XtraTabPageMain.Controls.Add(Me.Parametrage)
        Me.XtraTabPageMain.Controls.Add(Me.lblNbOpe)
        Me.XtraTabPageMain.Controls.Add(Me.Valider)
        Me.XtraTabPageMain.Controls.Add(Me.Annuler)
        Me.XtraTabPageMain.Image = My.Resources.Resources.column_chart
        Me.XtraTabPageMain.Name = "XtraTabPageMain"
        Me.XtraTabPageMain.Size = New System.Drawing.Size(998, 607)
        Me.XtraTabPageMain.Text = "Opérations courantes"
        '
        'SimpleButtonAdd
        '
        Me.SimpleButtonAdd.Appearance.Options.UseTextOptions = True
        Me.SimpleButtonAdd.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.SimpleButtonAdd.Image = My.Resources.Resources.window_add
        Me.SimpleButtonAdd.Location = New System.Drawing.Point(3, 18)
        Me.SimpleButtonAdd.Name = "SimpleButtonAdd"
        Me.SimpleButtonAdd.Size = New System.Drawing.Size(71, 25)
        Me.SimpleButtonAdd.TabIndex = 1052
        Me.SimpleButtonAdd.Tag = ""
        Me.SimpleButtonAdd.Text = "Ajouter"
        '
        'SimpleButtonDelete
        '
        Me.SimpleButtonDelete.Appearance.Options.UseTextOptions = True
        Me.SimpleButtonDelete.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.SimpleButtonDelete.Enabled = False
        Me.SimpleButtonDelete.Image = My.Resources.Resources.delete2
        Me.SimpleButtonDelete.Location = New System.Drawing.Point(162, 18)
        Me.SimpleButtonDelete.Name = "SimpleButtonDelete"
        Me.SimpleButtonDelete.Size = New System.Drawing.Size(79, 25)
        Me.SimpleButtonDelete.TabIndex = 1051
        Me.SimpleButtonDelete.Tag = "SUPPRIMER"
        Me.SimpleButtonDelete.Text = "Supprimer"
        '
        'SimpleButtonModifier
        '
        Me.SimpleButtonModifier.Appearance.Options.UseTextOptions = True
        Me.SimpleButtonModifier.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.SimpleButtonModifier.Enabled = False
        Me.SimpleButtonModifier.Image = My.Resources.Resources.window_edit
        Me.SimpleButtonModifier.Location = New System.Drawing.Point(80, 18)
        Me.SimpleButtonModifier.Name = "SimpleButtonModifier"
        Me.SimpleButtonModifier.Size = New System.Drawing.Size(76, 25)
        Me.SimpleButtonModifier.TabIndex = 1050
        Me.SimpleButtonModifier.Tag = ""
        Me.SimpleButtonModifier.Text = "Modifier"
        '
        'lblInfo
        '
        Me.lblInfo.Appearance.Image = My.Resources.Resources.warning_32px
        Me.lblInfo.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblInfo.Appearance.Options.UseImage = True
        Me.lblInfo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.lblInfo.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblInfo.Location = New System.Drawing.Point(375, 564)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(289, 40)
        Me.lblInfo.TabIndex = 1035
        Me.lblInfo.Text = "Attention ! Solde(s) en dessous du pied de compte  "
        '
        'SimpleButtonRefresh
        '
        Me.SimpleButtonRefresh.Appearance.Options.UseTextOptions = True
        Me.SimpleButtonRefresh.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.SimpleButtonRefresh.Image = My.Resources.Resources.refresh___16px
        Me.SimpleButtonRefresh.Location = New System.Drawing.Point(112, 582)
        Me.SimpleButtonRefresh.Name = "SimpleButtonRefresh"
        Me.SimpleButtonRefresh.Size = New System.Drawing.Size(141, 25)
        Me.SimpleButtonRefresh.TabIndex = 1018
        Me.SimpleButtonRefresh.Tag = "SUPPRIMER"
        Me.SimpleButtonRefresh.Text = "Opérations par défaut"
        Me.SimpleButtonRefresh.ToolTip = "Rétablir les opérations proposées par défaut"
        '
        'XtraTabPageHistorique
        '
        Me.XtraTabPageHistorique.Controls.Add(Me.GridControlHisto)
        Me.XtraTabPageHistorique.Image = My.Resources.Resources.history
        Me.XtraTabPageHistorique.Name = "XtraTabPageHistorique"
        Me.XtraTabPageHistorique.Size = New System.Drawing.Size(998, 607)
        Me.XtraTabPageHistorique.Text = "Historique"
        '
        'GridControlHisto
        '
        Me.GridControlHisto.Location = New System.Drawing.Point(3, 2)
        Me.GridControlHisto.MainView = Me.GridViewHisto
        Me.GridControlHisto.Name = "GridControlHisto"
        Me.GridControlHisto.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBoxHisto, Me.RepositoryItemButtonEditAnnuler, Me.RepositoryItemButtonEditPasAnnuler})
        Me.GridControlHisto.Size = New System.Drawing.Size(992, 603)
        Me.GridControlHisto.TabIndex = 2
        Me.GridControlHisto.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewHisto})
        '
        'GridViewHisto
        '
        Me.GridViewHisto.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnPivot_Histo, Me.GridColumnEsclave_Histo, Me.GridColumnTyeOpe_Histo, Me.GridColumnMontantOpe, Me.GridColumnSoldeApresEqui_Histo, Me.GridColumnSoldeInitial, Me.GridColumnDate, Me.GridColumnAnnulation, Me.GridColumnSoldeInitPivot, Me.GridColumnSoldeApresEquiPivot})
        Me.GridViewHisto.GridControl = Me.GridControlHisto
        Me.GridViewHisto.GroupCount = 1
        Me.GridViewHisto.Name = "GridViewHisto"
        Me.GridViewHisto.OptionsCustomization.AllowFilter = False
        Me.GridViewHisto.OptionsCustomization.AllowGroup = False
        Me.GridViewHisto.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridViewHisto.OptionsView.ShowGroupPanel = False
        Me.GridViewHisto.OptionsView.ShowIndicator = False
        Me.GridViewHisto.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumnDate, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumnPivot_Histo
        '
        Me.GridColumnPivot_Histo.Caption = "Cpt. émetteur"
        Me.GridColumnPivot_Histo.FieldName = "DOS_INTITULE_PIVOT"
        Me.GridColumnPivot_Histo.Name = "GridColumnPivot_Histo"
        Me.GridColumnPivot_Histo.OptionsColumn.AllowEdit = False
        Me.GridColumnPivot_Histo.Visible = True
        Me.GridColumnPivot_Histo.VisibleIndex = 0
        Me.GridColumnPivot_Histo.Width = 150
        '
        'GridColumnEsclave_Histo
        '
        Me.GridColumnEsclave_Histo.Caption = "Cpt. destinataire"
        Me.GridColumnEsclave_Histo.FieldName = "DOS_INTITULE_ESCLAVE"
        Me.GridColumnEsclave_Histo.Name = "GridColumnEsclave_Histo"
        Me.GridColumnEsclave_Histo.OptionsColumn.AllowEdit = False
        Me.GridColumnEsclave_Histo.Visible = True
        Me.GridColumnEsclave_Histo.VisibleIndex = 3
        Me.GridColumnEsclave_Histo.Width = 150
        '
        'GridColumnTyeOpe_Histo
        '
        Me.GridColumnTyeOpe_Histo.Caption = "Type opé."
        Me.GridColumnTyeOpe_Histo.FieldName = "DOS_TYPE_OPE"
        Me.GridColumnTyeOpe_Histo.Name = "GridColumnTyeOpe_Histo"
        Me.GridColumnTyeOpe_Histo.OptionsColumn.AllowEdit = False
        Me.GridColumnTyeOpe_Histo.Visible = True
        Me.GridColumnTyeOpe_Histo.VisibleIndex = 4
        Me.GridColumnTyeOpe_Histo.Width = 120
        '
        'GridColumnMontantOpe
        '
        Me.GridColumnMontantOpe.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnMontantOpe.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnMontantOpe.Caption = "Montant opé"
        Me.GridColumnMontantOpe.DisplayFormat.FormatString = "### ### ### ##0.00 EUR"
        Me.GridColumnMontantOpe.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnMontantOpe.FieldName = "DOS_MONTANT"
        Me.GridColumnMontantOpe.Name = "GridColumnMontantOpe"
        Me.GridColumnMontantOpe.OptionsColumn.AllowEdit = False
        Me.GridColumnMontantOpe.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        Me.GridColumnMontantOpe.Visible = True
        Me.GridColumnMontantOpe.VisibleIndex = 6
        Me.GridColumnMontantOpe.Width = 82
        '
        'GridColumnSoldeApresEqui_Histo
        '
        Me.GridColumnSoldeApresEqui_Histo.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnSoldeApresEqui_Histo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnSoldeApresEqui_Histo.Caption = "Solde après (dest.)"
        Me.GridColumnSoldeApresEqui_Histo.DisplayFormat.FormatString = "### ### ##0.00 EUR"
        Me.GridColumnSoldeApresEqui_Histo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnSoldeApresEqui_Histo.FieldName = "DOS_SOLDE_APRES_EQUI_ESCLAVE"
        Me.GridColumnSoldeApresEqui_Histo.Name = "GridColumnSoldeApresEqui_Histo"
        Me.GridColumnSoldeApresEqui_Histo.OptionsColumn.AllowEdit = False
        Me.GridColumnSoldeApresEqui_Histo.Visible = True
        Me.GridColumnSoldeApresEqui_Histo.VisibleIndex = 7
        Me.GridColumnSoldeApresEqui_Histo.Width = 124
        '
        'GridColumnSoldeInitial
        '
        Me.GridColumnSoldeInitial.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnSoldeInitial.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnSoldeInitial.Caption = "Solde initial (dest.)"
        Me.GridColumnSoldeInitial.DisplayFormat.FormatString = "### ### ##0.00 EUR"
        Me.GridColumnSoldeInitial.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnSoldeInitial.FieldName = "DOS_SOLDE_INITIAL_ESCLAVE"
        Me.GridColumnSoldeInitial.Name = "GridColumnSoldeInitial"
        Me.GridColumnSoldeInitial.OptionsColumn.AllowEdit = False
        Me.GridColumnSoldeInitial.Visible = True
        Me.GridColumnSoldeInitial.VisibleIndex = 5
        Me.GridColumnSoldeInitial.Width = 121
        '
        'GridColumnDate
        '
        Me.GridColumnDate.Caption = "Date"
        Me.GridColumnDate.DisplayFormat.FormatString = "d"
        Me.GridColumnDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumnDate.FieldName = "DOS_DATE"
        Me.GridColumnDate.Name = "GridColumnDate"
        Me.GridColumnDate.OptionsColumn.AllowEdit = False
        Me.GridColumnDate.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        Me.GridColumnDate.Width = 48
        '
        'GridColumnAnnulation
        '
        Me.GridColumnAnnulation.Caption = " "
        Me.GridColumnAnnulation.ColumnEdit = Me.RepositoryItemButtonEditAnnuler
        Me.GridColumnAnnulation.FieldName = "ANNULATION"
        Me.GridColumnAnnulation.Name = "GridColumnAnnulation"
        Me.GridColumnAnnulation.OptionsColumn.AllowSize = False
        Me.GridColumnAnnulation.OptionsColumn.FixedWidth = True
        Me.GridColumnAnnulation.Visible = True
        Me.GridColumnAnnulation.VisibleIndex = 8
        '
        'RepositoryItemButtonEditAnnuler
        '
        Me.RepositoryItemButtonEditAnnuler.AutoHeight = False
        Me.RepositoryItemButtonEditAnnuler.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "annuler", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, True)})
        Me.RepositoryItemButtonEditAnnuler.Name = "RepositoryItemButtonEditAnnuler"
        Me.RepositoryItemButtonEditAnnuler.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'GridColumnSoldeInitPivot
        '
        Me.GridColumnSoldeInitPivot.Caption = "Solde initial (émet.)"
        Me.GridColumnSoldeInitPivot.DisplayFormat.FormatString = "### ### ##0.00"
        Me.GridColumnSoldeInitPivot.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnSoldeInitPivot.FieldName = "DOS_SOLDE_INITIAL_PIVOT"
        Me.GridColumnSoldeInitPivot.Name = "GridColumnSoldeInitPivot"
        Me.GridColumnSoldeInitPivot.OptionsColumn.AllowEdit = False
        Me.GridColumnSoldeInitPivot.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        Me.GridColumnSoldeInitPivot.Visible = True
        Me.GridColumnSoldeInitPivot.VisibleIndex = 1
        Me.GridColumnSoldeInitPivot.Width = 118
        '
        'GridColumnSoldeApresEquiPivot
        '
        Me.GridColumnSoldeApresEquiPivot.Caption = "Solde après virement (émet.)"
        Me.GridColumnSoldeApresEquiPivot.DisplayFormat.FormatString = "### ### ##0.00"
        Me.GridColumnSoldeApresEquiPivot.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnSoldeApresEquiPivot.FieldName = "DOS_SOLDE_APRES_EQUI_PIVOT"
        Me.GridColumnSoldeApresEquiPivot.Name = "GridColumnSoldeApresEquiPivot"
        Me.GridColumnSoldeApresEquiPivot.OptionsColumn.AllowEdit = False
        Me.GridColumnSoldeApresEquiPivot.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        Me.GridColumnSoldeApresEquiPivot.Visible = True
        Me.GridColumnSoldeApresEquiPivot.VisibleIndex = 2
        Me.GridColumnSoldeApresEquiPivot.Width = 123
        '
        'RepositoryItemImageComboBoxHisto
        '
        Me.RepositoryItemImageComboBoxHisto.Appearance.Options.UseTextOptions = True
        Me.RepositoryItemImageComboBoxHisto.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.RepositoryItemImageComboBoxHisto.AutoHeight = False
        Me.RepositoryItemImageComboBoxHisto.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBoxHisto.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 0, 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 1, 1)})
        Me.RepositoryItemImageComboBoxHisto.LargeImages = Me.ImageCollection
        Me.RepositoryItemImageComboBoxHisto.Name = "RepositoryItemImageComboBoxHisto"
        Me.RepositoryItemImageComboBoxHisto.SmallImages = Me.ImageCollection
        '
        'RepositoryItemButtonEditPasAnnuler
        '
        Me.RepositoryItemButtonEditPasAnnuler.AutoHeight = False
        Me.RepositoryItemButtonEditPasAnnuler.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, "", Nothing, Nothing, True)})
        Me.RepositoryItemButtonEditPasAnnuler.Name = "RepositoryItemButtonEditPasAnnuler"
        Me.RepositoryItemButtonEditPasAnnuler.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'GridColumnCompteDestinataire
        '
        Me.GridColumnCompteDestinataire.Caption = "Cpt. destinataire"
        Me.GridColumnCompteDestinataire.FieldName = "NOM_CPT_DEST"
        Me.GridColumnCompteDestinataire.Name = "GridColumnCompteDestinataire"
        Me.GridColumnCompteDestinataire.Visible = True
        Me.GridColumnCompteDestinataire.VisibleIndex = 2
        Me.GridColumnCompteDestinataire.Width = 102
        '
        'GridColumnCompteEmetteur
        '
        Me.GridColumnCompteEmetteur.Caption = "Cpt. emetteur"
        Me.GridColumnCompteEmetteur.FieldName = "NOM_CPT_EMETTEUR"
        Me.GridColumnCompteEmetteur.Name = "GridColumnCompteEmetteur"
        Me.GridColumnCompteEmetteur.Visible = True
        Me.GridColumnCompteEmetteur.VisibleIndex = 0
        Me.GridColumnCompteEmetteur.Width = 165
        '
        'FormVirementEquilibrage
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(1019, 648)
        Me.Controls.Add(Me.XtraTabControl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormVirementEquilibrage"
        Me.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Virement d'équilibrage"
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxTypeOpe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEditMontant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl.ResumeLayout(False)
        Me.XtraTabPageMain.ResumeLayout(False)
        Me.XtraTabPageMain.PerformLayout()
        Me.XtraTabPageHistorique.ResumeLayout(False)
        CType(Me.GridControlHisto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewHisto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEditAnnuler, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBoxHisto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEditPasAnnuler, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
