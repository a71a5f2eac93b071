Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils
Imports DevExpress.Data
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports ComponentFactory.Krypton.Toolkit
Imports ComponentFactory.Krypton.Navigator
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGauges.Core.Model
Imports DevExpress.XtraGauges.Core.Base
Imports DevExpress.XtraGauges.Win.Gauges.CircularGauge
Imports DevExpress.XtraGauges.Win.Gauges.State
Imports DevExpress.XtraGauges.Core.Drawing
Imports DevExpress.XtraGauges.Core.Primitives
Imports SuiteEntreprise.Formulaire


Imports DevExpress.XtraGauges.Core.Presets
Imports DevExpress.XtraGauges.Core.Localization
Imports DevExpress.XtraNavBar.ViewInfo

Partial Module DataGrid1

    Friend WithEvents gcFrame2PortHistorique As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame2PortHistorique As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colPortHistoriqueFrame2GrilleREE_NUM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortHistoriqueFrame2GrilleREE_CREATION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortHistoriqueFrame2GrilleREE_DATE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortHistoriqueFrame2GrilleEFF_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortHistoriqueFrame2GrilleNB_EFFETS As DevExpress.XtraGrid.Columns.GridColumn


    ''' <summary>
    ''' Créer la grille portefeuille_historique
    ''' </summary>
    Public Sub CreerGrillePORT_HISTORIQUE()


        gcFrame2PortHistorique = New DevExpress.XtraGrid.GridControl
        gvFrame2PortHistorique = New DevExpress.XtraGrid.Views.Grid.GridView
        colPortHistoriqueFrame2GrilleREE_NUM = New DevExpress.XtraGrid.Columns.GridColumn
        colPortHistoriqueFrame2GrilleREE_CREATION = New DevExpress.XtraGrid.Columns.GridColumn
        colPortHistoriqueFrame2GrilleREE_DATE = New DevExpress.XtraGrid.Columns.GridColumn
        colPortHistoriqueFrame2GrilleEFF_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn
        colPortHistoriqueFrame2GrilleNB_EFFETS = New DevExpress.XtraGrid.Columns.GridColumn
        colPortHistoriqueFrame2GrilleTYR_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        colPortHistoriqueFrame2GrilleDOS_INTITULE = New DevExpress.XtraGrid.Columns.GridColumn
        colPortHistoriqueFrame2GrilleRIB = New DevExpress.XtraGrid.Columns.GridColumn
        colPortHistoriqueFrame2GrilleREE_REFERENCE = New DevExpress.XtraGrid.Columns.GridColumn
        colPortHistoriqueFrame2GrilleREE_DATEVAL = New DevExpress.XtraGrid.Columns.GridColumn
        colPortHistoriqueFrame2GrilleCOTE_REMISE = New DevExpress.XtraGrid.Columns.GridColumn
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' gcFrame2PortHistorique
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        CType(gcFrame2PortHistorique, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2PortHistorique, System.ComponentModel.ISupportInitialize).BeginInit()
        gfrmMainForm.kpFrame2_14.SuspendLayout()
        gcFrame2PortHistorique.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        gcFrame2PortHistorique.Dock = System.Windows.Forms.DockStyle.Fill
        gcFrame2PortHistorique.Location = New System.Drawing.Point(0, 0)
        gcFrame2PortHistorique.MainView = gvFrame2PortHistorique
        gcFrame2PortHistorique.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2PortHistorique.Name = "gcFrame2PortHistorique"
        gcFrame2PortHistorique.Size = New System.Drawing.Size(1024, 375)
        gcFrame2PortHistorique.TabIndex = 4
        gcFrame2PortHistorique.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2PortHistorique})
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' gvFrame2PortHistorique
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        gvFrame2PortHistorique.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        gvFrame2PortHistorique.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colPortHistoriqueFrame2GrilleREE_NUM, _
        colPortHistoriqueFrame2GrilleREE_CREATION, _
        colPortHistoriqueFrame2GrilleREE_DATE, _
        colPortHistoriqueFrame2GrilleEFF_MONTANT, _
        colPortHistoriqueFrame2GrilleNB_EFFETS, _
        colPortHistoriqueFrame2GrilleTYR_CODE, _
        colPortHistoriqueFrame2GrilleDOS_INTITULE, _
        colPortHistoriqueFrame2GrilleRIB, _
        colPortHistoriqueFrame2GrilleREE_REFERENCE, _
        colPortHistoriqueFrame2GrilleREE_DATEVAL, _
        colPortHistoriqueFrame2GrilleCOTE_REMISE})
        gvFrame2PortHistorique.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        gvFrame2PortHistorique.GridControl = gcFrame2PortHistorique
        gvFrame2PortHistorique.Name = "gvFrame2PortHistorique"
        gvFrame2PortHistorique.NewItemRowText = "Aucun élément n'est sélectionné"
        gvFrame2PortHistorique.OptionsBehavior.AllowIncrementalSearch = True
        gvFrame2PortHistorique.OptionsBehavior.Editable = False
        gvFrame2PortHistorique.OptionsLayout.LayoutVersion = "1"
        gvFrame2PortHistorique.OptionsSelection.EnableAppearanceFocusedCell = False
        gvFrame2PortHistorique.OptionsSelection.MultiSelect = True
        gvFrame2PortHistorique.OptionsView.ShowGroupPanel = False
        gvFrame2PortHistorique.OptionsView.ShowIndicator = False
        gvFrame2PortHistorique.OptionsCustomization.AllowFilter = False
        gvFrame2PortHistorique.PaintStyleName = "Skin"
        gvFrame2PortHistorique.ViewCaption = "Portefeuille"
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' colPortHistoriqueFrame2GrilleREE_NUM
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        colPortHistoriqueFrame2GrilleREE_NUM.FieldName = "REE_NUM"
        colPortHistoriqueFrame2GrilleREE_NUM.Name = "colPortHistoriqueFrame2GrilleREE_NUM"
        colPortHistoriqueFrame2GrilleREE_NUM.OptionsColumn.AllowEdit = False
        colPortHistoriqueFrame2GrilleREE_NUM.OptionsColumn.AllowFocus = False
        colPortHistoriqueFrame2GrilleREE_NUM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPortHistoriqueFrame2GrilleREE_NUM.OptionsColumn.AllowIncrementalSearch = False
        colPortHistoriqueFrame2GrilleREE_NUM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPortHistoriqueFrame2GrilleREE_NUM.OptionsColumn.AllowMove = False
        colPortHistoriqueFrame2GrilleREE_NUM.OptionsColumn.AllowSize = False
        colPortHistoriqueFrame2GrilleREE_NUM.OptionsColumn.FixedWidth = True
        colPortHistoriqueFrame2GrilleREE_NUM.OptionsColumn.ReadOnly = True
        colPortHistoriqueFrame2GrilleREE_NUM.OptionsColumn.ShowCaption = False
        colPortHistoriqueFrame2GrilleREE_NUM.OptionsColumn.ShowInCustomizationForm = False
        colPortHistoriqueFrame2GrilleREE_NUM.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' colPortHistoriqueFrame2GrilleREE_CREATION
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        colPortHistoriqueFrame2GrilleREE_CREATION.Caption = "Date de création"
        colPortHistoriqueFrame2GrilleREE_CREATION.DisplayFormat.FormatString = "d"
        colPortHistoriqueFrame2GrilleREE_CREATION.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colPortHistoriqueFrame2GrilleREE_CREATION.FieldName = "REE_CREATION"
        colPortHistoriqueFrame2GrilleREE_CREATION.Name = "colPortHistoriqueFrame2GrilleREE_CREATION"
        colPortHistoriqueFrame2GrilleREE_CREATION.OptionsColumn.AllowEdit = False
        colPortHistoriqueFrame2GrilleREE_CREATION.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colPortHistoriqueFrame2GrilleREE_CREATION.Visible = True
        colPortHistoriqueFrame2GrilleREE_CREATION.VisibleIndex = 0
        colPortHistoriqueFrame2GrilleREE_CREATION.Width = 96
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' colPortHistoriqueFrame2GrilleREE_DATE
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        colPortHistoriqueFrame2GrilleREE_DATE.AppearanceCell.Options.UseTextOptions = True
        colPortHistoriqueFrame2GrilleREE_DATE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colPortHistoriqueFrame2GrilleREE_DATE.Caption = "Date remise"
        colPortHistoriqueFrame2GrilleREE_DATE.DisplayFormat.FormatString = "d"
        colPortHistoriqueFrame2GrilleREE_DATE.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colPortHistoriqueFrame2GrilleREE_DATE.FieldName = "REE_DATE"
        colPortHistoriqueFrame2GrilleREE_DATE.Name = "colPortHistoriqueFrame2GrilleREE_DATE"
        colPortHistoriqueFrame2GrilleREE_DATE.OptionsColumn.AllowEdit = False
        colPortHistoriqueFrame2GrilleREE_DATE.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colPortHistoriqueFrame2GrilleREE_DATE.Visible = True
        colPortHistoriqueFrame2GrilleREE_DATE.VisibleIndex = 1
        colPortHistoriqueFrame2GrilleREE_DATE.Width = 72
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' colPortHistoriqueFrame2GrilleEFF_MONTANT
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        colPortHistoriqueFrame2GrilleEFF_MONTANT.AppearanceCell.Options.UseTextOptions = True
        colPortHistoriqueFrame2GrilleEFF_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colPortHistoriqueFrame2GrilleEFF_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        colPortHistoriqueFrame2GrilleEFF_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colPortHistoriqueFrame2GrilleEFF_MONTANT.Caption = "Montant (EUR)"
        colPortHistoriqueFrame2GrilleEFF_MONTANT.DisplayFormat.FormatString = "n"
        colPortHistoriqueFrame2GrilleEFF_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colPortHistoriqueFrame2GrilleEFF_MONTANT.FieldName = "EFF_MONTANT"
        colPortHistoriqueFrame2GrilleEFF_MONTANT.Name = "colPortHistoriqueFrame2GrilleEFF_MONTANT"
        colPortHistoriqueFrame2GrilleEFF_MONTANT.OptionsColumn.AllowEdit = False
        colPortHistoriqueFrame2GrilleEFF_MONTANT.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPortHistoriqueFrame2GrilleEFF_MONTANT.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPortHistoriqueFrame2GrilleEFF_MONTANT.OptionsColumn.ReadOnly = True
        colPortHistoriqueFrame2GrilleEFF_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        colPortHistoriqueFrame2GrilleEFF_MONTANT.Visible = True
        colPortHistoriqueFrame2GrilleEFF_MONTANT.VisibleIndex = 2
        colPortHistoriqueFrame2GrilleEFF_MONTANT.Width = 120
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' colPortHistoriqueFrame2GrilleNB_EFFETS
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        colPortHistoriqueFrame2GrilleNB_EFFETS.Caption = "Nombre d'effets"
        colPortHistoriqueFrame2GrilleNB_EFFETS.FieldName = "NB_EFFETS"
        colPortHistoriqueFrame2GrilleNB_EFFETS.Name = "colPortHistoriqueFrame2GrilleNB_EFFETS"
        colPortHistoriqueFrame2GrilleNB_EFFETS.OptionsColumn.AllowEdit = False
        colPortHistoriqueFrame2GrilleNB_EFFETS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPortHistoriqueFrame2GrilleNB_EFFETS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPortHistoriqueFrame2GrilleNB_EFFETS.OptionsColumn.ReadOnly = True
        colPortHistoriqueFrame2GrilleNB_EFFETS.OptionsColumn.ShowInCustomizationForm = False
        colPortHistoriqueFrame2GrilleNB_EFFETS.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        colPortHistoriqueFrame2GrilleNB_EFFETS.Visible = True
        colPortHistoriqueFrame2GrilleNB_EFFETS.VisibleIndex = 3
        colPortHistoriqueFrame2GrilleNB_EFFETS.Width = 90
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' colPortHistoriqueFrame2GrilleTYR_CODE
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        colPortHistoriqueFrame2GrilleTYR_CODE.Caption = "Type de remise"
        colPortHistoriqueFrame2GrilleTYR_CODE.FieldName = "TYR_CODE"
        colPortHistoriqueFrame2GrilleTYR_CODE.Name = "colPortHistoriqueFrame2GrilleTYR_CODE"
        colPortHistoriqueFrame2GrilleTYR_CODE.OptionsColumn.AllowEdit = False
        colPortHistoriqueFrame2GrilleTYR_CODE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPortHistoriqueFrame2GrilleTYR_CODE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPortHistoriqueFrame2GrilleTYR_CODE.OptionsColumn.ReadOnly = True
        colPortHistoriqueFrame2GrilleTYR_CODE.OptionsColumn.ShowInCustomizationForm = False
        colPortHistoriqueFrame2GrilleTYR_CODE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colPortHistoriqueFrame2GrilleTYR_CODE.Visible = True
        colPortHistoriqueFrame2GrilleTYR_CODE.VisibleIndex = 4
        colPortHistoriqueFrame2GrilleTYR_CODE.Width = 122
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' colPortHistoriqueFrame2GrilleDOS_INTITULE
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        colPortHistoriqueFrame2GrilleDOS_INTITULE.Caption = "Compte bancaire"
        colPortHistoriqueFrame2GrilleDOS_INTITULE.FieldName = "DOS_INTITULE"
        colPortHistoriqueFrame2GrilleDOS_INTITULE.Name = "colPortHistoriqueFrame2GrilleDOS_INTITULE"
        colPortHistoriqueFrame2GrilleDOS_INTITULE.OptionsColumn.AllowEdit = False
        colPortHistoriqueFrame2GrilleDOS_INTITULE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPortHistoriqueFrame2GrilleDOS_INTITULE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPortHistoriqueFrame2GrilleDOS_INTITULE.OptionsColumn.ReadOnly = True
        colPortHistoriqueFrame2GrilleDOS_INTITULE.OptionsColumn.ShowInCustomizationForm = False
        colPortHistoriqueFrame2GrilleDOS_INTITULE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colPortHistoriqueFrame2GrilleDOS_INTITULE.Visible = True
        colPortHistoriqueFrame2GrilleDOS_INTITULE.VisibleIndex = 5
        colPortHistoriqueFrame2GrilleDOS_INTITULE.Width = 122
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' colPortHistoriqueFrame2GrilleRIB
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        colPortHistoriqueFrame2GrilleRIB.Caption = "RIB"
        colPortHistoriqueFrame2GrilleRIB.FieldName = "RIB"
        colPortHistoriqueFrame2GrilleRIB.Name = "colPortHistoriqueFrame2GrilleRIB"
        colPortHistoriqueFrame2GrilleRIB.OptionsColumn.AllowEdit = False
        colPortHistoriqueFrame2GrilleRIB.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPortHistoriqueFrame2GrilleRIB.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPortHistoriqueFrame2GrilleRIB.OptionsColumn.ReadOnly = True
        colPortHistoriqueFrame2GrilleRIB.OptionsColumn.ShowInCustomizationForm = False
        colPortHistoriqueFrame2GrilleRIB.UnboundType = DevExpress.Data.UnboundColumnType.String
        colPortHistoriqueFrame2GrilleRIB.Visible = True
        colPortHistoriqueFrame2GrilleRIB.VisibleIndex = 6
        colPortHistoriqueFrame2GrilleRIB.Width = 147
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' colPortHistoriqueFrame2GrilleREE_REFERENCE
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        colPortHistoriqueFrame2GrilleREE_REFERENCE.Caption = "Référence remise"
        colPortHistoriqueFrame2GrilleREE_REFERENCE.FieldName = "REE_REFERENCE"
        colPortHistoriqueFrame2GrilleREE_REFERENCE.Name = "colPortHistoriqueFrame2GrilleREE_REFERENCE"
        colPortHistoriqueFrame2GrilleREE_REFERENCE.OptionsColumn.AllowEdit = False
        colPortHistoriqueFrame2GrilleREE_REFERENCE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPortHistoriqueFrame2GrilleREE_REFERENCE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPortHistoriqueFrame2GrilleREE_REFERENCE.OptionsColumn.ReadOnly = True
        colPortHistoriqueFrame2GrilleREE_REFERENCE.OptionsColumn.ShowInCustomizationForm = False
        colPortHistoriqueFrame2GrilleREE_REFERENCE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colPortHistoriqueFrame2GrilleREE_REFERENCE.Visible = True
        colPortHistoriqueFrame2GrilleREE_REFERENCE.VisibleIndex = 7
        colPortHistoriqueFrame2GrilleREE_REFERENCE.Width = 158
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' colPortHistoriqueFrame2GrilleREE_DATEVAL
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        colPortHistoriqueFrame2GrilleREE_DATEVAL.Caption = "REE_DATEVAL"
        colPortHistoriqueFrame2GrilleREE_DATEVAL.FieldName = "REE_DATEVAL"
        colPortHistoriqueFrame2GrilleREE_DATEVAL.Name = "colPortHistoriqueFrame2GrilleREE_DATEVAL"
        colPortHistoriqueFrame2GrilleREE_DATEVAL.OptionsColumn.AllowEdit = False
        colPortHistoriqueFrame2GrilleREE_DATEVAL.OptionsColumn.AllowFocus = False
        colPortHistoriqueFrame2GrilleREE_DATEVAL.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPortHistoriqueFrame2GrilleREE_DATEVAL.OptionsColumn.AllowIncrementalSearch = False
        colPortHistoriqueFrame2GrilleREE_DATEVAL.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPortHistoriqueFrame2GrilleREE_DATEVAL.OptionsColumn.AllowMove = False
        colPortHistoriqueFrame2GrilleREE_DATEVAL.OptionsColumn.AllowSize = False
        colPortHistoriqueFrame2GrilleREE_DATEVAL.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        colPortHistoriqueFrame2GrilleREE_DATEVAL.OptionsColumn.FixedWidth = True
        colPortHistoriqueFrame2GrilleREE_DATEVAL.OptionsColumn.ReadOnly = True
        colPortHistoriqueFrame2GrilleREE_DATEVAL.OptionsColumn.ShowCaption = False
        colPortHistoriqueFrame2GrilleREE_DATEVAL.OptionsColumn.ShowInCustomizationForm = False
        colPortHistoriqueFrame2GrilleREE_DATEVAL.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' colPortHistoriqueFrame2GrilleCOTE_REMISE
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        colPortHistoriqueFrame2GrilleCOTE_REMISE.Caption = "Indice"
        colPortHistoriqueFrame2GrilleCOTE_REMISE.DisplayFormat.FormatString = "n"
        colPortHistoriqueFrame2GrilleCOTE_REMISE.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colPortHistoriqueFrame2GrilleCOTE_REMISE.FieldName = "COTE_REMISE"
        colPortHistoriqueFrame2GrilleCOTE_REMISE.Name = "colPortHistoriqueFrame2GrilleCOTE_REMISE"
        colPortHistoriqueFrame2GrilleCOTE_REMISE.OptionsColumn.AllowEdit = False
        colPortHistoriqueFrame2GrilleCOTE_REMISE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPortHistoriqueFrame2GrilleCOTE_REMISE.OptionsColumn.ReadOnly = True
        colPortHistoriqueFrame2GrilleCOTE_REMISE.OptionsColumn.ShowInCustomizationForm = False
        colPortHistoriqueFrame2GrilleCOTE_REMISE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colPortHistoriqueFrame2GrilleCOTE_REMISE.Visible = True
        colPortHistoriqueFrame2GrilleCOTE_REMISE.VisibleIndex = 8
        colPortHistoriqueFrame2GrilleCOTE_REMISE.Width = 97
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' Ajout sur la frame contentant les données
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        gfrmMainForm.kpFrame2_14.Controls.Add(gcFrame2PortHistorique)
        CType(gcFrame2PortHistorique, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2PortHistorique, System.ComponentModel.ISupportInitialize).EndInit()
        gfrmMainForm.kpFrame2_14.ResumeLayout(True)

    End Sub

End Module
