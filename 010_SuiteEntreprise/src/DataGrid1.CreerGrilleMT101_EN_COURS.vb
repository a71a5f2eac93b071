' Builds a read-only, multi-select grid of transfer rows at run time and docks it into the main
' form's kpFrame2_RFT7 container. CreerGrilleMT101_EN_COURS creates the GridControl, its GridView
' and nine columns, then sets their properties. All of that setup sits inside BeginInit/EndInit on
' the grid and view and SuspendLayout/ResumeLayout on the container, with the grid added to the
' container just before the closing calls. Seven columns are visible and ordered by VisibleIndex,
' and rows sort by execution date. Each call creates new instances, reassigns the module fields
' and adds one more control to the container.
Imports DevExpress.XtraGrid

Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Accessibility
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.Skins
Imports DevExpress.XtraEditors
Imports System.ComponentModel

Partial Module DataGrid1

#Region "GridControl"

#Region "gcFrame2MT101Encours"

    ''' <summary>
    ''' Declared WithEvents, so any Handles clauses on these fields attach to whichever instance was
    ''' last assigned by CreerGrilleMT101_EN_COURS.
    ''' </summary>
    Friend WithEvents gcFrame2MT101Encours As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame2MT101Encours As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' VIR_NUM and VIR_NBDECIMAL are added to the view but never made visible; the other seven
    ''' columns are shown.
    ''' </summary>
    Friend WithEvents colMT101EncoursFrame2GrilleVIR_NUM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101EncoursFrame2GrilleVIR_EXECUTION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101EncoursFrame2GrilleVIR_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101EncoursFrame2GrilleVIR_REPERE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101EncoursFrame2GrilleBENEF_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101EncoursFrame2GrilleVIR_RS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101EncoursFrame2GrilleVIR_REF_OPE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101EncoursFrame2GrilleVIR_DEVISE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101EncoursFrame2GrilleVIR_NBDECIMAL As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Must run after gfrmMainForm and its kpFrame2_RFT7 container exist, since the method
    ''' dereferences both without checks.
    ''' </summary>
    Public Sub CreerGrilleMT101_EN_COURS()
        gcFrame2MT101Encours = New DevExpress.XtraGrid.GridControl()
        gvFrame2MT101Encours = New DevExpress.XtraGrid.Views.Grid.GridView()
        colMT101EncoursFrame2GrilleVIR_NUM = New DevExpress.XtraGrid.Columns.GridColumn()
        colMT101EncoursFrame2GrilleVIR_EXECUTION = New DevExpress.XtraGrid.Columns.GridColumn()
        colMT101EncoursFrame2GrilleVIR_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn()
        colMT101EncoursFrame2GrilleVIR_REPERE = New DevExpress.XtraGrid.Columns.GridColumn()
        colMT101EncoursFrame2GrilleBENEF_CODE = New DevExpress.XtraGrid.Columns.GridColumn()
        colMT101EncoursFrame2GrilleVIR_RS = New DevExpress.XtraGrid.Columns.GridColumn()
        colMT101EncoursFrame2GrilleVIR_REF_OPE = New DevExpress.XtraGrid.Columns.GridColumn()
        colMT101EncoursFrame2GrilleVIR_DEVISE = New DevExpress.XtraGrid.Columns.GridColumn()
        colMT101EncoursFrame2GrilleVIR_NBDECIMAL = New DevExpress.XtraGrid.Columns.GridColumn()
        ' BeginInit holds back the grid's and view's internal initialization until the matching
        ' EndInit calls at the end, so the many property assignments below are applied as one
        ' batch.
        CType(gcFrame2MT101Encours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2MT101Encours, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Layout of the host container is paused while the grid is configured and added; the
        ' ResumeLayout at the end must run or the container stays suspended.
        gfrmMainForm.kpFrame2_RFT7.SuspendLayout()
        '
        'gcFrame2MT101Encours
        '
        gcFrame2MT101Encours.Dock = System.Windows.Forms.DockStyle.Fill
        ' With Dock set to Fill, the container's layout overrides this location and the 975 by 381
        ' size, so these values only matter before the first layout pass.
        gcFrame2MT101Encours.Location = New System.Drawing.Point(0, 0)
        ' The view is both the MainView and the only entry in ViewCollection, and its GridControl
        ' is set back to this grid below, so the two objects reference each other.
        gcFrame2MT101Encours.MainView = gvFrame2MT101Encours
        gcFrame2MT101Encours.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2MT101Encours.Name = "gcFrame2MT101Encours"
        gcFrame2MT101Encours.Size = New System.Drawing.Size(975, 381)
        gcFrame2MT101Encours.TabIndex = 4
        gcFrame2MT101Encours.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2MT101Encours})
        '
        'gvFrame2MT101Encours
        '
        gvFrame2MT101Encours.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' This array sets collection order only; on-screen order comes from VisibleIndex:
        ' Exécution 0, Montant 1, Devise 2, Groupe 3, Code bénéficiaire 4, Nom ou raison sociale
        ' 5, Référence 6.
        gvFrame2MT101Encours.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colMT101EncoursFrame2GrilleVIR_NUM, colMT101EncoursFrame2GrilleVIR_EXECUTION, colMT101EncoursFrame2GrilleVIR_MONTANT, colMT101EncoursFrame2GrilleVIR_REPERE, colMT101EncoursFrame2GrilleBENEF_CODE, colMT101EncoursFrame2GrilleVIR_RS, colMT101EncoursFrame2GrilleVIR_REF_OPE, colMT101EncoursFrame2GrilleVIR_DEVISE, colMT101EncoursFrame2GrilleVIR_NBDECIMAL})
        ' With cell focus styling but focused-cell appearance turned off, focus is shown as a
        ' rectangle rather than by recoloring the cell.
        gvFrame2MT101Encours.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        gvFrame2MT101Encours.GridControl = gcFrame2MT101Encours
        gvFrame2MT101Encours.Name = "gvFrame2MT101Encours"
        ' This text is used only by the new-item row.
        gvFrame2MT101Encours.NewItemRowText = "Aucun élément n'est sélectionné"
        gvFrame2MT101Encours.OptionsBehavior.AllowIncrementalSearch = True
        ' Editing is off at view level, and each visible column also sets AllowEdit to False, so
        ' neither setting alone re-enables editing.
        gvFrame2MT101Encours.OptionsBehavior.Editable = False
        ' Saved layouts store this version string, so a change here lets layout-restore code tell
        ' older saved layouts apart.
        gvFrame2MT101Encours.OptionsLayout.LayoutVersion = "1"
        gvFrame2MT101Encours.OptionsSelection.EnableAppearanceFocusedCell = False
        ' Several rows can be selected at once, so code reading the selection must handle more
        ' than one selected row.
        gvFrame2MT101Encours.OptionsSelection.MultiSelect = True
        gvFrame2MT101Encours.OptionsView.ShowGroupPanel = False
        gvFrame2MT101Encours.OptionsView.ShowIndicator = False
        ' Turning off filtering here removes the column filter buttons for every column.
        gvFrame2MT101Encours.OptionsCustomization.AllowFilter = False
        gvFrame2MT101Encours.PaintStyleName = "Skin"
        ' Rows display in ascending VIR_EXECUTION order regardless of the order in the data
        ' source. Clicking a header can change that order at run time.
        gvFrame2MT101Encours.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colMT101EncoursFrame2GrilleVIR_EXECUTION, DevExpress.Data.ColumnSortOrder.Ascending)})
        gvFrame2MT101Encours.ViewCaption = "Portefeuille"
        '
        'colMT101EncoursFrame2GrilleVIR_NUM
        '
        colMT101EncoursFrame2GrilleVIR_NUM.Caption = "VIR_NUM"
        ' Cell values are looked up by FieldName, so this string must match the name exposed by
        ' whatever data source is assigned later.
        colMT101EncoursFrame2GrilleVIR_NUM.FieldName = "VIR_NUM"
        colMT101EncoursFrame2GrilleVIR_NUM.Name = "colMT101EncoursFrame2GrilleVIR_NUM"
        ' Focus, moving, resizing, grouping, merging and search are all disabled, and
        ' ShowInCustomizationForm is False, so users cannot bring this column into view.
        colMT101EncoursFrame2GrilleVIR_NUM.OptionsColumn.AllowEdit = False
        colMT101EncoursFrame2GrilleVIR_NUM.OptionsColumn.AllowFocus = False
        colMT101EncoursFrame2GrilleVIR_NUM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colMT101EncoursFrame2GrilleVIR_NUM.OptionsColumn.AllowIncrementalSearch = False
        colMT101EncoursFrame2GrilleVIR_NUM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colMT101EncoursFrame2GrilleVIR_NUM.OptionsColumn.AllowMove = False
        colMT101EncoursFrame2GrilleVIR_NUM.OptionsColumn.AllowSize = False
        colMT101EncoursFrame2GrilleVIR_NUM.OptionsColumn.FixedWidth = True
        colMT101EncoursFrame2GrilleVIR_NUM.OptionsColumn.ReadOnly = True
        colMT101EncoursFrame2GrilleVIR_NUM.OptionsColumn.ShowCaption = False
        colMT101EncoursFrame2GrilleVIR_NUM.OptionsColumn.ShowInCustomizationForm = False
        ' UnboundType declares an Integer value type for the column.
        colMT101EncoursFrame2GrilleVIR_NUM.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        '
        'colMT101EncoursFrame2GrilleVIR_EXECUTION
        '
        colMT101EncoursFrame2GrilleVIR_EXECUTION.Caption = "Exécution"
        ' The "d" format string shows the culture's short date pattern, so any time part of
        ' VIR_EXECUTION is not displayed.
        colMT101EncoursFrame2GrilleVIR_EXECUTION.DisplayFormat.FormatString = "d"
        colMT101EncoursFrame2GrilleVIR_EXECUTION.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colMT101EncoursFrame2GrilleVIR_EXECUTION.FieldName = "VIR_EXECUTION"
        ' MinWidth 75 is the floor when columns are resized; the starting width is 96.
        colMT101EncoursFrame2GrilleVIR_EXECUTION.MinWidth = 75
        colMT101EncoursFrame2GrilleVIR_EXECUTION.Name = "colMT101EncoursFrame2GrilleVIR_EXECUTION"
        colMT101EncoursFrame2GrilleVIR_EXECUTION.OptionsColumn.AllowEdit = False
        colMT101EncoursFrame2GrilleVIR_EXECUTION.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colMT101EncoursFrame2GrilleVIR_EXECUTION.Visible = True
        colMT101EncoursFrame2GrilleVIR_EXECUTION.VisibleIndex = 0
        colMT101EncoursFrame2GrilleVIR_EXECUTION.Width = 96
        '
        'colMT101EncoursFrame2GrilleVIR_MONTANT
        '
        colMT101EncoursFrame2GrilleVIR_MONTANT.AppearanceCell.Options.UseTextOptions = True
        ' UseTextOptions must be True for the HAlignment that follows to take effect. Amounts and
        ' their header are right-aligned.
        colMT101EncoursFrame2GrilleVIR_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colMT101EncoursFrame2GrilleVIR_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        colMT101EncoursFrame2GrilleVIR_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colMT101EncoursFrame2GrilleVIR_MONTANT.Caption = "Montant"
        ' The "n" format adds group separators and uses the culture's default decimal count. For
        ' example, 1234.5 displays as 1,234.50 under en-US.
        colMT101EncoursFrame2GrilleVIR_MONTANT.DisplayFormat.FormatString = "n"
        colMT101EncoursFrame2GrilleVIR_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colMT101EncoursFrame2GrilleVIR_MONTANT.FieldName = "VIR_MONTANT"
        colMT101EncoursFrame2GrilleVIR_MONTANT.MinWidth = 100
        colMT101EncoursFrame2GrilleVIR_MONTANT.Name = "colMT101EncoursFrame2GrilleVIR_MONTANT"
        colMT101EncoursFrame2GrilleVIR_MONTANT.OptionsColumn.AllowEdit = False
        ' The declared Decimal type lets the grid sort amounts numerically rather than as text.
        colMT101EncoursFrame2GrilleVIR_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        colMT101EncoursFrame2GrilleVIR_MONTANT.Visible = True
        colMT101EncoursFrame2GrilleVIR_MONTANT.VisibleIndex = 1
        colMT101EncoursFrame2GrilleVIR_MONTANT.Width = 130
        '
        'colMT101EncoursFrame2GrilleVIR_REPERE
        '
        colMT101EncoursFrame2GrilleVIR_REPERE.Caption = "Groupe"
        ' Captioned "Groupe" but bound to VIR_REPERE. It is placed at VisibleIndex 3, after
        ' Devise, even though Devise comes later in the column array.
        colMT101EncoursFrame2GrilleVIR_REPERE.FieldName = "VIR_REPERE"
        colMT101EncoursFrame2GrilleVIR_REPERE.MinWidth = 60
        colMT101EncoursFrame2GrilleVIR_REPERE.Name = "colMT101EncoursFrame2GrilleVIR_REPERE"
        colMT101EncoursFrame2GrilleVIR_REPERE.OptionsColumn.AllowEdit = False
        colMT101EncoursFrame2GrilleVIR_REPERE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colMT101EncoursFrame2GrilleVIR_REPERE.Visible = True
        colMT101EncoursFrame2GrilleVIR_REPERE.VisibleIndex = 3
        colMT101EncoursFrame2GrilleVIR_REPERE.Width = 180
        '
        'colMT101EncoursFrame2GrilleBENEF_CODE
        '
        colMT101EncoursFrame2GrilleBENEF_CODE.AppearanceCell.Options.UseTextOptions = True
        ' Near alignment is forced here, so codes stay left-aligned even if the skin would align
        ' them otherwise.
        colMT101EncoursFrame2GrilleBENEF_CODE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colMT101EncoursFrame2GrilleBENEF_CODE.Caption = "Code bénéficiaire"
        colMT101EncoursFrame2GrilleBENEF_CODE.FieldName = "BENEF_CODE"
        colMT101EncoursFrame2GrilleBENEF_CODE.MinWidth = 110
        colMT101EncoursFrame2GrilleBENEF_CODE.Name = "colMT101EncoursFrame2GrilleBENEF_CODE"
        colMT101EncoursFrame2GrilleBENEF_CODE.OptionsColumn.AllowEdit = False
        colMT101EncoursFrame2GrilleBENEF_CODE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colMT101EncoursFrame2GrilleBENEF_CODE.Visible = True
        colMT101EncoursFrame2GrilleBENEF_CODE.VisibleIndex = 4
        colMT101EncoursFrame2GrilleBENEF_CODE.Width = 158
        '
        'colMT101EncoursFrame2GrilleVIR_RS
        '
        colMT101EncoursFrame2GrilleVIR_RS.Caption = "Nom ou raison sociale"
        colMT101EncoursFrame2GrilleVIR_RS.FieldName = "VIR_RS"
        ' Given the widest starting width of the visible columns, 224, because it holds free-text
        ' names.
        colMT101EncoursFrame2GrilleVIR_RS.MinWidth = 130
        colMT101EncoursFrame2GrilleVIR_RS.Name = "colMT101EncoursFrame2GrilleVIR_RS"
        colMT101EncoursFrame2GrilleVIR_RS.OptionsColumn.AllowEdit = False
        colMT101EncoursFrame2GrilleVIR_RS.UnboundType = DevExpress.Data.UnboundColumnType.String
        colMT101EncoursFrame2GrilleVIR_RS.Visible = True
        colMT101EncoursFrame2GrilleVIR_RS.VisibleIndex = 5
        colMT101EncoursFrame2GrilleVIR_RS.Width = 224
        '
        'colMT101EncoursFrame2GrilleVIR_REF_OPE
        '
        colMT101EncoursFrame2GrilleVIR_REF_OPE.Caption = "Référence"
        ' Reference values are shown as plain strings with no display format.
        colMT101EncoursFrame2GrilleVIR_REF_OPE.FieldName = "VIR_REF_OPE"
        colMT101EncoursFrame2GrilleVIR_REF_OPE.MinWidth = 75
        colMT101EncoursFrame2GrilleVIR_REF_OPE.Name = "colMT101EncoursFrame2GrilleVIR_REF_OPE"
        colMT101EncoursFrame2GrilleVIR_REF_OPE.OptionsColumn.AllowEdit = False
        colMT101EncoursFrame2GrilleVIR_REF_OPE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colMT101EncoursFrame2GrilleVIR_REF_OPE.Visible = True
        colMT101EncoursFrame2GrilleVIR_REF_OPE.VisibleIndex = 6
        colMT101EncoursFrame2GrilleVIR_REF_OPE.Width = 129
        '
        'colMT101EncoursFrame2GrilleVIR_DEVISE
        '
        colMT101EncoursFrame2GrilleVIR_DEVISE.Caption = "Devise"
        ' Devise has VisibleIndex 2, so it appears right after Montant although it is eighth in
        ' the column array.
        colMT101EncoursFrame2GrilleVIR_DEVISE.FieldName = "VIR_DEVISE"
        colMT101EncoursFrame2GrilleVIR_DEVISE.MinWidth = 60
        colMT101EncoursFrame2GrilleVIR_DEVISE.Name = "colMT101EncoursFrame2GrilleVIR_DEVISE"
        colMT101EncoursFrame2GrilleVIR_DEVISE.OptionsColumn.AllowEdit = False
        colMT101EncoursFrame2GrilleVIR_DEVISE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colMT101EncoursFrame2GrilleVIR_DEVISE.Visible = True
        ' Kept narrow, with MinWidth equal to Width at 60; the grid can still widen it.
        colMT101EncoursFrame2GrilleVIR_DEVISE.VisibleIndex = 2
        colMT101EncoursFrame2GrilleVIR_DEVISE.Width = 60
        '
        'colMT101EncoursFrame2GrilleVIR_NBDECIMAL
        '
        colMT101EncoursFrame2GrilleVIR_NBDECIMAL.Caption = "VIR_NBDECIMAL"
        ' VIR_NBDECIMAL is hidden and locked the same way as VIR_NUM. The Montant display format
        ' above does not read it.
        colMT101EncoursFrame2GrilleVIR_NBDECIMAL.FieldName = "VIR_NBDECIMAL"
        colMT101EncoursFrame2GrilleVIR_NBDECIMAL.Name = "colMT101EncoursFrame2GrilleVIR_NBDECIMAL"
        colMT101EncoursFrame2GrilleVIR_NBDECIMAL.OptionsColumn.AllowEdit = False
        colMT101EncoursFrame2GrilleVIR_NBDECIMAL.OptionsColumn.AllowFocus = False
        colMT101EncoursFrame2GrilleVIR_NBDECIMAL.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colMT101EncoursFrame2GrilleVIR_NBDECIMAL.OptionsColumn.AllowIncrementalSearch = False
        colMT101EncoursFrame2GrilleVIR_NBDECIMAL.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colMT101EncoursFrame2GrilleVIR_NBDECIMAL.OptionsColumn.AllowMove = False
        colMT101EncoursFrame2GrilleVIR_NBDECIMAL.OptionsColumn.AllowSize = False
        colMT101EncoursFrame2GrilleVIR_NBDECIMAL.OptionsColumn.FixedWidth = True
        colMT101EncoursFrame2GrilleVIR_NBDECIMAL.OptionsColumn.ReadOnly = True
        colMT101EncoursFrame2GrilleVIR_NBDECIMAL.OptionsColumn.ShowCaption = False
        colMT101EncoursFrame2GrilleVIR_NBDECIMAL.OptionsColumn.ShowInCustomizationForm = False
        ' Declared as Integer like VIR_NUM.
        colMT101EncoursFrame2GrilleVIR_NBDECIMAL.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        '
        'kpFrame2_RFT7
        '
        gfrmMainForm.kpFrame2_RFT7.Controls.Add(gcFrame2MT101Encours)
        ' EndInit runs on the control before the view, reversing neither the order of the
        ' BeginInit calls nor the pairing. Every BeginInit above has exactly one EndInit.
        CType(gcFrame2MT101Encours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2MT101Encours, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) performs the pending layout immediately, so the Fill docking sizes
        ' the grid to the container now rather than at the next layout event.
        gfrmMainForm.kpFrame2_RFT7.ResumeLayout(True)

    End Sub

#End Region

#End Region

End Module
