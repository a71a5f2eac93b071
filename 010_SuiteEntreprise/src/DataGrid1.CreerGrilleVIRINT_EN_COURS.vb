' Builds at run time a read-only DevExpress grid that shows one row per record, with execution
' date, amount, currency, group, beneficiary code, name and reference, and docks it into the main
' form's panel kpFrame2_87. CreerGrilleVIRINT_EN_COURS disposes any grid left by an earlier call,
' then creates a new GridControl, its GridView and nine columns, and stores them in the
' module-level fields. It configures all of them between BeginInit/EndInit and
' SuspendLayout/ResumeLayout, then adds the grid to the panel. Columns bind by FieldName, so the
' data source assigned later must expose fields with those exact names.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

Partial Module DataGrid1
#Region "Déclaration des variables"

    ''' <summary>
    ''' Held at module level so the grid, its view and its columns stay reachable after the builder
    ''' returns; each call to CreerGrilleVIRINT_EN_COURS replaces all of them with new instances.
    ''' </summary>
    Friend WithEvents gcFrame2VirIntEncours As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame2VirIntEncours As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' VIR_NUM and VIR_NBDECIMAL are added to the view but never get Visible set to True, so they
    ''' carry row data without being displayed.
    ''' </summary>
    Friend WithEvents colVirIntEncoursFrame2GrilleVIR_NUM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntEncoursFrame2GrilleVIR_EXECUTION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntEncoursFrame2GrilleVIR_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntEncoursFrame2GrilleVIR_REPERE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntEncoursFrame2GrilleBENEF_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntEncoursFrame2GrilleVIR_RS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntEncoursFrame2GrilleVIR_REF_OPE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntEncoursFrame2GrilleVIR_DEVISE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirIntEncoursFrame2GrilleVIR_NBDECIMAL As DevExpress.XtraGrid.Columns.GridColumn

