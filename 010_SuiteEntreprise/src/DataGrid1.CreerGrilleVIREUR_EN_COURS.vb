' Builds a read-only DevExpress grid at runtime and docks it into the main form panel kpFrame2_36.
' Each row shows an execution date, a euro amount, a group, a beneficiary code, a name and a
' reference. The module-level fields keep the control, its view and its seven columns so other
' code in the module can reach them after CreerGrilleVIREUR_EN_COURS runs. The method first
' creates the objects, starts initialization and suspends the panel's layout. It then configures
' the control, view and columns, adds the control to the panel, and ends initialization before
' resuming layout. No data source is set here, so rows appear only once one is assigned and
' matched by each column's FieldName.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports SuiteEntreprise.Report
Imports System.Data.OleDb
Imports ProgressBar

Partial Module DataGrid1

    ''' <summary>
    ''' Because these are WithEvents fields, any Handles clauses on them attach to the new instances
    ''' when the method assigns them. Calling the method again detaches those handlers from the
    ''' previous grid and view.
    ''' </summary>
    Friend WithEvents gcFrame2VirEuroEncours As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame2VirEuroEncours As DevExpress.XtraGrid.Views.Grid.GridView

    ''' <summary>
    ''' Seven columns are declared, but only six are made visible below. VIR_NUM never gets Visible
    ''' = True, so it stays hidden while still carrying a per-row value.
    ''' </summary>
    Friend WithEvents colVirEuroEncoursFrame2GrilleVIR_NUM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroEncoursFrame2GrilleVIR_EXECUTION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroEncoursFrame2GrilleVIR_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroEncoursFrame2GrilleVIR_REPERE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroEncoursFrame2GrilleBENEF_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroEncoursFrame2GrilleVIR_RS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroEncoursFrame2GrilleVIR_REF_OPE As DevExpress.XtraGrid.Columns.GridColumn

    '------------------------------------------------------------------------------------------------------------------
    Public Sub CreerGrilleVIREUR_EN_COURS()
        '------------------------------------------------------------------------------------------------------------------

        gcFrame2VirEuroEncours = New DevExpress.XtraGrid.GridControl()
        gvFrame2VirEuroEncours = New DevExpress.XtraGrid.Views.Grid.GridView()

        colVirEuroEncoursFrame2GrilleVIR_NUM = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroEncoursFrame2GrilleVIR_EXECUTION = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroEncoursFrame2GrilleVIR_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroEncoursFrame2GrilleVIR_REPERE = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroEncoursFrame2GrilleBENEF_CODE = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroEncoursFrame2GrilleVIR_RS = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroEncoursFrame2GrilleVIR_REF_OPE = New DevExpress.XtraGrid.Columns.GridColumn()

        ' BeginInit defers the grid's internal processing of the many property changes that
        ' follow. Each call must be paired with the EndInit calls near the end, or the grid stays
        ' in its initializing state.
        CType(gcFrame2VirEuroEncours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2VirEuroEncours, System.ComponentModel.ISupportInitialize).BeginInit()

        ' Suspending the panel's layout stops it from re-laying out its children while the new
        ' control is configured and added. ResumeLayout at the end applies everything at once.
        gfrmMainForm.kpFrame2_36.SuspendLayout()
        '
        'gcFrame2VirEuroEncours
        '
        gcFrame2VirEuroEncours.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        ' With Dock set to Fill, the panel's client area overrides the Location and Size set next.
        ' Those two values only matter until docking takes effect.
        gcFrame2VirEuroEncours.Dock = System.Windows.Forms.DockStyle.Fill
        gcFrame2VirEuroEncours.Location = New System.Drawing.Point(0, 0)
        ' The view is both the MainView and a member of ViewCollection. The grid uses it as the
        ' view it displays.
        gcFrame2VirEuroEncours.MainView = gvFrame2VirEuroEncours
        gcFrame2VirEuroEncours.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2VirEuroEncours.Name = "gcFrame2VirEuroEncours"
        gcFrame2VirEuroEncours.Size = New System.Drawing.Size(1018, 344)
        gcFrame2VirEuroEncours.TabIndex = 5
        gcFrame2VirEuroEncours.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2VirEuroEncours})
        '
        'gvFrame2VirEuroEncours
        '
        gvFrame2VirEuroEncours.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The order in this array is the collection order only. The on-screen order comes from
        ' each column's VisibleIndex, 0 to 5.
        gvFrame2VirEuroEncours.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colVirEuroEncoursFrame2GrilleVIR_NUM, colVirEuroEncoursFrame2GrilleVIR_EXECUTION, colVirEuroEncoursFrame2GrilleVIR_MONTANT, colVirEuroEncoursFrame2GrilleVIR_REPERE, colVirEuroEncoursFrame2GrilleBENEF_CODE, colVirEuroEncoursFrame2GrilleVIR_RS, colVirEuroEncoursFrame2GrilleVIR_REF_OPE})
        gvFrame2VirEuroEncours.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        gvFrame2VirEuroEncours.GridControl = gcFrame2VirEuroEncours
        gvFrame2VirEuroEncours.Name = "gvFrame2VirEuroEncours"
        ' This text appears only in the new item row, which this method does not turn on.
        gvFrame2VirEuroEncours.NewItemRowText = "Aucun élément n'est sélectionné"
        gvFrame2VirEuroEncours.OptionsBehavior.AllowIncrementalSearch = True
        ' With Editable False, the whole view is read-only, whatever each column's AllowEdit says.
        gvFrame2VirEuroEncours.OptionsBehavior.Editable = False
        ' The layout version is compared against saved layouts when one is restored. Raising it
        ' lets the grid tell an older stored layout apart from the current column set.
        gvFrame2VirEuroEncours.OptionsLayout.LayoutVersion = "1"
        gvFrame2VirEuroEncours.OptionsSelection.EnableAppearanceFocusedCell = False
        ' MultiSelect lets users select several rows. RowFocus and the disabled focused-cell
        ' appearance highlight whole rows rather than single cells.
        gvFrame2VirEuroEncours.OptionsSelection.MultiSelect = True
        gvFrame2VirEuroEncours.OptionsView.ShowGroupPanel = False
        gvFrame2VirEuroEncours.OptionsView.ShowIndicator = False
        ' Filtering is turned off and the group panel is hidden, so users can sort but cannot
        ' filter or drag columns into groups.
        gvFrame2VirEuroEncours.OptionsCustomization.AllowFilter = False
        gvFrame2VirEuroEncours.PaintStyleName = "Skin"
        ' Rows sort by execution date ascending, then by amount ascending within the same date.
        ' For example, amounts 500 and 120 on the same date show 120 first, while an earlier date
        ' always comes before a later one whatever its amount.
        gvFrame2VirEuroEncours.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colVirEuroEncoursFrame2GrilleVIR_EXECUTION, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colVirEuroEncoursFrame2GrilleVIR_MONTANT, DevExpress.Data.ColumnSortOrder.Ascending)})
        gvFrame2VirEuroEncours.ViewCaption = "Portefeuille"
        '
        'colVirEuroEncoursFrame2GrilleVIR_NUM
        '
        colVirEuroEncoursFrame2GrilleVIR_NUM.Caption = "VIR_NUM"
        ' This column stays hidden but keeps the VIR_NUM value for each row, so code can read it
        ' for the selected rows. ShowInCustomizationForm False keeps it out of the column chooser,
        ' so users cannot reveal it.
        colVirEuroEncoursFrame2GrilleVIR_NUM.FieldName = "VIR_NUM"
        colVirEuroEncoursFrame2GrilleVIR_NUM.Name = "colVirEuroEncoursFrame2GrilleVIR_NUM"
        colVirEuroEncoursFrame2GrilleVIR_NUM.OptionsColumn.AllowEdit = False
        colVirEuroEncoursFrame2GrilleVIR_NUM.OptionsColumn.AllowFocus = False
        colVirEuroEncoursFrame2GrilleVIR_NUM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirEuroEncoursFrame2GrilleVIR_NUM.OptionsColumn.AllowIncrementalSearch = False
        colVirEuroEncoursFrame2GrilleVIR_NUM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirEuroEncoursFrame2GrilleVIR_NUM.OptionsColumn.AllowMove = False
        colVirEuroEncoursFrame2GrilleVIR_NUM.OptionsColumn.AllowSize = False
        colVirEuroEncoursFrame2GrilleVIR_NUM.OptionsColumn.FixedWidth = True
        colVirEuroEncoursFrame2GrilleVIR_NUM.OptionsColumn.ReadOnly = True
        colVirEuroEncoursFrame2GrilleVIR_NUM.OptionsColumn.ShowCaption = False
        colVirEuroEncoursFrame2GrilleVIR_NUM.OptionsColumn.ShowInCustomizationForm = False
        ' UnboundType sets the value type the grid expects for this column. Here it is Integer;
        ' the other columns use DateTime, Decimal or String to match their content.
        colVirEuroEncoursFrame2GrilleVIR_NUM.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        '
        'colVirEuroEncoursFrame2GrilleVIR_EXECUTION
        '
        colVirEuroEncoursFrame2GrilleVIR_EXECUTION.Caption = "Exécution"
        ' The "d" format with DateTime formatting shows the short date pattern of the current
        ' culture, with no time part.
        colVirEuroEncoursFrame2GrilleVIR_EXECUTION.DisplayFormat.FormatString = "d"
        colVirEuroEncoursFrame2GrilleVIR_EXECUTION.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colVirEuroEncoursFrame2GrilleVIR_EXECUTION.FieldName = "VIR_EXECUTION"
        ' Only a minimum width is set for this column, so it keeps the grid's default width but
        ' cannot be narrowed below 75 pixels.
        colVirEuroEncoursFrame2GrilleVIR_EXECUTION.MinWidth = 75
        colVirEuroEncoursFrame2GrilleVIR_EXECUTION.Name = "colVirEuroEncoursFrame2GrilleVIR_EXECUTION"
        colVirEuroEncoursFrame2GrilleVIR_EXECUTION.OptionsColumn.AllowEdit = False
        colVirEuroEncoursFrame2GrilleVIR_EXECUTION.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colVirEuroEncoursFrame2GrilleVIR_EXECUTION.Visible = True
        colVirEuroEncoursFrame2GrilleVIR_EXECUTION.VisibleIndex = 0
        '
        'colVirEuroEncoursFrame2GrilleVIR_MONTANT
        '
        colVirEuroEncoursFrame2GrilleVIR_MONTANT.AppearanceCell.Options.UseTextOptions = True
        ' Amounts are right-aligned in both cells and header so that digits and decimal separators
        ' line up down the column.
        colVirEuroEncoursFrame2GrilleVIR_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colVirEuroEncoursFrame2GrilleVIR_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        colVirEuroEncoursFrame2GrilleVIR_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colVirEuroEncoursFrame2GrilleVIR_MONTANT.Caption = "Montant (EUR)"
        ' The "n" numeric format adds group separators and the culture's default of two decimals.
        ' For example, 1234.5 displays as 1 234,50 under a French culture.
        colVirEuroEncoursFrame2GrilleVIR_MONTANT.DisplayFormat.FormatString = "n"
        colVirEuroEncoursFrame2GrilleVIR_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colVirEuroEncoursFrame2GrilleVIR_MONTANT.FieldName = "VIR_MONTANT"
        colVirEuroEncoursFrame2GrilleVIR_MONTANT.MinWidth = 100
        colVirEuroEncoursFrame2GrilleVIR_MONTANT.Name = "colVirEuroEncoursFrame2GrilleVIR_MONTANT"
        colVirEuroEncoursFrame2GrilleVIR_MONTANT.OptionsColumn.AllowEdit = False
        colVirEuroEncoursFrame2GrilleVIR_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        colVirEuroEncoursFrame2GrilleVIR_MONTANT.Visible = True
        colVirEuroEncoursFrame2GrilleVIR_MONTANT.VisibleIndex = 1
        ' The width of 103 is just above the minimum of 100, so this column can shrink only
        ' slightly.
        colVirEuroEncoursFrame2GrilleVIR_MONTANT.Width = 103
        '
        'colVirEuroEncoursFrame2GrilleVIR_REPERE
        '
        colVirEuroEncoursFrame2GrilleVIR_REPERE.Caption = "Groupe"
        ' The header reads "Groupe", while values come from the VIR_REPERE field.
        colVirEuroEncoursFrame2GrilleVIR_REPERE.FieldName = "VIR_REPERE"
        colVirEuroEncoursFrame2GrilleVIR_REPERE.MinWidth = 60
        colVirEuroEncoursFrame2GrilleVIR_REPERE.Name = "colVirEuroEncoursFrame2GrilleVIR_REPERE"
        colVirEuroEncoursFrame2GrilleVIR_REPERE.OptionsColumn.AllowEdit = False
        colVirEuroEncoursFrame2GrilleVIR_REPERE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colVirEuroEncoursFrame2GrilleVIR_REPERE.Visible = True
        colVirEuroEncoursFrame2GrilleVIR_REPERE.VisibleIndex = 2
        colVirEuroEncoursFrame2GrilleVIR_REPERE.Width = 121
        '
        'colVirEuroEncoursFrame2GrilleBENEF_CODE
        '
        colVirEuroEncoursFrame2GrilleBENEF_CODE.AppearanceCell.Options.UseTextOptions = True
        ' Near alignment keeps beneficiary codes left-aligned even if they are numeric-looking
        ' text.
        colVirEuroEncoursFrame2GrilleBENEF_CODE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colVirEuroEncoursFrame2GrilleBENEF_CODE.Caption = "Code bénéficiaire"
        colVirEuroEncoursFrame2GrilleBENEF_CODE.FieldName = "BENEF_CODE"
        colVirEuroEncoursFrame2GrilleBENEF_CODE.MinWidth = 110
        colVirEuroEncoursFrame2GrilleBENEF_CODE.Name = "colVirEuroEncoursFrame2GrilleBENEF_CODE"
        colVirEuroEncoursFrame2GrilleBENEF_CODE.OptionsColumn.AllowEdit = False
        colVirEuroEncoursFrame2GrilleBENEF_CODE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colVirEuroEncoursFrame2GrilleBENEF_CODE.Visible = True
        colVirEuroEncoursFrame2GrilleBENEF_CODE.VisibleIndex = 3
        ' The beneficiary code and name columns get the largest widths, 285 and 270. When the view
        ' fits columns to the grid width, these values act as relative shares, limited by each
        ' column's MinWidth.
        colVirEuroEncoursFrame2GrilleBENEF_CODE.Width = 285
        '
        'colVirEuroEncoursFrame2GrilleVIR_RS
        '
        colVirEuroEncoursFrame2GrilleVIR_RS.Caption = "Nom ou raison sociale"
        colVirEuroEncoursFrame2GrilleVIR_RS.FieldName = "VIR_RS"
        colVirEuroEncoursFrame2GrilleVIR_RS.MinWidth = 130
        colVirEuroEncoursFrame2GrilleVIR_RS.Name = "colVirEuroEncoursFrame2GrilleVIR_RS"
        colVirEuroEncoursFrame2GrilleVIR_RS.OptionsColumn.AllowEdit = False
        colVirEuroEncoursFrame2GrilleVIR_RS.UnboundType = DevExpress.Data.UnboundColumnType.String
        colVirEuroEncoursFrame2GrilleVIR_RS.Visible = True
        colVirEuroEncoursFrame2GrilleVIR_RS.VisibleIndex = 4
        colVirEuroEncoursFrame2GrilleVIR_RS.Width = 270
        '
        'colVirEuroEncoursFrame2GrilleVIR_REF_OPE
        '
        colVirEuroEncoursFrame2GrilleVIR_REF_OPE.Caption = "Référence"
        ' The reference column is the last visible one, at index 5.
        colVirEuroEncoursFrame2GrilleVIR_REF_OPE.FieldName = "VIR_REF_OPE"
        colVirEuroEncoursFrame2GrilleVIR_REF_OPE.MinWidth = 75
        colVirEuroEncoursFrame2GrilleVIR_REF_OPE.Name = "colVirEuroEncoursFrame2GrilleVIR_REF_OPE"
        colVirEuroEncoursFrame2GrilleVIR_REF_OPE.OptionsColumn.AllowEdit = False
        colVirEuroEncoursFrame2GrilleVIR_REF_OPE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colVirEuroEncoursFrame2GrilleVIR_REF_OPE.Visible = True
        colVirEuroEncoursFrame2GrilleVIR_REF_OPE.VisibleIndex = 5
        colVirEuroEncoursFrame2GrilleVIR_REF_OPE.Width = 164
        '
        'kpFrame2_36
        '
        gfrmMainForm.kpFrame2_36.Controls.Add(gcFrame2VirEuroEncours)

        ' EndInit applies the deferred settings, closing the control and view in the same order
        ' their BeginInit calls opened them.
        CType(gcFrame2VirEuroEncours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2VirEuroEncours, System.ComponentModel.ISupportInitialize).EndInit()

        ' Passing True makes the panel perform its pending layout now, so the docked grid fills
        ' the panel as soon as it is shown.
        gfrmMainForm.kpFrame2_36.ResumeLayout(True)
    End Sub

End Module
