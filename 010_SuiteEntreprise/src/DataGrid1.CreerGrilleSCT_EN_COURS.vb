' Builds at runtime a read-only DevExpress grid that lists records and docks it inside the panel
' kpFrame2_SCT6 of gfrmMainForm. The module fields hold the grid control, its single GridView and
' eight columns. CreerGrilleSCT_EN_COURS creates them, configures them inside BeginInit/EndInit
' and SuspendLayout/ResumeLayout brackets, then adds the control to the panel. No data is bound
' here: columns match data by FieldName, so whatever later sets the grid's DataSource must expose
' fields with those names. Each call creates new instances and adds another control to the panel,
' after which the fields refer to the newest grid.
Imports System.Reflection
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraLayout
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils
Imports System.ComponentModel
Imports DevExpress.XtraBars

Partial Module DataGrid1

#Region "Déclarations (champs et propriétés) : SCT en cours de traitement"

    ''' <summary>
    ''' Because these fields are WithEvents, any Handles clause on them is attached to whichever
    ''' instance is currently assigned, so handlers follow the objects created by
    ''' CreerGrilleSCT_EN_COURS.
    ''' </summary>
    Friend WithEvents gcFrame2SCTEncours As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame2SCTEncours As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' CT_NUM is never made visible, but it stays in the view's Columns collection, so its value
    ''' can still be read per row by code that works on the selected rows.
    ''' </summary>
    Friend WithEvents colSCTEncoursFrame2GrilleCT_NUM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTEncoursFrame2GrilleCT_EXECUTION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTEncoursFrame2GrilleCT_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTEncoursFrame2GrilleCT_REPERE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTEncoursFrame2GrilleBENEF_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTEncoursFrame2GrilleCT_RS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTEncoursFrame2GrilleCT_REF_OPE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTEncoursFrame2GrilleCT_RI As DevExpress.XtraGrid.Columns.GridColumn

#End Region

#Region "Procédures : SCT en cours de traitement"

    ''' <summary>
    ''' Every field must be assigned before any property is set, because the view and grid reference
    ''' each other and the columns are added to the view as a group.
    ''' </summary>
    Public Sub CreerGrilleSCT_EN_COURS()

        gcFrame2SCTEncours = New DevExpress.XtraGrid.GridControl
        gvFrame2SCTEncours = New DevExpress.XtraGrid.Views.Grid.GridView
        colSCTEncoursFrame2GrilleCT_NUM = New DevExpress.XtraGrid.Columns.GridColumn
        colSCTEncoursFrame2GrilleCT_EXECUTION = New DevExpress.XtraGrid.Columns.GridColumn
        colSCTEncoursFrame2GrilleCT_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn
        colSCTEncoursFrame2GrilleCT_REPERE = New DevExpress.XtraGrid.Columns.GridColumn
        colSCTEncoursFrame2GrilleBENEF_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        colSCTEncoursFrame2GrilleCT_RS = New DevExpress.XtraGrid.Columns.GridColumn
        colSCTEncoursFrame2GrilleCT_REF_OPE = New DevExpress.XtraGrid.Columns.GridColumn
        colSCTEncoursFrame2GrilleCT_RI = New DevExpress.XtraGrid.Columns.GridColumn

        ' BeginInit defers the grid's and view's internal updates while dozens of properties
        ' change. The matching EndInit calls come after all configuration, so the view is rebuilt
        ' once with its final settings.
        CType(gcFrame2SCTEncours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2SCTEncours, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Layout of the host panel is suspended so that adding a docked control does not trigger
        ' intermediate layout passes. It is resumed at the end of the procedure.
        gfrmMainForm.kpFrame2_SCT6.SuspendLayout()
        '
        'gcFrame2SCTEncours
        '
        gcFrame2SCTEncours.Dock = System.Windows.Forms.DockStyle.Fill
        ' Location and Size are initial values only: with Dock set to Fill, the panel's layout
        ' pass resizes the grid to its client area.
        gcFrame2SCTEncours.Location = New System.Drawing.Point(0, 0)
        gcFrame2SCTEncours.MainView = gvFrame2SCTEncours
        gcFrame2SCTEncours.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2SCTEncours.Name = "gcFrame2SCTEncours"
        gcFrame2SCTEncours.Size = New System.Drawing.Size(1027, 296)
        gcFrame2SCTEncours.TabIndex = 6
        ' The view must be both the MainView and a member of ViewCollection for the grid to own
        ' and display it.
        gcFrame2SCTEncours.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2SCTEncours})
        '
        'gvFrame2SCTEncours
        '
        gvFrame2SCTEncours.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The order in this array only sets the collection order. On-screen order comes from each
        ' column's VisibleIndex, and a column with no Visible setting stays hidden.
        gvFrame2SCTEncours.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colSCTEncoursFrame2GrilleCT_NUM, colSCTEncoursFrame2GrilleCT_EXECUTION, colSCTEncoursFrame2GrilleCT_MONTANT, colSCTEncoursFrame2GrilleCT_REPERE, colSCTEncoursFrame2GrilleBENEF_CODE, colSCTEncoursFrame2GrilleCT_RS, colSCTEncoursFrame2GrilleCT_REF_OPE, colSCTEncoursFrame2GrilleCT_RI})
        ' Together with EnableAppearanceFocusedCell = False below, this highlights the whole
        ' focused row instead of a single cell, which suits a read-only list.
        gvFrame2SCTEncours.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        gvFrame2SCTEncours.GridControl = gcFrame2SCTEncours
        gvFrame2SCTEncours.Name = "gvFrame2SCTEncours"
        gvFrame2SCTEncours.NewItemRowText = "Aucun élément n'est sélectionné"
        ' With editing off, typing jumps to the next row whose focused-column text starts with the
        ' typed characters. CT_NUM opts out of this search.
        gvFrame2SCTEncours.OptionsBehavior.AllowIncrementalSearch = True
        gvFrame2SCTEncours.OptionsBehavior.Editable = False
        ' LayoutVersion is compared when a saved layout is restored, so raising it lets
        ' layout-restore code distinguish older saved layouts.
        gvFrame2SCTEncours.OptionsLayout.LayoutVersion = "1"
        gvFrame2SCTEncours.OptionsSelection.EnableAppearanceFocusedCell = False
        ' Several rows can be selected at once, so code acting on this grid must read the
        ' selection rather than only the focused row.
        gvFrame2SCTEncours.OptionsSelection.MultiSelect = True
        ' The group panel, row indicator and filtering UI are all turned off, which keeps the list
        ' flat and unfiltered for the user.
        gvFrame2SCTEncours.OptionsView.ShowGroupPanel = False
        gvFrame2SCTEncours.OptionsView.ShowIndicator = False
        gvFrame2SCTEncours.OptionsCustomization.AllowFilter = False
        gvFrame2SCTEncours.PaintStyleName = "Skin"
        ' Rows start sorted by execution date, earliest first. Column sorting is not disabled, so
        ' a header click can still change the sort.
        gvFrame2SCTEncours.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colSCTEncoursFrame2GrilleCT_EXECUTION, DevExpress.Data.ColumnSortOrder.Ascending)})
        gvFrame2SCTEncours.ViewCaption = "Portefeuille"
        '
        'colSCTEncoursFrame2GrilleCT_NUM
        '
        colSCTEncoursFrame2GrilleCT_NUM.Caption = "CT_NUM"
        colSCTEncoursFrame2GrilleCT_NUM.FieldName = "CT_NUM"
        colSCTEncoursFrame2GrilleCT_NUM.Name = "colSCTEncoursFrame2GrilleCT_NUM"
        ' CT_NUM is locked in every way: it cannot be edited, focused, grouped, merged, moved or
        ' resized, has no caption, and is hidden from the customization form. The user therefore
        ' has no way to bring it into view.
        colSCTEncoursFrame2GrilleCT_NUM.OptionsColumn.AllowEdit = False
        colSCTEncoursFrame2GrilleCT_NUM.OptionsColumn.AllowFocus = False
        colSCTEncoursFrame2GrilleCT_NUM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSCTEncoursFrame2GrilleCT_NUM.OptionsColumn.AllowIncrementalSearch = False
        colSCTEncoursFrame2GrilleCT_NUM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSCTEncoursFrame2GrilleCT_NUM.OptionsColumn.AllowMove = False
        colSCTEncoursFrame2GrilleCT_NUM.OptionsColumn.AllowSize = False
        colSCTEncoursFrame2GrilleCT_NUM.OptionsColumn.FixedWidth = True
        colSCTEncoursFrame2GrilleCT_NUM.OptionsColumn.ReadOnly = True
        colSCTEncoursFrame2GrilleCT_NUM.OptionsColumn.ShowCaption = False
        colSCTEncoursFrame2GrilleCT_NUM.OptionsColumn.ShowInCustomizationForm = False
        ' UnboundType only matters when the data source has no field named by FieldName. In that
        ' case the column becomes unbound and its values must come from the view's unbound-data
        ' event.
        colSCTEncoursFrame2GrilleCT_NUM.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        '
        'colSCTEncoursFrame2GrilleCT_EXECUTION
        '
        colSCTEncoursFrame2GrilleCT_EXECUTION.Caption = "Exécution"
        ' "d" is the current culture's short date pattern, so any time part of CT_EXECUTION is not
        ' shown.
        colSCTEncoursFrame2GrilleCT_EXECUTION.DisplayFormat.FormatString = "d"
        colSCTEncoursFrame2GrilleCT_EXECUTION.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colSCTEncoursFrame2GrilleCT_EXECUTION.FieldName = "CT_EXECUTION"
        ' MinWidth stops the user from shrinking the column below this size. Width is the starting
        ' width, so it must not be smaller than MinWidth.
        colSCTEncoursFrame2GrilleCT_EXECUTION.MinWidth = 75
        colSCTEncoursFrame2GrilleCT_EXECUTION.Name = "colSCTEncoursFrame2GrilleCT_EXECUTION"
        colSCTEncoursFrame2GrilleCT_EXECUTION.OptionsColumn.AllowEdit = False
        colSCTEncoursFrame2GrilleCT_EXECUTION.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colSCTEncoursFrame2GrilleCT_EXECUTION.Visible = True
        colSCTEncoursFrame2GrilleCT_EXECUTION.VisibleIndex = 0
        colSCTEncoursFrame2GrilleCT_EXECUTION.Width = 96
        '
        'colSCTEncoursFrame2GrilleCT_MONTANT
        '
        colSCTEncoursFrame2GrilleCT_MONTANT.AppearanceCell.Options.UseTextOptions = True
        ' Cell and header text are both right-aligned so the amounts line up by their last digit
        ' under their caption.
        colSCTEncoursFrame2GrilleCT_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colSCTEncoursFrame2GrilleCT_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        colSCTEncoursFrame2GrilleCT_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colSCTEncoursFrame2GrilleCT_MONTANT.Caption = "Montant (EUR)"
        ' "n" applies group separators and the culture's default decimals. Under a French culture,
        ' for example, 1234.5 is displayed as 1 234,50.
        colSCTEncoursFrame2GrilleCT_MONTANT.DisplayFormat.FormatString = "n"
        colSCTEncoursFrame2GrilleCT_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colSCTEncoursFrame2GrilleCT_MONTANT.FieldName = "CT_MONTANT"
        colSCTEncoursFrame2GrilleCT_MONTANT.MinWidth = 100
        colSCTEncoursFrame2GrilleCT_MONTANT.Name = "colSCTEncoursFrame2GrilleCT_MONTANT"
        colSCTEncoursFrame2GrilleCT_MONTANT.OptionsColumn.AllowEdit = False
        colSCTEncoursFrame2GrilleCT_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        colSCTEncoursFrame2GrilleCT_MONTANT.Visible = True
        colSCTEncoursFrame2GrilleCT_MONTANT.VisibleIndex = 1
        colSCTEncoursFrame2GrilleCT_MONTANT.Width = 130
        '
        'colSCTEncoursFrame2GrilleCT_REPERE
        '
        colSCTEncoursFrame2GrilleCT_REPERE.Caption = "Groupe"
        colSCTEncoursFrame2GrilleCT_REPERE.FieldName = "CT_REPERE"
        colSCTEncoursFrame2GrilleCT_REPERE.MinWidth = 60
        colSCTEncoursFrame2GrilleCT_REPERE.Name = "colSCTEncoursFrame2GrilleCT_REPERE"
        colSCTEncoursFrame2GrilleCT_REPERE.OptionsColumn.AllowEdit = False
        colSCTEncoursFrame2GrilleCT_REPERE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSCTEncoursFrame2GrilleCT_REPERE.Visible = True
        colSCTEncoursFrame2GrilleCT_REPERE.VisibleIndex = 2
        colSCTEncoursFrame2GrilleCT_REPERE.Width = 180
        '
        'colSCTEncoursFrame2GrilleBENEF_CODE
        '
        colSCTEncoursFrame2GrilleBENEF_CODE.AppearanceCell.Options.UseTextOptions = True
        ' Near alignment is set explicitly so the code is shown left-aligned, even if the data
        ' arrives as a number that would otherwise be right-aligned.
        colSCTEncoursFrame2GrilleBENEF_CODE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colSCTEncoursFrame2GrilleBENEF_CODE.Caption = "Code bénéficiaire"
        colSCTEncoursFrame2GrilleBENEF_CODE.FieldName = "BENEF_CODE"
        colSCTEncoursFrame2GrilleBENEF_CODE.MinWidth = 110
        colSCTEncoursFrame2GrilleBENEF_CODE.Name = "colSCTEncoursFrame2GrilleBENEF_CODE"
        colSCTEncoursFrame2GrilleBENEF_CODE.OptionsColumn.AllowEdit = False
        colSCTEncoursFrame2GrilleBENEF_CODE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSCTEncoursFrame2GrilleBENEF_CODE.Visible = True
        colSCTEncoursFrame2GrilleBENEF_CODE.VisibleIndex = 3
        colSCTEncoursFrame2GrilleBENEF_CODE.Width = 158
        '
        'colSCTEncoursFrame2GrilleCT_RS
        '
        colSCTEncoursFrame2GrilleCT_RS.Caption = "Nom ou raison sociale"
        colSCTEncoursFrame2GrilleCT_RS.FieldName = "CT_RS"
        colSCTEncoursFrame2GrilleCT_RS.MinWidth = 130
        colSCTEncoursFrame2GrilleCT_RS.Name = "colSCTEncoursFrame2GrilleCT_RS"
        colSCTEncoursFrame2GrilleCT_RS.OptionsColumn.AllowEdit = False
        colSCTEncoursFrame2GrilleCT_RS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSCTEncoursFrame2GrilleCT_RS.Visible = True
        colSCTEncoursFrame2GrilleCT_RS.VisibleIndex = 4
        colSCTEncoursFrame2GrilleCT_RS.Width = 224
        '
        'colSCTEncoursFrame2GrilleCT_REF_OPE
        '
        colSCTEncoursFrame2GrilleCT_REF_OPE.Caption = "Référence"
        ' This column binds to CT_REF_ID, and its Name uses REF_ID, while the field variable uses
        ' REF_OPE. A lookup by column name must therefore use colSCTEncoursFrame2GrilleCT_REF_ID.
        colSCTEncoursFrame2GrilleCT_REF_OPE.FieldName = "CT_REF_ID"
        colSCTEncoursFrame2GrilleCT_REF_OPE.MinWidth = 75
        colSCTEncoursFrame2GrilleCT_REF_OPE.Name = "colSCTEncoursFrame2GrilleCT_REF_ID"
        colSCTEncoursFrame2GrilleCT_REF_OPE.OptionsColumn.AllowEdit = False
        colSCTEncoursFrame2GrilleCT_REF_OPE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSCTEncoursFrame2GrilleCT_REF_OPE.Visible = True
        colSCTEncoursFrame2GrilleCT_REF_OPE.VisibleIndex = 5
        colSCTEncoursFrame2GrilleCT_REF_OPE.Width = 129
        '
        'colSCTEncoursFrame2GrilleCT_RI
        '
        colSCTEncoursFrame2GrilleCT_RI.Caption = "Motif"
        ' CT_RI is the last visible column (VisibleIndex 6). The visible indices run 0 to 6 with
        ' no gaps across the seven shown columns.
        colSCTEncoursFrame2GrilleCT_RI.FieldName = "CT_RI"
        colSCTEncoursFrame2GrilleCT_RI.MinWidth = 75
        colSCTEncoursFrame2GrilleCT_RI.Name = "colSCTEncoursFrame2GrilleCT_RI"
        colSCTEncoursFrame2GrilleCT_RI.OptionsColumn.AllowEdit = False
        colSCTEncoursFrame2GrilleCT_RI.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSCTEncoursFrame2GrilleCT_RI.Visible = True
        colSCTEncoursFrame2GrilleCT_RI.VisibleIndex = 6
        colSCTEncoursFrame2GrilleCT_RI.Width = 129

        '
        'frmMainForm.kpFrame2_SCT6
        '
        gfrmMainForm.kpFrame2_SCT6.Controls.Add(gcFrame2SCTEncours)

        ' EndInit runs only after the grid is added to the panel, so the control applies its final
        ' settings once it already has its parent.
        CType(gcFrame2SCTEncours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2SCTEncours, System.ComponentModel.ISupportInitialize).EndInit()
        ' Passing True performs the pending layout immediately, so the docked grid fills the panel
        ' before the next paint.
        gfrmMainForm.kpFrame2_SCT6.ResumeLayout(True)
    End Sub

#End Region

End Module