#End Region

    ''' <summary>
    ''' Requires gfrmMainForm and its kpFrame2_87 panel to exist already; otherwise the
    ''' SuspendLayout call throws a NullReferenceException after the new objects have been created.
    ''' The method can be called again to rebuild the grid from scratch.
    ''' </summary>
    Public Sub CreerGrilleVIRINT_EN_COURS()


#Region "Déclaration des variables"

        ' Disposing a WinForms control also removes it from its parent's Controls collection, so
        ' rebuilding the grid does not leave an old grid stacked under the new one in the panel.
        If gcFrame2VirIntEncours IsNot Nothing Then gcFrame2VirIntEncours.Dispose()
        ' Assigning a new object to a WithEvents field detaches any Handles-bound handlers from
        ' the old instance and attaches them to the new one.
        gcFrame2VirIntEncours = New DevExpress.XtraGrid.GridControl
        gvFrame2VirIntEncours = New DevExpress.XtraGrid.Views.Grid.GridView
        colVirIntEncoursFrame2GrilleVIR_NUM = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntEncoursFrame2GrilleVIR_EXECUTION = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntEncoursFrame2GrilleVIR_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntEncoursFrame2GrilleVIR_REPERE = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntEncoursFrame2GrilleBENEF_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntEncoursFrame2GrilleVIR_RS = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntEncoursFrame2GrilleVIR_REF_OPE = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntEncoursFrame2GrilleVIR_DEVISE = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntEncoursFrame2GrilleVIR_NBDECIMAL = New DevExpress.XtraGrid.Columns.GridColumn

        ' BeginInit on both the grid and the view defers their internal updates until EndInit, so
        ' properties that depend on each other (MainView, ViewCollection, Columns, SortInfo) can
        ' be set in any order without intermediate refreshes.
        CType(gcFrame2VirIntEncours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2VirIntEncours, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Suspends the panel's layout so that docking and adding the grid cause a single layout
        ' pass at ResumeLayout, not one per change.
        gfrmMainForm.kpFrame2_87.SuspendLayout()
        'gcFrame2VirIntEncours
        '
        gcFrame2VirIntEncours.Dock = System.Windows.Forms.DockStyle.Fill
        ' With Dock set to Fill, this location and the size below are only initial values; the
        ' panel resizes the grid to its own client area.
        gcFrame2VirIntEncours.Location = New System.Drawing.Point(0, 0)
        ' The view must be both the MainView and a member of ViewCollection for the grid to
        ' display it and manage its lifetime.
        gcFrame2VirIntEncours.MainView = gvFrame2VirIntEncours
        gcFrame2VirIntEncours.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2VirIntEncours.Name = "gcFrame2VirIntEncours"
        gcFrame2VirIntEncours.Size = New System.Drawing.Size(975, 381)
        gcFrame2VirIntEncours.TabIndex = 4
        gcFrame2VirIntEncours.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2VirIntEncours})
        '
        'gvFrame2VirIntEncours
        '
        gvFrame2VirIntEncours.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The order in this array does not set the display order; VisibleIndex does: Exécution 0,
        ' Montant 1, Devise 2, Groupe 3, Code bénéficiaire 4, Nom ou raison sociale 5, Référence
        ' 6.
        gvFrame2VirIntEncours.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colVirIntEncoursFrame2GrilleVIR_NUM, colVirIntEncoursFrame2GrilleVIR_EXECUTION, colVirIntEncoursFrame2GrilleVIR_MONTANT, colVirIntEncoursFrame2GrilleVIR_REPERE, colVirIntEncoursFrame2GrilleBENEF_CODE, colVirIntEncoursFrame2GrilleVIR_RS, colVirIntEncoursFrame2GrilleVIR_REF_OPE, colVirIntEncoursFrame2GrilleVIR_DEVISE, colVirIntEncoursFrame2GrilleVIR_NBDECIMAL})
        gvFrame2VirIntEncours.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.None
        gvFrame2VirIntEncours.GridControl = gcFrame2VirIntEncours
        gvFrame2VirIntEncours.Name = "gvFrame2VirIntEncours"
        gvFrame2VirIntEncours.NewItemRowText = "Aucun élément n'est sélectionné"
        gvFrame2VirIntEncours.OptionsBehavior.AllowIncrementalSearch = True
        ' Rows cannot be edited, but MultiSelect below still lets the user select several rows at
        ' once, for example with Ctrl or Shift clicks.
        gvFrame2VirIntEncours.OptionsBehavior.Editable = False
        ' When a saved layout is restored, a version that differs from this string raises the
        ' view's LayoutUpgrade event, so change it whenever the column set changes.
        gvFrame2VirIntEncours.OptionsLayout.LayoutVersion = "1"
        ' Together with FocusRectStyle None, this leaves the focused row highlighted as a whole,
        ' with no separate cell focus.
        gvFrame2VirIntEncours.OptionsSelection.EnableAppearanceFocusedCell = False
        gvFrame2VirIntEncours.OptionsSelection.MultiSelect = True
        gvFrame2VirIntEncours.OptionsView.ShowGroupPanel = False
        gvFrame2VirIntEncours.OptionsView.ShowIndicator = False
        ' Hides the column filter buttons; sorting by header click is still available.
        gvFrame2VirIntEncours.OptionsCustomization.AllowFilter = False
        gvFrame2VirIntEncours.PaintStyleName = "Skin"
        ' Rows start sorted by execution date, oldest first; this depends on the VIR_EXECUTION
        ' column already being in the view's Columns collection.
        gvFrame2VirIntEncours.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colVirIntEncoursFrame2GrilleVIR_EXECUTION, DevExpress.Data.ColumnSortOrder.Ascending)})
        gvFrame2VirIntEncours.ViewCaption = "Portefeuille"
        '
        'colVirIntEncoursFrame2GrilleVIR_NUM
        '
        colVirIntEncoursFrame2GrilleVIR_NUM.Caption = "VIR_NUM"
        ' Binding is by FieldName; the Caption above is never shown because ShowCaption is False
        ' and the column is hidden.
        colVirIntEncoursFrame2GrilleVIR_NUM.FieldName = "VIR_NUM"
        colVirIntEncoursFrame2GrilleVIR_NUM.Name = "colVirIntEncoursFrame2GrilleVIR_NUM"
        ' Locks the hidden column against every user interaction: focus, grouping, search,
        ' merging, moving, resizing, and listing in the customization form.
        colVirIntEncoursFrame2GrilleVIR_NUM.OptionsColumn.AllowEdit = False
        colVirIntEncoursFrame2GrilleVIR_NUM.OptionsColumn.AllowFocus = False
        colVirIntEncoursFrame2GrilleVIR_NUM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEncoursFrame2GrilleVIR_NUM.OptionsColumn.AllowIncrementalSearch = False
        colVirIntEncoursFrame2GrilleVIR_NUM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEncoursFrame2GrilleVIR_NUM.OptionsColumn.AllowMove = False
        colVirIntEncoursFrame2GrilleVIR_NUM.OptionsColumn.AllowSize = False
        colVirIntEncoursFrame2GrilleVIR_NUM.OptionsColumn.FixedWidth = True
        colVirIntEncoursFrame2GrilleVIR_NUM.OptionsColumn.ReadOnly = True
        colVirIntEncoursFrame2GrilleVIR_NUM.OptionsColumn.ShowCaption = False
        colVirIntEncoursFrame2GrilleVIR_NUM.OptionsColumn.ShowInCustomizationForm = False
        ' UnboundType declares that the column holds integer values.
        colVirIntEncoursFrame2GrilleVIR_NUM.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        '
        'colVirIntEncoursFrame2GrilleVIR_EXECUTION
        '
        colVirIntEncoursFrame2GrilleVIR_EXECUTION.Caption = "Exécution"
        ' "d" with a DateTime format type shows the short date pattern of the current culture,
        ' without the time of day.
        colVirIntEncoursFrame2GrilleVIR_EXECUTION.DisplayFormat.FormatString = "d"
        colVirIntEncoursFrame2GrilleVIR_EXECUTION.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colVirIntEncoursFrame2GrilleVIR_EXECUTION.FieldName = "VIR_EXECUTION"
        ' MinWidth 75 keeps the date readable when the grid shrinks; Width 96 is the starting
        ' width.
        colVirIntEncoursFrame2GrilleVIR_EXECUTION.MinWidth = 75
        colVirIntEncoursFrame2GrilleVIR_EXECUTION.Name = "colVirIntEncoursFrame2GrilleVIR_EXECUTION"
        colVirIntEncoursFrame2GrilleVIR_EXECUTION.OptionsColumn.AllowEdit = False
        colVirIntEncoursFrame2GrilleVIR_EXECUTION.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colVirIntEncoursFrame2GrilleVIR_EXECUTION.Visible = True
        colVirIntEncoursFrame2GrilleVIR_EXECUTION.VisibleIndex = 0
        colVirIntEncoursFrame2GrilleVIR_EXECUTION.Width = 96
        '
        'colVirIntEncoursFrame2GrilleVIR_MONTANT
        '
        colVirIntEncoursFrame2GrilleVIR_MONTANT.AppearanceCell.Options.UseTextOptions = True
        ' Amounts and their header are right-aligned so digits in the same position line up from
        ' row to row.
        colVirIntEncoursFrame2GrilleVIR_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colVirIntEncoursFrame2GrilleVIR_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        colVirIntEncoursFrame2GrilleVIR_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colVirIntEncoursFrame2GrilleVIR_MONTANT.Caption = "Montant"
        ' "n" formats numbers with group separators and the culture's default number of decimal
        ' digits; under a French culture, 1234.5 is shown as "1 234,50".
        colVirIntEncoursFrame2GrilleVIR_MONTANT.DisplayFormat.FormatString = "n"
        colVirIntEncoursFrame2GrilleVIR_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colVirIntEncoursFrame2GrilleVIR_MONTANT.FieldName = "VIR_MONTANT"
        colVirIntEncoursFrame2GrilleVIR_MONTANT.MinWidth = 100
        colVirIntEncoursFrame2GrilleVIR_MONTANT.Name = "colVirIntEncoursFrame2GrilleVIR_MONTANT"
        colVirIntEncoursFrame2GrilleVIR_MONTANT.OptionsColumn.AllowEdit = False
        colVirIntEncoursFrame2GrilleVIR_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        colVirIntEncoursFrame2GrilleVIR_MONTANT.Visible = True
        colVirIntEncoursFrame2GrilleVIR_MONTANT.VisibleIndex = 1
        colVirIntEncoursFrame2GrilleVIR_MONTANT.Width = 130
        '
        'colVirIntEncoursFrame2GrilleVIR_REPERE
        '
        colVirIntEncoursFrame2GrilleVIR_REPERE.Caption = "Groupe"
        ' Displayed under the caption "Groupe" at VisibleIndex 3, after the currency column.
        colVirIntEncoursFrame2GrilleVIR_REPERE.FieldName = "VIR_REPERE"
        colVirIntEncoursFrame2GrilleVIR_REPERE.MinWidth = 60
        colVirIntEncoursFrame2GrilleVIR_REPERE.Name = "colVirIntEncoursFrame2GrilleVIR_REPERE"
        colVirIntEncoursFrame2GrilleVIR_REPERE.OptionsColumn.AllowEdit = False
        colVirIntEncoursFrame2GrilleVIR_REPERE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colVirIntEncoursFrame2GrilleVIR_REPERE.Visible = True
        colVirIntEncoursFrame2GrilleVIR_REPERE.VisibleIndex = 3
        colVirIntEncoursFrame2GrilleVIR_REPERE.Width = 180
        '
        'colVirIntEncoursFrame2GrilleBENEF_CODE
        '
        colVirIntEncoursFrame2GrilleBENEF_CODE.AppearanceCell.Options.UseTextOptions = True
        ' Explicitly left-aligns codes, so they do not follow any alignment inherited from the
        ' skin.
        colVirIntEncoursFrame2GrilleBENEF_CODE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Near]
        colVirIntEncoursFrame2GrilleBENEF_CODE.Caption = "Code bénéficiaire"
        colVirIntEncoursFrame2GrilleBENEF_CODE.FieldName = "BENEF_CODE"
        colVirIntEncoursFrame2GrilleBENEF_CODE.MinWidth = 110
        colVirIntEncoursFrame2GrilleBENEF_CODE.Name = "colVirIntEncoursFrame2GrilleBENEF_CODE"
        colVirIntEncoursFrame2GrilleBENEF_CODE.OptionsColumn.AllowEdit = False
        colVirIntEncoursFrame2GrilleBENEF_CODE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colVirIntEncoursFrame2GrilleBENEF_CODE.Visible = True
        colVirIntEncoursFrame2GrilleBENEF_CODE.VisibleIndex = 4
        colVirIntEncoursFrame2GrilleBENEF_CODE.Width = 158
        '
        'colVirIntEncoursFrame2GrilleVIR_RS
        '
        colVirIntEncoursFrame2GrilleVIR_RS.Caption = "Nom ou raison sociale"
        ' At 224 pixels, this is the widest starting column, for names.
        colVirIntEncoursFrame2GrilleVIR_RS.FieldName = "VIR_RS"
        colVirIntEncoursFrame2GrilleVIR_RS.MinWidth = 130
        colVirIntEncoursFrame2GrilleVIR_RS.Name = "colVirIntEncoursFrame2GrilleVIR_RS"
        colVirIntEncoursFrame2GrilleVIR_RS.OptionsColumn.AllowEdit = False
        colVirIntEncoursFrame2GrilleVIR_RS.UnboundType = DevExpress.Data.UnboundColumnType.String
        colVirIntEncoursFrame2GrilleVIR_RS.Visible = True
        colVirIntEncoursFrame2GrilleVIR_RS.VisibleIndex = 5
        colVirIntEncoursFrame2GrilleVIR_RS.Width = 224
        '
        'colVirIntEncoursFrame2GrilleVIR_REF_OPE
        '
        colVirIntEncoursFrame2GrilleVIR_REF_OPE.Caption = "Référence"
        colVirIntEncoursFrame2GrilleVIR_REF_OPE.FieldName = "VIR_REF_OPE"
        colVirIntEncoursFrame2GrilleVIR_REF_OPE.MinWidth = 75
        colVirIntEncoursFrame2GrilleVIR_REF_OPE.Name = "colVirIntEncoursFrame2GrilleVIR_REF_OPE"
        colVirIntEncoursFrame2GrilleVIR_REF_OPE.OptionsColumn.AllowEdit = False
        colVirIntEncoursFrame2GrilleVIR_REF_OPE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colVirIntEncoursFrame2GrilleVIR_REF_OPE.Visible = True
        colVirIntEncoursFrame2GrilleVIR_REF_OPE.VisibleIndex = 6
        colVirIntEncoursFrame2GrilleVIR_REF_OPE.Width = 129
        '
        'colVirIntEncoursFrame2GrilleVIR_DEVISE
        '
        colVirIntEncoursFrame2GrilleVIR_DEVISE.Caption = "Devise"
        colVirIntEncoursFrame2GrilleVIR_DEVISE.FieldName = "VIR_DEVISE"
        colVirIntEncoursFrame2GrilleVIR_DEVISE.MinWidth = 60
        colVirIntEncoursFrame2GrilleVIR_DEVISE.Name = "colVirIntEncoursFrame2GrilleVIR_DEVISE"
        colVirIntEncoursFrame2GrilleVIR_DEVISE.OptionsColumn.AllowEdit = False
        colVirIntEncoursFrame2GrilleVIR_DEVISE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colVirIntEncoursFrame2GrilleVIR_DEVISE.Visible = True
        ' VisibleIndex 2 places the currency right after the amount, even though this column is
        ' declared later.
        colVirIntEncoursFrame2GrilleVIR_DEVISE.VisibleIndex = 2
        colVirIntEncoursFrame2GrilleVIR_DEVISE.Width = 60
        '
        'colVirIntEncoursFrame2GrilleVIR_NBDECIMAL
        '
        colVirIntEncoursFrame2GrilleVIR_NBDECIMAL.Caption = "VIR_NBDECIMAL"
        ' A second hidden integer column, locked in the same way as VIR_NUM.
        colVirIntEncoursFrame2GrilleVIR_NBDECIMAL.FieldName = "VIR_NBDECIMAL"
        colVirIntEncoursFrame2GrilleVIR_NBDECIMAL.Name = "colVirIntEncoursFrame2GrilleVIR_NBDECIMAL"
        colVirIntEncoursFrame2GrilleVIR_NBDECIMAL.OptionsColumn.AllowEdit = False
        colVirIntEncoursFrame2GrilleVIR_NBDECIMAL.OptionsColumn.AllowFocus = False
        colVirIntEncoursFrame2GrilleVIR_NBDECIMAL.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEncoursFrame2GrilleVIR_NBDECIMAL.OptionsColumn.AllowIncrementalSearch = False
        colVirIntEncoursFrame2GrilleVIR_NBDECIMAL.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEncoursFrame2GrilleVIR_NBDECIMAL.OptionsColumn.AllowMove = False
        colVirIntEncoursFrame2GrilleVIR_NBDECIMAL.OptionsColumn.AllowSize = False
        colVirIntEncoursFrame2GrilleVIR_NBDECIMAL.OptionsColumn.FixedWidth = True
        colVirIntEncoursFrame2GrilleVIR_NBDECIMAL.OptionsColumn.ReadOnly = True
        colVirIntEncoursFrame2GrilleVIR_NBDECIMAL.OptionsColumn.ShowCaption = False
        colVirIntEncoursFrame2GrilleVIR_NBDECIMAL.OptionsColumn.ShowInCustomizationForm = False
        colVirIntEncoursFrame2GrilleVIR_NBDECIMAL.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        '
        'Ajout des différents objets dans le panel
        '
        gfrmMainForm.kpFrame2_87.Controls.Add(gcFrame2VirIntEncours)

        ' EndInit runs after the grid has been added to the panel, so the grid completes its
        ' initialization with its parent and dock already in place.
        CType(gcFrame2VirIntEncours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2VirIntEncours, System.ComponentModel.ISupportInitialize).EndInit()
        ' Passing True runs the pending layout at once, so the docked grid fills the panel as soon
        ' as the method returns.
        gfrmMainForm.kpFrame2_87.ResumeLayout(True)

#End Region

    End Sub



End Module
