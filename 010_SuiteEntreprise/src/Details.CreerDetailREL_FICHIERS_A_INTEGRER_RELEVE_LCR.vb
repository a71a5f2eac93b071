' Builds a read-only DevExpress grid with one GridView and six columns, and docks it inside the
' main form's panel kpFrame3_51. The grid shows rows that carry the fields EMETEUR, DATE_RELEVE,
' MONTANT, NB_ECRITURES, RIB and DOS_NBDECIMALE. CreerDetailREL_FICHIERS_A_INTEGRER_RELEVE_LCR
' creates every object first, then sets their properties between BeginInit/EndInit and
' SuspendLayout/ResumeLayout, and finally adds the grid to the panel. The grid starts hidden and
' has no data source, so other code must show it and bind it. That code can only do so after this
' method has run.
Imports System.Math
Imports System.ComponentModel
Imports DevExpress.XtraCharts
Imports VB = Microsoft.VisualBasic
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraEditors.Repository
Imports System.Drawing

Partial Module Details


#Region "REL_FICHIERS_A_INTEGRER_RELEVE_LCR"

    ''' <summary>
    ''' These module-level WithEvents fields stay Nothing until the creation method assigns them.
    ''' Any Handles clause on them only takes effect at that assignment.
    ''' </summary>
    Friend WithEvents gcFrame3ReleveFichiersAIntegrerReleveLcr As DevExpress.XtraGrid.GridControl
    Friend WithEvents gcFrame3ReleveFichiersAIntegrerEcrituresComptables As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame3ReleveFichiersAIntegrerReleveLcr As DevExpress.XtraGrid.Views.Grid.GridView

    ''' <summary>
    ''' Each FieldName ties a column to the data-source field of the same name. DOS_NBDECIMALE is
    ''' added to the view but never made visible.
    ''' </summary>
    Friend WithEvents colReleveFichiersAIntegrerReleveLcrFrame3GrilleEMETEUR As GridColumn
    Friend WithEvents colReleveFichiersAIntegrerReleveLcrFrame3GrilleDATE_RELEVE As GridColumn
    Friend WithEvents colReleveFichiersAIntegrerReleveLcrFrame3GrilleMONTANT As GridColumn
    Friend WithEvents colReleveFichiersAIntegrerReleveLcrFrame3GrilleNB_ECRITURES As GridColumn
    Friend WithEvents colReleveFichiersAIntegrerReleveLcrFrame3GrilleRIB As GridColumn
    Friend WithEvents colReleveFichiersAIntegrerReleveLcrFrame3GrilleDOS_NBDECIMALE As GridColumn

    ''' <summary>
    ''' Each call creates fresh instances and adds one more grid to kpFrame3_51. Grids added by
    ''' earlier calls remain in the panel's Controls.
    ''' </summary>
    Public Sub CreerDetailREL_FICHIERS_A_INTEGRER_RELEVE_LCR()

        gcFrame3ReleveFichiersAIntegrerReleveLcr = New DevExpress.XtraGrid.GridControl
        gvFrame3ReleveFichiersAIntegrerReleveLcr = New DevExpress.XtraGrid.Views.Grid.GridView
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleEMETEUR = New GridColumn
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleDATE_RELEVE = New GridColumn
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleMONTANT = New GridColumn
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleNB_ECRITURES = New GridColumn
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleRIB = New GridColumn
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleDOS_NBDECIMALE = New GridColumn
        ' BeginInit defers internal updates of the grid and view while the many properties below
        ' are set. It must be balanced by the EndInit calls after the grid is added to the panel.
        CType(gcFrame3ReleveFichiersAIntegrerReleveLcr, ISupportInitialize).BeginInit()
        CType(gvFrame3ReleveFichiersAIntegrerReleveLcr, ISupportInitialize).BeginInit()
        ' Suspending the panel's layout prevents a relayout on every change. ResumeLayout(True) at
        ' the end releases it and runs the pending layout.
        General.gfrmMainForm.kpFrame3_51.SuspendLayout()
        '
        'gcFrame3ReleveFichiersAIntegrerReleveLcr
        '
        gcFrame3ReleveFichiersAIntegrerReleveLcr.Dock = System.Windows.Forms.DockStyle.Fill
        ' With Dock set to Fill, the panel's layout overrides this location and the 1089x327 size.
        ' They only apply until the first layout pass.
        gcFrame3ReleveFichiersAIntegrerReleveLcr.Location = New System.Drawing.Point(0, 0)
        ' The view is registered both as MainView and in ViewCollection, and its GridControl
        ' points back to this grid. This cross-reference lets the grid use the view for display.
        gcFrame3ReleveFichiersAIntegrerReleveLcr.MainView = gvFrame3ReleveFichiersAIntegrerReleveLcr
        gcFrame3ReleveFichiersAIntegrerReleveLcr.Margin = New System.Windows.Forms.Padding(0)
        gcFrame3ReleveFichiersAIntegrerReleveLcr.Name = "gcFrame3ReleveFichiersAIntegrerReleveLcr"
        gcFrame3ReleveFichiersAIntegrerReleveLcr.Size = New System.Drawing.Size(1089, 327)
        gcFrame3ReleveFichiersAIntegrerReleveLcr.TabIndex = 12
        gcFrame3ReleveFichiersAIntegrerReleveLcr.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame3ReleveFichiersAIntegrerReleveLcr})
        ' The grid is created hidden, so it stays invisible until other code sets Visible to True.
        gcFrame3ReleveFichiersAIntegrerReleveLcr.Visible = False
        '
        'gvFrame3ReleveFichiersAIntegrerReleveLcr
        '
        gvFrame3ReleveFichiersAIntegrerReleveLcr.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The order in this array is not the display order; VisibleIndex decides that. Columns
        ' show left to right as DATE_RELEVE (0), RIB (1), NB_ECRITURES (2), MONTANT (3) and
        ' EMETEUR (4).
        gvFrame3ReleveFichiersAIntegrerReleveLcr.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colReleveFichiersAIntegrerReleveLcrFrame3GrilleEMETEUR, colReleveFichiersAIntegrerReleveLcrFrame3GrilleDATE_RELEVE, colReleveFichiersAIntegrerReleveLcrFrame3GrilleMONTANT, colReleveFichiersAIntegrerReleveLcrFrame3GrilleNB_ECRITURES, colReleveFichiersAIntegrerReleveLcrFrame3GrilleRIB, colReleveFichiersAIntegrerReleveLcrFrame3GrilleDOS_NBDECIMALE})
        gvFrame3ReleveFichiersAIntegrerReleveLcr.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        gvFrame3ReleveFichiersAIntegrerReleveLcr.GridControl = gcFrame3ReleveFichiersAIntegrerReleveLcr
        gvFrame3ReleveFichiersAIntegrerReleveLcr.Name = "gvFrame3ReleveFichiersAIntegrerReleveLcr"
        gvFrame3ReleveFichiersAIntegrerReleveLcr.NewItemRowText = "Aucun élément n'est sélectionné"
        gvFrame3ReleveFichiersAIntegrerReleveLcr.OptionsBehavior.AllowIncrementalSearch = True
        ' Editable False on the view, together with AllowEdit False on each column, makes the grid
        ' display-only. MultiSelect still lets the user select several rows, which calling code
        ' can read from the view.
        gvFrame3ReleveFichiersAIntegrerReleveLcr.OptionsBehavior.Editable = False
        ' A saved layout whose version differs from "1" is treated as outdated when restored. In
        ' that case the view raises its layout-upgrade handling instead of applying the layout
        ' silently.
        gvFrame3ReleveFichiersAIntegrerReleveLcr.OptionsLayout.LayoutVersion = "1"
        ' The focused cell gets no highlight colour, but CellFocus still draws the focus rectangle
        ' around it.
        gvFrame3ReleveFichiersAIntegrerReleveLcr.OptionsSelection.EnableAppearanceFocusedCell = False
        gvFrame3ReleveFichiersAIntegrerReleveLcr.OptionsSelection.MultiSelect = True
        gvFrame3ReleveFichiersAIntegrerReleveLcr.OptionsView.ShowGroupPanel = False
        gvFrame3ReleveFichiersAIntegrerReleveLcr.OptionsView.ShowIndicator = False
        gvFrame3ReleveFichiersAIntegrerReleveLcr.OptionsCustomization.AllowFilter = False
        gvFrame3ReleveFichiersAIntegrerReleveLcr.PaintStyleName = "Skin"
        ' The initial sort puts rows in ascending DATE_RELEVE order, whatever order the data
        ' source delivers. Sorting is not disabled, so a click on a column header can still change
        ' it.
        gvFrame3ReleveFichiersAIntegrerReleveLcr.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colReleveFichiersAIntegrerReleveLcrFrame3GrilleDATE_RELEVE, DevExpress.Data.ColumnSortOrder.Ascending)})
        gvFrame3ReleveFichiersAIntegrerReleveLcr.ViewCaption = "Portefeuille"
        '
        'colReleveFichiersAIntegrerReleveLcrFrame3GrilleEMETEUR
        '
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleEMETEUR.Caption = "Destinataire du relevé"
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleEMETEUR.FieldName = "EMETEUR"
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleEMETEUR.MinWidth = 75
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleEMETEUR.Name = "colReleveFichiersAIntegrerReleveLcrFrame3GrilleEMETEUR"
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleEMETEUR.OptionsColumn.AllowEdit = False
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleEMETEUR.OptionsColumn.AllowSize = False
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleEMETEUR.OptionsColumn.FixedWidth = True
        ' UnboundType only comes into play when the bound data has no field named EMETEUR. The
        ' view then asks for the column's values through its unbound-data event and treats them as
        ' strings.
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleEMETEUR.UnboundType = DevExpress.Data.UnboundColumnType.String
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleEMETEUR.Visible = True
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleEMETEUR.VisibleIndex = 4
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleEMETEUR.Width = 263
        '
        'colReleveFichiersAIntegrerReleveLcrFrame3GrilleDATE_RELEVE
        '
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleDATE_RELEVE.Caption = "Date de règlement"
        ' The "d" format shows only the date part in the current culture's short date pattern, so
        ' any time part of the value is hidden.
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleDATE_RELEVE.DisplayFormat.FormatString = "d"
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleDATE_RELEVE.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleDATE_RELEVE.FieldName = "DATE_RELEVE"
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleDATE_RELEVE.MinWidth = 115
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleDATE_RELEVE.Name = "colReleveFichiersAIntegrerReleveLcrFrame3GrilleDATE_RELEVE"
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleDATE_RELEVE.OptionsColumn.AllowEdit = False
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleDATE_RELEVE.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleDATE_RELEVE.Visible = True
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleDATE_RELEVE.VisibleIndex = 0
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleDATE_RELEVE.Width = 155
        '
        'colReleveFichiersAIntegrerReleveLcrFrame3GrilleMONTANT
        '
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleMONTANT.AppearanceCell.Options.UseTextOptions = True
        ' Far alignment right-aligns both the amounts and their header, so figures line up on
        ' their last digit.
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleMONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleMONTANT.AppearanceHeader.Options.UseTextOptions = True
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleMONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleMONTANT.Caption = "Montant (EUR)"
        ' The "n" format shows group separators and the culture's default number of decimals. For
        ' example, 1234.5 displays as "1 234,50" under a French culture.
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleMONTANT.DisplayFormat.FormatString = "n"
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleMONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleMONTANT.FieldName = "MONTANT"
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleMONTANT.MinWidth = 100
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleMONTANT.Name = "colReleveFichiersAIntegrerReleveLcrFrame3GrilleMONTANT"
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleMONTANT.OptionsColumn.AllowEdit = False
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleMONTANT.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleMONTANT.Visible = True
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleMONTANT.VisibleIndex = 3
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleMONTANT.Width = 234
        '
        'colReleveFichiersAIntegrerReleveLcrFrame3GrilleNB_ECRITURES
        '
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleNB_ECRITURES.AppearanceCell.Options.UseTextOptions = True
        ' Near alignment left-aligns the entry count, unlike the right-aligned amount column.
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleNB_ECRITURES.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleNB_ECRITURES.Caption = "Nombre d'écritures"
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleNB_ECRITURES.FieldName = "NB_ECRITURES"
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleNB_ECRITURES.MinWidth = 120
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleNB_ECRITURES.Name = "colReleveFichiersAIntegrerReleveLcrFrame3GrilleNB_ECRITURES"
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleNB_ECRITURES.OptionsColumn.AllowEdit = False
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleNB_ECRITURES.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleNB_ECRITURES.Visible = True
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleNB_ECRITURES.VisibleIndex = 2
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleNB_ECRITURES.Width = 120
        '
        'colReleveFichiersAIntegrerReleveLcrFrame3GrilleRIB
        '
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleRIB.Caption = "RIB / IBAN"
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleRIB.FieldName = "RIB"
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleRIB.MinWidth = 85
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleRIB.Name = "colReleveFichiersAIntegrerReleveLcrFrame3GrilleRIB"
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleRIB.OptionsColumn.AllowEdit = False
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleRIB.OptionsColumn.AllowSize = False
        ' With Custom sort mode, the order for this column comes from the view's CustomColumnSort
        ' handling rather than a plain comparison of the RIB strings.
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleRIB.SortMode = DevExpress.XtraGrid.ColumnSortMode.Custom
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleRIB.UnboundType = DevExpress.Data.UnboundColumnType.String
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleRIB.Visible = True
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleRIB.VisibleIndex = 1
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleRIB.Width = 317
        '
        'colReleveFichiersAIntegrerReleveLcrFrame3GrilleDOS_NBDECIMALE
        '
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleDOS_NBDECIMALE.Caption = "DOS_NBDECIMALE"
        ' Visible is never set, so this column is not displayed. Focus, grouping, merging, moving,
        ' sizing, incremental search and the customization form are all closed to it, so the user
        ' has no way to bring it into view. Its value can still be read per row through the view.
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleDOS_NBDECIMALE.FieldName = "DOS_NBDECIMALE"
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleDOS_NBDECIMALE.Name = "colReleveFichiersAIntegrerReleveLcrFrame3GrilleDOS_NBDECIMALE"
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleDOS_NBDECIMALE.OptionsColumn.AllowEdit = False
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleDOS_NBDECIMALE.OptionsColumn.AllowFocus = False
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleDOS_NBDECIMALE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleDOS_NBDECIMALE.OptionsColumn.AllowIncrementalSearch = False
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleDOS_NBDECIMALE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleDOS_NBDECIMALE.OptionsColumn.AllowMove = False
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleDOS_NBDECIMALE.OptionsColumn.AllowSize = False
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleDOS_NBDECIMALE.OptionsColumn.FixedWidth = True
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleDOS_NBDECIMALE.OptionsColumn.ReadOnly = True
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleDOS_NBDECIMALE.OptionsColumn.ShowCaption = False
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleDOS_NBDECIMALE.OptionsColumn.ShowInCustomizationForm = False
        colReleveFichiersAIntegrerReleveLcrFrame3GrilleDOS_NBDECIMALE.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        '
        'kpFrame3_51
        '
        General.gfrmMainForm.kpFrame3_51.Controls.Add(gcFrame3ReleveFichiersAIntegrerReleveLcr)
        ' EndInit is called only after all properties are set and the grid is parented. The grid
        ' and view then apply the whole configuration in one pass.
        CType(gcFrame3ReleveFichiersAIntegrerReleveLcr, ISupportInitialize).EndInit()
        CType(gvFrame3ReleveFichiersAIntegrerReleveLcr, ISupportInitialize).EndInit()
        ' Passing True runs the deferred layout now, so the docked grid is sized to the panel
        ' before it is shown.
        General.gfrmMainForm.kpFrame3_51.ResumeLayout(True)

    End Sub

#End Region

End Module
