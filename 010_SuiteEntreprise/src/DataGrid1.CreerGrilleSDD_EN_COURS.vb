' Builds at run time a read-only DevExpress grid of SEPA direct debit (SDD) items and docks it
' into the main form's kpFrame2_SDD7 container. The module-level fields hold the grid control, its
' single GridView and seven columns, so other code in the DataGrid1 module can reach them once
' CreerGrilleSDD_EN_COURS has run. The method creates every object first, sets them up between
' BeginInit/EndInit and SuspendLayout/ResumeLayout, and only then lets the container lay them out.
' Columns bind by FieldName to whatever data source the grid is given; this method assigns none.
Imports System.Drawing
Imports DevExpress.XtraGrid
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors
Imports DevExpress.Data

Partial Module DataGrid1
    '***************************************************************************************************************************************
    '********************************************** TAB PRELEVEMENTS SEPA - SDD *****************************************************
    '***************************************************************************************************************************************

#Region "kpMode_SDD3"
    ''' <summary>
    ''' These fields stay Nothing until CreerGrilleSDD_EN_COURS assigns them. Being WithEvents, any
    ''' Handles clauses on them attach when the field is set.
    ''' </summary>
    Friend WithEvents gcFrame2SDDEncours As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame2SDDEncours As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colSDDEncoursFrame2GrilleDD_NUM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDEncoursFrame2GrilleDD_EXECUTION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDEncoursFrame2GrilleDD_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDEncoursFrame2GrilleDD_REPERE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDEncoursFrame2GrilleDEST_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDEncoursFrame2GrilleDD_RS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDEncoursFrame2GrilleDD_REF_OPE As DevExpress.XtraGrid.Columns.GridColumn

#End Region
    '***************************************************************************************************************************************
    '********************************************** TAB PRELEVEMENTS SEPA - SDD *****************************************************
    '***************************************************************************************************************************************

