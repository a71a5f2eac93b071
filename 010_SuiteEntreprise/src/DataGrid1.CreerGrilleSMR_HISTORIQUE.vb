' Builds, at run time, the read-only history grid for the SMR frame and places it in the main
' form's kpFrame2_SMR8 container. The one procedure creates a GridControl, its GridView and ten
' columns, configures the view and each column, then adds the control to the container. All
' settings are applied between BeginInit/EndInit and SuspendLayout/ResumeLayout, so the grid and
' the container are refreshed once at the end rather than after each property change. The grid,
' view and columns are module-level WithEvents fields, so they stay Nothing until this procedure
' runs, and each call replaces them with new instances.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Card

Partial Module DataGrid1


#Region "Creation des grilles des Frames..."
#Region "Frame2 : SMR"

    ''' <summary>
    ''' Declared WithEvents so that handlers elsewhere in the module can attach to grid events with
    ''' Handles clauses; those handlers are wired to whatever instance CreerGrilleSMR_HISTORIQUE
    ''' last assigned here.
    ''' </summary>
    Friend WithEvents gcFrame2SMRHistorique As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame2SMRHistorique As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' One field per column, so code elsewhere in the module can read a row's value through a
    ''' column reference instead of by field name.
    ''' </summary>
    Friend WithEvents colSMRHistoriqueFrame2GrilleREDRE_NUM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRHistoriqueFrame2GrilleREDRE_CREATION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRHistoriqueFrame2GrilleREDRE_DATE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRHistoriqueFrame2GrilleDRE_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRHistoriqueFrame2GrilleNB_DRE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRHistoriqueFrame2GrilleDOS_INTITULE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRHistoriqueFrame2GrilleQXBAN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRHistoriqueFrame2GrilleREDRE_REFERENCE As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' Must run before any code touches these fields, because they are only instantiated here. It
    ''' also needs gfrmMainForm to already exist, with its kpFrame2_SMR8 container and its
    ''' cmsGCFrame2 menu.
    ''' </summary>
    Public Sub CreerGrilleSMR_HISTORIQUE()

        '-- Instanciation du GridControl --'
        gcFrame2SMRHistorique = New DevExpress.XtraGrid.GridControl
        '-- Instanciation du GridView --'
        gvFrame2SMRHistorique = New DevExpress.XtraGrid.Views.Grid.GridView
        '-- Colonnes de la grille --'
        colSMRHistoriqueFrame2GrilleREDRE_NUM = New DevExpress.XtraGrid.Columns.GridColumn
        colSMRHistoriqueFrame2GrilleREDRE_CREATION = New DevExpress.XtraGrid.Columns.GridColumn
        colSMRHistoriqueFrame2GrilleREDRE_DATE = New DevExpress.XtraGrid.Columns.GridColumn
        colSMRHistoriqueFrame2GrilleDRE_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn
        colSMRHistoriqueFrame2GrilleNB_DRE = New DevExpress.XtraGrid.Columns.GridColumn
        colSMRHistoriqueFrame2GrilleDOS_INTITULE = New DevExpress.XtraGrid.Columns.GridColumn
        colSMRHistoriqueFrame2GrilleQXBAN = New DevExpress.XtraGrid.Columns.GridColumn
        colSMRHistoriqueFrame2GrilleREDRE_REFERENCE = New DevExpress.XtraGrid.Columns.GridColumn
        ' CODE_OPE and REDRE_ICQX are created here with the other columns so that every column
        ' exists before the AddRange call that registers them on the view.
        colSMRHistoriqueFrame2GrilleCODE_OPE = New DevExpress.XtraGrid.Columns.GridColumn
        colSMRHistoriqueFrame2GrilleREDRE_ICQX = New DevExpress.XtraGrid.Columns.GridColumn

        ' The BeginInit calls must match the EndInit calls at the end of the procedure. Between
        ' the two, the control and view hold back internal updates while their properties are set
        ' one after another.
        CType(gcFrame2SMRHistorique, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2SMRHistorique, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Suspends layout of the target container until ResumeLayout(True) at the end, so adding a
        ' docked control causes only one layout pass.
        gfrmMainForm.kpFrame2_SMR8.SuspendLayout()
        '
        'gcFrame2SMR_HISTORIQUE
        '
        gcFrame2SMRHistorique.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        ' With Fill docking, the control is resized to the container's client area, so the
        ' Location and Size below only serve as initial values.
        gcFrame2SMRHistorique.Dock = System.Windows.Forms.DockStyle.Fill
        gcFrame2SMRHistorique.Location = New System.Drawing.Point(0, 0)
        ' The view is set as MainView and also added to ViewCollection so that the control owns it
        ' and shows it.
        gcFrame2SMRHistorique.MainView = gvFrame2SMRHistorique
        gcFrame2SMRHistorique.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2SMRHistorique.Name = "gcFrame2SMRHistorique"
        gcFrame2SMRHistorique.Size = New System.Drawing.Size(992, 319)
        gcFrame2SMRHistorique.TabIndex = 7 ' <- Index de la page
        gcFrame2SMRHistorique.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2SMRHistorique})
        '
        'gvFrame2SMRHistorique
        '
        gvFrame2SMRHistorique.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The order in this array is only the order in which the columns are registered. The
        ' on-screen order comes from each column's VisibleIndex, which puts Type first even though
        ' REDRE_NUM is listed first here.
        gvFrame2SMRHistorique.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colSMRHistoriqueFrame2GrilleREDRE_NUM, colSMRHistoriqueFrame2GrilleCODE_OPE, colSMRHistoriqueFrame2GrilleREDRE_CREATION, colSMRHistoriqueFrame2GrilleREDRE_DATE, colSMRHistoriqueFrame2GrilleDRE_MONTANT, colSMRHistoriqueFrame2GrilleNB_DRE, colSMRHistoriqueFrame2GrilleDOS_INTITULE, colSMRHistoriqueFrame2GrilleQXBAN, colSMRHistoriqueFrame2GrilleREDRE_REFERENCE, colSMRHistoriqueFrame2GrilleREDRE_ICQX})
        gvFrame2SMRHistorique.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        gvFrame2SMRHistorique.GridControl = gcFrame2SMRHistorique
        gvFrame2SMRHistorique.Name = "gvFrame2SMRHistorique"
        ' Text of the new-item row. It only appears if that row is shown, and the view is not
        ' editable.
        gvFrame2SMRHistorique.NewItemRowText = "Aucun élément n'est sélectionné"
        ' Incremental search lets the user type to jump to a matching cell in the focused column.
        ' REDRE_NUM opts out of this further down.
        gvFrame2SMRHistorique.OptionsBehavior.AllowIncrementalSearch = True
        ' Together with AllowEdit False on each column, this makes the grid display-only; rows can
        ' still be selected.
        gvFrame2SMRHistorique.OptionsBehavior.Editable = False
        gvFrame2SMRHistorique.OptionsCustomization.AllowFilter = False
        gvFrame2SMRHistorique.OptionsLayout.LayoutVersion = "1"
        gvFrame2SMRHistorique.OptionsSelection.EnableAppearanceFocusedCell = False
        ' Lets the user select several rows at once, while the focus rectangle set above marks the
        ' whole focused row rather than a single cell.
        gvFrame2SMRHistorique.OptionsSelection.MultiSelect = True
        gvFrame2SMRHistorique.OptionsView.ShowGroupPanel = False
        gvFrame2SMRHistorique.OptionsView.ShowIndicator = False
        gvFrame2SMRHistorique.PaintStyleName = "Skin"
        ' The default sort is descending on creation date, so the newest rows come first. For
        ' example, a row created on the 12th appears above one created on the 3rd, whatever order
        ' the data source supplies.
        gvFrame2SMRHistorique.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colSMRHistoriqueFrame2GrilleREDRE_CREATION, DevExpress.Data.ColumnSortOrder.Descending)})
        ' Caption of the view. The group panel is hidden above, so no grouping header is
        ' displayed.
        gvFrame2SMRHistorique.ViewCaption = "SEPAmail RUBIS"

        ' REDRE_NUM never has Visible set, so it stays hidden. It also cannot be moved, resized,
        ' focused, searched or shown in the customization form, so the user cannot reveal it. This
        ' lets it act as a row key that other code can read from the column.
        colSMRHistoriqueFrame2GrilleREDRE_NUM.Caption = "REDRE_NUM"
        colSMRHistoriqueFrame2GrilleREDRE_NUM.FieldName = "REDRE_NUM"
        colSMRHistoriqueFrame2GrilleREDRE_NUM.Name = "colSMRHistoriqueFrame2GrilleREDRE_NUM"
        colSMRHistoriqueFrame2GrilleREDRE_NUM.OptionsColumn.AllowEdit = False
        colSMRHistoriqueFrame2GrilleREDRE_NUM.OptionsColumn.AllowFocus = False
        colSMRHistoriqueFrame2GrilleREDRE_NUM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSMRHistoriqueFrame2GrilleREDRE_NUM.OptionsColumn.AllowIncrementalSearch = False
        colSMRHistoriqueFrame2GrilleREDRE_NUM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSMRHistoriqueFrame2GrilleREDRE_NUM.OptionsColumn.AllowMove = False
        colSMRHistoriqueFrame2GrilleREDRE_NUM.OptionsColumn.AllowSize = False
        colSMRHistoriqueFrame2GrilleREDRE_NUM.OptionsColumn.FixedWidth = True
        colSMRHistoriqueFrame2GrilleREDRE_NUM.OptionsColumn.ReadOnly = True
        colSMRHistoriqueFrame2GrilleREDRE_NUM.OptionsColumn.ShowCaption = False
        colSMRHistoriqueFrame2GrilleREDRE_NUM.OptionsColumn.ShowInCustomizationForm = False
        ' UnboundType tells the grid what type of value this column holds: Integer here, DateTime
        ' for the dates, Decimal for the amount and String for the text columns.
        colSMRHistoriqueFrame2GrilleREDRE_NUM.UnboundType = DevExpress.Data.UnboundColumnType.Integer

        colSMRHistoriqueFrame2GrilleREDRE_CREATION.Caption = "Date de création"
        ' The "d" format displays the short date pattern of the current culture, without the time
        ' of day.
        colSMRHistoriqueFrame2GrilleREDRE_CREATION.DisplayFormat.FormatString = "d"
        colSMRHistoriqueFrame2GrilleREDRE_CREATION.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colSMRHistoriqueFrame2GrilleREDRE_CREATION.FieldName = "REDRE_CREATION"
        colSMRHistoriqueFrame2GrilleREDRE_CREATION.Name = "colSMRHistoriqueFrame2GrilleREDRE_CREATION"
        colSMRHistoriqueFrame2GrilleREDRE_CREATION.OptionsColumn.AllowEdit = False
        colSMRHistoriqueFrame2GrilleREDRE_CREATION.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colSMRHistoriqueFrame2GrilleREDRE_CREATION.Visible = True
        colSMRHistoriqueFrame2GrilleREDRE_CREATION.VisibleIndex = 1
        colSMRHistoriqueFrame2GrilleREDRE_CREATION.Width = 106

        ' Left-aligns the remittance date, overriding the default alignment for date values.
        colSMRHistoriqueFrame2GrilleREDRE_DATE.AppearanceCell.Options.UseTextOptions = True
        colSMRHistoriqueFrame2GrilleREDRE_DATE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colSMRHistoriqueFrame2GrilleREDRE_DATE.Caption = "Date remise"
        colSMRHistoriqueFrame2GrilleREDRE_DATE.DisplayFormat.FormatString = "d"
        colSMRHistoriqueFrame2GrilleREDRE_DATE.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colSMRHistoriqueFrame2GrilleREDRE_DATE.FieldName = "REDRE_DATE"
        colSMRHistoriqueFrame2GrilleREDRE_DATE.Name = "colSMRHistoriqueFrame2GrilleREDRE_DATE"
        colSMRHistoriqueFrame2GrilleREDRE_DATE.OptionsColumn.AllowEdit = False
        colSMRHistoriqueFrame2GrilleREDRE_DATE.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colSMRHistoriqueFrame2GrilleREDRE_DATE.Visible = True
        colSMRHistoriqueFrame2GrilleREDRE_DATE.VisibleIndex = 2
        colSMRHistoriqueFrame2GrilleREDRE_DATE.Width = 76

        ' The amount is right-aligned in both cell and header, so the digits line up under their
        ' caption.
        colSMRHistoriqueFrame2GrilleDRE_MONTANT.AppearanceCell.Options.UseTextOptions = True
        colSMRHistoriqueFrame2GrilleDRE_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colSMRHistoriqueFrame2GrilleDRE_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        colSMRHistoriqueFrame2GrilleDRE_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colSMRHistoriqueFrame2GrilleDRE_MONTANT.Caption = "Montant (EUR)"
        ' The "n" format adds group separators and the culture's default number of decimals; for
        ' example, 1234.5 shows as 1 234,50 under a French culture.
        colSMRHistoriqueFrame2GrilleDRE_MONTANT.DisplayFormat.FormatString = "n"
        colSMRHistoriqueFrame2GrilleDRE_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colSMRHistoriqueFrame2GrilleDRE_MONTANT.FieldName = "DRE_MONTANT"
        colSMRHistoriqueFrame2GrilleDRE_MONTANT.Name = "colSMRHistoriqueFrame2GrilleDRE_MONTANT"
        colSMRHistoriqueFrame2GrilleDRE_MONTANT.OptionsColumn.AllowEdit = False
        colSMRHistoriqueFrame2GrilleDRE_MONTANT.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSMRHistoriqueFrame2GrilleDRE_MONTANT.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSMRHistoriqueFrame2GrilleDRE_MONTANT.OptionsColumn.ReadOnly = True
        colSMRHistoriqueFrame2GrilleDRE_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        colSMRHistoriqueFrame2GrilleDRE_MONTANT.Visible = True
        colSMRHistoriqueFrame2GrilleDRE_MONTANT.VisibleIndex = 3
        colSMRHistoriqueFrame2GrilleDRE_MONTANT.Width = 127

        ' The count is left-aligned, unlike the right-aligned amount next to it.
        colSMRHistoriqueFrame2GrilleNB_DRE.AppearanceCell.Options.UseTextOptions = True
        colSMRHistoriqueFrame2GrilleNB_DRE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colSMRHistoriqueFrame2GrilleNB_DRE.Caption = "Nombre de DRE"
        colSMRHistoriqueFrame2GrilleNB_DRE.FieldName = "NB_DRE"
        colSMRHistoriqueFrame2GrilleNB_DRE.Name = "colSMRHistoriqueFrame2GrilleNB_DRE"
        colSMRHistoriqueFrame2GrilleNB_DRE.OptionsColumn.AllowEdit = False
        colSMRHistoriqueFrame2GrilleNB_DRE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSMRHistoriqueFrame2GrilleNB_DRE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSMRHistoriqueFrame2GrilleNB_DRE.OptionsColumn.ReadOnly = True
        colSMRHistoriqueFrame2GrilleNB_DRE.OptionsColumn.ShowInCustomizationForm = False
        colSMRHistoriqueFrame2GrilleNB_DRE.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        colSMRHistoriqueFrame2GrilleNB_DRE.Visible = True
        colSMRHistoriqueFrame2GrilleNB_DRE.VisibleIndex = 4
        colSMRHistoriqueFrame2GrilleNB_DRE.Width = 115

        colSMRHistoriqueFrame2GrilleDOS_INTITULE.Caption = "Compte bancaire"
        colSMRHistoriqueFrame2GrilleDOS_INTITULE.FieldName = "DOS_INTITULE"
        colSMRHistoriqueFrame2GrilleDOS_INTITULE.Name = "colSMRHistoriqueFrame2GrilleDOS_INTITULE"
        colSMRHistoriqueFrame2GrilleDOS_INTITULE.OptionsColumn.AllowEdit = False
        colSMRHistoriqueFrame2GrilleDOS_INTITULE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSMRHistoriqueFrame2GrilleDOS_INTITULE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSMRHistoriqueFrame2GrilleDOS_INTITULE.OptionsColumn.ReadOnly = True
        colSMRHistoriqueFrame2GrilleDOS_INTITULE.OptionsColumn.ShowInCustomizationForm = False
        colSMRHistoriqueFrame2GrilleDOS_INTITULE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSMRHistoriqueFrame2GrilleDOS_INTITULE.Visible = True
        ' VisibleIndex jumps from 4 to 6 here. The positions that matter are relative: the columns
        ' are shown in ascending order of their index.
        colSMRHistoriqueFrame2GrilleDOS_INTITULE.VisibleIndex = 6
        colSMRHistoriqueFrame2GrilleDOS_INTITULE.Width = 124

        colSMRHistoriqueFrame2GrilleQXBAN.Caption = "QXBAN"
        ' The column name says QXBAN, but it is bound to the DRE_QXBAN field. If the data source
        ' is renamed, this FieldName is what has to change.
        colSMRHistoriqueFrame2GrilleQXBAN.FieldName = "DRE_QXBAN"
        colSMRHistoriqueFrame2GrilleQXBAN.Name = "colSMRHistoriqueFrame2GrilleQXBAN"
        colSMRHistoriqueFrame2GrilleQXBAN.OptionsColumn.AllowEdit = False
        colSMRHistoriqueFrame2GrilleQXBAN.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSMRHistoriqueFrame2GrilleQXBAN.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSMRHistoriqueFrame2GrilleQXBAN.OptionsColumn.ReadOnly = True
        colSMRHistoriqueFrame2GrilleQXBAN.OptionsColumn.ShowInCustomizationForm = False
        colSMRHistoriqueFrame2GrilleQXBAN.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSMRHistoriqueFrame2GrilleQXBAN.Visible = True
        colSMRHistoriqueFrame2GrilleQXBAN.VisibleIndex = 7
        colSMRHistoriqueFrame2GrilleQXBAN.Width = 150

        colSMRHistoriqueFrame2GrilleREDRE_REFERENCE.Caption = "Référence remise"
        ' Bound to REDRE_REF_ID, not REDRE_REFERENCE as the column name suggests.
        colSMRHistoriqueFrame2GrilleREDRE_REFERENCE.FieldName = "REDRE_REF_ID"
        colSMRHistoriqueFrame2GrilleREDRE_REFERENCE.Name = "colSMRHistoriqueFrame2GrilleREDRE_REFERENCE"
        colSMRHistoriqueFrame2GrilleREDRE_REFERENCE.OptionsColumn.AllowEdit = False
        colSMRHistoriqueFrame2GrilleREDRE_REFERENCE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSMRHistoriqueFrame2GrilleREDRE_REFERENCE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSMRHistoriqueFrame2GrilleREDRE_REFERENCE.OptionsColumn.ReadOnly = True
        colSMRHistoriqueFrame2GrilleREDRE_REFERENCE.OptionsColumn.ShowInCustomizationForm = False
        colSMRHistoriqueFrame2GrilleREDRE_REFERENCE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSMRHistoriqueFrame2GrilleREDRE_REFERENCE.Visible = True
        colSMRHistoriqueFrame2GrilleREDRE_REFERENCE.VisibleIndex = 8
        colSMRHistoriqueFrame2GrilleREDRE_REFERENCE.Width = 170

        ' Shown first through VisibleIndex 0. This column sets no UnboundType, width, grouping or
        ' merge options, so it keeps the grid defaults for those.
        colSMRHistoriqueFrame2GrilleCODE_OPE.Caption = "Type"
        colSMRHistoriqueFrame2GrilleCODE_OPE.Name = "colSMRHistoriqueFrame2GrilleCODE_OPE"
        colSMRHistoriqueFrame2GrilleCODE_OPE.OptionsColumn.AllowEdit = False
        colSMRHistoriqueFrame2GrilleCODE_OPE.Visible = True
        colSMRHistoriqueFrame2GrilleCODE_OPE.VisibleIndex = 0
        colSMRHistoriqueFrame2GrilleCODE_OPE.FieldName = "CODE_OPE"

        colSMRHistoriqueFrame2GrilleREDRE_ICQX.Caption = "ICQX"
        colSMRHistoriqueFrame2GrilleREDRE_ICQX.FieldName = "REDRE_ICQX"
        colSMRHistoriqueFrame2GrilleREDRE_ICQX.Name = "colSMRHistoriqueFrame2GrilleREDRE_ICQX"
        colSMRHistoriqueFrame2GrilleREDRE_ICQX.OptionsColumn.AllowEdit = False
        colSMRHistoriqueFrame2GrilleREDRE_ICQX.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSMRHistoriqueFrame2GrilleREDRE_ICQX.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSMRHistoriqueFrame2GrilleREDRE_ICQX.OptionsColumn.ReadOnly = True
        colSMRHistoriqueFrame2GrilleREDRE_ICQX.OptionsColumn.ShowInCustomizationForm = False
        colSMRHistoriqueFrame2GrilleREDRE_ICQX.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSMRHistoriqueFrame2GrilleREDRE_ICQX.Visible = True
        ' The last visible column, at the same width as the remittance reference column.
        colSMRHistoriqueFrame2GrilleREDRE_ICQX.VisibleIndex = 9
        colSMRHistoriqueFrame2GrilleREDRE_ICQX.Width = 170

        '-- Ajout du gridcontrol dans le tabmanager --'
        gfrmMainForm.kpFrame2_SMR8.Controls.Add(gcFrame2SMRHistorique)

        ' Ends the initialization started above. The grid applies the pending column, sort and
        ' layout settings here, once the control already has its parent.
        CType(gcFrame2SMRHistorique, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2SMRHistorique, System.ComponentModel.ISupportInitialize).EndInit()

        ' Passing True forces the suspended layout to run now, so the docked grid is sized to the
        ' container immediately.
        gfrmMainForm.kpFrame2_SMR8.ResumeLayout(True)

    End Sub

#End Region
#End Region

End Module
