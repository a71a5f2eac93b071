' Builds a read-only grid of PRE_ records at run time and docks it inside the kpFrame2_46
' container of gfrmMainForm. CreerGrillePREL_EN_COURS creates the control, its single GridView and
' eight columns, and stores each in a module-level field. It configures them between
' BeginInit/SuspendLayout and EndInit/ResumeLayout, then adds the control to the container.
' gfrmMainForm and its kpFrame2_46 must already exist when the method runs. No data source is
' assigned here, so the grid stays empty until one is bound, and that source's field names must
' match the columns' FieldName values.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid

Partial Module DataGrid1
    ''' <summary>
    ''' These are module-level WithEvents fields, so other members of DataGrid1 can reach the grid
    ''' and any Handles clauses attach to it. Assigning a new instance to a WithEvents field moves
    ''' such handlers from the old object to the new one.
    ''' </summary>
    Friend WithEvents gcFrame2PrelEncours As GridControl
    Friend WithEvents gvFrame2PrelEncours As GridView
    ''' <summary>
    ''' There is one column per record field, and the text after Grille in each name repeats the
    ''' FieldName that column binds to.
    ''' </summary>
    Friend WithEvents colPrelEncoursFrame2GrillePRE_NUM As GridColumn
    Friend WithEvents colPrelEncoursFrame2GrilleDEST_CODE As GridColumn
    Friend WithEvents colPrelEncoursFrame2GrillePRE_RS As GridColumn
    Friend WithEvents colPrelEncoursFrame2GrillePRE_MONTANT As GridColumn
    Friend WithEvents colPrelEncoursFrame2GrillePRE_EXECUTION As GridColumn
    Friend WithEvents colPrelEncoursFrame2GrillePRE_LIBELLE As GridColumn
    Friend WithEvents colPrelEncoursFrame2GrillePRE_REF As GridColumn
    Friend WithEvents colPrelEncoursFrame2GrillePRE_REPERE As GridColumn

    ''' <summary>
    ''' Each call creates a complete new set of objects and adds another control to kpFrame2_46.
    ''' Afterwards the fields refer only to the most recently built grid.
    ''' </summary>
    Public Sub CreerGrillePREL_EN_COURS()
            gcFrame2PrelEncours = New GridControl
            gvFrame2PrelEncours = New GridView
            colPrelEncoursFrame2GrillePRE_NUM = New GridColumn
            colPrelEncoursFrame2GrilleDEST_CODE = New GridColumn
            colPrelEncoursFrame2GrillePRE_RS = New GridColumn
            colPrelEncoursFrame2GrillePRE_MONTANT = New GridColumn
            colPrelEncoursFrame2GrillePRE_EXECUTION = New GridColumn
            colPrelEncoursFrame2GrillePRE_LIBELLE = New GridColumn
            colPrelEncoursFrame2GrillePRE_REF = New GridColumn
            colPrelEncoursFrame2GrillePRE_REPERE = New GridColumn

            ' BeginInit on both grid objects defers their internal setup until the matching
            ' EndInit calls at the end, so the property assignments below are applied together.
            CType(gcFrame2PrelEncours, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(gvFrame2PrelEncours, System.ComponentModel.ISupportInitialize).BeginInit()
            ' The host's layout is suspended so that docking the new grid costs one layout pass,
            ' done in ResumeLayout(True), instead of one per change.
            gfrmMainForm.kpFrame2_46.SuspendLayout()
            '
            'gcFrame2PrelEncours
            '
            gcFrame2PrelEncours.Dock = System.Windows.Forms.DockStyle.Fill
            ' Location and Size are only starting values. Because Dock is Fill, the control is
            ' resized to fill kpFrame2_46 once it is added.
            gcFrame2PrelEncours.Location = New System.Drawing.Point(0, 0)
            ' The view is linked three ways: it is the MainView, the only entry in ViewCollection,
            ' and it points back through its own GridControl property.
            gcFrame2PrelEncours.MainView = gvFrame2PrelEncours

            gcFrame2PrelEncours.Margin = New System.Windows.Forms.Padding(0)
            gcFrame2PrelEncours.Name = "gcFrame2PrelEncours"

            gcFrame2PrelEncours.Size = New System.Drawing.Size(1030, 332)
            gcFrame2PrelEncours.TabIndex = 4
            gcFrame2PrelEncours.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2PrelEncours})
            '
            'gvFrame2PrelEncours
            '
            gvFrame2PrelEncours.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
            ' The order of this array fixes the Columns collection order, not the on-screen order.
            ' Screen order comes from each column's VisibleIndex.
            gvFrame2PrelEncours.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colPrelEncoursFrame2GrillePRE_NUM, colPrelEncoursFrame2GrilleDEST_CODE, colPrelEncoursFrame2GrillePRE_RS, colPrelEncoursFrame2GrillePRE_MONTANT, colPrelEncoursFrame2GrillePRE_EXECUTION, colPrelEncoursFrame2GrillePRE_LIBELLE, colPrelEncoursFrame2GrillePRE_REF, colPrelEncoursFrame2GrillePRE_REPERE})
            ' CellFocus draws a focus frame around the focused cell, while
            ' EnableAppearanceFocusedCell False below stops that cell from getting its own
            ' highlight colour.
            gvFrame2PrelEncours.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
            gvFrame2PrelEncours.GridControl = gcFrame2PrelEncours
            gvFrame2PrelEncours.Name = "gvFrame2PrelEncours"
            gvFrame2PrelEncours.NewItemRowText = "Aucun élément n'est sélectionné"
            ' AllowIncrementalSearch still works with the view read-only: typing jumps to the
            ' first row whose value in the focused column starts with the typed text.
            gvFrame2PrelEncours.OptionsBehavior.AllowIncrementalSearch = True
            gvFrame2PrelEncours.OptionsBehavior.Editable = False
            ' The LayoutVersion string is stored with saved layouts, so changing it lets a restore
            ' recognise a layout saved under an older value.
            gvFrame2PrelEncours.OptionsLayout.LayoutVersion = "1"
            gvFrame2PrelEncours.OptionsSelection.EnableAppearanceFocusedCell = False
            ' Several rows can be selected at once with Ctrl or Shift clicks, so code that acts on
            ' the choice must read the selected rows, not only the focused row.
            gvFrame2PrelEncours.OptionsSelection.MultiSelect = True
            ' The group panel, row indicator and header filter buttons are all hidden, leaving
            ' plain headers that still sort on click.
            gvFrame2PrelEncours.OptionsView.ShowGroupPanel = False
            gvFrame2PrelEncours.OptionsView.ShowIndicator = False
            gvFrame2PrelEncours.OptionsCustomization.AllowFilter = False
            gvFrame2PrelEncours.PaintStyleName = "Skin"
            ' Rows are initially sorted by PRE_EXECUTION, earliest first, whatever order the data
            ' source delivers them in. Because that column also has VisibleIndex 0, the sort key
            ' is the leftmost column.
            gvFrame2PrelEncours.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colPrelEncoursFrame2GrillePRE_EXECUTION, DevExpress.Data.ColumnSortOrder.Ascending)})
            gvFrame2PrelEncours.ViewCaption = "Portefeuille"
            '
            'colPrelEncoursFrame2GrillePRE_NUM
            '
            colPrelEncoursFrame2GrillePRE_NUM.Caption = "PRE_NUM"
            ' PRE_NUM is never made Visible, so it stays hidden. ShowInCustomizationForm False
            ' stops users from bringing it back, yet its value can still be read from the row.
            colPrelEncoursFrame2GrillePRE_NUM.FieldName = "PRE_NUM"
            colPrelEncoursFrame2GrillePRE_NUM.Name = "colPrelEncoursFrame2GrillePRE_NUM"
            colPrelEncoursFrame2GrillePRE_NUM.OptionsColumn.AllowEdit = False
            colPrelEncoursFrame2GrillePRE_NUM.OptionsColumn.AllowFocus = False
            colPrelEncoursFrame2GrillePRE_NUM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
            colPrelEncoursFrame2GrillePRE_NUM.OptionsColumn.AllowIncrementalSearch = False
            colPrelEncoursFrame2GrillePRE_NUM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
            colPrelEncoursFrame2GrillePRE_NUM.OptionsColumn.AllowMove = False
            colPrelEncoursFrame2GrillePRE_NUM.OptionsColumn.AllowSize = False
            colPrelEncoursFrame2GrillePRE_NUM.OptionsColumn.FixedWidth = True
            colPrelEncoursFrame2GrillePRE_NUM.OptionsColumn.ReadOnly = True
            colPrelEncoursFrame2GrillePRE_NUM.OptionsColumn.ShowCaption = False
            colPrelEncoursFrame2GrillePRE_NUM.OptionsColumn.ShowInCustomizationForm = False
            colPrelEncoursFrame2GrillePRE_NUM.UnboundType = DevExpress.Data.UnboundColumnType.Integer
            '
            'colPrelEncoursFrame2GrilleDEST_CODE
            '
            colPrelEncoursFrame2GrilleDEST_CODE.AppearanceCell.Options.UseTextOptions = True
            ' HAlignment only takes effect because UseTextOptions is True. It forces the code text
            ' to the left.
            colPrelEncoursFrame2GrilleDEST_CODE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
            colPrelEncoursFrame2GrilleDEST_CODE.Caption = "Code destinataire"
            colPrelEncoursFrame2GrilleDEST_CODE.FieldName = "DEST_CODE"
            colPrelEncoursFrame2GrilleDEST_CODE.MinWidth = 110
            colPrelEncoursFrame2GrilleDEST_CODE.Name = "colPrelEncoursFrame2GrilleDEST_CODE"
            colPrelEncoursFrame2GrilleDEST_CODE.OptionsColumn.AllowEdit = False
            colPrelEncoursFrame2GrilleDEST_CODE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
            colPrelEncoursFrame2GrilleDEST_CODE.Visible = True
            ' The resulting screen order is: Exécution, Montant, Code destinataire, Nom ou raison
            ' sociale, Libellé, Référence, Groupe.
            colPrelEncoursFrame2GrilleDEST_CODE.VisibleIndex = 2
            colPrelEncoursFrame2GrilleDEST_CODE.Width = 231
            '
            'colPrelEncoursFrame2GrillePRE_RS
            '
            colPrelEncoursFrame2GrillePRE_RS.Caption = "Nom ou raison sociale"
            colPrelEncoursFrame2GrillePRE_RS.FieldName = "PRE_RS"
            colPrelEncoursFrame2GrillePRE_RS.MinWidth = 135
            colPrelEncoursFrame2GrillePRE_RS.Name = "colPrelEncoursFrame2GrillePRE_RS"
            colPrelEncoursFrame2GrillePRE_RS.OptionsColumn.AllowEdit = False
            colPrelEncoursFrame2GrillePRE_RS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
            colPrelEncoursFrame2GrillePRE_RS.Visible = True
            colPrelEncoursFrame2GrillePRE_RS.VisibleIndex = 3
            colPrelEncoursFrame2GrillePRE_RS.Width = 209
            '
            'colPrelEncoursFrame2GrillePRE_MONTANT
            '
            colPrelEncoursFrame2GrillePRE_MONTANT.AppearanceCell.Options.UseTextOptions = True
            ' Both the cells and the header are right-aligned so that amounts line up by their
            ' last digit under a matching caption.
            colPrelEncoursFrame2GrillePRE_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            colPrelEncoursFrame2GrillePRE_MONTANT.AppearanceHeader.Options.UseTextOptions = True
            colPrelEncoursFrame2GrillePRE_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            colPrelEncoursFrame2GrillePRE_MONTANT.Caption = "Montant (EUR)"
            ' "n" is the .NET number format, with group separators and the current culture's
            ' default number of decimals. For example, 1234.5 shows as 1 234,50 under a French
            ' culture. Only the display changes; sorting still uses the decimal value.
            colPrelEncoursFrame2GrillePRE_MONTANT.DisplayFormat.FormatString = "n"
            colPrelEncoursFrame2GrillePRE_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            colPrelEncoursFrame2GrillePRE_MONTANT.FieldName = "PRE_MONTANT"
            colPrelEncoursFrame2GrillePRE_MONTANT.MinWidth = 100
            colPrelEncoursFrame2GrillePRE_MONTANT.Name = "colPrelEncoursFrame2GrillePRE_MONTANT"
            colPrelEncoursFrame2GrillePRE_MONTANT.OptionsColumn.AllowEdit = False
            colPrelEncoursFrame2GrillePRE_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
            colPrelEncoursFrame2GrillePRE_MONTANT.Visible = True
            colPrelEncoursFrame2GrillePRE_MONTANT.VisibleIndex = 1
            colPrelEncoursFrame2GrillePRE_MONTANT.Width = 101
            '
            'colPrelEncoursFrame2GrillePRE_EXECUTION
            '
            colPrelEncoursFrame2GrillePRE_EXECUTION.Caption = "Exécution"
            ' "d" is the current culture's short date pattern, so any time part of PRE_EXECUTION
            ' is not shown.
            colPrelEncoursFrame2GrillePRE_EXECUTION.DisplayFormat.FormatString = "d"
            colPrelEncoursFrame2GrillePRE_EXECUTION.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
            colPrelEncoursFrame2GrillePRE_EXECUTION.FieldName = "PRE_EXECUTION"
            colPrelEncoursFrame2GrillePRE_EXECUTION.MinWidth = 75
            colPrelEncoursFrame2GrillePRE_EXECUTION.Name = "colPrelEncoursFrame2GrillePRE_EXECUTION"
            colPrelEncoursFrame2GrillePRE_EXECUTION.OptionsColumn.AllowEdit = False
            colPrelEncoursFrame2GrillePRE_EXECUTION.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
            colPrelEncoursFrame2GrillePRE_EXECUTION.Visible = True
            ' No Width is set for this column; only its MinWidth of 75 constrains it.
            colPrelEncoursFrame2GrillePRE_EXECUTION.VisibleIndex = 0
            '
            'colPrelEncoursFrame2GrillePRE_LIBELLE
            '
            colPrelEncoursFrame2GrillePRE_LIBELLE.Caption = "Libellé"
            colPrelEncoursFrame2GrillePRE_LIBELLE.FieldName = "PRE_LIBELLE"
            colPrelEncoursFrame2GrillePRE_LIBELLE.MinWidth = 60
            colPrelEncoursFrame2GrillePRE_LIBELLE.Name = "colPrelEncoursFrame2GrillePRE_LIBELLE"
            colPrelEncoursFrame2GrillePRE_LIBELLE.OptionsColumn.AllowEdit = False
            colPrelEncoursFrame2GrillePRE_LIBELLE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
            colPrelEncoursFrame2GrillePRE_LIBELLE.Visible = True
            colPrelEncoursFrame2GrillePRE_LIBELLE.VisibleIndex = 4
            colPrelEncoursFrame2GrillePRE_LIBELLE.Width = 141
            '
            'colPrelEncoursFrame2GrillePRE_REF
            '
            colPrelEncoursFrame2GrillePRE_REF.Caption = "Référence"
            colPrelEncoursFrame2GrillePRE_REF.FieldName = "PRE_REF"
            colPrelEncoursFrame2GrillePRE_REF.MinWidth = 70
            colPrelEncoursFrame2GrillePRE_REF.Name = "colPrelEncoursFrame2GrillePRE_REF"
            colPrelEncoursFrame2GrillePRE_REF.OptionsColumn.AllowEdit = False
            colPrelEncoursFrame2GrillePRE_REF.UnboundType = DevExpress.Data.UnboundColumnType.[String]
            colPrelEncoursFrame2GrillePRE_REF.Visible = True
            colPrelEncoursFrame2GrillePRE_REF.VisibleIndex = 5
            colPrelEncoursFrame2GrillePRE_REF.Width = 101
            '
            'colPrelEncoursFrame2GrillePRE_REPERE
            '
            colPrelEncoursFrame2GrillePRE_REPERE.Caption = "Groupe"
            ' The caption reads Groupe while the bound field is PRE_REPERE, so code must use the
            ' field name to look up this value.
            colPrelEncoursFrame2GrillePRE_REPERE.FieldName = "PRE_REPERE"
            colPrelEncoursFrame2GrillePRE_REPERE.MinWidth = 60
            colPrelEncoursFrame2GrillePRE_REPERE.Name = "colPrelEncoursFrame2GrillePRE_REPERE"
            colPrelEncoursFrame2GrillePRE_REPERE.OptionsColumn.AllowEdit = False
            colPrelEncoursFrame2GrillePRE_REPERE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
            colPrelEncoursFrame2GrillePRE_REPERE.Visible = True
            colPrelEncoursFrame2GrillePRE_REPERE.VisibleIndex = 6
            colPrelEncoursFrame2GrillePRE_REPERE.Width = 172
            '
            'Frame2
            '
            gfrmMainForm.kpFrame2_46.Controls.Add(gcFrame2PrelEncours)
            ' EndInit runs after the control is already in the container, completing the deferred
            ' setup. ResumeLayout(True) then performs the pending layout so the docked grid fills
            ' kpFrame2_46.
            CType(gcFrame2PrelEncours, System.ComponentModel.ISupportInitialize).EndInit()
            CType(gvFrame2PrelEncours, System.ComponentModel.ISupportInitialize).EndInit()
            gfrmMainForm.kpFrame2_46.ResumeLayout(True)
    End Sub
End Module
