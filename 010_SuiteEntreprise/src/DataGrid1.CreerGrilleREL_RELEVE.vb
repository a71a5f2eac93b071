' Builds in code a read-only DevExpress grid of statements and docks it into the main form's panel
' kpFrame2_52. CreerGrilleREL_RELEVE creates the grid control, its single GridView and seven
' columns, and stores them in module-level WithEvents fields that other code in the module can
' reach. It sets their properties between BeginInit/EndInit and between the panel's
' SuspendLayout/ResumeLayout, then adds the grid to the panel. It dereferences gfrmMainForm, its
' panel and its context menu, so these must exist before the call. Each call creates fresh
' instances and adds one more control to the panel.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

Partial Module DataGrid1

#Region " Déclaration des composants "
    ''' <summary>
    ''' Declared WithEvents, so each assignment of a new view attaches any Handles-clause handlers
    ''' written for this field and detaches them from the previous instance.
    ''' </summary>
    Friend WithEvents gvFrame2ReleveExtraits As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' Column fields stay at module level so code outside the build method can reach a column, for
    ''' example to read a hidden value from the focused row.
    ''' </summary>
    Friend WithEvents colReleveExtraitsFrame2GrilleREL_NUM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveExtraitsFrame2GrilleREL_DATE_DEBUT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveExtraitsFrame2GrilleREL_SOLDE_DEBUT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveExtraitsFrame2GrilleREL_DATE_FIN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveExtraitsFrame2GrilleREL_SOLDE_FIN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveExtraitsFrame2GrilleNB_ECRITURES As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveExtraitsFrame2GrilleMONNAIE As DevExpress.XtraGrid.Columns.GridColumn

