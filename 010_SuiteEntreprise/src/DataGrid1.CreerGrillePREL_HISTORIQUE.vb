' Builds the grid that lists, at run time, an amount, a count, a type, a bank account, a RIB and a
' reference per row, then docks it into the main form's panel kpFrame2_47. A single GridControl is
' given one GridView with nine columns, each bound to a data field by FieldName; eight are shown
' and REP_NUM stays hidden for code to read. The controls live in module-level WithEvents fields,
' so any code in the module can reach the grid once CreerGrillePREL_HISTORIQUE has run, and they
' are Nothing before that. The grid is read-only, allows several selected rows, and opens sorted
' on REP_CREATION with the newest first. The build follows the designer pattern: create every
' object, call BeginInit and SuspendLayout, set properties, add the grid to the panel, then call
' EndInit and ResumeLayout.
Imports ADODB
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports ComponentFactory.Krypton.Toolkit
Imports DevExpress.XtraGrid.Views.Base
Imports SuiteEntreprise.Frames
Imports SuiteEntreprise.Report
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Data.Filtering
Imports SuiteEntreprise.ModuleAPI
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Menu
Imports DevExpress.XtraPrinting
Imports DevExpress.Utils.Menu
Imports System.Collections.Generic
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraCharts.Designer
Imports DevExpress.XtraEditors.Controls
Imports SuiteEntreprise.Enumerations

Partial Module DataGrid1

#Region "Variables Globales"

#End Region

#Region "Déclarations Grilles Frame 2"

