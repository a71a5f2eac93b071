<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FormOPCVM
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

    Friend WithEvents RepositoryItemSpinEditJour As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents colTypeDepot As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemComboBoxTypeDepot As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents colMontantDAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblEpargne As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNbOpeEpargne As System.Windows.Forms.Label
    Friend WithEvents GridControEpargne As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewEpargne As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colNomEpargne As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTypeOpe As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemComboBoxTypeOperation As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents colSoldeInitialEpargne As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEditMontant As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents colSoldeApresEquiEpargne As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox2 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colMontant As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIdEpargne As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SimpleButtonRefreshEpargne As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colTauxEpargne As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colInteretEpargne As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNumCompte As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnLettreSelect As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridControlHisto As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewHisto As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumnID_SICAV_Histo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnSICAV_HISTO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnType_Ope_Histo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnMontant_Histo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnQuantite_Histo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnPrix_Histo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblNbOpe As System.Windows.Forms.Label
    Friend WithEvents RepositoryItemSpinEditQuantite As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents GridColumnPRIX As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblSoldeApres_Value As System.Windows.Forms.Label
    Friend WithEvents lblSoldeApres As System.Windows.Forms.Label
    Friend WithEvents lblSoldeAvant_Value As System.Windows.Forms.Label
    Friend WithEvents lblSoldeAvant As System.Windows.Forms.Label
    Friend WithEvents lblPiedCompte_Value As System.Windows.Forms.Label
    Friend WithEvents lblPiedCompte As System.Windows.Forms.Label
    Friend WithEvents SimpleButtonRefreshOPCVM As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents XtraTabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPageMain As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPageHistorique As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents RepositoryItemComboBoxTypeOpe As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents RepositoryItemImageComboBox As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridColumnNB_ACHAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ImageCollection As DevExpress.Utils.ImageCollection
    Friend WithEvents GridControlOpcvm As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewOPCVM As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Parametrage As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Valider As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Annuler As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridColumnID_SICAV As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnNOM_SICAV As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnTypeOperation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnMontantOperation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblOPCVM As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDAT As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButtonAddLineDAT As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridControlDAT As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewDAT As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colDateID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDateDebutDAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDureeDAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTaux As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDateFinDAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colInteretDAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblNbOperationsDAT As System.Windows.Forms.Label
    Friend WithEvents SimpleButtonDeleteDAT As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RepositoryItemDateEdit As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents RepositoryItemSpinEditMois As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormOPCVM))
        Me.GridControlOpcvm = New DevExpress.XtraGrid.GridControl
        Me.GridViewOPCVM = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumnID_SICAV = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnNOM_SICAV = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnTypeOperation = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemComboBoxTypeOpe = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        Me.GridColumnMontantOperation = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnNB_ACHAT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemSpinEditQuantite = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
        Me.GridColumnPRIX = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemImageComboBox = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.ImageCollection = New DevExpress.Utils.ImageCollection(Me.components)
        Me.Parametrage = New DevExpress.XtraEditors.SimpleButton
        Me.Valider = New DevExpress.XtraEditors.SimpleButton
        Me.Annuler = New DevExpress.XtraEditors.SimpleButton
        Me.XtraTabControl = New DevExpress.XtraTab.XtraTabControl
        Me.XtraTabPageMain = New DevExpress.XtraTab.XtraTabPage
        Me.SimpleButtonRefreshEpargne = New DevExpress.XtraEditors.SimpleButton
        Me.GridControEpargne = New DevExpress.XtraGrid.GridControl
        Me.GridViewEpargne = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colNomEpargne = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colTypeOpe = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemComboBoxTypeOperation = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        Me.colSoldeInitialEpargne = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSoldeApresEquiEpargne = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colMontant = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemTextEditMontant = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.colIdEpargne = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colTauxEpargne = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colInteretEpargne = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemImageComboBox2 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.lblEpargne = New DevExpress.XtraEditors.LabelControl
        Me.lblNbOpeEpargne = New System.Windows.Forms.Label
        Me.SimpleButtonDeleteDAT = New DevExpress.XtraEditors.SimpleButton
        Me.lblDAT = New DevExpress.XtraEditors.LabelControl
        Me.SimpleButtonAddLineDAT = New DevExpress.XtraEditors.SimpleButton
        Me.GridControlDAT = New DevExpress.XtraGrid.GridControl
        Me.GridViewDAT = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colDateID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDateDebutDAT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemDateEdit = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
        Me.colDureeDAT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemSpinEditMois = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
        Me.colTaux = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDateFinDAT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colInteretDAT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colMontantDAT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colNumCompte = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colTypeDepot = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemComboBoxTypeDepot = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        Me.RepositoryItemSpinEditJour = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
        Me.lblNbOperationsDAT = New System.Windows.Forms.Label
        Me.lblOPCVM = New DevExpress.XtraEditors.LabelControl
        Me.lblSoldeApres_Value = New System.Windows.Forms.Label
        Me.lblSoldeApres = New System.Windows.Forms.Label
        Me.lblSoldeAvant_Value = New System.Windows.Forms.Label
        Me.lblSoldeAvant = New System.Windows.Forms.Label
        Me.lblPiedCompte_Value = New System.Windows.Forms.Label
        Me.lblPiedCompte = New System.Windows.Forms.Label
        Me.SimpleButtonRefreshOPCVM = New DevExpress.XtraEditors.SimpleButton
        Me.lblNbOpe = New System.Windows.Forms.Label
        Me.XtraTabPageHistorique = New DevExpress.XtraTab.XtraTabPage
        Me.btnLettreSelect = New DevExpress.XtraEditors.SimpleButton
        Me.GridControlHisto = New DevExpress.XtraGrid.GridControl
        Me.GridViewHisto = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumnID_SICAV_Histo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnSICAV_HISTO = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnType_Ope_Histo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnMontant_Histo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnQuantite_Histo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnPrix_Histo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnDate = New DevExpress.XtraGrid.Columns.GridColumn
        CType(Me.GridControlOpcvm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewOPCVM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxTypeOpe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSpinEditQuantite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl.SuspendLayout()
        Me.XtraTabPageMain.SuspendLayout()
        CType(Me.GridControEpargne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewEpargne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxTypeOperation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEditMontant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControlDAT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewDAT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSpinEditMois, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxTypeDepot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSpinEditJour, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPageHistorique.SuspendLayout()
        CType(Me.GridControlHisto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewHisto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControlOpcvm
        '
        Me.GridControlOpcvm.Location = New System.Drawing.Point(0, 95)
        Me.GridControlOpcvm.MainView = Me.GridViewOPCVM
        Me.GridControlOpcvm.Name = "GridControlOpcvm"
        Me.GridControlOpcvm.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox, Me.RepositoryItemComboBoxTypeOpe, Me.RepositoryItemSpinEditQuantite})
        Me.GridControlOpcvm.Size = New System.Drawing.Size(992, 86)
        Me.GridControlOpcvm.TabIndex = 0
        Me.GridControlOpcvm.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewOPCVM})
        '
        'GridViewOPCVM
        '
        Me.GridViewOPCVM.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnID_SICAV, Me.GridColumnNOM_SICAV, Me.GridColumnTypeOperation, Me.GridColumnMontantOperation, Me.GridColumnNB_ACHAT, Me.GridColumnPRIX})
        Me.GridViewOPCVM.GridControl = Me.GridControlOpcvm
        Me.GridViewOPCVM.Name = "GridViewOPCVM"
        Me.GridViewOPCVM.OptionsCustomization.AllowFilter = False
        Me.GridViewOPCVM.OptionsCustomization.AllowGroup = False
        Me.GridViewOPCVM.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridViewOPCVM.OptionsView.ShowGroupPanel = False
        Me.GridViewOPCVM.OptionsView.ShowIndicator = False
        '
        'GridColumnID_SICAV
        '
        Me.GridColumnID_SICAV.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnID_SICAV.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumnID_SICAV.Caption = "ID_SICAV"
        Me.GridColumnID_SICAV.FieldName = "ID_SICAV"
        Me.GridColumnID_SICAV.Name = "GridColumnID_SICAV"
        Me.GridColumnID_SICAV.OptionsColumn.AllowEdit = False
        '
        'GridColumnNOM_SICAV
        '
        Me.GridColumnNOM_SICAV.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnNOM_SICAV.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumnNOM_SICAV.Caption = "Nom du fonds"
        Me.GridColumnNOM_SICAV.FieldName = "NOM_SICAV"
        Me.GridColumnNOM_SICAV.Name = "GridColumnNOM_SICAV"
        Me.GridColumnNOM_SICAV.OptionsColumn.AllowEdit = False
        Me.GridColumnNOM_SICAV.Visible = True
        Me.GridColumnNOM_SICAV.VisibleIndex = 0
        Me.GridColumnNOM_SICAV.Width = 341
        '
        'GridColumnTypeOperation
        '
        Me.GridColumnTypeOperation.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnTypeOperation.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumnTypeOperation.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnTypeOperation.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumnTypeOperation.Caption = "Type d'opé"
        Me.GridColumnTypeOperation.ColumnEdit = Me.RepositoryItemComboBoxTypeOpe
        Me.GridColumnTypeOperation.FieldName = "TYPE_OPE"
        Me.GridColumnTypeOperation.Name = "GridColumnTypeOperation"
        Me.GridColumnTypeOperation.Visible = True
        Me.GridColumnTypeOperation.VisibleIndex = 1
        Me.GridColumnTypeOperation.Width = 98
        '
        'RepositoryItemComboBoxTypeOpe
        '
        Me.RepositoryItemComboBoxTypeOpe.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBoxTypeOpe.Items.AddRange(New Object() {"Souscription", "Rachat", "Aucune opération"})
        Me.RepositoryItemComboBoxTypeOpe.Name = "RepositoryItemComboBoxTypeOpe"
        Me.RepositoryItemComboBoxTypeOpe.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'GridColumnMontantOperation
        '
        Me.GridColumnMontantOperation.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnMontantOperation.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnMontantOperation.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnMontantOperation.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumnMontantOperation.Caption = "Montant de l'opération"
        Me.GridColumnMontantOperation.DisplayFormat.FormatString = "### ### ### ##0.0000 EUR"
        Me.GridColumnMontantOperation.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnMontantOperation.FieldName = "MONTANT"
        Me.GridColumnMontantOperation.Name = "GridColumnMontantOperation"
        Me.GridColumnMontantOperation.OptionsColumn.AllowEdit = False
        Me.GridColumnMontantOperation.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.GridColumnMontantOperation.Visible = True
        Me.GridColumnMontantOperation.VisibleIndex = 4
        Me.GridColumnMontantOperation.Width = 273
        '
        'GridColumnNB_ACHAT
        '
        Me.GridColumnNB_ACHAT.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnNB_ACHAT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnNB_ACHAT.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnNB_ACHAT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumnNB_ACHAT.Caption = "Quantité"
        Me.GridColumnNB_ACHAT.ColumnEdit = Me.RepositoryItemSpinEditQuantite
        Me.GridColumnNB_ACHAT.FieldName = "NB_ACHAT"
        Me.GridColumnNB_ACHAT.Name = "GridColumnNB_ACHAT"
        Me.GridColumnNB_ACHAT.Visible = True
        Me.GridColumnNB_ACHAT.VisibleIndex = 3
        Me.GridColumnNB_ACHAT.Width = 113
        '
        'RepositoryItemSpinEditQuantite
        '
        Me.RepositoryItemSpinEditQuantite.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.RepositoryItemSpinEditQuantite.AutoHeight = False
        Me.RepositoryItemSpinEditQuantite.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemSpinEditQuantite.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.RepositoryItemSpinEditQuantite.IsFloatValue = False
        Me.RepositoryItemSpinEditQuantite.Mask.EditMask = "N00"
        Me.RepositoryItemSpinEditQuantite.MaxLength = 8
        Me.RepositoryItemSpinEditQuantite.MaxValue = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.RepositoryItemSpinEditQuantite.Name = "RepositoryItemSpinEditQuantite"
        '
        'GridColumnPRIX
        '
        Me.GridColumnPRIX.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnPRIX.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnPRIX.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnPRIX.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumnPRIX.Caption = "Valeur liquidative"
        Me.GridColumnPRIX.DisplayFormat.FormatString = "### ### ### ##0.0000 EUR"
        Me.GridColumnPRIX.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnPRIX.FieldName = "PRIX"
        Me.GridColumnPRIX.Name = "GridColumnPRIX"
        Me.GridColumnPRIX.OptionsColumn.AllowEdit = False
        Me.GridColumnPRIX.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.GridColumnPRIX.Visible = True
        Me.GridColumnPRIX.VisibleIndex = 2
        Me.GridColumnPRIX.Width = 148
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
        Me.XtraTabPageMain.Controls.Add(Me.SimpleButtonRefreshEpargne)
        Me.XtraTabPageMain.Controls.Add(Me.GridControEpargne)
        Me.XtraTabPageMain.Controls.Add(Me.lblEpargne)
        Me.XtraTabPageMain.Controls.Add(Me.lblNbOpeEpargne)
        Me.XtraTabPageMain.Controls.Add(Me.SimpleButtonDeleteDAT)
        Me.XtraTabPageMain.Controls.Add(Me.lblDAT)
        Me.XtraTabPageMain.Controls.Add(Me.SimpleButtonAddLineDAT)
        Me.XtraTabPageMain.Controls.Add(Me.GridControlDAT)
        Me.XtraTabPageMain.Controls.Add(Me.lblNbOperationsDAT)
        Me.XtraTabPageMain.Controls.Add(Me.lblOPCVM)
        Me.XtraTabPageMain.Controls.Add(Me.lblSoldeApres_Value)
        Me.XtraTabPageMain.Controls.Add(Me.lblSoldeApres)
        Me.XtraTabPageMain.Controls.Add(Me.lblSoldeAvant_Value)
        Me.XtraTabPageMain.Controls.Add(Me.lblSoldeAvant)
        Me.XtraTabPageMain.Controls.Add(Me.lblPiedCompte_Value)
        Me.XtraTabPageMain.Controls.Add(Me.lblPiedCompte)
        Me.XtraTabPageMain.Controls.Add(Me.SimpleButtonRefreshOPCVM)
        Me.XtraTabPageMain.Controls.Add(Me.GridControlOpcvm)
        Me.XtraTabPageMain.Controls.Add(Me.Parametrage)
        Me.XtraTabPageMain.Controls.Add(Me.lblNbOpe)
        Me.XtraTabPageMain.Controls.Add(Me.Valider)
        Me.XtraTabPageMain.Controls.Add(Me.Annuler)
        Me.XtraTabPageMain.Image = My.Resources.Resources.money2
        Me.XtraTabPageMain.Name = "XtraTabPageMain"
        Me.XtraTabPageMain.Size = New System.Drawing.Size(998, 607)
        Me.XtraTabPageMain.Text = "Placements"
        '
        'SimpleButtonRefreshEpargne
        '
        Me.SimpleButtonRefreshEpargne.Appearance.Options.UseTextOptions = True
        Me.SimpleButtonRefreshEpargne.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.SimpleButtonRefreshEpargne.Enabled = False
        Me.SimpleButtonRefreshEpargne.Image = My.Resources.Resources.refresh___16px
        Me.SimpleButtonRefreshEpargne.Location = New System.Drawing.Point(1, 408)
        Me.SimpleButtonRefreshEpargne.Name = "SimpleButtonRefreshEpargne"
        Me.SimpleButtonRefreshEpargne.Size = New System.Drawing.Size(141, 25)
        Me.SimpleButtonRefreshEpargne.TabIndex = 1036
        Me.SimpleButtonRefreshEpargne.Tag = "SUPPRIMER"
        Me.SimpleButtonRefreshEpargne.Text = "Opérations par défaut"
        Me.SimpleButtonRefreshEpargne.ToolTip = "Rétablir les opérations proposées par défaut"
        '
        'GridControEpargne
        '
        Me.GridControEpargne.Enabled = False
        Me.GridControEpargne.Location = New System.Drawing.Point(0, 439)
        Me.GridControEpargne.MainView = Me.GridViewEpargne
        Me.GridControEpargne.Name = "GridControEpargne"
        Me.GridControEpargne.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox2, Me.RepositoryItemComboBoxTypeOperation, Me.RepositoryItemTextEditMontant})
        Me.GridControEpargne.Size = New System.Drawing.Size(992, 86)
        Me.GridControEpargne.TabIndex = 1035
        Me.GridControEpargne.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewEpargne})
        '
        'GridViewEpargne
        '
        Me.GridViewEpargne.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colNomEpargne, Me.colTypeOpe, Me.colSoldeInitialEpargne, Me.colSoldeApresEquiEpargne, Me.colMontant, Me.colIdEpargne, Me.colTauxEpargne, Me.colInteretEpargne})
        Me.GridViewEpargne.GridControl = Me.GridControEpargne
        Me.GridViewEpargne.Name = "GridViewEpargne"
        Me.GridViewEpargne.OptionsCustomization.AllowFilter = False
        Me.GridViewEpargne.OptionsCustomization.AllowGroup = False
        Me.GridViewEpargne.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridViewEpargne.OptionsView.ShowGroupPanel = False
        Me.GridViewEpargne.OptionsView.ShowIndicator = False
        '
        'colNomEpargne
        '
        Me.colNomEpargne.Caption = "Compte rémunérés"
        Me.colNomEpargne.FieldName = "NOM_EPARGNE"
        Me.colNomEpargne.Name = "colNomEpargne"
        Me.colNomEpargne.OptionsColumn.AllowEdit = False
        Me.colNomEpargne.Visible = True
        Me.colNomEpargne.VisibleIndex = 0
        Me.colNomEpargne.Width = 274
        '
        'colTypeOpe
        '
        Me.colTypeOpe.AppearanceCell.Options.UseTextOptions = True
        Me.colTypeOpe.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colTypeOpe.AppearanceHeader.Options.UseTextOptions = True
        Me.colTypeOpe.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colTypeOpe.Caption = "Type d'opération"
        Me.colTypeOpe.ColumnEdit = Me.RepositoryItemComboBoxTypeOperation
        Me.colTypeOpe.FieldName = "TYPE_OPE_EPARGNE"
        Me.colTypeOpe.Name = "colTypeOpe"
        Me.colTypeOpe.Visible = True
        Me.colTypeOpe.VisibleIndex = 1
        Me.colTypeOpe.Width = 133
        '
        'RepositoryItemComboBoxTypeOperation
        '
        Me.RepositoryItemComboBoxTypeOperation.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBoxTypeOperation.Items.AddRange(New Object() {"Virement SEPA", "V.S.O.T. (Vir. Trésorerie)", "Virement normal", "Aucune opération"})
        Me.RepositoryItemComboBoxTypeOperation.Name = "RepositoryItemComboBoxTypeOperation"
        Me.RepositoryItemComboBoxTypeOperation.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'colSoldeInitialEpargne
        '
        Me.colSoldeInitialEpargne.AppearanceCell.Options.UseTextOptions = True
        Me.colSoldeInitialEpargne.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colSoldeInitialEpargne.AppearanceHeader.Options.UseTextOptions = True
        Me.colSoldeInitialEpargne.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colSoldeInitialEpargne.Caption = "Solde initial"
        Me.colSoldeInitialEpargne.DisplayFormat.FormatString = "### ### ##0.00 EUR"
        Me.colSoldeInitialEpargne.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colSoldeInitialEpargne.FieldName = "SOLDE_INITIAL_EPARGNE"
        Me.colSoldeInitialEpargne.Name = "colSoldeInitialEpargne"
        Me.colSoldeInitialEpargne.OptionsColumn.AllowEdit = False
        Me.colSoldeInitialEpargne.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.colSoldeInitialEpargne.Visible = True
        Me.colSoldeInitialEpargne.VisibleIndex = 2
        Me.colSoldeInitialEpargne.Width = 153
        '
        'colSoldeApresEquiEpargne
        '
        Me.colSoldeApresEquiEpargne.AppearanceCell.Options.UseTextOptions = True
        Me.colSoldeApresEquiEpargne.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colSoldeApresEquiEpargne.Caption = "Solde après équilibrage"
        Me.colSoldeApresEquiEpargne.DisplayFormat.FormatString = "### ### ##0.00 EUR"
        Me.colSoldeApresEquiEpargne.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colSoldeApresEquiEpargne.FieldName = "SOLDE_APRES_EQUI_EPARGNE"
        Me.colSoldeApresEquiEpargne.Name = "colSoldeApresEquiEpargne"
        Me.colSoldeApresEquiEpargne.OptionsColumn.AllowEdit = False
        Me.colSoldeApresEquiEpargne.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.colSoldeApresEquiEpargne.Visible = True
        Me.colSoldeApresEquiEpargne.VisibleIndex = 4
        Me.colSoldeApresEquiEpargne.Width = 212
        '
        'colMontant
        '
        Me.colMontant.AppearanceCell.Options.UseTextOptions = True
        Me.colMontant.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colMontant.Caption = "Montant"
        Me.colMontant.ColumnEdit = Me.RepositoryItemTextEditMontant
        Me.colMontant.DisplayFormat.FormatString = "### ### ##0.00 EUR"
        Me.colMontant.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colMontant.FieldName = "MONTANT_EPARGNE"
        Me.colMontant.Name = "colMontant"
        Me.colMontant.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.colMontant.Visible = True
        Me.colMontant.VisibleIndex = 3
        Me.colMontant.Width = 141
        '
        'RepositoryItemTextEditMontant
        '
        Me.RepositoryItemTextEditMontant.AutoHeight = False
        Me.RepositoryItemTextEditMontant.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RepositoryItemTextEditMontant.MaxLength = 12
        Me.RepositoryItemTextEditMontant.Name = "RepositoryItemTextEditMontant"
        '
        'colIdEpargne
        '
        Me.colIdEpargne.FieldName = "ID_EPARGNE"
        Me.colIdEpargne.Name = "colIdEpargne"
        Me.colIdEpargne.OptionsColumn.AllowEdit = False
        '
        'colTauxEpargne
        '
        Me.colTauxEpargne.Caption = "Taux"
        Me.colTauxEpargne.DisplayFormat.FormatString = "#0.00 %"
        Me.colTauxEpargne.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTauxEpargne.FieldName = "colTauxEpargne"
        Me.colTauxEpargne.Name = "colTauxEpargne"
        Me.colTauxEpargne.OptionsColumn.AllowEdit = False
        Me.colTauxEpargne.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.colTauxEpargne.Visible = True
        Me.colTauxEpargne.VisibleIndex = 5
        Me.colTauxEpargne.Width = 56
        '
        'colInteretEpargne
        '
        Me.colInteretEpargne.Caption = "Interet à 6 mois"
        Me.colInteretEpargne.DisplayFormat.FormatString = "### ### ##0.00 EUR"
        Me.colInteretEpargne.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colInteretEpargne.FieldName = "colInteretEpargne"
        Me.colInteretEpargne.Name = "colInteretEpargne"
        Me.colInteretEpargne.OptionsColumn.AllowEdit = False
        Me.colInteretEpargne.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.colInteretEpargne.Visible = True
        Me.colInteretEpargne.VisibleIndex = 6
        Me.colInteretEpargne.Width = 106
        '
        'RepositoryItemImageComboBox2
        '
        Me.RepositoryItemImageComboBox2.Appearance.Options.UseImage = True
        Me.RepositoryItemImageComboBox2.Appearance.Options.UseTextOptions = True
        Me.RepositoryItemImageComboBox2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.RepositoryItemImageComboBox2.AutoHeight = False
        Me.RepositoryItemImageComboBox2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox2.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.RepositoryItemImageComboBox2.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 0, 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 1, 1)})
        Me.RepositoryItemImageComboBox2.LargeImages = Me.ImageCollection
        Me.RepositoryItemImageComboBox2.Name = "RepositoryItemImageComboBox2"
        Me.RepositoryItemImageComboBox2.SmallImages = Me.ImageCollection
        '
        'lblEpargne
        '
        Me.lblEpargne.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblEpargne.LineVisible = True
        Me.lblEpargne.Location = New System.Drawing.Point(3, 389)
        Me.lblEpargne.Name = "lblEpargne"
        Me.lblEpargne.Size = New System.Drawing.Size(992, 13)
        Me.lblEpargne.TabIndex = 1034
        Me.lblEpargne.Text = "Virements sur comptes rémunérés"
        '
        'lblNbOpeEpargne
        '
        Me.lblNbOpeEpargne.Location = New System.Drawing.Point(1, 528)
        Me.lblNbOpeEpargne.Name = "lblNbOpeEpargne"
        Me.lblNbOpeEpargne.Size = New System.Drawing.Size(269, 13)
        Me.lblNbOpeEpargne.TabIndex = 1032
        Me.lblNbOpeEpargne.Text = "0 opérations"
        Me.lblNbOpeEpargne.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SimpleButtonDeleteDAT
        '
        Me.SimpleButtonDeleteDAT.Appearance.Options.UseTextOptions = True
        Me.SimpleButtonDeleteDAT.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.SimpleButtonDeleteDAT.Image = My.Resources.Resources.delete2
        Me.SimpleButtonDeleteDAT.Location = New System.Drawing.Point(147, 236)
        Me.SimpleButtonDeleteDAT.Name = "SimpleButtonDeleteDAT"
        Me.SimpleButtonDeleteDAT.Size = New System.Drawing.Size(79, 25)
        Me.SimpleButtonDeleteDAT.TabIndex = 1030
        Me.SimpleButtonDeleteDAT.Tag = "SUPPRIMER"
        Me.SimpleButtonDeleteDAT.Text = "Supprimer"
        '
        'lblDAT
        '
        Me.lblDAT.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblDAT.LineVisible = True
        Me.lblDAT.Location = New System.Drawing.Point(0, 217)
        Me.lblDAT.Name = "lblDAT"
        Me.lblDAT.Size = New System.Drawing.Size(992, 13)
        Me.lblDAT.TabIndex = 1029
        Me.lblDAT.Text = "Dépôts à terme"
        '
        'SimpleButtonAddLineDAT
        '
        Me.SimpleButtonAddLineDAT.Appearance.Options.UseTextOptions = True
        Me.SimpleButtonAddLineDAT.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.SimpleButtonAddLineDAT.Image = My.Resources.Resources.window_add
        Me.SimpleButtonAddLineDAT.Location = New System.Drawing.Point(0, 236)
        Me.SimpleButtonAddLineDAT.Name = "SimpleButtonAddLineDAT"
        Me.SimpleButtonAddLineDAT.Size = New System.Drawing.Size(141, 25)
        Me.SimpleButtonAddLineDAT.TabIndex = 1028
        Me.SimpleButtonAddLineDAT.Tag = "SUPPRIMER"
        Me.SimpleButtonAddLineDAT.Text = "Ajouter dépôts à terme"
        '
        'GridControlDAT
        '
        Me.GridControlDAT.Location = New System.Drawing.Point(0, 267)
        Me.GridControlDAT.MainView = Me.GridViewDAT
        Me.GridControlDAT.Name = "GridControlDAT"
        Me.GridControlDAT.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemDateEdit, Me.RepositoryItemSpinEditMois, Me.RepositoryItemSpinEditJour, Me.RepositoryItemComboBoxTypeDepot})
        Me.GridControlDAT.Size = New System.Drawing.Size(992, 86)
        Me.GridControlDAT.TabIndex = 1026
        Me.GridControlDAT.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewDAT})
        '
        'GridViewDAT
        '
        Me.GridViewDAT.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colDateID, Me.colDateDebutDAT, Me.colDureeDAT, Me.colTaux, Me.colDateFinDAT, Me.colInteretDAT, Me.colMontantDAT, Me.colNumCompte, Me.colTypeDepot})
        Me.GridViewDAT.GridControl = Me.GridControlDAT
        Me.GridViewDAT.Name = "GridViewDAT"
        Me.GridViewDAT.OptionsCustomization.AllowFilter = False
        Me.GridViewDAT.OptionsCustomization.AllowGroup = False
        Me.GridViewDAT.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridViewDAT.OptionsView.ShowGroupPanel = False
        Me.GridViewDAT.OptionsView.ShowIndicator = False
        '
        'colDateID
        '
        Me.colDateID.AppearanceHeader.Options.UseTextOptions = True
        Me.colDateID.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colDateID.Caption = "ID_DAT"
        Me.colDateID.FieldName = "ID_DAT"
        Me.colDateID.Name = "colDateID"
        Me.colDateID.OptionsColumn.AllowEdit = False
        '
        'colDateDebutDAT
        '
        Me.colDateDebutDAT.AppearanceCell.Options.UseTextOptions = True
        Me.colDateDebutDAT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colDateDebutDAT.AppearanceHeader.Options.UseTextOptions = True
        Me.colDateDebutDAT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colDateDebutDAT.Caption = "Date début"
        Me.colDateDebutDAT.ColumnEdit = Me.RepositoryItemDateEdit
        Me.colDateDebutDAT.FieldName = "DATE_DEBUT_DAT"
        Me.colDateDebutDAT.Name = "colDateDebutDAT"
        Me.colDateDebutDAT.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        Me.colDateDebutDAT.Visible = True
        Me.colDateDebutDAT.VisibleIndex = 1
        Me.colDateDebutDAT.Width = 69
        '
        'RepositoryItemDateEdit
        '
        Me.RepositoryItemDateEdit.AutoHeight = False
        Me.RepositoryItemDateEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit.Name = "RepositoryItemDateEdit"
        Me.RepositoryItemDateEdit.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        '
        'colDureeDAT
        '
        Me.colDureeDAT.AppearanceCell.Options.UseTextOptions = True
        Me.colDureeDAT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colDureeDAT.AppearanceHeader.Options.UseTextOptions = True
        Me.colDureeDAT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colDureeDAT.Caption = "Durée"
        Me.colDureeDAT.ColumnEdit = Me.RepositoryItemSpinEditMois
        Me.colDureeDAT.FieldName = "DUREE_DAT"
        Me.colDureeDAT.Name = "colDureeDAT"
        Me.colDureeDAT.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        Me.colDureeDAT.Visible = True
        Me.colDureeDAT.VisibleIndex = 4
        Me.colDureeDAT.Width = 79
        '
        'RepositoryItemSpinEditMois
        '
        Me.RepositoryItemSpinEditMois.AutoHeight = False
        Me.RepositoryItemSpinEditMois.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemSpinEditMois.EditFormat.FormatString = "## mois"
        Me.RepositoryItemSpinEditMois.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemSpinEditMois.Mask.EditMask = "## mois"
        Me.RepositoryItemSpinEditMois.MaxValue = New Decimal(New Integer() {24, 0, 0, 0})
        Me.RepositoryItemSpinEditMois.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.RepositoryItemSpinEditMois.Name = "RepositoryItemSpinEditMois"
        '
        'colTaux
        '
        Me.colTaux.AppearanceCell.Options.UseTextOptions = True
        Me.colTaux.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colTaux.AppearanceHeader.Options.UseTextOptions = True
        Me.colTaux.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colTaux.Caption = "Taux"
        Me.colTaux.DisplayFormat.FormatString = "#0.0000"
        Me.colTaux.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTaux.FieldName = "TAUX_DAT"
        Me.colTaux.Name = "colTaux"
        Me.colTaux.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.colTaux.Visible = True
        Me.colTaux.VisibleIndex = 5
        Me.colTaux.Width = 122
        '
        'colDateFinDAT
        '
        Me.colDateFinDAT.AppearanceCell.ForeColor = System.Drawing.Color.Silver
        Me.colDateFinDAT.AppearanceCell.Options.UseForeColor = True
        Me.colDateFinDAT.AppearanceCell.Options.UseTextOptions = True
        Me.colDateFinDAT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colDateFinDAT.AppearanceHeader.Options.UseTextOptions = True
        Me.colDateFinDAT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colDateFinDAT.Caption = "Date de fin"
        Me.colDateFinDAT.FieldName = "DATE_FIN_DAT"
        Me.colDateFinDAT.Name = "colDateFinDAT"
        Me.colDateFinDAT.OptionsColumn.AllowEdit = False
        Me.colDateFinDAT.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.colDateFinDAT.Visible = True
        Me.colDateFinDAT.VisibleIndex = 6
        Me.colDateFinDAT.Width = 70
        '
        'colInteretDAT
        '
        Me.colInteretDAT.AppearanceCell.ForeColor = System.Drawing.Color.Silver
        Me.colInteretDAT.AppearanceCell.Options.UseForeColor = True
        Me.colInteretDAT.AppearanceCell.Options.UseTextOptions = True
        Me.colInteretDAT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colInteretDAT.AppearanceHeader.Options.UseTextOptions = True
        Me.colInteretDAT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colInteretDAT.Caption = "Interêts"
        Me.colInteretDAT.DisplayFormat.FormatString = "### ### ### ##0.0000 EUR"
        Me.colInteretDAT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colInteretDAT.FieldName = "INTERET_DAT"
        Me.colInteretDAT.Name = "colInteretDAT"
        Me.colInteretDAT.OptionsColumn.AllowEdit = False
        Me.colInteretDAT.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.colInteretDAT.Visible = True
        Me.colInteretDAT.VisibleIndex = 7
        Me.colInteretDAT.Width = 262
        '
        'colMontantDAT
        '
        Me.colMontantDAT.AppearanceCell.Options.UseTextOptions = True
        Me.colMontantDAT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colMontantDAT.AppearanceHeader.Options.UseTextOptions = True
        Me.colMontantDAT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colMontantDAT.Caption = "Montant"
        Me.colMontantDAT.DisplayFormat.FormatString = "### ### ### ##0.0000 EUR"
        Me.colMontantDAT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colMontantDAT.FieldName = "MONTANT_DAT"
        Me.colMontantDAT.Name = "colMontantDAT"
        Me.colMontantDAT.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.colMontantDAT.Visible = True
        Me.colMontantDAT.VisibleIndex = 3
        Me.colMontantDAT.Width = 147
        '
        'colNumCompte
        '
        Me.colNumCompte.Caption = "Num. Compte"
        Me.colNumCompte.FieldName = "NUM_COMPTE_DAT"
        Me.colNumCompte.Name = "colNumCompte"
        Me.colNumCompte.Visible = True
        Me.colNumCompte.VisibleIndex = 0
        Me.colNumCompte.Width = 193
        '
        'colTypeDepot
        '
        Me.colTypeDepot.AppearanceCell.Options.UseTextOptions = True
        Me.colTypeDepot.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colTypeDepot.AppearanceHeader.Options.UseTextOptions = True
        Me.colTypeDepot.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colTypeDepot.Caption = "Type"
        Me.colTypeDepot.ColumnEdit = Me.RepositoryItemComboBoxTypeDepot
        Me.colTypeDepot.FieldName = "TYPE_DEPOT"
        Me.colTypeDepot.Name = "colTypeDepot"
        Me.colTypeDepot.Visible = True
        Me.colTypeDepot.VisibleIndex = 2
        Me.colTypeDepot.Width = 46
        '
        'RepositoryItemComboBoxTypeDepot
        '
        Me.RepositoryItemComboBoxTypeDepot.AutoHeight = False
        Me.RepositoryItemComboBoxTypeDepot.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBoxTypeDepot.Items.AddRange(New Object() {"?", "DAT", "CDN"})
        Me.RepositoryItemComboBoxTypeDepot.Name = "RepositoryItemComboBoxTypeDepot"
        Me.RepositoryItemComboBoxTypeDepot.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'RepositoryItemSpinEditJour
        '
        Me.RepositoryItemSpinEditJour.AutoHeight = False
        Me.RepositoryItemSpinEditJour.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemSpinEditJour.EditFormat.FormatString = "## jour(s)"
        Me.RepositoryItemSpinEditJour.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemSpinEditJour.Mask.EditMask = "## jour(s)"
        Me.RepositoryItemSpinEditJour.Name = "RepositoryItemSpinEditJour"
        '
        'lblNbOperationsDAT
        '
        Me.lblNbOperationsDAT.Location = New System.Drawing.Point(0, 356)
        Me.lblNbOperationsDAT.Name = "lblNbOperationsDAT"
        Me.lblNbOperationsDAT.Size = New System.Drawing.Size(269, 13)
        Me.lblNbOperationsDAT.TabIndex = 1027
        Me.lblNbOperationsDAT.Text = "0 opérations"
        Me.lblNbOperationsDAT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOPCVM
        '
        Me.lblOPCVM.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblOPCVM.LineVisible = True
        Me.lblOPCVM.Location = New System.Drawing.Point(0, 45)
        Me.lblOPCVM.Name = "lblOPCVM"
        Me.lblOPCVM.Size = New System.Drawing.Size(992, 13)
        Me.lblOPCVM.TabIndex = 1025
        Me.lblOPCVM.Text = "OPCVM / SICAV"
        '
        'lblSoldeApres_Value
        '
        Me.lblSoldeApres_Value.Location = New System.Drawing.Point(830, 554)
        Me.lblSoldeApres_Value.Name = "lblSoldeApres_Value"
        Me.lblSoldeApres_Value.Size = New System.Drawing.Size(144, 13)
        Me.lblSoldeApres_Value.TabIndex = 1024
        Me.lblSoldeApres_Value.Text = "SOLDE APRES"
        Me.lblSoldeApres_Value.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSoldeApres
        '
        Me.lblSoldeApres.AutoSize = True
        Me.lblSoldeApres.Location = New System.Drawing.Point(553, 554)
        Me.lblSoldeApres.Name = "lblSoldeApres"
        Me.lblSoldeApres.Size = New System.Drawing.Size(263, 13)
        Me.lblSoldeApres.TabIndex = 1023
        Me.lblSoldeApres.Text = "Solde du compte pivot après placement d'excedents :"
        '
        'lblSoldeAvant_Value
        '
        Me.lblSoldeAvant_Value.Location = New System.Drawing.Point(827, 15)
        Me.lblSoldeAvant_Value.Name = "lblSoldeAvant_Value"
        Me.lblSoldeAvant_Value.Size = New System.Drawing.Size(147, 13)
        Me.lblSoldeAvant_Value.TabIndex = 1022
        Me.lblSoldeAvant_Value.Text = "SOLDE AVANT"
        Me.lblSoldeAvant_Value.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSoldeAvant
        '
        Me.lblSoldeAvant.AutoSize = True
        Me.lblSoldeAvant.Location = New System.Drawing.Point(553, 15)
        Me.lblSoldeAvant.Name = "lblSoldeAvant"
        Me.lblSoldeAvant.Size = New System.Drawing.Size(264, 13)
        Me.lblSoldeAvant.TabIndex = 1021
        Me.lblSoldeAvant.Text = "Solde du compte pivot avant placement d'excedents :"
        '
        'lblPiedCompte_Value
        '
        Me.lblPiedCompte_Value.Location = New System.Drawing.Point(191, 15)
        Me.lblPiedCompte_Value.Name = "lblPiedCompte_Value"
        Me.lblPiedCompte_Value.Size = New System.Drawing.Size(128, 13)
        Me.lblPiedCompte_Value.TabIndex = 1020
        Me.lblPiedCompte_Value.Text = "SOLDE AVANT"
        Me.lblPiedCompte_Value.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPiedCompte
        '
        Me.lblPiedCompte.AutoSize = True
        Me.lblPiedCompte.Location = New System.Drawing.Point(21, 15)
        Me.lblPiedCompte.Name = "lblPiedCompte"
        Me.lblPiedCompte.Size = New System.Drawing.Size(164, 13)
        Me.lblPiedCompte.TabIndex = 1019
        Me.lblPiedCompte.Text = "Pied de compte du compte pivot:"
        '
        'SimpleButtonRefreshOPCVM
        '
        Me.SimpleButtonRefreshOPCVM.Appearance.Options.UseTextOptions = True
        Me.SimpleButtonRefreshOPCVM.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.SimpleButtonRefreshOPCVM.Image = My.Resources.Resources.refresh___16px
        Me.SimpleButtonRefreshOPCVM.Location = New System.Drawing.Point(0, 64)
        Me.SimpleButtonRefreshOPCVM.Name = "SimpleButtonRefreshOPCVM"
        Me.SimpleButtonRefreshOPCVM.Size = New System.Drawing.Size(141, 25)
        Me.SimpleButtonRefreshOPCVM.TabIndex = 1018
        Me.SimpleButtonRefreshOPCVM.Tag = "SUPPRIMER"
        Me.SimpleButtonRefreshOPCVM.Text = "Opérations par défaut"
        Me.SimpleButtonRefreshOPCVM.ToolTip = "Rétablir les opérations proposées par défaut"
        '
        'lblNbOpe
        '
        Me.lblNbOpe.Location = New System.Drawing.Point(0, 184)
        Me.lblNbOpe.Name = "lblNbOpe"
        Me.lblNbOpe.Size = New System.Drawing.Size(269, 13)
        Me.lblNbOpe.TabIndex = 11
        Me.lblNbOpe.Text = "0 opérations"
        Me.lblNbOpe.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'XtraTabPageHistorique
        '
        Me.XtraTabPageHistorique.Controls.Add(Me.btnLettreSelect)
        Me.XtraTabPageHistorique.Controls.Add(Me.GridControlHisto)
        Me.XtraTabPageHistorique.Image = My.Resources.Resources.history
        Me.XtraTabPageHistorique.Name = "XtraTabPageHistorique"
        Me.XtraTabPageHistorique.Size = New System.Drawing.Size(998, 607)
        Me.XtraTabPageHistorique.Text = "Historique"
        '
        'btnLettreSelect
        '
        Me.btnLettreSelect.Enabled = False
        Me.btnLettreSelect.Image = My.Resources.Resources.pin_green
        Me.btnLettreSelect.Location = New System.Drawing.Point(823, 581)
        Me.btnLettreSelect.Name = "btnLettreSelect"
        Me.btnLettreSelect.Size = New System.Drawing.Size(172, 23)
        Me.btnLettreSelect.TabIndex = 14
        Me.btnLettreSelect.Text = "Impression lettre sélectionnée"
        '
        'GridControlHisto
        '
        Me.GridControlHisto.Location = New System.Drawing.Point(3, 3)
        Me.GridControlHisto.MainView = Me.GridViewHisto
        Me.GridControlHisto.Name = "GridControlHisto"
        Me.GridControlHisto.Size = New System.Drawing.Size(992, 572)
        Me.GridControlHisto.TabIndex = 13
        Me.GridControlHisto.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewHisto})
        '
        'GridViewHisto
        '
        Me.GridViewHisto.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnID_SICAV_Histo, Me.GridColumnSICAV_HISTO, Me.GridColumnType_Ope_Histo, Me.GridColumnMontant_Histo, Me.GridColumnQuantite_Histo, Me.GridColumnPrix_Histo, Me.GridColumnDate})
        Me.GridViewHisto.GridControl = Me.GridControlHisto
        Me.GridViewHisto.GroupCount = 1
        Me.GridViewHisto.Name = "GridViewHisto"
        Me.GridViewHisto.OptionsBehavior.Editable = False
        Me.GridViewHisto.OptionsCustomization.AllowFilter = False
        Me.GridViewHisto.OptionsCustomization.AllowGroup = False
        Me.GridViewHisto.OptionsMenu.EnableColumnMenu = False
        Me.GridViewHisto.OptionsMenu.EnableFooterMenu = False
        Me.GridViewHisto.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridViewHisto.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridViewHisto.OptionsView.ShowGroupPanel = False
        Me.GridViewHisto.OptionsView.ShowIndicator = False
        Me.GridViewHisto.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumnDate, DevExpress.Data.ColumnSortOrder.Descending)})
        '
        'GridColumnID_SICAV_Histo
        '
        Me.GridColumnID_SICAV_Histo.Caption = "ID_SICAV"
        Me.GridColumnID_SICAV_Histo.FieldName = "ID_SICAV"
        Me.GridColumnID_SICAV_Histo.Name = "GridColumnID_SICAV_Histo"
        Me.GridColumnID_SICAV_Histo.OptionsColumn.AllowEdit = False
        '
        'GridColumnSICAV_HISTO
        '
        Me.GridColumnSICAV_HISTO.Caption = "Nom du fonds"
        Me.GridColumnSICAV_HISTO.FieldName = "NOM_SICAV"
        Me.GridColumnSICAV_HISTO.Name = "GridColumnSICAV_HISTO"
        Me.GridColumnSICAV_HISTO.OptionsColumn.AllowEdit = False
        Me.GridColumnSICAV_HISTO.Visible = True
        Me.GridColumnSICAV_HISTO.VisibleIndex = 0
        Me.GridColumnSICAV_HISTO.Width = 373
        '
        'GridColumnType_Ope_Histo
        '
        Me.GridColumnType_Ope_Histo.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnType_Ope_Histo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumnType_Ope_Histo.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnType_Ope_Histo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumnType_Ope_Histo.Caption = "Type d'opération"
        Me.GridColumnType_Ope_Histo.FieldName = "TYPE_OPE"
        Me.GridColumnType_Ope_Histo.Name = "GridColumnType_Ope_Histo"
        Me.GridColumnType_Ope_Histo.OptionsColumn.AllowEdit = False
        Me.GridColumnType_Ope_Histo.Visible = True
        Me.GridColumnType_Ope_Histo.VisibleIndex = 2
        Me.GridColumnType_Ope_Histo.Width = 149
        '
        'GridColumnMontant_Histo
        '
        Me.GridColumnMontant_Histo.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnMontant_Histo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnMontant_Histo.Caption = "Montant de l'opération"
        Me.GridColumnMontant_Histo.DisplayFormat.FormatString = "### ### ### ##0.0000 EUR"
        Me.GridColumnMontant_Histo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnMontant_Histo.FieldName = "MONTANT"
        Me.GridColumnMontant_Histo.Name = "GridColumnMontant_Histo"
        Me.GridColumnMontant_Histo.OptionsColumn.AllowEdit = False
        Me.GridColumnMontant_Histo.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.GridColumnMontant_Histo.Visible = True
        Me.GridColumnMontant_Histo.VisibleIndex = 4
        Me.GridColumnMontant_Histo.Width = 273
        '
        'GridColumnQuantite_Histo
        '
        Me.GridColumnQuantite_Histo.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnQuantite_Histo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnQuantite_Histo.Caption = "Quantité"
        Me.GridColumnQuantite_Histo.FieldName = "NB_ACHAT"
        Me.GridColumnQuantite_Histo.Name = "GridColumnQuantite_Histo"
        Me.GridColumnQuantite_Histo.OptionsColumn.AllowEdit = False
        Me.GridColumnQuantite_Histo.Visible = True
        Me.GridColumnQuantite_Histo.VisibleIndex = 3
        Me.GridColumnQuantite_Histo.Width = 102
        '
        'GridColumnPrix_Histo
        '
        Me.GridColumnPrix_Histo.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnPrix_Histo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnPrix_Histo.Caption = "Valeur liquidative"
        Me.GridColumnPrix_Histo.DisplayFormat.FormatString = "### ### ### ##0.0000 EUR"
        Me.GridColumnPrix_Histo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnPrix_Histo.FieldName = "PRIX"
        Me.GridColumnPrix_Histo.Name = "GridColumnPrix_Histo"
        Me.GridColumnPrix_Histo.OptionsColumn.AllowEdit = False
        Me.GridColumnPrix_Histo.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.GridColumnPrix_Histo.Visible = True
        Me.GridColumnPrix_Histo.VisibleIndex = 1
        Me.GridColumnPrix_Histo.Width = 91
        '
        'GridColumnDate
        '
        Me.GridColumnDate.Caption = "Date"
        Me.GridColumnDate.FieldName = "DATE_ENTREE"
        Me.GridColumnDate.Name = "GridColumnDate"
        Me.GridColumnDate.OptionsColumn.AllowEdit = False
        Me.GridColumnDate.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        Me.GridColumnDate.Visible = True
        Me.GridColumnDate.VisibleIndex = 5
        '
        'FormOPCVM
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(1019, 648)
        Me.Controls.Add(Me.XtraTabControl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormOPCVM"
        Me.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Placements de trésorerie"
        CType(Me.GridControlOpcvm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewOPCVM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxTypeOpe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSpinEditQuantite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl.ResumeLayout(False)
        Me.XtraTabPageMain.ResumeLayout(False)
        Me.XtraTabPageMain.PerformLayout()
        CType(Me.GridControEpargne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewEpargne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxTypeOperation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEditMontant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControlDAT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewDAT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSpinEditMois, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxTypeDepot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSpinEditJour, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPageHistorique.ResumeLayout(False)
        CType(Me.GridControlHisto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewHisto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