#End Region

    ''' <summary>
    ''' Creates every object first, then configures it inside the init/layout brackets, then
    ''' attaches the grid and closes the brackets in reverse order of opening.
    ''' </summary>
    Public Sub CreerGrilleREL_RELEVE()
        gcFrame2ReleveExtraits = New DevExpress.XtraGrid.GridControl
        gvFrame2ReleveExtraits = New DevExpress.XtraGrid.Views.Grid.GridView
        colReleveExtraitsFrame2GrilleREL_NUM = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveExtraitsFrame2GrilleREL_DATE_DEBUT = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveExtraitsFrame2GrilleREL_SOLDE_DEBUT = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveExtraitsFrame2GrilleREL_DATE_FIN = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveExtraitsFrame2GrilleREL_SOLDE_FIN = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveExtraitsFrame2GrilleNB_ECRITURES = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveExtraitsFrame2GrilleMONNAIE = New DevExpress.XtraGrid.Columns.GridColumn


        ' BeginInit lets properties that depend on each other be set in any order until EndInit,
        ' such as MainView being assigned before the view is in ViewCollection. SuspendLayout
        ' stops the panel from running a layout pass for each change.
        CType(gcFrame2ReleveExtraits, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2ReleveExtraits, System.ComponentModel.ISupportInitialize).BeginInit()
        gfrmMainForm.kpFrame2_52.SuspendLayout()

        ' Reuses the main form's shared context menu instead of building one for this grid.
        gcFrame2ReleveExtraits.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        gcFrame2ReleveExtraits.Dock = System.Windows.Forms.DockStyle.Fill
        ' Under DockStyle.Fill the panel's client area decides the bounds, so Location and Size
        ' only hold until the first layout pass.
        gcFrame2ReleveExtraits.Location = New System.Drawing.Point(0, 0)
        gcFrame2ReleveExtraits.MainView = gvFrame2ReleveExtraits
        gcFrame2ReleveExtraits.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2ReleveExtraits.Name = "gcFrame2ReleveExtraits"
        gcFrame2ReleveExtraits.Size = New System.Drawing.Size(1002, 305)
        gcFrame2ReleveExtraits.TabIndex = 12
        ' The view is both the MainView and a member of ViewCollection; the grid displays it only
        ' when both are set.
        gcFrame2ReleveExtraits.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2ReleveExtraits})

        gvFrame2ReleveExtraits.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' Order in this collection is not the display order, which comes from each column's
        ' VisibleIndex.
        gvFrame2ReleveExtraits.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colReleveExtraitsFrame2GrilleREL_NUM, colReleveExtraitsFrame2GrilleREL_DATE_DEBUT, colReleveExtraitsFrame2GrilleREL_SOLDE_DEBUT, colReleveExtraitsFrame2GrilleREL_DATE_FIN, colReleveExtraitsFrame2GrilleREL_SOLDE_FIN, colReleveExtraitsFrame2GrilleNB_ECRITURES, colReleveExtraitsFrame2GrilleMONNAIE})
        gvFrame2ReleveExtraits.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        gvFrame2ReleveExtraits.GridControl = gcFrame2ReleveExtraits
        gvFrame2ReleveExtraits.Name = "gvFrame2ReleveExtraits"
        gvFrame2ReleveExtraits.NewItemRowText = "Aucun élément n'est sélectionné"
        gvFrame2ReleveExtraits.OptionsBehavior.AllowIncrementalSearch = True
        ' Editable False makes the whole view read-only; the per-column AllowEdit False below
        ' repeats that rule column by column.
        gvFrame2ReleveExtraits.OptionsBehavior.Editable = False
        ' When a saved layout is restored with a different LayoutVersion, the view raises
        ' LayoutUpgrade, so change this value when the column set changes.
        gvFrame2ReleveExtraits.OptionsLayout.LayoutVersion = "1"
        gvFrame2ReleveExtraits.OptionsSelection.EnableAppearanceFocusedCell = False
        ' MultiSelect lets the user select several rows at once, for example with Ctrl or Shift
        ' clicks.
        gvFrame2ReleveExtraits.OptionsSelection.MultiSelect = True
        gvFrame2ReleveExtraits.OptionsView.ShowGroupPanel = False
        ' Hiding the indicator removes the row-header strip on the left edge.
        gvFrame2ReleveExtraits.OptionsView.ShowIndicator = False
        gvFrame2ReleveExtraits.OptionsCustomization.AllowFilter = False
        gvFrame2ReleveExtraits.PaintStyleName = "Skin"
        ' The default sort puts the newest start date first: a statement starting 1 March comes
        ' above one starting 1 January.
        gvFrame2ReleveExtraits.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colReleveExtraitsFrame2GrilleREL_DATE_DEBUT, DevExpress.Data.ColumnSortOrder.Descending)})
        gvFrame2ReleveExtraits.ViewCaption = "Portefeuille"

        ' REL_NUM is never made Visible and cannot be shown from the customization form, so it
        ' stays a hidden key for each row. Its value type is set to Integer through UnboundType.
        colReleveExtraitsFrame2GrilleREL_NUM.Caption = "REL_NUM"
        colReleveExtraitsFrame2GrilleREL_NUM.FieldName = "REL_NUM"
        colReleveExtraitsFrame2GrilleREL_NUM.Name = "colReleveExtraitsFrame2GrilleREL_NUM"
        colReleveExtraitsFrame2GrilleREL_NUM.OptionsColumn.AllowEdit = False
        colReleveExtraitsFrame2GrilleREL_NUM.OptionsColumn.AllowFocus = False
        colReleveExtraitsFrame2GrilleREL_NUM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colReleveExtraitsFrame2GrilleREL_NUM.OptionsColumn.AllowIncrementalSearch = False
        colReleveExtraitsFrame2GrilleREL_NUM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colReleveExtraitsFrame2GrilleREL_NUM.OptionsColumn.AllowMove = False
        colReleveExtraitsFrame2GrilleREL_NUM.OptionsColumn.AllowSize = False
        colReleveExtraitsFrame2GrilleREL_NUM.OptionsColumn.FixedWidth = True
        colReleveExtraitsFrame2GrilleREL_NUM.OptionsColumn.ReadOnly = True
        ' Hiding the caption and removing the column from the customization form keeps the user
        ' from dragging it back into view.
        colReleveExtraitsFrame2GrilleREL_NUM.OptionsColumn.ShowCaption = False
        colReleveExtraitsFrame2GrilleREL_NUM.OptionsColumn.ShowInCustomizationForm = False
        colReleveExtraitsFrame2GrilleREL_NUM.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]

        ' Format "d" is the short date of the current culture: dd/MM/yyyy under fr-FR, M/d/yyyy
        ' under en-US.
        colReleveExtraitsFrame2GrilleREL_DATE_DEBUT.Caption = "Date début"
        colReleveExtraitsFrame2GrilleREL_DATE_DEBUT.DisplayFormat.FormatString = "d"
        colReleveExtraitsFrame2GrilleREL_DATE_DEBUT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colReleveExtraitsFrame2GrilleREL_DATE_DEBUT.FieldName = "REL_DATE_DEBUT"
        colReleveExtraitsFrame2GrilleREL_DATE_DEBUT.MinWidth = 80
        colReleveExtraitsFrame2GrilleREL_DATE_DEBUT.Name = "colReleveExtraitsFrame2GrilleREL_DATE_DEBUT"
        colReleveExtraitsFrame2GrilleREL_DATE_DEBUT.OptionsColumn.AllowEdit = False
        colReleveExtraitsFrame2GrilleREL_DATE_DEBUT.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colReleveExtraitsFrame2GrilleREL_DATE_DEBUT.Visible = True
        colReleveExtraitsFrame2GrilleREL_DATE_DEBUT.VisibleIndex = 0
        colReleveExtraitsFrame2GrilleREL_DATE_DEBUT.Width = 80

        ' Right alignment on both cell and header lines up the amount digits under their heading.
        colReleveExtraitsFrame2GrilleREL_SOLDE_DEBUT.AppearanceCell.Options.UseTextOptions = True
        colReleveExtraitsFrame2GrilleREL_SOLDE_DEBUT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colReleveExtraitsFrame2GrilleREL_SOLDE_DEBUT.AppearanceHeader.Options.UseTextOptions = True
        colReleveExtraitsFrame2GrilleREL_SOLDE_DEBUT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colReleveExtraitsFrame2GrilleREL_SOLDE_DEBUT.Caption = "Ancien solde"
        ' Format "n" uses group separators and the culture's default decimals, so 1234.5 shows as
        ' "1 234,50" under fr-FR.
        colReleveExtraitsFrame2GrilleREL_SOLDE_DEBUT.DisplayFormat.FormatString = "n"
        colReleveExtraitsFrame2GrilleREL_SOLDE_DEBUT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colReleveExtraitsFrame2GrilleREL_SOLDE_DEBUT.FieldName = "REL_SOLDE_DEBUT"
        colReleveExtraitsFrame2GrilleREL_SOLDE_DEBUT.MinWidth = 85
        colReleveExtraitsFrame2GrilleREL_SOLDE_DEBUT.Name = "colReleveExtraitsFrame2GrilleREL_SOLDE_DEBUT"
        colReleveExtraitsFrame2GrilleREL_SOLDE_DEBUT.OptionsColumn.AllowEdit = False
        ' The balance columns use Decimal as their value type.
        colReleveExtraitsFrame2GrilleREL_SOLDE_DEBUT.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        colReleveExtraitsFrame2GrilleREL_SOLDE_DEBUT.Visible = True
        colReleveExtraitsFrame2GrilleREL_SOLDE_DEBUT.VisibleIndex = 1
        ' Visible widths 80+185+128+134+475 add up to 1002, the grid's design width. Under
        ' DevExpress's default column auto-width, the columns keep these ratios as the panel
        ' resizes.
        colReleveExtraitsFrame2GrilleREL_SOLDE_DEBUT.Width = 185

        colReleveExtraitsFrame2GrilleREL_DATE_FIN.Caption = "Date fin"
        colReleveExtraitsFrame2GrilleREL_DATE_FIN.DisplayFormat.FormatString = "d"
        colReleveExtraitsFrame2GrilleREL_DATE_FIN.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colReleveExtraitsFrame2GrilleREL_DATE_FIN.FieldName = "REL_DATE_FIN"
        colReleveExtraitsFrame2GrilleREL_DATE_FIN.MinWidth = 65
        colReleveExtraitsFrame2GrilleREL_DATE_FIN.Name = "colReleveExtraitsFrame2GrilleREL_DATE_FIN"
        colReleveExtraitsFrame2GrilleREL_DATE_FIN.OptionsColumn.AllowEdit = False
        colReleveExtraitsFrame2GrilleREL_DATE_FIN.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colReleveExtraitsFrame2GrilleREL_DATE_FIN.Visible = True
        colReleveExtraitsFrame2GrilleREL_DATE_FIN.VisibleIndex = 2
        colReleveExtraitsFrame2GrilleREL_DATE_FIN.Width = 128

        colReleveExtraitsFrame2GrilleREL_SOLDE_FIN.AppearanceCell.Options.UseTextOptions = True
        colReleveExtraitsFrame2GrilleREL_SOLDE_FIN.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colReleveExtraitsFrame2GrilleREL_SOLDE_FIN.AppearanceHeader.Options.UseTextOptions = True
        colReleveExtraitsFrame2GrilleREL_SOLDE_FIN.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colReleveExtraitsFrame2GrilleREL_SOLDE_FIN.Caption = "Nouveau solde"
        colReleveExtraitsFrame2GrilleREL_SOLDE_FIN.DisplayFormat.FormatString = "n"
        colReleveExtraitsFrame2GrilleREL_SOLDE_FIN.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colReleveExtraitsFrame2GrilleREL_SOLDE_FIN.FieldName = "REL_SOLDE_FIN"
        colReleveExtraitsFrame2GrilleREL_SOLDE_FIN.MinWidth = 100
        colReleveExtraitsFrame2GrilleREL_SOLDE_FIN.Name = "colReleveExtraitsFrame2GrilleREL_SOLDE_FIN"
        colReleveExtraitsFrame2GrilleREL_SOLDE_FIN.OptionsColumn.AllowEdit = False
        colReleveExtraitsFrame2GrilleREL_SOLDE_FIN.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        colReleveExtraitsFrame2GrilleREL_SOLDE_FIN.Visible = True
        colReleveExtraitsFrame2GrilleREL_SOLDE_FIN.VisibleIndex = 3
        colReleveExtraitsFrame2GrilleREL_SOLDE_FIN.Width = 134

        colReleveExtraitsFrame2GrilleNB_ECRITURES.AppearanceCell.Options.UseTextOptions = True
        ' The entry count is left-aligned, unlike the two balance columns.
        colReleveExtraitsFrame2GrilleNB_ECRITURES.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colReleveExtraitsFrame2GrilleNB_ECRITURES.Caption = "Nbre écritures"
        colReleveExtraitsFrame2GrilleNB_ECRITURES.FieldName = "NB_ECRITURES"
        colReleveExtraitsFrame2GrilleNB_ECRITURES.MinWidth = 95
        colReleveExtraitsFrame2GrilleNB_ECRITURES.Name = "colReleveExtraitsFrame2GrilleNB_ECRITURES"
        colReleveExtraitsFrame2GrilleNB_ECRITURES.OptionsColumn.AllowEdit = False
        colReleveExtraitsFrame2GrilleNB_ECRITURES.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        colReleveExtraitsFrame2GrilleNB_ECRITURES.Visible = True
        colReleveExtraitsFrame2GrilleNB_ECRITURES.VisibleIndex = 4
        ' At 475, the last visible column takes the space the four narrower columns leave free.
        colReleveExtraitsFrame2GrilleNB_ECRITURES.Width = 475

        ' MONNAIE gets the same hidden, locked settings as REL_NUM, but its value type is String.
        colReleveExtraitsFrame2GrilleMONNAIE.Caption = "MONNAIE"
        colReleveExtraitsFrame2GrilleMONNAIE.FieldName = "MONNAIE"
        colReleveExtraitsFrame2GrilleMONNAIE.Name = "colReleveExtraitsFrame2GrilleMONNAIE"
        colReleveExtraitsFrame2GrilleMONNAIE.OptionsColumn.AllowEdit = False
        colReleveExtraitsFrame2GrilleMONNAIE.OptionsColumn.AllowFocus = False
        colReleveExtraitsFrame2GrilleMONNAIE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colReleveExtraitsFrame2GrilleMONNAIE.OptionsColumn.AllowIncrementalSearch = False
        colReleveExtraitsFrame2GrilleMONNAIE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colReleveExtraitsFrame2GrilleMONNAIE.OptionsColumn.AllowMove = False
        colReleveExtraitsFrame2GrilleMONNAIE.OptionsColumn.AllowSize = False
        colReleveExtraitsFrame2GrilleMONNAIE.OptionsColumn.FixedWidth = True
        colReleveExtraitsFrame2GrilleMONNAIE.OptionsColumn.ReadOnly = True
        colReleveExtraitsFrame2GrilleMONNAIE.OptionsColumn.ShowCaption = False
        colReleveExtraitsFrame2GrilleMONNAIE.OptionsColumn.ShowInCustomizationForm = False
        colReleveExtraitsFrame2GrilleMONNAIE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        ' The width 53 takes effect only if the column is ever made visible.
        colReleveExtraitsFrame2GrilleMONNAIE.Width = 53

        ' The grid is added to the panel before EndInit, so it enters the control tree fully
        ' configured but still in its init state.
        gfrmMainForm.kpFrame2_52.Controls.Add(gcFrame2ReleveExtraits)

        ' EndInit applies the deferred initialization, grid first and then view, mirroring the
        ' BeginInit order.
        CType(gcFrame2ReleveExtraits, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2ReleveExtraits, System.ComponentModel.ISupportInitialize).EndInit()

        ' ResumeLayout(True) forces an immediate layout pass, so the docked grid fills the panel
        ' as soon as the method returns.
        gfrmMainForm.kpFrame2_52.ResumeLayout(True)

    End Sub

    ''' <summary>
    ''' The grid control field is also WithEvents, so handlers bound to it follow each new instance
    ''' that CreerGrilleREL_RELEVE assigns.
    ''' </summary>
    Friend WithEvents gcFrame2ReleveExtraits As DevExpress.XtraGrid.GridControl
End Module