#Region "Onglet Historique des prélèvements"

    ''' <summary>
    ''' Grid control and its only view; WithEvents lets Handles clauses in this module bind to their
    ''' events, which only fire once these fields are assigned.
    ''' </summary>
    Friend WithEvents gcFrame2PrelHistorique As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame2PrelHistorique As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' One field per column; the field name ends with the FieldName the column reads from the bound
    ''' rows.
    ''' </summary>
    Friend WithEvents colPrelHistoriqueFrame2GrilleREP_NUM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrelHistoriqueFrame2GrilleREP_CREATION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrelHistoriqueFrame2GrilleREP_DATE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrelHistoriqueFrame2GrillePRE_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrelHistoriqueFrame2GrilleNB_PRELEVEMENTS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrelHistoriqueFrame2GrilleTYP_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrelHistoriqueFrame2GrilleDOS_INTITULE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrelHistoriqueFrame2GrilleRIB As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrelHistoriqueFrame2GrilleREP_REFERENCE As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' Creates new instances on every call and adds another control to kpFrame2_47 without removing
    ''' earlier ones, so a second call leaves two grids stacked in the panel; gfrmMainForm and its
    ''' panel must already exist or this throws.
    ''' </summary>
    Public Sub CreerGrillePREL_HISTORIQUE()
        ' 
        ' gcFrame2PrelHistorique
        ' 
        gcFrame2PrelHistorique = New DevExpress.XtraGrid.GridControl()
        ' The view and columns exist before any property is set because the grid, view and column
        ' collections reference one another below.
        gvFrame2PrelHistorique = New DevExpress.XtraGrid.Views.Grid.GridView()
        colPrelHistoriqueFrame2GrilleREP_NUM = New DevExpress.XtraGrid.Columns.GridColumn()
        colPrelHistoriqueFrame2GrilleREP_CREATION = New DevExpress.XtraGrid.Columns.GridColumn()
        colPrelHistoriqueFrame2GrilleREP_DATE = New DevExpress.XtraGrid.Columns.GridColumn()
        colPrelHistoriqueFrame2GrillePRE_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn()
        colPrelHistoriqueFrame2GrilleNB_PRELEVEMENTS = New DevExpress.XtraGrid.Columns.GridColumn()
        colPrelHistoriqueFrame2GrilleTYP_CODE = New DevExpress.XtraGrid.Columns.GridColumn()
        colPrelHistoriqueFrame2GrilleDOS_INTITULE = New DevExpress.XtraGrid.Columns.GridColumn()
        colPrelHistoriqueFrame2GrilleRIB = New DevExpress.XtraGrid.Columns.GridColumn()
        colPrelHistoriqueFrame2GrilleREP_REFERENCE = New DevExpress.XtraGrid.Columns.GridColumn()

        ' BeginInit on the grid and view defers their internal processing until the matching
        ' EndInit calls at the end, so setting MainView, columns and sort in any order does not
        ' rebuild the view each time; each BeginInit needs its EndInit or the grid stays
        ' half-initialised.
        CType(gcFrame2PrelHistorique, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2PrelHistorique, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Stops kpFrame2_47 from laying out its children while the grid is added; ResumeLayout at
        ' the end does a single layout pass.
        gfrmMainForm.kpFrame2_47.SuspendLayout()
        ' 
        ' gcFrame2PrelHistorique
        ' 
        gcFrame2PrelHistorique.Dock = DockStyle.Fill
        ' Because Dock is Fill, Location and Size are only starting values: the panel resizes the
        ' grid to its own client area on layout.
        gcFrame2PrelHistorique.Location = New Point(0, 0)
        ' MainView picks the view that is displayed, and the same view must also be in
        ' ViewCollection for the grid to own it.
        gcFrame2PrelHistorique.MainView = gvFrame2PrelHistorique
        gcFrame2PrelHistorique.Margin = New Padding(0)
        gcFrame2PrelHistorique.Name = "gcFrame2PrelHistorique"
        gcFrame2PrelHistorique.Size = New Size(1039, 337)
        gcFrame2PrelHistorique.TabIndex = 6
        gcFrame2PrelHistorique.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2PrelHistorique})
        ' Uses the main form's cmsGCFrame2 menu instance, so items added to or removed from that
        ' menu show up on this grid as well.
        gcFrame2PrelHistorique.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        ' 
        ' gvFrame2PrelHistorique
        ' 
        gvFrame2PrelHistorique.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The order in this array does not set the on-screen order; VisibleIndex does, and REP_NUM
        ' never gets one, so it stays out of view while its values remain readable per row.
        gvFrame2PrelHistorique.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colPrelHistoriqueFrame2GrilleREP_NUM, colPrelHistoriqueFrame2GrilleREP_CREATION, colPrelHistoriqueFrame2GrilleREP_DATE, colPrelHistoriqueFrame2GrillePRE_MONTANT, colPrelHistoriqueFrame2GrilleNB_PRELEVEMENTS, colPrelHistoriqueFrame2GrilleTYP_CODE, colPrelHistoriqueFrame2GrilleDOS_INTITULE, colPrelHistoriqueFrame2GrilleRIB, colPrelHistoriqueFrame2GrilleREP_REFERENCE})
        ' With CellFocus and the focused-cell highlight turned off below, keyboard focus is shown
        ' as a cell rectangle while the selected rows carry the highlight.
        gvFrame2PrelHistorique.FocusRectStyle = DrawFocusRectStyle.CellFocus
        gvFrame2PrelHistorique.GridControl = gcFrame2PrelHistorique
        gvFrame2PrelHistorique.Name = "gvFrame2PrelHistorique"
        gvFrame2PrelHistorique.NewItemRowText = "Aucun élément n'est sélectionné"
        ' Typing while the grid has focus searches the focused column's text; REP_NUM opts out of
        ' this at column level.
        gvFrame2PrelHistorique.OptionsBehavior.AllowIncrementalSearch = True
        ' Editable False already makes every cell read-only; the per-column AllowEdit and ReadOnly
        ' settings repeat this, so turning editing on would take changes at both levels.
        gvFrame2PrelHistorique.OptionsBehavior.Editable = False
        ' When a saved layout carrying a different LayoutVersion string is restored, the view
        ' raises its layout-upgrade event, so change this string whenever the column set changes.
        gvFrame2PrelHistorique.OptionsLayout.LayoutVersion = "1"
        gvFrame2PrelHistorique.OptionsSelection.EnableAppearanceFocusedCell = False
        ' Several rows can be selected at once, so the focused row is only one of possibly many
        ' selected rows; code acting on the selection has to read all selected row handles.
        gvFrame2PrelHistorique.OptionsSelection.MultiSelect = True
        gvFrame2PrelHistorique.OptionsView.ShowGroupPanel = False
        gvFrame2PrelHistorique.OptionsView.ShowIndicator = False
        ' Removes the filter buttons from column headers, so users cannot narrow the rows from the
        ' grid itself.
        gvFrame2PrelHistorique.OptionsCustomization.AllowFilter = False

        gvFrame2PrelHistorique.PaintStyleName = "Skin"
        ' Initial sort: rows are ordered on REP_CREATION descending, so a row created later sits
        ' above one created earlier; clicking another header replaces this sort.
        gvFrame2PrelHistorique.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colPrelHistoriqueFrame2GrilleREP_CREATION, DevExpress.Data.ColumnSortOrder.Descending)})
        gvFrame2PrelHistorique.ViewCaption = "Portefeuille"
        ' 
        ' colPrelHistoriqueFrame2GrilleREP_NUM
        ' 
        colPrelHistoriqueFrame2GrilleREP_NUM.Caption = "REP_NUM"
        ' REP_NUM has no caption, cannot be focused, moved, sized, grouped or merged, and is kept
        ' out of the customization form, so users have no way to display it.
        colPrelHistoriqueFrame2GrilleREP_NUM.FieldName = "REP_NUM"
        colPrelHistoriqueFrame2GrilleREP_NUM.Name = "colPrelHistoriqueFrame2GrilleREP_NUM"
        colPrelHistoriqueFrame2GrilleREP_NUM.OptionsColumn.AllowEdit = False
        colPrelHistoriqueFrame2GrilleREP_NUM.OptionsColumn.AllowFocus = False
        colPrelHistoriqueFrame2GrilleREP_NUM.OptionsColumn.AllowGroup = DefaultBoolean.False
        colPrelHistoriqueFrame2GrilleREP_NUM.OptionsColumn.AllowIncrementalSearch = False
        colPrelHistoriqueFrame2GrilleREP_NUM.OptionsColumn.AllowMerge = DefaultBoolean.False
        colPrelHistoriqueFrame2GrilleREP_NUM.OptionsColumn.AllowMove = False
        colPrelHistoriqueFrame2GrilleREP_NUM.OptionsColumn.AllowSize = False
        colPrelHistoriqueFrame2GrilleREP_NUM.OptionsColumn.FixedWidth = True
        colPrelHistoriqueFrame2GrilleREP_NUM.OptionsColumn.ReadOnly = True
        colPrelHistoriqueFrame2GrilleREP_NUM.OptionsColumn.ShowCaption = False
        colPrelHistoriqueFrame2GrilleREP_NUM.OptionsColumn.ShowInCustomizationForm = False
        colPrelHistoriqueFrame2GrilleREP_NUM.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]

        ' 
        ' colPrelHistoriqueFrame2GrilleREP_CREATION
        ' 
        colPrelHistoriqueFrame2GrilleREP_CREATION.Caption = "Date de création"
        ' Format "d" is the current culture's short date, so any time part of REP_CREATION is not
        ' displayed.
        colPrelHistoriqueFrame2GrilleREP_CREATION.DisplayFormat.FormatString = "d"
        colPrelHistoriqueFrame2GrilleREP_CREATION.DisplayFormat.FormatType = FormatType.DateTime
        colPrelHistoriqueFrame2GrilleREP_CREATION.FieldName = "REP_CREATION"
        ' MinWidth equals Width, so this column cannot be made narrower than its starting 105
        ' pixels.
        colPrelHistoriqueFrame2GrilleREP_CREATION.MinWidth = 105
        colPrelHistoriqueFrame2GrilleREP_CREATION.Name = "colPrelHistoriqueFrame2GrilleREP_CREATION"
        colPrelHistoriqueFrame2GrilleREP_CREATION.OptionsColumn.AllowEdit = False
        colPrelHistoriqueFrame2GrilleREP_CREATION.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colPrelHistoriqueFrame2GrilleREP_CREATION.Visible = True
        colPrelHistoriqueFrame2GrilleREP_CREATION.VisibleIndex = 0
        colPrelHistoriqueFrame2GrilleREP_CREATION.Width = 105
        ' 
        ' colPrelHistoriqueFrame2GrilleREP_DATE
        ' 
        colPrelHistoriqueFrame2GrilleREP_DATE.AppearanceCell.Options.UseTextOptions = True
        ' Dates are left-aligned, unlike the amount column, which is right-aligned.
        colPrelHistoriqueFrame2GrilleREP_DATE.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Near
        colPrelHistoriqueFrame2GrilleREP_DATE.Caption = "Date remise"
        colPrelHistoriqueFrame2GrilleREP_DATE.DisplayFormat.FormatString = "d"
        colPrelHistoriqueFrame2GrilleREP_DATE.DisplayFormat.FormatType = FormatType.DateTime
        ' Same short-date format as the creation date, read from REP_DATE with a width of 80
        ' pixels.
        colPrelHistoriqueFrame2GrilleREP_DATE.FieldName = "REP_DATE"
        colPrelHistoriqueFrame2GrilleREP_DATE.MinWidth = 80
        colPrelHistoriqueFrame2GrilleREP_DATE.Name = "colPrelHistoriqueFrame2GrilleREP_DATE"
        colPrelHistoriqueFrame2GrilleREP_DATE.OptionsColumn.AllowEdit = False
        colPrelHistoriqueFrame2GrilleREP_DATE.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colPrelHistoriqueFrame2GrilleREP_DATE.Visible = True
        colPrelHistoriqueFrame2GrilleREP_DATE.VisibleIndex = 1
        colPrelHistoriqueFrame2GrilleREP_DATE.Width = 80
        '
        'colPrelHistoriqueFrame2GrillePRE_MONTANT
        '
        colPrelHistoriqueFrame2GrillePRE_MONTANT.AppearanceCell.Options.UseTextOptions = True
        ' Header and cells are both right-aligned so the caption lines up over the numbers.
        colPrelHistoriqueFrame2GrillePRE_MONTANT.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far
        colPrelHistoriqueFrame2GrillePRE_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        colPrelHistoriqueFrame2GrillePRE_MONTANT.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Far
        colPrelHistoriqueFrame2GrillePRE_MONTANT.Caption = "Montant (EUR)"
        ' Format "n" uses the current culture's group and decimal separators with two decimals by
        ' default, e.g. 1234.5 shows as 1,234.50 under en-US and as 1 234,50 under fr-FR.
        colPrelHistoriqueFrame2GrillePRE_MONTANT.DisplayFormat.FormatString = "n"
        colPrelHistoriqueFrame2GrillePRE_MONTANT.DisplayFormat.FormatType = FormatType.Numeric
        colPrelHistoriqueFrame2GrillePRE_MONTANT.FieldName = "PRE_MONTANT"
        ' Starts 2 pixels wider than its 100-pixel minimum, so it can barely be narrowed.
        colPrelHistoriqueFrame2GrillePRE_MONTANT.MinWidth = 100
        colPrelHistoriqueFrame2GrillePRE_MONTANT.Name = "colPrelHistoriqueFrame2GrillePRE_MONTANT"
        colPrelHistoriqueFrame2GrillePRE_MONTANT.OptionsColumn.AllowEdit = False
        colPrelHistoriqueFrame2GrillePRE_MONTANT.OptionsColumn.AllowGroup = DefaultBoolean.False
        colPrelHistoriqueFrame2GrillePRE_MONTANT.OptionsColumn.AllowMerge = DefaultBoolean.False
        colPrelHistoriqueFrame2GrillePRE_MONTANT.OptionsColumn.ReadOnly = True
        colPrelHistoriqueFrame2GrillePRE_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        colPrelHistoriqueFrame2GrillePRE_MONTANT.Visible = True
        colPrelHistoriqueFrame2GrillePRE_MONTANT.VisibleIndex = 2
        colPrelHistoriqueFrame2GrillePRE_MONTANT.Width = 102
        '
        'colPrelHistoriqueFrame2GrilleNB_PRELEVEMENTS
        '
        colPrelHistoriqueFrame2GrilleNB_PRELEVEMENTS.AppearanceCell.Options.UseTextOptions = True
        ' The count is left-aligned even though it is numeric; no display format is set, so values
        ' appear as read.
        colPrelHistoriqueFrame2GrilleNB_PRELEVEMENTS.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Near
        colPrelHistoriqueFrame2GrilleNB_PRELEVEMENTS.Caption = "Nombre de prélèvements"
        colPrelHistoriqueFrame2GrilleNB_PRELEVEMENTS.FieldName = "NB_PRELEVEMENTS"
        colPrelHistoriqueFrame2GrilleNB_PRELEVEMENTS.MinWidth = 140
        colPrelHistoriqueFrame2GrilleNB_PRELEVEMENTS.Name = "colPrelHistoriqueFrame2GrilleNB_PRELEVEMENTS"
        colPrelHistoriqueFrame2GrilleNB_PRELEVEMENTS.OptionsColumn.AllowEdit = False
        colPrelHistoriqueFrame2GrilleNB_PRELEVEMENTS.OptionsColumn.AllowGroup = DefaultBoolean.False
        colPrelHistoriqueFrame2GrilleNB_PRELEVEMENTS.OptionsColumn.AllowMerge = DefaultBoolean.False
        colPrelHistoriqueFrame2GrilleNB_PRELEVEMENTS.OptionsColumn.ReadOnly = True
        ' Kept out of the customization form, so if the column is hidden by code it cannot be
        ' brought back from that form.
        colPrelHistoriqueFrame2GrilleNB_PRELEVEMENTS.OptionsColumn.ShowInCustomizationForm = False
        colPrelHistoriqueFrame2GrilleNB_PRELEVEMENTS.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        colPrelHistoriqueFrame2GrilleNB_PRELEVEMENTS.Visible = True
        colPrelHistoriqueFrame2GrilleNB_PRELEVEMENTS.VisibleIndex = 3
        colPrelHistoriqueFrame2GrilleNB_PRELEVEMENTS.Width = 141
        '
        'colPrelHistoriqueFrame2GrilleTYP_CODE
        '
        colPrelHistoriqueFrame2GrilleTYP_CODE.Caption = "Type de prélèvement"
        ' TYP_CODE values are shown as read from the data, with no lookup or formatting on the
        ' column.
        colPrelHistoriqueFrame2GrilleTYP_CODE.FieldName = "TYP_CODE"
        colPrelHistoriqueFrame2GrilleTYP_CODE.MinWidth = 125
        colPrelHistoriqueFrame2GrilleTYP_CODE.Name = "colPrelHistoriqueFrame2GrilleTYP_CODE"
        colPrelHistoriqueFrame2GrilleTYP_CODE.OptionsColumn.AllowEdit = False
        colPrelHistoriqueFrame2GrilleTYP_CODE.OptionsColumn.AllowGroup = DefaultBoolean.False
        colPrelHistoriqueFrame2GrilleTYP_CODE.OptionsColumn.AllowMerge = DefaultBoolean.False
        colPrelHistoriqueFrame2GrilleTYP_CODE.OptionsColumn.ReadOnly = True
        colPrelHistoriqueFrame2GrilleTYP_CODE.OptionsColumn.ShowInCustomizationForm = False
        colPrelHistoriqueFrame2GrilleTYP_CODE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colPrelHistoriqueFrame2GrilleTYP_CODE.Visible = True
        colPrelHistoriqueFrame2GrilleTYP_CODE.VisibleIndex = 4
        colPrelHistoriqueFrame2GrilleTYP_CODE.Width = 129
        '
        'colPrelHistoriqueFrame2GrilleDOS_INTITULE
        '
        colPrelHistoriqueFrame2GrilleDOS_INTITULE.Caption = "Compte bancaire"
        ' DOS_INTITULE is shown under the caption "Compte bancaire"; at 205 pixels it is the
        ' widest column.
        colPrelHistoriqueFrame2GrilleDOS_INTITULE.FieldName = "DOS_INTITULE"
        colPrelHistoriqueFrame2GrilleDOS_INTITULE.MinWidth = 110
        colPrelHistoriqueFrame2GrilleDOS_INTITULE.Name = "colPrelHistoriqueFrame2GrilleDOS_INTITULE"
        colPrelHistoriqueFrame2GrilleDOS_INTITULE.OptionsColumn.AllowEdit = False
        colPrelHistoriqueFrame2GrilleDOS_INTITULE.OptionsColumn.AllowGroup = DefaultBoolean.False
        colPrelHistoriqueFrame2GrilleDOS_INTITULE.OptionsColumn.AllowMerge = DefaultBoolean.False
        colPrelHistoriqueFrame2GrilleDOS_INTITULE.OptionsColumn.ReadOnly = True
        colPrelHistoriqueFrame2GrilleDOS_INTITULE.OptionsColumn.ShowInCustomizationForm = False
        colPrelHistoriqueFrame2GrilleDOS_INTITULE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colPrelHistoriqueFrame2GrilleDOS_INTITULE.Visible = True
        colPrelHistoriqueFrame2GrilleDOS_INTITULE.VisibleIndex = 5
        colPrelHistoriqueFrame2GrilleDOS_INTITULE.Width = 205
        '
        'colPrelHistoriqueFrame2GrilleRIB
        '
        colPrelHistoriqueFrame2GrilleRIB.Caption = "RIB"
        colPrelHistoriqueFrame2GrilleRIB.FieldName = "RIB"
        ' A 50-pixel minimum against a 191-pixel width lets users narrow this column much further
        ' than the others.
        colPrelHistoriqueFrame2GrilleRIB.MinWidth = 50
        colPrelHistoriqueFrame2GrilleRIB.Name = "colPrelHistoriqueFrame2GrilleRIB"
        colPrelHistoriqueFrame2GrilleRIB.OptionsColumn.AllowEdit = False
        colPrelHistoriqueFrame2GrilleRIB.OptionsColumn.AllowGroup = DefaultBoolean.False
        colPrelHistoriqueFrame2GrilleRIB.OptionsColumn.AllowMerge = DefaultBoolean.False
        colPrelHistoriqueFrame2GrilleRIB.OptionsColumn.ReadOnly = True
        colPrelHistoriqueFrame2GrilleRIB.OptionsColumn.ShowInCustomizationForm = False
        colPrelHistoriqueFrame2GrilleRIB.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colPrelHistoriqueFrame2GrilleRIB.Visible = True
        colPrelHistoriqueFrame2GrilleRIB.VisibleIndex = 6
        colPrelHistoriqueFrame2GrilleRIB.Width = 191
        '
        'colPrelHistoriqueFrame2GrilleREP_REFERENCE
        '
        colPrelHistoriqueFrame2GrilleREP_REFERENCE.Caption = "Référence remise"
        ' REP_REFERENCE is the last visible column; its MinWidth equals its Width, so it cannot
        ' shrink.
        colPrelHistoriqueFrame2GrilleREP_REFERENCE.FieldName = "REP_REFERENCE"
        colPrelHistoriqueFrame2GrilleREP_REFERENCE.MinWidth = 105
        colPrelHistoriqueFrame2GrilleREP_REFERENCE.Name = "colPrelHistoriqueFrame2GrilleREP_REFERENCE"
        colPrelHistoriqueFrame2GrilleREP_REFERENCE.OptionsColumn.AllowEdit = False
        colPrelHistoriqueFrame2GrilleREP_REFERENCE.OptionsColumn.AllowGroup = DefaultBoolean.False
        colPrelHistoriqueFrame2GrilleREP_REFERENCE.OptionsColumn.AllowMerge = DefaultBoolean.False
        colPrelHistoriqueFrame2GrilleREP_REFERENCE.OptionsColumn.ReadOnly = True
        colPrelHistoriqueFrame2GrilleREP_REFERENCE.OptionsColumn.ShowInCustomizationForm = False
        colPrelHistoriqueFrame2GrilleREP_REFERENCE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        ' Visible indices run 0 to 7 without gaps, so eight of the nine columns show, left to
        ' right in that order.
        colPrelHistoriqueFrame2GrilleREP_REFERENCE.Visible = True
        colPrelHistoriqueFrame2GrilleREP_REFERENCE.VisibleIndex = 7
        colPrelHistoriqueFrame2GrilleREP_REFERENCE.Width = 105

        ' The grid is added while the panel's layout is still suspended, so docking is computed
        ' once at ResumeLayout rather than on every change.
        gfrmMainForm.kpFrame2_47.Controls.Add(gcFrame2PrelHistorique)
        ' EndInit on the grid and then on the view applies the deferred settings, including the
        ' sort and column layout.
        CType(gcFrame2PrelHistorique, System.ComponentModel.ISupportInitialize).EndInit()

        CType(gvFrame2PrelHistorique, System.ComponentModel.ISupportInitialize).EndInit()
        ' Passing True runs the pending layout at once, so the docked grid fills the panel right
        ' away instead of on the next resize.
        gfrmMainForm.kpFrame2_47.ResumeLayout(True)
    End Sub
#End Region

#End Region

End Module