#Region "kpMode_Prelevement_SDD3"
    ''' <summary>
    ''' Requires gfrmMainForm and its kpFrame2_SDD7 container to exist, because both are
    ''' dereferenced without checks. Each call creates new grid, view and column objects and
    ''' overwrites the fields.
    ''' </summary>
    Public Sub CreerGrilleSDD_EN_COURS()
        gcFrame2SDDEncours = New DevExpress.XtraGrid.GridControl()
        gvFrame2SDDEncours = New DevExpress.XtraGrid.Views.Grid.GridView()
        colSDDEncoursFrame2GrilleDD_NUM = New DevExpress.XtraGrid.Columns.GridColumn()
        colSDDEncoursFrame2GrilleDD_EXECUTION = New DevExpress.XtraGrid.Columns.GridColumn()
        colSDDEncoursFrame2GrilleDD_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn()
        colSDDEncoursFrame2GrilleDD_REPERE = New DevExpress.XtraGrid.Columns.GridColumn()
        colSDDEncoursFrame2GrilleDEST_CODE = New DevExpress.XtraGrid.Columns.GridColumn()
        colSDDEncoursFrame2GrilleDD_RS = New DevExpress.XtraGrid.Columns.GridColumn()
        colSDDEncoursFrame2GrilleDD_REF_OPE = New DevExpress.XtraGrid.Columns.GridColumn()

        ' BeginInit on grid and view holds back their internal updates while the many properties
        ' below are set. SuspendLayout does the same for the container, so nothing is measured
        ' half-configured.
        CType(gcFrame2SDDEncours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2SDDEncours, System.ComponentModel.ISupportInitialize).BeginInit()
        gfrmMainForm.kpFrame2_SDD7.SuspendLayout()
        ' With Fill docking the grid takes the whole container, so the Location and Size set next
        ' are only initial values that docking overrides.
        gcFrame2SDDEncours.Dock = System.Windows.Forms.DockStyle.Fill
        gcFrame2SDDEncours.Location = New System.Drawing.Point(0, 0)
        ' The grid and view are linked both ways: MainView and ViewCollection here, and the view's
        ' GridControl below.
        gcFrame2SDDEncours.MainView = gvFrame2SDDEncours
        gcFrame2SDDEncours.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2SDDEncours.Name = "gcFrame2SDDEncours"
        gcFrame2SDDEncours.Size = New System.Drawing.Size(947, 314)
        gcFrame2SDDEncours.TabIndex = 6
        gcFrame2SDDEncours.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2SDDEncours})
        gvFrame2SDDEncours.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The order in this array is not display order. Each column's VisibleIndex decides that:
        ' Exécution 0, Montant 1, Groupe 2, Code destinataire 3, Nom 4, Référence 5. DD_NUM is
        ' never made visible, so it stays hidden.
        gvFrame2SDDEncours.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colSDDEncoursFrame2GrilleDD_NUM, colSDDEncoursFrame2GrilleDD_EXECUTION, colSDDEncoursFrame2GrilleDD_MONTANT, colSDDEncoursFrame2GrilleDD_REPERE, colSDDEncoursFrame2GrilleDEST_CODE, colSDDEncoursFrame2GrilleDD_RS, colSDDEncoursFrame2GrilleDD_REF_OPE})
        gvFrame2SDDEncours.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        gvFrame2SDDEncours.GridControl = gcFrame2SDDEncours
        gvFrame2SDDEncours.Name = "gvFrame2SDDEncours"
        gvFrame2SDDEncours.NewItemRowText = "Aucun élément n'est sélectionné"
        gvFrame2SDDEncours.OptionsBehavior.AllowIncrementalSearch = True
        ' The view-level Editable = False, together with AllowEdit = False on every column, keeps
        ' the whole grid read-only.
        gvFrame2SDDEncours.OptionsBehavior.Editable = False
        ' The version is stored with saved layouts, so a layout saved under another version can be
        ' told apart when it is restored.
        gvFrame2SDDEncours.OptionsLayout.LayoutVersion = "1"
        gvFrame2SDDEncours.OptionsSelection.EnableAppearanceFocusedCell = False
        ' Users can select several rows at once. Because the focused cell gets no appearance of
        ' its own, the focused row shows as a whole.
        gvFrame2SDDEncours.OptionsSelection.MultiSelect = True
        ' The group panel, the row indicator column and the column filter UI are all hidden,
        ' leaving a plain list.
        gvFrame2SDDEncours.OptionsView.ShowGroupPanel = False
        gvFrame2SDDEncours.OptionsView.ShowIndicator = False
        gvFrame2SDDEncours.OptionsCustomization.AllowFilter = False
        gvFrame2SDDEncours.PaintStyleName = "Skin"
        ' Rows start sorted by execution date, oldest first.
        gvFrame2SDDEncours.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colSDDEncoursFrame2GrilleDD_EXECUTION, DevExpress.Data.ColumnSortOrder.Ascending)})
        gvFrame2SDDEncours.ViewCaption = "Portefeuille"
        '
        'colSDDEncoursFrame2GrilleDD_NUM
        '
        colSDDEncoursFrame2GrilleDD_NUM.Caption = "DD_NUM"
        ' DD_NUM is bound but hidden. The options below also keep it out of grouping, moving,
        ' resizing, focus, incremental search and the customization form, so users cannot bring it
        ' back. Its value can still be read from the row.
        colSDDEncoursFrame2GrilleDD_NUM.FieldName = "DD_NUM"
        colSDDEncoursFrame2GrilleDD_NUM.Name = "colSDDEncoursFrame2GrilleDD_NUM"
        colSDDEncoursFrame2GrilleDD_NUM.OptionsColumn.AllowEdit = False
        colSDDEncoursFrame2GrilleDD_NUM.OptionsColumn.AllowFocus = False
        colSDDEncoursFrame2GrilleDD_NUM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDDEncoursFrame2GrilleDD_NUM.OptionsColumn.AllowIncrementalSearch = False
        colSDDEncoursFrame2GrilleDD_NUM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDDEncoursFrame2GrilleDD_NUM.OptionsColumn.AllowMove = False
        colSDDEncoursFrame2GrilleDD_NUM.OptionsColumn.AllowSize = False
        colSDDEncoursFrame2GrilleDD_NUM.OptionsColumn.FixedWidth = True
        colSDDEncoursFrame2GrilleDD_NUM.OptionsColumn.ReadOnly = True
        colSDDEncoursFrame2GrilleDD_NUM.OptionsColumn.ShowCaption = False
        colSDDEncoursFrame2GrilleDD_NUM.OptionsColumn.ShowInCustomizationForm = False
        colSDDEncoursFrame2GrilleDD_NUM.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        '
        'colSDDEncoursFrame2GrilleDD_EXECUTION
        '
        colSDDEncoursFrame2GrilleDD_EXECUTION.Caption = "Exécution"
        ' The "d" pattern shows the current culture's short date and drops any time part.
        colSDDEncoursFrame2GrilleDD_EXECUTION.DisplayFormat.FormatString = "d"
        colSDDEncoursFrame2GrilleDD_EXECUTION.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colSDDEncoursFrame2GrilleDD_EXECUTION.FieldName = "DD_EXECUTION"
        ' MinWidth keeps the date readable when the grid narrows, and Width is only the starting
        ' width.
        colSDDEncoursFrame2GrilleDD_EXECUTION.MinWidth = 75
        colSDDEncoursFrame2GrilleDD_EXECUTION.Name = "colSDDEncoursFrame2GrilleDD_EXECUTION"
        colSDDEncoursFrame2GrilleDD_EXECUTION.OptionsColumn.AllowEdit = False
        colSDDEncoursFrame2GrilleDD_EXECUTION.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colSDDEncoursFrame2GrilleDD_EXECUTION.Visible = True
        colSDDEncoursFrame2GrilleDD_EXECUTION.VisibleIndex = 0
        colSDDEncoursFrame2GrilleDD_EXECUTION.Width = 96
        '
        'colSDDEncoursFrame2GrilleDD_MONTANT
        '
        colSDDEncoursFrame2GrilleDD_MONTANT.AppearanceCell.Options.UseTextOptions = True
        ' Cell and header are both right-aligned so the amounts line up on their last digits under
        ' a matching caption.
        colSDDEncoursFrame2GrilleDD_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colSDDEncoursFrame2GrilleDD_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        colSDDEncoursFrame2GrilleDD_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colSDDEncoursFrame2GrilleDD_MONTANT.Caption = "Montant (EUR)"
        ' The "n" format adds group separators and the culture's default decimals. For example,
        ' 1234.5 shows as 1 234,50 under a French culture.
        colSDDEncoursFrame2GrilleDD_MONTANT.DisplayFormat.FormatString = "n"
        colSDDEncoursFrame2GrilleDD_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colSDDEncoursFrame2GrilleDD_MONTANT.FieldName = "DD_MONTANT"
        colSDDEncoursFrame2GrilleDD_MONTANT.MinWidth = 100
        colSDDEncoursFrame2GrilleDD_MONTANT.Name = "colSDDEncoursFrame2GrilleDD_MONTANT"
        colSDDEncoursFrame2GrilleDD_MONTANT.OptionsColumn.AllowEdit = False
        colSDDEncoursFrame2GrilleDD_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        colSDDEncoursFrame2GrilleDD_MONTANT.Visible = True
        colSDDEncoursFrame2GrilleDD_MONTANT.VisibleIndex = 1
        colSDDEncoursFrame2GrilleDD_MONTANT.Width = 130
        '
        'colSDDEncoursFrame2GrilleDD_REPERE
        '
        colSDDEncoursFrame2GrilleDD_REPERE.Caption = "Groupe"
        ' The column shown as "Groupe" takes its value from the DD_REPERE field.
        colSDDEncoursFrame2GrilleDD_REPERE.FieldName = "DD_REPERE"
        colSDDEncoursFrame2GrilleDD_REPERE.MinWidth = 60
        colSDDEncoursFrame2GrilleDD_REPERE.Name = "colSDDEncoursFrame2GrilleDD_REPERE"
        colSDDEncoursFrame2GrilleDD_REPERE.OptionsColumn.AllowEdit = False
        colSDDEncoursFrame2GrilleDD_REPERE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDDEncoursFrame2GrilleDD_REPERE.Visible = True
        colSDDEncoursFrame2GrilleDD_REPERE.VisibleIndex = 2
        colSDDEncoursFrame2GrilleDD_REPERE.Width = 180
        '
        'colSDDEncoursFrame2GrilleDEST_CODE
        '
        colSDDEncoursFrame2GrilleDEST_CODE.AppearanceCell.Options.UseTextOptions = True
        ' Near alignment keeps destination codes left-aligned, even when a code looks numeric.
        colSDDEncoursFrame2GrilleDEST_CODE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colSDDEncoursFrame2GrilleDEST_CODE.Caption = "Code destinataire"
        colSDDEncoursFrame2GrilleDEST_CODE.FieldName = "DEST_CODE"
        colSDDEncoursFrame2GrilleDEST_CODE.MinWidth = 110
        colSDDEncoursFrame2GrilleDEST_CODE.Name = "colSDDEncoursFrame2GrilleDEST_CODE"
        colSDDEncoursFrame2GrilleDEST_CODE.OptionsColumn.AllowEdit = False
        colSDDEncoursFrame2GrilleDEST_CODE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDDEncoursFrame2GrilleDEST_CODE.Visible = True
        colSDDEncoursFrame2GrilleDEST_CODE.VisibleIndex = 3
        colSDDEncoursFrame2GrilleDEST_CODE.Width = 158
        '
        'colSDDEncoursFrame2GrilleDD_RS
        '
        colSDDEncoursFrame2GrilleDD_RS.Caption = "Nom ou raison sociale"
        colSDDEncoursFrame2GrilleDD_RS.FieldName = "DD_RS"
        colSDDEncoursFrame2GrilleDD_RS.MinWidth = 130
        colSDDEncoursFrame2GrilleDD_RS.Name = "colSDDEncoursFrame2GrilleDD_RS"
        colSDDEncoursFrame2GrilleDD_RS.OptionsColumn.AllowEdit = False
        colSDDEncoursFrame2GrilleDD_RS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDDEncoursFrame2GrilleDD_RS.Visible = True
        colSDDEncoursFrame2GrilleDD_RS.VisibleIndex = 4
        colSDDEncoursFrame2GrilleDD_RS.Width = 224
        '
        'colSDDEncoursFrame2GrilleDD_REF_OPE
        '
        colSDDEncoursFrame2GrilleDD_REF_OPE.Caption = "Référence"
        ' The column held in colSDDEncoursFrame2GrilleDD_REF_OPE binds to field DD_REF_ID, and its
        ' Name uses REF_ID as well. Look it up by the variable, not by that name.
        colSDDEncoursFrame2GrilleDD_REF_OPE.FieldName = "DD_REF_ID"
        colSDDEncoursFrame2GrilleDD_REF_OPE.MinWidth = 75
        colSDDEncoursFrame2GrilleDD_REF_OPE.Name = "colSDDEncoursFrame2GrilleDD_REF_ID"
        colSDDEncoursFrame2GrilleDD_REF_OPE.OptionsColumn.AllowEdit = False
        colSDDEncoursFrame2GrilleDD_REF_OPE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDDEncoursFrame2GrilleDD_REF_OPE.Visible = True
        colSDDEncoursFrame2GrilleDD_REF_OPE.VisibleIndex = 5
        colSDDEncoursFrame2GrilleDD_REF_OPE.Width = 129
        ' The grid joins the container only after every column is configured, while the
        ' container's layout is still suspended.
        gfrmMainForm.kpFrame2_SDD7.Controls.Add(gcFrame2SDDEncours)
        ' EndInit applies the deferred settings. It must pair with the BeginInit calls above, or
        ' the grid and view stay in initialization.
        CType(gcFrame2SDDEncours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2SDDEncours, System.ComponentModel.ISupportInitialize).EndInit()

        ' Passing True runs the pending layout at once, so the Fill docking sizes the grid to
        ' kpFrame2_SDD7 right away.
        Call gfrmMainForm.kpFrame2_SDD7.ResumeLayout(True)

    End Sub

#End Region
End Module
