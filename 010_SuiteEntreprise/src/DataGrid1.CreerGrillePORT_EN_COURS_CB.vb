' Builds at run time a read-only DevExpress grid whose visible columns are captioned Echéance,
' Encours and Tombées, and docks it into the main form's panel kpFrame2_132. The module-level
' WithEvents fields keep the grid control, its view and its five columns reachable from the rest
' of the partial module once CreerGrillePORT_EN_COURS_CB has run. The routine creates every object
' first. It then brackets all configuration between BeginInit/EndInit and
' SuspendLayout/ResumeLayout, links the control and view to each other, sets up each column, and
' only at the end adds the grid to the panel.
Imports System.Collections.Generic
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraCharts
Imports System.Drawing
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports System.Data.OleDb
Imports System.Windows.Forms

Partial Module DataGrid1

    'grille Encours
    Friend WithEvents gcFrame2PortEncoursCB As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' Column tied to the ID field; it is never given Visible = True, so it stays out of the
    ''' displayed columns.
    ''' </summary>
    Friend WithEvents colPortEncoursCBFrame2GrilleID As GridColumn
    Friend WithEvents colPortEncoursCBFrame2GrilleEFF_ECHEANCE As GridColumn
    Friend WithEvents colPortEncoursCBFrame2GrilleEN_COURS As GridColumn
    Friend WithEvents colPortEncoursCBFrame2GrilleTOMBEES As GridColumn
    ''' <summary>
    ''' Trailing visible column with no header caption, bound to the COL_NULL field.
    ''' </summary>
    Friend WithEvents colPortEncoursCBFrame2GrilleCOL_NULL As GridColumn

    ''' <summary>
    ''' Needs gfrmMainForm and its kpFrame2_132 panel to exist already. Each call replaces the
    ''' objects held in the module fields with new ones and adds one more grid control to that
    ''' panel.
    ''' </summary>
    Public Sub CreerGrillePORT_EN_COURS_CB()
        gcFrame2PortEncoursCB = New DevExpress.XtraGrid.GridControl()
        gvFrame2PortEncoursCB = New DevExpress.XtraGrid.Views.Grid.GridView()
        colPortEncoursCBFrame2GrilleID = New GridColumn()
        colPortEncoursCBFrame2GrilleEFF_ECHEANCE = New GridColumn()
        colPortEncoursCBFrame2GrilleEN_COURS = New GridColumn()
        colPortEncoursCBFrame2GrilleTOMBEES = New GridColumn()
        colPortEncoursCBFrame2GrilleCOL_NULL = New GridColumn()
        ' BeginInit defers the grid's internal processing of the property changes below until
        ' EndInit, and SuspendLayout stops the panel from re-laying out after each change; both
        ' are undone in reverse order at the end.
        CType(gcFrame2PortEncoursCB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2PortEncoursCB, System.ComponentModel.ISupportInitialize).BeginInit()
        gfrmMainForm.kpFrame2_132.SuspendLayout()
        '
        'gcFrame2GrillePortEncoursCB
        '
        gcFrame2PortEncoursCB.Dock = System.Windows.Forms.DockStyle.Fill
        gcFrame2PortEncoursCB.Location = New System.Drawing.Point(0, 0)
        ' The view created above becomes the grid's main view and is also registered in
        ' ViewCollection; the view is pointed back at the control further down, so both sides of
        ' the link are set.
        gcFrame2PortEncoursCB.MainView = gvFrame2PortEncoursCB
        gcFrame2PortEncoursCB.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2PortEncoursCB.Name = "gcFrame2PortEncoursCB"
        ' Dock = Fill stretches the grid over the panel, so this size only matters until the first
        ' layout pass.
        gcFrame2PortEncoursCB.Size = New System.Drawing.Size(1046, 351)
        gcFrame2PortEncoursCB.TabIndex = 3
        gcFrame2PortEncoursCB.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2PortEncoursCB})
        '
        'gvFrame2GrillePortEncoursCB
        '
        gvFrame2PortEncoursCB.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The order in this collection does not decide the display order; each column's
        ' VisibleIndex does.
        gvFrame2PortEncoursCB.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colPortEncoursCBFrame2GrilleID, colPortEncoursCBFrame2GrilleEFF_ECHEANCE, colPortEncoursCBFrame2GrilleEN_COURS, colPortEncoursCBFrame2GrilleTOMBEES, colPortEncoursCBFrame2GrilleCOL_NULL})
        gvFrame2PortEncoursCB.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        gvFrame2PortEncoursCB.GridControl = gcFrame2PortEncoursCB
        gvFrame2PortEncoursCB.Name = "gvFrame2PortEncoursCB"
        gvFrame2PortEncoursCB.NewItemRowText = "Aucun élément n'est sélectionné"
        gvFrame2PortEncoursCB.OptionsBehavior.AllowIncrementalSearch = True
        ' Editable = False, together with AllowEdit = False on every column, keeps the grid
        ' display-only, while MultiSelect still lets the user select several rows.
        gvFrame2PortEncoursCB.OptionsBehavior.Editable = False
        gvFrame2PortEncoursCB.OptionsLayout.LayoutVersion = "1"
        gvFrame2PortEncoursCB.OptionsSelection.EnableAppearanceFocusedCell = False
        gvFrame2PortEncoursCB.OptionsSelection.MultiSelect = True
        gvFrame2PortEncoursCB.OptionsView.ShowGroupPanel = False
        gvFrame2PortEncoursCB.OptionsView.ShowIndicator = False
        ' Group panel, row indicator and column filtering are all switched off, which leaves a
        ' plain list.
        gvFrame2PortEncoursCB.OptionsCustomization.AllowFilter = False
        gvFrame2PortEncoursCB.PaintStyleName = "Skin"
        ' Rows are first sorted ascending on the due-date column, so the row with the earliest
        ' EFF_ECHEANCE appears at the top whatever order the source uses.
        gvFrame2PortEncoursCB.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colPortEncoursCBFrame2GrilleEFF_ECHEANCE, DevExpress.Data.ColumnSortOrder.Ascending)})
        gvFrame2PortEncoursCB.ViewCaption = "Portefeuille"
        '
        'gvFrame2GrillePortEncoursCBColID
        '
        colPortEncoursCBFrame2GrilleID.Caption = "ID"
        colPortEncoursCBFrame2GrilleID.FieldName = "ID"
        colPortEncoursCBFrame2GrilleID.Name = "colPortEncoursCBFrame2GrilleID"
        ' Editing, focus, grouping, incremental search, merging, moving and resizing are all
        ' blocked for this column, and it is hidden from the customization form, so users cannot
        ' bring it into view.
        colPortEncoursCBFrame2GrilleID.OptionsColumn.AllowEdit = False
        colPortEncoursCBFrame2GrilleID.OptionsColumn.AllowFocus = False
        colPortEncoursCBFrame2GrilleID.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPortEncoursCBFrame2GrilleID.OptionsColumn.AllowIncrementalSearch = False
        colPortEncoursCBFrame2GrilleID.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPortEncoursCBFrame2GrilleID.OptionsColumn.AllowMove = False
        colPortEncoursCBFrame2GrilleID.OptionsColumn.AllowSize = False
        colPortEncoursCBFrame2GrilleID.OptionsColumn.FixedWidth = True
        colPortEncoursCBFrame2GrilleID.OptionsColumn.ReadOnly = True
        colPortEncoursCBFrame2GrilleID.OptionsColumn.ShowCaption = False
        colPortEncoursCBFrame2GrilleID.OptionsColumn.ShowInCustomizationForm = False
        colPortEncoursCBFrame2GrilleID.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        '
        'gvFrame2GrillePortEncoursCBColEFF_ECHEANCE
        '
        colPortEncoursCBFrame2GrilleEFF_ECHEANCE.Caption = "Echéance"
        ' Format string "d" with the DateTime type shows only the short date of the current
        ' culture, without the time part.
        colPortEncoursCBFrame2GrilleEFF_ECHEANCE.DisplayFormat.FormatString = "d"
        colPortEncoursCBFrame2GrilleEFF_ECHEANCE.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colPortEncoursCBFrame2GrilleEFF_ECHEANCE.FieldName = "EFF_ECHEANCE"
        colPortEncoursCBFrame2GrilleEFF_ECHEANCE.Name = "colPortEncoursCBFrame2GrilleEFF_ECHEANCE"
        colPortEncoursCBFrame2GrilleEFF_ECHEANCE.OptionsColumn.AllowEdit = False
        colPortEncoursCBFrame2GrilleEFF_ECHEANCE.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colPortEncoursCBFrame2GrilleEFF_ECHEANCE.Visible = True
        colPortEncoursCBFrame2GrilleEFF_ECHEANCE.VisibleIndex = 0
        ' The four visible widths add up to 229 + 211 + 271 + 335 = 1046, which matches the
        ' control width set above.
        colPortEncoursCBFrame2GrilleEFF_ECHEANCE.Width = 229
        '
        'gvFrame2GrillePortEncoursCBColEN_COURS
        '
        colPortEncoursCBFrame2GrilleEN_COURS.AppearanceHeader.Options.UseTextOptions = True
        colPortEncoursCBFrame2GrilleEN_COURS.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colPortEncoursCBFrame2GrilleEN_COURS.Caption = "Encours"
        ' Numeric format "n" applies the culture's group separator and two decimals. For example,
        ' 1234.5 shows as 1,234.50 under en-US or as 1 234,50 under fr-FR.
        colPortEncoursCBFrame2GrilleEN_COURS.DisplayFormat.FormatString = "n"
        colPortEncoursCBFrame2GrilleEN_COURS.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colPortEncoursCBFrame2GrilleEN_COURS.FieldName = "EN_COURS"
        colPortEncoursCBFrame2GrilleEN_COURS.Name = "colPortEncoursCBFrame2GrilleEN_COURS"
        colPortEncoursCBFrame2GrilleEN_COURS.OptionsColumn.AllowEdit = False
        colPortEncoursCBFrame2GrilleEN_COURS.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        colPortEncoursCBFrame2GrilleEN_COURS.Visible = True
        colPortEncoursCBFrame2GrilleEN_COURS.VisibleIndex = 1
        colPortEncoursCBFrame2GrilleEN_COURS.Width = 211
        '
        'gvFrame2GrillePortEncoursCBColTOMBEES
        '
        colPortEncoursCBFrame2GrilleTOMBEES.AppearanceCell.Options.UseTextOptions = True
        colPortEncoursCBFrame2GrilleTOMBEES.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colPortEncoursCBFrame2GrilleTOMBEES.AppearanceHeader.Options.UseTextOptions = True
        colPortEncoursCBFrame2GrilleTOMBEES.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colPortEncoursCBFrame2GrilleTOMBEES.Caption = "Tombées"
        colPortEncoursCBFrame2GrilleTOMBEES.DisplayFormat.FormatString = "n"
        colPortEncoursCBFrame2GrilleTOMBEES.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colPortEncoursCBFrame2GrilleTOMBEES.FieldName = "TOMBEES"
        colPortEncoursCBFrame2GrilleTOMBEES.Name = "colPortEncoursCBFrame2GrilleTOMBEES"
        colPortEncoursCBFrame2GrilleTOMBEES.OptionsColumn.AllowEdit = False
        ' Grouping and cell merging are turned off for this column, so equal amounts in adjacent
        ' rows stay as separate cells.
        colPortEncoursCBFrame2GrilleTOMBEES.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPortEncoursCBFrame2GrilleTOMBEES.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPortEncoursCBFrame2GrilleTOMBEES.OptionsColumn.ReadOnly = True
        colPortEncoursCBFrame2GrilleTOMBEES.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        colPortEncoursCBFrame2GrilleTOMBEES.Visible = True
        colPortEncoursCBFrame2GrilleTOMBEES.VisibleIndex = 2
        colPortEncoursCBFrame2GrilleTOMBEES.Width = 271
        '
        'gvFrame2GrillePortEncoursCBColCOL_NULL
        '
        colPortEncoursCBFrame2GrilleCOL_NULL.Caption = "COL_NULL"
        colPortEncoursCBFrame2GrilleCOL_NULL.FieldName = "COL_NULL"
        colPortEncoursCBFrame2GrilleCOL_NULL.Name = "colPortEncoursCBFrame2GrilleCOL_NULL"
        colPortEncoursCBFrame2GrilleCOL_NULL.OptionsColumn.AllowEdit = False
        colPortEncoursCBFrame2GrilleCOL_NULL.OptionsColumn.AllowFocus = False
        colPortEncoursCBFrame2GrilleCOL_NULL.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPortEncoursCBFrame2GrilleCOL_NULL.OptionsColumn.AllowIncrementalSearch = False
        colPortEncoursCBFrame2GrilleCOL_NULL.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPortEncoursCBFrame2GrilleCOL_NULL.OptionsColumn.AllowMove = False
        colPortEncoursCBFrame2GrilleCOL_NULL.OptionsColumn.ReadOnly = True
        colPortEncoursCBFrame2GrilleCOL_NULL.OptionsColumn.ShowCaption = False
        colPortEncoursCBFrame2GrilleCOL_NULL.OptionsColumn.ShowInCustomizationForm = False
        colPortEncoursCBFrame2GrilleCOL_NULL.UnboundType = DevExpress.Data.UnboundColumnType.String
        colPortEncoursCBFrame2GrilleCOL_NULL.Visible = True
        colPortEncoursCBFrame2GrilleCOL_NULL.VisibleIndex = 3
        colPortEncoursCBFrame2GrilleCOL_NULL.Width = 335
        '
        'ModGrid_kpFrame2_132.gcFrame2GrillePortEncoursCB - ajout des composants du DataGridView1
        '
        gfrmMainForm.kpFrame2_132.Controls.Add(gcFrame2PortEncoursCB)
        CType(gcFrame2PortEncoursCB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2PortEncoursCB, System.ComponentModel.ISupportInitialize).EndInit()
        gfrmMainForm.kpFrame2_132.ResumeLayout(True)
    End Sub

    ''' <summary>
    ''' Declared WithEvents, so event handlers elsewhere in the partial module can attach to this
    ''' view with Handles clauses once the routine above has assigned it.
    ''' </summary>
    Friend WithEvents gvFrame2PortEncoursCB As DevExpress.XtraGrid.Views.Grid.GridView

End Module
