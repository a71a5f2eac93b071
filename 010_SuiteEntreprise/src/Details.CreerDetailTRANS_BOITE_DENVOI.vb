' Builds, in code, a send-box transmission screen inside the main form's kpFrame3_61 container.
' The screen has three parts: a read-only, multi-select grid of remises; a status strip across the
' top with two flux-state labels and an attachment panel; and a right-hand panel with three
' display-only lists of signatories and validators. The one routine creates every control into
' fields, then puts each into initialization and layout suspension. It sets properties and
' parent–child links, and only at the end ends initialization and resumes layout, so the host
' arranges the whole tree in one pass. Each call replaces the field contents with new instances
' and adds another outer panel to the host.
Partial Module Details
    ''' <summary>
    ''' The body follows a strict order: create all objects, call BeginInit and SuspendLayout, set
    ''' properties, attach to the host, then call EndInit and ResumeLayout. Properties are set while
    ''' initialization is pending so that cross-references such as MainView, Root, Control and
    ''' StyleController can point at objects whose own setup is not finished. Moving a property
    ''' assignment after the closing EndInit calls would make the control react to each change on
    ''' its own.
    ''' </summary>
    Public Sub CreerDetailTRANS_BOITE_DENVOI()

        ' Every object is created before any property is touched because later assignments link
        ' them to each other. For example, the grid needs its view, the layout groups need their
        ' items, and the items need their editors, so each referenced instance must already exist.
        gcFrame3TransmissionBoiteEnvoi = New DevExpress.XtraGrid.GridControl
        gvFrame3TransmissionBoiteEnvoi = New DevExpress.XtraGrid.Views.Grid.GridView
        colTransmissionBoiteEnvoiFrame3GrilleNUM_REMISE = New DevExpress.XtraGrid.Columns.GridColumn
        colTransmissionBoiteEnvoiFrame3GrilleNB_OPERATIONS = New DevExpress.XtraGrid.Columns.GridColumn
        colTransmissionBoiteEnvoiFrame3GrilleMONTANT_TOTAL = New DevExpress.XtraGrid.Columns.GridColumn
        colTransmissionBoiteEnvoiFrame3GrilleDATE_REMISE = New DevExpress.XtraGrid.Columns.GridColumn
        colTransmissionBoiteEnvoiFrame3GrilleTYPE_REMISE = New DevExpress.XtraGrid.Columns.GridColumn
        colTransmissionBoiteEnvoiFrame3GrilleREF_REMISE = New DevExpress.XtraGrid.Columns.GridColumn
        colTransmissionBoiteEnvoiFrame3GrilleNOM_FICHIER = New DevExpress.XtraGrid.Columns.GridColumn
        colTransmissionBoiteEnvoiFrame3GrilleNUM_DEBUT_REMISE = New DevExpress.XtraGrid.Columns.GridColumn
        colTransmissionBoiteEnvoiFrame3GrilleNUM_FIN_REMISE = New DevExpress.XtraGrid.Columns.GridColumn
        colTransmissionBoiteEnvoiFrame3GrilleVIR_DEVISE = New DevExpress.XtraGrid.Columns.GridColumn
        lcFrame3TransmissionBoiteEnvoiDetail = New DevExpress.XtraLayout.LayoutControl
        lbcFrame3TransmissionBoiteEnvoiValideurPossible = New DevExpress.XtraEditors.ListBoxControl
        lbcFrame3TransmissionBoiteEnvoiSignatairePossible = New DevExpress.XtraEditors.ListBoxControl
        lbcFrame3TransmissionBoiteEnvoiSignataireAyantDejaSigne = New DevExpress.XtraEditors.ListBoxControl
        lcgFrame3TransmissionBoiteEnvoiDetail = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3TransmissionBoiteEnvoiSignataireAyantSigne = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TransmissionBoiteDEnvoiSignaturePossible = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TransmissionBoiteEnvoiValideurPossible = New DevExpress.XtraLayout.LayoutControlItem
        pcFrame3TransmissionBoiteEnvoi = New DevExpress.XtraEditors.PanelControl
        pcFrame3TransmissionBoiteEnvoiDetail = New DevExpress.XtraEditors.PanelControl
        lcFrame3TransmissionBoiteEnvoiEtat = New DevExpress.XtraLayout.LayoutControl
        pcFrame3TransmissionBoiteEnvoiPieceJointe = New DevExpress.XtraEditors.PanelControl
        sbFrame3TransmissionBoiteEnvoiPieceJointeCommentaireAddPieceJointe = New DevExpress.XtraEditors.SimpleButton
        lblFrame3TransmissionBoiteEnvoiPieceJointeNomPiece_Value = New DevExpress.XtraEditors.LabelControl
        lblFrame3TransmissionBoiteEnvoiPieceJointeNomPiece = New DevExpress.XtraEditors.LabelControl
        lblFrame3TransmissionBoiteEnvoiPieceJointeCommentaire_Value = New DevExpress.XtraEditors.LabelControl
        lblFrame3TransmissionBoiteEnvoiPieceJointeCommentaire = New DevExpress.XtraEditors.LabelControl
        lblFrame3TransmissionBoiteEnvoiEtatDuFlux2 = New DevExpress.XtraEditors.LabelControl
        lblFrame3TransmissionBoiteEnvoiEtatDuFlux1 = New DevExpress.XtraEditors.LabelControl
        lcgFrame3TransmissionBoiteEnvoiEtat = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3TransmissionBoiteDEnvoiEtatDuFlux2 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TransmissionBoiteDEnvoiEtatDuFlux1 = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3TransmissionBoiteEnvoiPieceJointe = New DevExpress.XtraLayout.LayoutControlItem
        ' BeginInit on every ISupportInitialize component tells DevExpress to defer validation and
        ' internal updates until the matching EndInit near the end. Property values set in between
        ' are applied as a batch rather than one at a time.
        CType(gcFrame3TransmissionBoiteEnvoi, ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame3TransmissionBoiteEnvoi, ComponentModel.ISupportInitialize).BeginInit()
        CType(lcFrame3TransmissionBoiteEnvoiDetail, ComponentModel.ISupportInitialize).BeginInit()
        ' Containers that hold children are also suspended, so adding controls and setting Dock,
        ' Location and Size does not trigger a layout pass after each assignment.
        lcFrame3TransmissionBoiteEnvoiDetail.SuspendLayout()
        CType(lbcFrame3TransmissionBoiteEnvoiValideurPossible, ComponentModel.ISupportInitialize).BeginInit()
        CType(lbcFrame3TransmissionBoiteEnvoiSignatairePossible, ComponentModel.ISupportInitialize).BeginInit()
        CType(lbcFrame3TransmissionBoiteEnvoiSignataireAyantDejaSigne, ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3TransmissionBoiteEnvoiDetail, ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionBoiteEnvoiSignataireAyantSigne, ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionBoiteDEnvoiSignaturePossible, ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionBoiteEnvoiValideurPossible, ComponentModel.ISupportInitialize).BeginInit()
        CType(pcFrame3TransmissionBoiteEnvoi, ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3TransmissionBoiteEnvoi.SuspendLayout()
        CType(pcFrame3TransmissionBoiteEnvoiDetail, ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3TransmissionBoiteEnvoiDetail.SuspendLayout()
        CType(lcFrame3TransmissionBoiteEnvoiEtat, ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3TransmissionBoiteEnvoiEtat.SuspendLayout()
        CType(pcFrame3TransmissionBoiteEnvoiPieceJointe, ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3TransmissionBoiteEnvoiPieceJointe.SuspendLayout()
        CType(lcgFrame3TransmissionBoiteEnvoiEtat, ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionBoiteDEnvoiEtatDuFlux2, ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionBoiteDEnvoiEtatDuFlux1, ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3TransmissionBoiteEnvoiPieceJointe, ComponentModel.ISupportInitialize).BeginInit()
        ' The host container on the main form is suspended too, so attaching the outer panel to it
        ' later does not lay out a half-configured tree.
        gfrmMainForm.kpFrame3_61.SuspendLayout()
        '
        'gcFrame3TransmissionBoiteEnvoi
        '
        gcFrame3TransmissionBoiteEnvoi.ContextMenuStrip = gfrmMainForm.cmsGCFrame3
        ' Docking decides the real bounds, and the Location and Size that follow are the resulting
        ' design snapshot. The outer panel is 1293 by 350, the top status strip takes 77 of the
        ' height and the detail panel takes 259 of the width. The grid therefore fills x 0 to 1034
        ' and y 77 to 350, which gives 1034 by 273.
        gcFrame3TransmissionBoiteEnvoi.Dock = System.Windows.Forms.DockStyle.Fill
        gcFrame3TransmissionBoiteEnvoi.Location = New System.Drawing.Point(0, 77)
        ' A grid needs both MainView and an entry in ViewCollection to display a view, and the
        ' view points back through its GridControl property below. All three links refer to the
        ' same pair of objects.
        gcFrame3TransmissionBoiteEnvoi.MainView = gvFrame3TransmissionBoiteEnvoi
        gcFrame3TransmissionBoiteEnvoi.Margin = New System.Windows.Forms.Padding(0)
        gcFrame3TransmissionBoiteEnvoi.Name = "gcFrame3TransmissionBoiteEnvoi"
        gcFrame3TransmissionBoiteEnvoi.Size = New System.Drawing.Size(1034, 273)
        gcFrame3TransmissionBoiteEnvoi.TabIndex = 16
        ' Only one view is registered, so the grid has no detail or pattern views and every row is
        ' shown by this GridView.
        gcFrame3TransmissionBoiteEnvoi.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame3TransmissionBoiteEnvoi})
        '
        'gvFrame3TransmissionBoiteEnvoi
        '
        gvFrame3TransmissionBoiteEnvoi.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' Columns are added in one batch. Display order comes from each column's VisibleIndex (0
        ' to 5), not from the array order. The last four columns get no Visible or VisibleIndex,
        ' so they stay in the view as hidden columns whose values can still be read per row by
        ' field name.
        gvFrame3TransmissionBoiteEnvoi.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colTransmissionBoiteEnvoiFrame3GrilleNUM_REMISE, colTransmissionBoiteEnvoiFrame3GrilleNB_OPERATIONS, colTransmissionBoiteEnvoiFrame3GrilleMONTANT_TOTAL, colTransmissionBoiteEnvoiFrame3GrilleDATE_REMISE, colTransmissionBoiteEnvoiFrame3GrilleTYPE_REMISE, colTransmissionBoiteEnvoiFrame3GrilleREF_REMISE, colTransmissionBoiteEnvoiFrame3GrilleNOM_FICHIER, colTransmissionBoiteEnvoiFrame3GrilleNUM_DEBUT_REMISE, colTransmissionBoiteEnvoiFrame3GrilleNUM_FIN_REMISE, colTransmissionBoiteEnvoiFrame3GrilleVIR_DEVISE})
        ' With focus drawn around the whole row and per-cell focus appearance turned off below,
        ' the grid reads as a row picker rather than a cell editor, which matches the non-editable
        ' setup.
        gvFrame3TransmissionBoiteEnvoi.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        gvFrame3TransmissionBoiteEnvoi.GridControl = gcFrame3TransmissionBoiteEnvoi
        gvFrame3TransmissionBoiteEnvoi.Name = "gvFrame3TransmissionBoiteEnvoi"
        gvFrame3TransmissionBoiteEnvoi.NewItemRowText = "Aucun élément n'est sélectionné"
        ' Incremental search lets a user type to jump to the first matching row in the focused
        ' column. The hidden columns switch this off individually, and they cannot take focus
        ' anyway.
        gvFrame3TransmissionBoiteEnvoi.OptionsBehavior.AllowIncrementalSearch = True
        ' The view-level Editable flag and the per-column AllowEdit flags both block editing. Each
        ' column repeats AllowEdit False, so turning the view editable again would still leave
        ' these columns read-only.
        gvFrame3TransmissionBoiteEnvoi.OptionsBehavior.Editable = False
        ' Filter buttons are removed from the column headers, so users cannot narrow the rows
        ' through the grid UI. The context menu set on the grid is the only extra interaction
        ' configured here.
        gvFrame3TransmissionBoiteEnvoi.OptionsCustomization.AllowFilter = False
        ' LayoutVersion is stored with any saved grid layout. When a saved layout carries a
        ' different version, DevExpress raises its layout upgrade event on restore, so this value
        ' should change if the column set changes in a way old saved layouts cannot match.
        gvFrame3TransmissionBoiteEnvoi.OptionsLayout.LayoutVersion = "1"
        ' StoreAllOptions makes a saved layout include every view and column option, not just
        ' column order and width. Restoring an older layout can therefore bring back options that
        ' this routine sets differently.
        gvFrame3TransmissionBoiteEnvoi.OptionsLayout.StoreAllOptions = True
        gvFrame3TransmissionBoiteEnvoi.OptionsSelection.EnableAppearanceFocusedCell = False
        ' Multi-select allows several remises to be selected at once with Ctrl or Shift, so any
        ' code acting on the selection has to handle more than one row.
        gvFrame3TransmissionBoiteEnvoi.OptionsSelection.MultiSelect = True
        ' Hiding the group panel removes the drag-to-group area. The hidden columns also set
        ' AllowGroup False, so no grouping can be built on them.
        gvFrame3TransmissionBoiteEnvoi.OptionsView.ShowGroupPanel = False
        gvFrame3TransmissionBoiteEnvoi.OptionsView.ShowIndicator = False
        gvFrame3TransmissionBoiteEnvoi.PaintStyleName = "Skin"
        ' Rows open sorted ascending by NUM_REMISE. Because that column is typed Integer below,
        ' the sort is numeric: remise 9 comes before remise 10, which a string sort would reverse.
        gvFrame3TransmissionBoiteEnvoi.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colTransmissionBoiteEnvoiFrame3GrilleNUM_REMISE, DevExpress.Data.ColumnSortOrder.Ascending)})
        gvFrame3TransmissionBoiteEnvoi.ViewCaption = "Portefeuille"
        '
        'colTransmissionBoiteEnvoiFrame3GrilleNUM_REMISE
        '
        colTransmissionBoiteEnvoiFrame3GrilleNUM_REMISE.AppearanceCell.Options.UseTextOptions = True
        ' DevExpress applies an appearance's TextOptions only when the matching UseTextOptions
        ' flag is True. That is why each HAlignment here is preceded by its flag; without the flag
        ' the column would fall back to the skin's default alignment.
        colTransmissionBoiteEnvoiFrame3GrilleNUM_REMISE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colTransmissionBoiteEnvoiFrame3GrilleNUM_REMISE.AppearanceHeader.Options.UseTextOptions = True
        colTransmissionBoiteEnvoiFrame3GrilleNUM_REMISE.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        ' Visible columns use French captions. The hidden ones keep their field names as captions,
        ' and ShowCaption False suppresses them anyway.
        colTransmissionBoiteEnvoiFrame3GrilleNUM_REMISE.Caption = "N° remise"
        colTransmissionBoiteEnvoiFrame3GrilleNUM_REMISE.FieldName = "NUM_REMISE"
        ' MinWidth stops the user from dragging the column narrower than 75 pixels. No Width is
        ' set here, so the grid decides the starting width of this first column.
        colTransmissionBoiteEnvoiFrame3GrilleNUM_REMISE.MinWidth = 75
        colTransmissionBoiteEnvoiFrame3GrilleNUM_REMISE.Name = "colTransmissionBoiteEnvoiFrame3GrilleNUM_REMISE"
        colTransmissionBoiteEnvoiFrame3GrilleNUM_REMISE.OptionsColumn.AllowEdit = False
        ' Setting UnboundType marks the column as unbound and fixes the type the view uses for its
        ' values. Integer makes sorting, comparison and display numeric for this key column.
        colTransmissionBoiteEnvoiFrame3GrilleNUM_REMISE.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        colTransmissionBoiteEnvoiFrame3GrilleNUM_REMISE.Visible = True
        colTransmissionBoiteEnvoiFrame3GrilleNUM_REMISE.VisibleIndex = 0
        '
        'colTransmissionBoiteEnvoiFrame3GrilleNB_OPERATIONS
        '
        colTransmissionBoiteEnvoiFrame3GrilleNB_OPERATIONS.AppearanceCell.Options.UseTextOptions = True
        colTransmissionBoiteEnvoiFrame3GrilleNB_OPERATIONS.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colTransmissionBoiteEnvoiFrame3GrilleNB_OPERATIONS.AppearanceHeader.Options.UseTextOptions = True
        colTransmissionBoiteEnvoiFrame3GrilleNB_OPERATIONS.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colTransmissionBoiteEnvoiFrame3GrilleNB_OPERATIONS.Caption = "Nb d'opérations"
        colTransmissionBoiteEnvoiFrame3GrilleNB_OPERATIONS.FieldName = "NB_OPERATIONS"
        ' Width 87 is the starting width and MinWidth 85 the floor, so the user can widen this
        ' column but can narrow it by only 2 pixels.
        colTransmissionBoiteEnvoiFrame3GrilleNB_OPERATIONS.MinWidth = 85
        colTransmissionBoiteEnvoiFrame3GrilleNB_OPERATIONS.Name = "colTransmissionBoiteEnvoiFrame3GrilleNB_OPERATIONS"
        colTransmissionBoiteEnvoiFrame3GrilleNB_OPERATIONS.OptionsColumn.AllowEdit = False
        ' The operation count is typed Integer as well, so it sorts numerically if a user clicks
        ' its header. The initial sort stays on NUM_REMISE alone.
        colTransmissionBoiteEnvoiFrame3GrilleNB_OPERATIONS.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        colTransmissionBoiteEnvoiFrame3GrilleNB_OPERATIONS.Visible = True
        colTransmissionBoiteEnvoiFrame3GrilleNB_OPERATIONS.VisibleIndex = 1
        colTransmissionBoiteEnvoiFrame3GrilleNB_OPERATIONS.Width = 87
        '
        'colTransmissionBoiteEnvoiFrame3GrilleMONTANT_TOTAL
        '
        colTransmissionBoiteEnvoiFrame3GrilleMONTANT_TOTAL.AppearanceCell.Options.UseTextOptions = True
        ' Amounts are right-aligned in both header and cells, so decimal points line up down the
        ' column when every value is shown with the same two decimals.
        colTransmissionBoiteEnvoiFrame3GrilleMONTANT_TOTAL.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colTransmissionBoiteEnvoiFrame3GrilleMONTANT_TOTAL.AppearanceHeader.Options.UseTextOptions = True
        colTransmissionBoiteEnvoiFrame3GrilleMONTANT_TOTAL.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colTransmissionBoiteEnvoiFrame3GrilleMONTANT_TOTAL.Caption = "Montant total"
        ' The "#0.00" format always shows at least one integer digit and exactly two decimals,
        ' with no thousands separator. For example, 1234.5 shows as 1234.50 and 0.456 rounds to
        ' 0.46. The decimal mark follows the current culture, so a French culture shows 1234,50.
        colTransmissionBoiteEnvoiFrame3GrilleMONTANT_TOTAL.DisplayFormat.FormatString = "#0.00"
        colTransmissionBoiteEnvoiFrame3GrilleMONTANT_TOTAL.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colTransmissionBoiteEnvoiFrame3GrilleMONTANT_TOTAL.FieldName = "MONTANT_TOTAL"
        colTransmissionBoiteEnvoiFrame3GrilleMONTANT_TOTAL.MinWidth = 75
        colTransmissionBoiteEnvoiFrame3GrilleMONTANT_TOTAL.Name = "colTransmissionBoiteEnvoiFrame3GrilleMONTANT_TOTAL"
        colTransmissionBoiteEnvoiFrame3GrilleMONTANT_TOTAL.OptionsColumn.AllowEdit = False
        ' Decimal typing avoids binary floating-point error in amounts and gives the numeric
        ' format above a decimal value to work on.
        colTransmissionBoiteEnvoiFrame3GrilleMONTANT_TOTAL.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        colTransmissionBoiteEnvoiFrame3GrilleMONTANT_TOTAL.Visible = True
        colTransmissionBoiteEnvoiFrame3GrilleMONTANT_TOTAL.VisibleIndex = 2
        colTransmissionBoiteEnvoiFrame3GrilleMONTANT_TOTAL.Width = 77
        '
        'colTransmissionBoiteEnvoiFrame3GrilleDATE_REMISE
        '
        colTransmissionBoiteEnvoiFrame3GrilleDATE_REMISE.Caption = "Date de remise"
        ' The standard "d" pattern shows the short date of the current culture with no time part.
        ' A time-of-day component in the value therefore stays invisible but still affects
        ' sorting.
        colTransmissionBoiteEnvoiFrame3GrilleDATE_REMISE.DisplayFormat.FormatString = "d"
        colTransmissionBoiteEnvoiFrame3GrilleDATE_REMISE.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colTransmissionBoiteEnvoiFrame3GrilleDATE_REMISE.FieldName = "DATE_REMISE"
        colTransmissionBoiteEnvoiFrame3GrilleDATE_REMISE.MinWidth = 85
        colTransmissionBoiteEnvoiFrame3GrilleDATE_REMISE.Name = "colTransmissionBoiteEnvoiFrame3GrilleDATE_REMISE"
        colTransmissionBoiteEnvoiFrame3GrilleDATE_REMISE.OptionsColumn.AllowEdit = False
        ' Typing the column as DateTime makes header sorting chronological rather than
        ' alphabetical on the displayed text.
        colTransmissionBoiteEnvoiFrame3GrilleDATE_REMISE.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colTransmissionBoiteEnvoiFrame3GrilleDATE_REMISE.Visible = True
        colTransmissionBoiteEnvoiFrame3GrilleDATE_REMISE.VisibleIndex = 3
        colTransmissionBoiteEnvoiFrame3GrilleDATE_REMISE.Width = 85
        '
        'colTransmissionBoiteEnvoiFrame3GrilleTYPE_REMISE
        '
        colTransmissionBoiteEnvoiFrame3GrilleTYPE_REMISE.AppearanceCell.Options.UseTextOptions = True
        ' Only the cell text is forced to the near side here. The header keeps the skin default,
        ' unlike the first two columns, which align both.
        colTransmissionBoiteEnvoiFrame3GrilleTYPE_REMISE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colTransmissionBoiteEnvoiFrame3GrilleTYPE_REMISE.Caption = "Type de remise"
        colTransmissionBoiteEnvoiFrame3GrilleTYPE_REMISE.FieldName = "TYPE_REMISE"
        colTransmissionBoiteEnvoiFrame3GrilleTYPE_REMISE.MinWidth = 83
        colTransmissionBoiteEnvoiFrame3GrilleTYPE_REMISE.Name = "colTransmissionBoiteEnvoiFrame3GrilleTYPE_REMISE"
        colTransmissionBoiteEnvoiFrame3GrilleTYPE_REMISE.OptionsColumn.AllowEdit = False
        ' String typing means this column sorts alphabetically by the value shown.
        colTransmissionBoiteEnvoiFrame3GrilleTYPE_REMISE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colTransmissionBoiteEnvoiFrame3GrilleTYPE_REMISE.Visible = True
        colTransmissionBoiteEnvoiFrame3GrilleTYPE_REMISE.VisibleIndex = 4
        colTransmissionBoiteEnvoiFrame3GrilleTYPE_REMISE.Width = 85
        '
        'colTransmissionBoiteEnvoiFrame3GrilleREF_REMISE
        '
        colTransmissionBoiteEnvoiFrame3GrilleREF_REMISE.Caption = "Référence remise"
        ' No alignment override is set, so both header and cells use the skin's defaults.
        colTransmissionBoiteEnvoiFrame3GrilleREF_REMISE.FieldName = "REF_REMISE"
        ' Width and MinWidth are both 100, so the reference column can grow but never shrink below
        ' its starting width.
        colTransmissionBoiteEnvoiFrame3GrilleREF_REMISE.MinWidth = 100
        colTransmissionBoiteEnvoiFrame3GrilleREF_REMISE.Name = "colTransmissionBoiteEnvoiFrame3GrilleREF_REMISE"
        colTransmissionBoiteEnvoiFrame3GrilleREF_REMISE.OptionsColumn.AllowEdit = False
        colTransmissionBoiteEnvoiFrame3GrilleREF_REMISE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colTransmissionBoiteEnvoiFrame3GrilleREF_REMISE.Visible = True
        colTransmissionBoiteEnvoiFrame3GrilleREF_REMISE.VisibleIndex = 5
        colTransmissionBoiteEnvoiFrame3GrilleREF_REMISE.Width = 100
        '
        'colTransmissionBoiteEnvoiFrame3GrilleNOM_FICHIER
        '
        colTransmissionBoiteEnvoiFrame3GrilleNOM_FICHIER.Caption = "NOM_FICHIER"
        ' This hidden column and the three after it share one block of settings. They cannot take
        ' focus, group, merge, move, resize or appear in the column chooser, so users have no way
        ' to reveal or change them from the grid.
        colTransmissionBoiteEnvoiFrame3GrilleNOM_FICHIER.FieldName = "NOM_FICHIER"
        colTransmissionBoiteEnvoiFrame3GrilleNOM_FICHIER.Name = "colTransmissionBoiteEnvoiFrame3GrilleNOM_FICHIER"
        colTransmissionBoiteEnvoiFrame3GrilleNOM_FICHIER.OptionsColumn.AllowEdit = False
        ' AllowFocus False keeps keyboard navigation from landing on a hidden column, which would
        ' otherwise leave the focus on something the user cannot see.
        colTransmissionBoiteEnvoiFrame3GrilleNOM_FICHIER.OptionsColumn.AllowFocus = False
        colTransmissionBoiteEnvoiFrame3GrilleNOM_FICHIER.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colTransmissionBoiteEnvoiFrame3GrilleNOM_FICHIER.OptionsColumn.AllowIncrementalSearch = False
        colTransmissionBoiteEnvoiFrame3GrilleNOM_FICHIER.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colTransmissionBoiteEnvoiFrame3GrilleNOM_FICHIER.OptionsColumn.AllowMove = False
        colTransmissionBoiteEnvoiFrame3GrilleNOM_FICHIER.OptionsColumn.AllowSize = False
        ' FixedWidth and AllowSize False freeze the stored Width of 179. This matters only if code
        ' makes the column visible, because users cannot size a hidden column.
        colTransmissionBoiteEnvoiFrame3GrilleNOM_FICHIER.OptionsColumn.FixedWidth = True
        colTransmissionBoiteEnvoiFrame3GrilleNOM_FICHIER.OptionsColumn.ReadOnly = True
        colTransmissionBoiteEnvoiFrame3GrilleNOM_FICHIER.OptionsColumn.ShowCaption = False
        ' ShowInCustomizationForm False removes the column from the column chooser. This, together
        ' with the missing VisibleIndex, is what keeps it permanently out of the user's view.
        colTransmissionBoiteEnvoiFrame3GrilleNOM_FICHIER.OptionsColumn.ShowInCustomizationForm = False
        ' Custom sort mode makes DevExpress ask the view's custom column sort event to compare
        ' values whenever this column is sorted, instead of comparing the strings directly.
        colTransmissionBoiteEnvoiFrame3GrilleNOM_FICHIER.SortMode = DevExpress.XtraGrid.ColumnSortMode.Custom
        colTransmissionBoiteEnvoiFrame3GrilleNOM_FICHIER.UnboundType = DevExpress.Data.UnboundColumnType.String
        colTransmissionBoiteEnvoiFrame3GrilleNOM_FICHIER.Width = 179
        '
        'colTransmissionBoiteEnvoiFrame3GrilleNUM_DEBUT_REMISE
        '
        colTransmissionBoiteEnvoiFrame3GrilleNUM_DEBUT_REMISE.Caption = "NUM_DEBUT_REMISE"
        ' The start number of a remise range is typed Integer, so any comparison against other
        ' integer values in the row, such as the end number below, is numeric.
        colTransmissionBoiteEnvoiFrame3GrilleNUM_DEBUT_REMISE.FieldName = "NUM_DEBUT_REMISE"
        colTransmissionBoiteEnvoiFrame3GrilleNUM_DEBUT_REMISE.Name = "colTransmissionBoiteEnvoiFrame3GrilleNUM_DEBUT_REMISE"
        colTransmissionBoiteEnvoiFrame3GrilleNUM_DEBUT_REMISE.OptionsColumn.AllowEdit = False
        colTransmissionBoiteEnvoiFrame3GrilleNUM_DEBUT_REMISE.OptionsColumn.AllowFocus = False
        colTransmissionBoiteEnvoiFrame3GrilleNUM_DEBUT_REMISE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colTransmissionBoiteEnvoiFrame3GrilleNUM_DEBUT_REMISE.OptionsColumn.AllowIncrementalSearch = False
        colTransmissionBoiteEnvoiFrame3GrilleNUM_DEBUT_REMISE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colTransmissionBoiteEnvoiFrame3GrilleNUM_DEBUT_REMISE.OptionsColumn.AllowMove = False
        colTransmissionBoiteEnvoiFrame3GrilleNUM_DEBUT_REMISE.OptionsColumn.AllowSize = False
        colTransmissionBoiteEnvoiFrame3GrilleNUM_DEBUT_REMISE.OptionsColumn.FixedWidth = True
        colTransmissionBoiteEnvoiFrame3GrilleNUM_DEBUT_REMISE.OptionsColumn.ReadOnly = True
        colTransmissionBoiteEnvoiFrame3GrilleNUM_DEBUT_REMISE.OptionsColumn.ShowCaption = False
        colTransmissionBoiteEnvoiFrame3GrilleNUM_DEBUT_REMISE.OptionsColumn.ShowInCustomizationForm = False
        ' Like the other hidden columns, this one has no VisibleIndex and stays out of the visible
        ' column set regardless of the options above.
        colTransmissionBoiteEnvoiFrame3GrilleNUM_DEBUT_REMISE.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        '
        'colTransmissionBoiteEnvoiFrame3GrilleNUM_FIN_REMISE
        '
        colTransmissionBoiteEnvoiFrame3GrilleNUM_FIN_REMISE.Caption = "NUM_FIN_REMISE"
        ' The end number of the range has the same integer typing and the same locked, hidden
        ' options as the start number, so the two stay consistent with each other.
        colTransmissionBoiteEnvoiFrame3GrilleNUM_FIN_REMISE.FieldName = "NUM_FIN_REMISE"
        colTransmissionBoiteEnvoiFrame3GrilleNUM_FIN_REMISE.Name = "colTransmissionBoiteEnvoiFrame3GrilleNUM_FIN_REMISE"
        colTransmissionBoiteEnvoiFrame3GrilleNUM_FIN_REMISE.OptionsColumn.AllowEdit = False
        colTransmissionBoiteEnvoiFrame3GrilleNUM_FIN_REMISE.OptionsColumn.AllowFocus = False
        colTransmissionBoiteEnvoiFrame3GrilleNUM_FIN_REMISE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colTransmissionBoiteEnvoiFrame3GrilleNUM_FIN_REMISE.OptionsColumn.AllowIncrementalSearch = False
        colTransmissionBoiteEnvoiFrame3GrilleNUM_FIN_REMISE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colTransmissionBoiteEnvoiFrame3GrilleNUM_FIN_REMISE.OptionsColumn.AllowMove = False
        colTransmissionBoiteEnvoiFrame3GrilleNUM_FIN_REMISE.OptionsColumn.AllowSize = False
        colTransmissionBoiteEnvoiFrame3GrilleNUM_FIN_REMISE.OptionsColumn.FixedWidth = True
        colTransmissionBoiteEnvoiFrame3GrilleNUM_FIN_REMISE.OptionsColumn.ReadOnly = True
        colTransmissionBoiteEnvoiFrame3GrilleNUM_FIN_REMISE.OptionsColumn.ShowCaption = False
        colTransmissionBoiteEnvoiFrame3GrilleNUM_FIN_REMISE.OptionsColumn.ShowInCustomizationForm = False
        colTransmissionBoiteEnvoiFrame3GrilleNUM_FIN_REMISE.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        '
        'colTransmissionBoiteEnvoiFrame3GrilleVIR_DEVISE
        '
        colTransmissionBoiteEnvoiFrame3GrilleVIR_DEVISE.Caption = "VIR_DEVISE"
        ' The VIR_DEVISE column is typed String and locked like the other hidden columns. Its
        ' value is only reachable by field name on a row.
        colTransmissionBoiteEnvoiFrame3GrilleVIR_DEVISE.FieldName = "VIR_DEVISE"
        colTransmissionBoiteEnvoiFrame3GrilleVIR_DEVISE.Name = "colTransmissionBoiteEnvoiFrame3GrilleVIR_DEVISE"
        colTransmissionBoiteEnvoiFrame3GrilleVIR_DEVISE.OptionsColumn.AllowEdit = False
        colTransmissionBoiteEnvoiFrame3GrilleVIR_DEVISE.OptionsColumn.AllowFocus = False
        colTransmissionBoiteEnvoiFrame3GrilleVIR_DEVISE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colTransmissionBoiteEnvoiFrame3GrilleVIR_DEVISE.OptionsColumn.AllowIncrementalSearch = False
        colTransmissionBoiteEnvoiFrame3GrilleVIR_DEVISE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colTransmissionBoiteEnvoiFrame3GrilleVIR_DEVISE.OptionsColumn.AllowMove = False
        colTransmissionBoiteEnvoiFrame3GrilleVIR_DEVISE.OptionsColumn.AllowSize = False
        colTransmissionBoiteEnvoiFrame3GrilleVIR_DEVISE.OptionsColumn.FixedWidth = True
        colTransmissionBoiteEnvoiFrame3GrilleVIR_DEVISE.OptionsColumn.ReadOnly = True
        colTransmissionBoiteEnvoiFrame3GrilleVIR_DEVISE.OptionsColumn.ShowCaption = False
        colTransmissionBoiteEnvoiFrame3GrilleVIR_DEVISE.OptionsColumn.ShowInCustomizationForm = False
        colTransmissionBoiteEnvoiFrame3GrilleVIR_DEVISE.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'lcFrame3TransmissionBoiteEnvoiDetail
        '
        lcFrame3TransmissionBoiteEnvoiDetail.Controls.Add(lbcFrame3TransmissionBoiteEnvoiValideurPossible)
        lcFrame3TransmissionBoiteEnvoiDetail.Controls.Add(lbcFrame3TransmissionBoiteEnvoiSignatairePossible)
        lcFrame3TransmissionBoiteEnvoiDetail.Controls.Add(lbcFrame3TransmissionBoiteEnvoiSignataireAyantDejaSigne)
        lcFrame3TransmissionBoiteEnvoiDetail.Dock = System.Windows.Forms.DockStyle.Fill
        ' The detail layout control is inset 2 pixels on each side by its parent's simple border.
        ' The parent is 259 by 273, and subtracting 4 each way gives this 255 by 269.
        lcFrame3TransmissionBoiteEnvoiDetail.Location = New System.Drawing.Point(2, 2)
        lcFrame3TransmissionBoiteEnvoiDetail.Name = "lcFrame3TransmissionBoiteEnvoiDetail"
        ' Root links the control to the group that holds the three items. Replacing the group
        ' without updating its items would leave the list boxes unplaced.
        lcFrame3TransmissionBoiteEnvoiDetail.Root = lcgFrame3TransmissionBoiteEnvoiDetail
        lcFrame3TransmissionBoiteEnvoiDetail.Size = New System.Drawing.Size(255, 269)
        lcFrame3TransmissionBoiteEnvoiDetail.TabIndex = 18
        lcFrame3TransmissionBoiteEnvoiDetail.Text = "LayoutControl1"
        '
        'lbcFrame3TransmissionBoiteEnvoiValideurPossible
        '
        lbcFrame3TransmissionBoiteEnvoiValideurPossible.HorizontalScrollbar = True
        ' The x of 12 is 10 pixels of group indent plus 2 of item padding. The y of 193 is the
        ' item's top at 165, plus 12, plus a 13-pixel caption and a 3-pixel gap.
        lbcFrame3TransmissionBoiteEnvoiValideurPossible.Location = New System.Drawing.Point(12, 193)
        lbcFrame3TransmissionBoiteEnvoiValideurPossible.Name = "lbcFrame3TransmissionBoiteEnvoiValideurPossible"
        ' SelectionMode None makes the lists display only: items cannot be selected or
        ' highlighted, so no selection state needs to be read from them.
        lbcFrame3TransmissionBoiteEnvoiValideurPossible.SelectionMode = System.Windows.Forms.SelectionMode.None
        lbcFrame3TransmissionBoiteEnvoiValideurPossible.Size = New System.Drawing.Size(231, 64)
        ' Using the layout control as StyleController makes the list take its appearance and
        ' look-and-feel from that control, keeping all three lists consistent.
        lbcFrame3TransmissionBoiteEnvoiValideurPossible.StyleController = lcFrame3TransmissionBoiteEnvoiDetail
        lbcFrame3TransmissionBoiteEnvoiValideurPossible.TabIndex = 7
        '
        'lbcFrame3TransmissionBoiteEnvoiSignatairePossible
        '
        lbcFrame3TransmissionBoiteEnvoiSignatairePossible.HorizontalScrollbar = True
        lbcFrame3TransmissionBoiteEnvoiSignatairePossible.Location = New System.Drawing.Point(12, 110)
        lbcFrame3TransmissionBoiteEnvoiSignatairePossible.Name = "lbcFrame3TransmissionBoiteEnvoiSignatairePossible"
        lbcFrame3TransmissionBoiteEnvoiSignatairePossible.SelectionMode = System.Windows.Forms.SelectionMode.None
        lbcFrame3TransmissionBoiteEnvoiSignatairePossible.Size = New System.Drawing.Size(231, 63)
        lbcFrame3TransmissionBoiteEnvoiSignatairePossible.StyleController = lcFrame3TransmissionBoiteEnvoiDetail
        lbcFrame3TransmissionBoiteEnvoiSignatairePossible.TabIndex = 5
        '
        'lbcFrame3TransmissionBoiteEnvoiSignataireAyantDejaSigne
        '
        lbcFrame3TransmissionBoiteEnvoiSignataireAyantDejaSigne.HorizontalScrollbar = True
        ' The first list sits at y 28 (12 of indent and padding, 13 of caption and 3 of gap). Its
        ' height of 62 is its 82-pixel item minus those same 20 pixels.
        lbcFrame3TransmissionBoiteEnvoiSignataireAyantDejaSigne.Location = New System.Drawing.Point(12, 28)
        lbcFrame3TransmissionBoiteEnvoiSignataireAyantDejaSigne.Name = "lbcFrame3TransmissionBoiteEnvoiSignataireAyantDejaSigne"
        lbcFrame3TransmissionBoiteEnvoiSignataireAyantDejaSigne.SelectionMode = System.Windows.Forms.SelectionMode.None
        lbcFrame3TransmissionBoiteEnvoiSignataireAyantDejaSigne.Size = New System.Drawing.Size(231, 62)
        lbcFrame3TransmissionBoiteEnvoiSignataireAyantDejaSigne.StyleController = lcFrame3TransmissionBoiteEnvoiDetail
        lbcFrame3TransmissionBoiteEnvoiSignataireAyantDejaSigne.TabIndex = 4
        '
        'lcgFrame3TransmissionBoiteEnvoiDetail
        '
        lcgFrame3TransmissionBoiteEnvoiDetail.CustomizationFormText = "lcgFrame3TransmissionBoiteEnvoiDetail"
        ' With group borders and caption hidden, EnableIndentsWithoutBorders still keeps a
        ' 10-pixel indent on every side. This is why the 235-wide items sit in a 255-wide group
        ' and the 249 pixels of item height sit in 269.
        lcgFrame3TransmissionBoiteEnvoiDetail.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        lcgFrame3TransmissionBoiteEnvoiDetail.GroupBordersVisible = False
        ' The three items stack top to bottom at y 0, 82 and 165, with heights 82, 83 and 84,
        ' which adds up to 249. Their order in this array does not set that order; their Location
        ' values do.
        lcgFrame3TransmissionBoiteEnvoiDetail.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3TransmissionBoiteEnvoiSignataireAyantSigne, lciFrame3TransmissionBoiteDEnvoiSignaturePossible, lciFrame3TransmissionBoiteEnvoiValideurPossible})
        lcgFrame3TransmissionBoiteEnvoiDetail.Location = New System.Drawing.Point(0, 0)
        lcgFrame3TransmissionBoiteEnvoiDetail.Name = "lcgFrame3TransmissionBoiteEnvoiDetail"
        lcgFrame3TransmissionBoiteEnvoiDetail.Size = New System.Drawing.Size(255, 269)
        lcgFrame3TransmissionBoiteEnvoiDetail.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3TransmissionBoiteEnvoiDetail.Text = "lcgFrame3TransmissionBoiteEnvoiDetail"
        lcgFrame3TransmissionBoiteEnvoiDetail.TextVisible = False
        '
        'lciFrame3TransmissionBoiteEnvoiSignataireAyantSigne
        '
        lciFrame3TransmissionBoiteEnvoiSignataireAyantSigne.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lciFrame3TransmissionBoiteEnvoiSignataireAyantSigne.AppearanceItemCaption.Options.UseFont = True
        ' Control ties this layout item to its list box. The item then owns the list's bounds and
        ' draws its caption above it.
        lciFrame3TransmissionBoiteEnvoiSignataireAyantSigne.Control = lbcFrame3TransmissionBoiteEnvoiSignataireAyantDejaSigne
        lciFrame3TransmissionBoiteEnvoiSignataireAyantSigne.CustomizationFormText = "Signataire(s) ayant déjà signé :"
        lciFrame3TransmissionBoiteEnvoiSignataireAyantSigne.Location = New System.Drawing.Point(0, 0)
        lciFrame3TransmissionBoiteEnvoiSignataireAyantSigne.Name = "lciFrame3TransmissionBoiteEnvoiSignataireAyantSigne"
        lciFrame3TransmissionBoiteEnvoiSignataireAyantSigne.Size = New System.Drawing.Size(235, 82)
        lciFrame3TransmissionBoiteEnvoiSignataireAyantSigne.Text = "Signataire(s) ayant déjà signé :"
        ' Placing the caption on top with a fixed 177 by 13 text size gives all three items the
        ' same caption band. That band is why each list starts 16 pixels below its item's top edge
        ' plus padding.
        lciFrame3TransmissionBoiteEnvoiSignataireAyantSigne.TextLocation = DevExpress.Utils.Locations.Top
        lciFrame3TransmissionBoiteEnvoiSignataireAyantSigne.TextSize = New System.Drawing.Size(177, 13)
        '
        'lciFrame3TransmissionBoiteDEnvoiSignaturePossible
        '
        lciFrame3TransmissionBoiteDEnvoiSignaturePossible.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lciFrame3TransmissionBoiteDEnvoiSignaturePossible.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionBoiteDEnvoiSignaturePossible.Control = lbcFrame3TransmissionBoiteEnvoiSignatairePossible
        lciFrame3TransmissionBoiteDEnvoiSignaturePossible.CustomizationFormText = "Signataire(s) possible(s) :"
        lciFrame3TransmissionBoiteDEnvoiSignaturePossible.Location = New System.Drawing.Point(0, 82)
        lciFrame3TransmissionBoiteDEnvoiSignaturePossible.Name = "lciFrame3TransmissionBoiteDEnvoiSignaturePossible"
        lciFrame3TransmissionBoiteDEnvoiSignaturePossible.Size = New System.Drawing.Size(235, 83)
        lciFrame3TransmissionBoiteDEnvoiSignaturePossible.Text = "Signataire(s) possible(s) :"
        lciFrame3TransmissionBoiteDEnvoiSignaturePossible.TextLocation = DevExpress.Utils.Locations.Top
        lciFrame3TransmissionBoiteDEnvoiSignaturePossible.TextSize = New System.Drawing.Size(177, 13)
        '
        'lciFrame3TransmissionBoiteEnvoiValideurPossible
        '
        lciFrame3TransmissionBoiteEnvoiValideurPossible.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lciFrame3TransmissionBoiteEnvoiValideurPossible.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionBoiteEnvoiValideurPossible.Control = lbcFrame3TransmissionBoiteEnvoiValideurPossible
        lciFrame3TransmissionBoiteEnvoiValideurPossible.CustomizationFormText = "Valideur(s) possible(s) :"
        lciFrame3TransmissionBoiteEnvoiValideurPossible.Location = New System.Drawing.Point(0, 165)
        ' Custom size constraints with MinSize 50 by 36 stop the validator item from shrinking
        ' below 36 pixels high when the side panel is resized. The two items above it have no such
        ' floor.
        lciFrame3TransmissionBoiteEnvoiValideurPossible.MinSize = New System.Drawing.Size(50, 36)
        lciFrame3TransmissionBoiteEnvoiValideurPossible.Name = "lciFrame3TransmissionBoiteEnvoiValideurPossible"
        lciFrame3TransmissionBoiteEnvoiValideurPossible.Size = New System.Drawing.Size(235, 84)
        lciFrame3TransmissionBoiteEnvoiValideurPossible.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionBoiteEnvoiValideurPossible.Text = "Valideur(s) possible(s) :"
        lciFrame3TransmissionBoiteEnvoiValideurPossible.TextLocation = DevExpress.Utils.Locations.Top
        lciFrame3TransmissionBoiteEnvoiValideurPossible.TextSize = New System.Drawing.Size(177, 13)
        '
        'pcFrame3TransmissionBoiteEnvoi
        '
        pcFrame3TransmissionBoiteEnvoi.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' Docking is laid out in reverse order of addition: the last-added status strip docks to
        ' the top first, then the detail panel docks right, then the grid fills what remains.
        ' Adding the grid after the others would let it fill the whole panel before they take
        ' their share.
        pcFrame3TransmissionBoiteEnvoi.Controls.Add(gcFrame3TransmissionBoiteEnvoi)
        pcFrame3TransmissionBoiteEnvoi.Controls.Add(pcFrame3TransmissionBoiteEnvoiDetail)
        pcFrame3TransmissionBoiteEnvoi.Controls.Add(lcFrame3TransmissionBoiteEnvoiEtat)
        pcFrame3TransmissionBoiteEnvoi.Dock = System.Windows.Forms.DockStyle.Fill
        pcFrame3TransmissionBoiteEnvoi.Location = New System.Drawing.Point(0, 0)
        pcFrame3TransmissionBoiteEnvoi.Name = "pcFrame3TransmissionBoiteEnvoi"
        ' At 1293 by 350 the panel splits as 77 high for the strip, 273 for the rest, and 1034
        ' plus 259 across that lower band.
        pcFrame3TransmissionBoiteEnvoi.Size = New System.Drawing.Size(1293, 350)
        pcFrame3TransmissionBoiteEnvoi.TabIndex = 9
        '
        'pcFrame3TransmissionBoiteEnvoiDetail
        '
        pcFrame3TransmissionBoiteEnvoiDetail.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        pcFrame3TransmissionBoiteEnvoiDetail.Controls.Add(lcFrame3TransmissionBoiteEnvoiDetail)
        ' Docked right, the detail panel keeps its 259-pixel width and stretches vertically. When
        ' the host grows, only the grid gains width.
        pcFrame3TransmissionBoiteEnvoiDetail.Dock = System.Windows.Forms.DockStyle.Right
        ' The x of 1034 is 1293 minus the panel's 259-pixel width, and the y of 77 sits just below
        ' the status strip.
        pcFrame3TransmissionBoiteEnvoiDetail.Location = New System.Drawing.Point(1034, 77)
        pcFrame3TransmissionBoiteEnvoiDetail.Name = "pcFrame3TransmissionBoiteEnvoiDetail"
        pcFrame3TransmissionBoiteEnvoiDetail.Size = New System.Drawing.Size(259, 273)
        pcFrame3TransmissionBoiteEnvoiDetail.TabIndex = 20
        '
        'lcFrame3TransmissionBoiteEnvoiEtat
        '
        lcFrame3TransmissionBoiteEnvoiEtat.Controls.Add(pcFrame3TransmissionBoiteEnvoiPieceJointe)
        lcFrame3TransmissionBoiteEnvoiEtat.Controls.Add(lblFrame3TransmissionBoiteEnvoiEtatDuFlux2)
        lcFrame3TransmissionBoiteEnvoiEtat.Controls.Add(lblFrame3TransmissionBoiteEnvoiEtatDuFlux1)
        ' Docked to the top, the status strip keeps its 77-pixel height and spans the full width.
        ' The other two children are laid out below it.
        lcFrame3TransmissionBoiteEnvoiEtat.Dock = System.Windows.Forms.DockStyle.Top
        lcFrame3TransmissionBoiteEnvoiEtat.Location = New System.Drawing.Point(0, 0)
        lcFrame3TransmissionBoiteEnvoiEtat.Name = "lcFrame3TransmissionBoiteEnvoiEtat"
        lcFrame3TransmissionBoiteEnvoiEtat.Root = lcgFrame3TransmissionBoiteEnvoiEtat
        ' The 77-pixel height is the 57-pixel row of items plus the 10-pixel indent above and
        ' below, kept by the root group's indent setting.
        lcFrame3TransmissionBoiteEnvoiEtat.Size = New System.Drawing.Size(1293, 77)
        lcFrame3TransmissionBoiteEnvoiEtat.TabIndex = 19
        lcFrame3TransmissionBoiteEnvoiEtat.Text = "LayoutControl1"
        '
        'pcFrame3TransmissionBoiteEnvoiPieceJointe
        '
        pcFrame3TransmissionBoiteEnvoiPieceJointe.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The attachment panel is a plain panel, not a layout control, so its five children keep
        ' the fixed coordinates set below and do not reflow.
        pcFrame3TransmissionBoiteEnvoiPieceJointe.Controls.Add(sbFrame3TransmissionBoiteEnvoiPieceJointeCommentaireAddPieceJointe)
        pcFrame3TransmissionBoiteEnvoiPieceJointe.Controls.Add(lblFrame3TransmissionBoiteEnvoiPieceJointeNomPiece_Value)
        pcFrame3TransmissionBoiteEnvoiPieceJointe.Controls.Add(lblFrame3TransmissionBoiteEnvoiPieceJointeNomPiece)
        pcFrame3TransmissionBoiteEnvoiPieceJointe.Controls.Add(lblFrame3TransmissionBoiteEnvoiPieceJointeCommentaire_Value)
        pcFrame3TransmissionBoiteEnvoiPieceJointe.Controls.Add(lblFrame3TransmissionBoiteEnvoiPieceJointeCommentaire)
        ' The x of 825 is the item's left at 813 plus 10 of indent and 2 of padding. The y of 12
        ' is 10 plus 2 in the same way.
        pcFrame3TransmissionBoiteEnvoiPieceJointe.Location = New System.Drawing.Point(825, 12)
        ' Equal minimum and maximum sizes pin the panel at 456 by 53, which is its 460 by 57
        ' layout item minus 2 pixels of padding per side. The layout cannot stretch it, and its
        ' fixed child coordinates stay valid.
        pcFrame3TransmissionBoiteEnvoiPieceJointe.MaximumSize = New System.Drawing.Size(456, 53)
        pcFrame3TransmissionBoiteEnvoiPieceJointe.MinimumSize = New System.Drawing.Size(456, 53)
        pcFrame3TransmissionBoiteEnvoiPieceJointe.Name = "pcFrame3TransmissionBoiteEnvoiPieceJointe"
        pcFrame3TransmissionBoiteEnvoiPieceJointe.Size = New System.Drawing.Size(456, 53)
        pcFrame3TransmissionBoiteEnvoiPieceJointe.TabIndex = 10
        '
        'sbFrame3TransmissionBoiteEnvoiPieceJointeCommentaireAddPieceJointe
        '
        sbFrame3TransmissionBoiteEnvoiPieceJointeCommentaireAddPieceJointe.Image = My.Resources.Resources.paperclip
        sbFrame3TransmissionBoiteEnvoiPieceJointeCommentaireAddPieceJointe.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        ' At x 305 and 146 pixels wide, the button ends at 451, leaving 5 pixels inside the
        ' 456-wide panel. Its 45-pixel height from y 5 ends at 50 of the panel's 53.
        sbFrame3TransmissionBoiteEnvoiPieceJointeCommentaireAddPieceJointe.Location = New System.Drawing.Point(305, 5)
        sbFrame3TransmissionBoiteEnvoiPieceJointeCommentaireAddPieceJointe.Name = "sbFrame3TransmissionBoiteEnvoiPieceJointeCommentaireAddPieceJointe"
        sbFrame3TransmissionBoiteEnvoiPieceJointeCommentaireAddPieceJointe.Size = New System.Drawing.Size(146, 45)
        sbFrame3TransmissionBoiteEnvoiPieceJointeCommentaireAddPieceJointe.TabIndex = 4
        sbFrame3TransmissionBoiteEnvoiPieceJointeCommentaireAddPieceJointe.Text = "Ouvrir la pièce jointe"
        '
        'lblFrame3TransmissionBoiteEnvoiPieceJointeNomPiece_Value
        '
        lblFrame3TransmissionBoiteEnvoiPieceJointeNomPiece_Value.Location = New System.Drawing.Point(109, 33)
        lblFrame3TransmissionBoiteEnvoiPieceJointeNomPiece_Value.Name = "lblFrame3TransmissionBoiteEnvoiPieceJointeNomPiece_Value"
        lblFrame3TransmissionBoiteEnvoiPieceJointeNomPiece_Value.Size = New System.Drawing.Size(108, 13)
        lblFrame3TransmissionBoiteEnvoiPieceJointeNomPiece_Value.TabIndex = 3
        lblFrame3TransmissionBoiteEnvoiPieceJointeNomPiece_Value.Text = "PIECE_JOINTE_COMM"
        '
        'lblFrame3TransmissionBoiteEnvoiPieceJointeNomPiece
        '
        lblFrame3TransmissionBoiteEnvoiPieceJointeNomPiece.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lblFrame3TransmissionBoiteEnvoiPieceJointeNomPiece.Appearance.Options.UseFont = True
        lblFrame3TransmissionBoiteEnvoiPieceJointeNomPiece.Location = New System.Drawing.Point(3, 33)
        lblFrame3TransmissionBoiteEnvoiPieceJointeNomPiece.Name = "lblFrame3TransmissionBoiteEnvoiPieceJointeNomPiece"
        lblFrame3TransmissionBoiteEnvoiPieceJointeNomPiece.Size = New System.Drawing.Size(100, 13)
        lblFrame3TransmissionBoiteEnvoiPieceJointeNomPiece.TabIndex = 2
        lblFrame3TransmissionBoiteEnvoiPieceJointeNomPiece.Text = "Nom pièce jointe :"
        '
        'lblFrame3TransmissionBoiteEnvoiPieceJointeCommentaire_Value
        '
        lblFrame3TransmissionBoiteEnvoiPieceJointeCommentaire_Value.Location = New System.Drawing.Point(3, 16)
        lblFrame3TransmissionBoiteEnvoiPieceJointeCommentaire_Value.Name = "lblFrame3TransmissionBoiteEnvoiPieceJointeCommentaire_Value"
        lblFrame3TransmissionBoiteEnvoiPieceJointeCommentaire_Value.Size = New System.Drawing.Size(108, 13)
        lblFrame3TransmissionBoiteEnvoiPieceJointeCommentaire_Value.TabIndex = 1
        lblFrame3TransmissionBoiteEnvoiPieceJointeCommentaire_Value.Text = "PIECE_JOINTE_COMM"
        '
        'lblFrame3TransmissionBoiteEnvoiPieceJointeCommentaire
        '
        lblFrame3TransmissionBoiteEnvoiPieceJointeCommentaire.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lblFrame3TransmissionBoiteEnvoiPieceJointeCommentaire.Appearance.Options.UseFont = True
        lblFrame3TransmissionBoiteEnvoiPieceJointeCommentaire.Location = New System.Drawing.Point(3, -3)
        lblFrame3TransmissionBoiteEnvoiPieceJointeCommentaire.Name = "lblFrame3TransmissionBoiteEnvoiPieceJointeCommentaire"
        lblFrame3TransmissionBoiteEnvoiPieceJointeCommentaire.Size = New System.Drawing.Size(83, 13)
        lblFrame3TransmissionBoiteEnvoiPieceJointeCommentaire.TabIndex = 0
        lblFrame3TransmissionBoiteEnvoiPieceJointeCommentaire.Text = "Commentaire :"
        '
        'lblFrame3TransmissionBoiteEnvoiEtatDuFlux2
        '
        lblFrame3TransmissionBoiteEnvoiEtatDuFlux2.Location = New System.Drawing.Point(12, 52)
        ' Minimum and maximum heights of 13 hold the label to a single text line. Its width may
        ' vary between 18 and 1269 pixels, so long text is cut rather than wrapped into extra
        ' lines.
        lblFrame3TransmissionBoiteEnvoiEtatDuFlux2.MaximumSize = New System.Drawing.Size(1269, 13)
        lblFrame3TransmissionBoiteEnvoiEtatDuFlux2.MinimumSize = New System.Drawing.Size(18, 13)
        lblFrame3TransmissionBoiteEnvoiEtatDuFlux2.Name = "lblFrame3TransmissionBoiteEnvoiEtatDuFlux2"
        lblFrame3TransmissionBoiteEnvoiEtatDuFlux2.Size = New System.Drawing.Size(809, 13)
        ' Sharing the status layout control as StyleController gives both flux labels the same
        ' appearance as the rest of that strip.
        lblFrame3TransmissionBoiteEnvoiEtatDuFlux2.StyleController = lcFrame3TransmissionBoiteEnvoiEtat
        lblFrame3TransmissionBoiteEnvoiEtatDuFlux2.TabIndex = 9
        lblFrame3TransmissionBoiteEnvoiEtatDuFlux2.Text = "N.C"
        '
        'lblFrame3TransmissionBoiteEnvoiEtatDuFlux1
        '
        lblFrame3TransmissionBoiteEnvoiEtatDuFlux1.Location = New System.Drawing.Point(12, 28)
        ' The first flux label has the same one-line limits as the second. Its x of 12 is indent
        ' plus padding, and its y of 28 leaves room for the bold caption above it.
        lblFrame3TransmissionBoiteEnvoiEtatDuFlux1.MaximumSize = New System.Drawing.Size(1269, 13)
        lblFrame3TransmissionBoiteEnvoiEtatDuFlux1.MinimumSize = New System.Drawing.Size(18, 13)
        lblFrame3TransmissionBoiteEnvoiEtatDuFlux1.Name = "lblFrame3TransmissionBoiteEnvoiEtatDuFlux1"
        lblFrame3TransmissionBoiteEnvoiEtatDuFlux1.Size = New System.Drawing.Size(809, 13)
        lblFrame3TransmissionBoiteEnvoiEtatDuFlux1.StyleController = lcFrame3TransmissionBoiteEnvoiEtat
        lblFrame3TransmissionBoiteEnvoiEtatDuFlux1.TabIndex = 8
        lblFrame3TransmissionBoiteEnvoiEtatDuFlux1.Text = "N.C"
        '
        'lcgFrame3TransmissionBoiteEnvoiEtat
        '
        lcgFrame3TransmissionBoiteEnvoiEtat.CustomizationFormText = "lcgFrame3TransmissionBoiteEnvoiDetail"
        ' The status root group also keeps 10-pixel indents without borders, which places the 813
        ' plus 460 pixels of items in a 1293-wide control.
        lcgFrame3TransmissionBoiteEnvoiEtat.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        lcgFrame3TransmissionBoiteEnvoiEtat.GroupBordersVisible = False
        ' The two flux items stack on the left, 40 and 17 high, for 57 in total. The attachment
        ' item sits to their right at x 813 with the same 57-pixel height, so the rows line up.
        lcgFrame3TransmissionBoiteEnvoiEtat.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3TransmissionBoiteDEnvoiEtatDuFlux2, lciFrame3TransmissionBoiteDEnvoiEtatDuFlux1, lciFrame3TransmissionBoiteEnvoiPieceJointe})
        lcgFrame3TransmissionBoiteEnvoiEtat.Location = New System.Drawing.Point(0, 0)
        lcgFrame3TransmissionBoiteEnvoiEtat.Name = "lcgFrame3TransmissionBoiteEnvoiEtat"
        lcgFrame3TransmissionBoiteEnvoiEtat.Size = New System.Drawing.Size(1293, 77)
        lcgFrame3TransmissionBoiteEnvoiEtat.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3TransmissionBoiteEnvoiEtat.Text = "lcgFrame3TransmissionBoiteEnvoiEtat"
        lcgFrame3TransmissionBoiteEnvoiEtat.TextVisible = False
        '
        'lciFrame3TransmissionBoiteDEnvoiEtatDuFlux2
        '
        lciFrame3TransmissionBoiteDEnvoiEtatDuFlux2.Control = lblFrame3TransmissionBoiteEnvoiEtatDuFlux2
        lciFrame3TransmissionBoiteDEnvoiEtatDuFlux2.CustomizationFormText = "lciFrame3TransmissionBoiteEtatDuFluxValid"
        lciFrame3TransmissionBoiteDEnvoiEtatDuFlux2.Location = New System.Drawing.Point(0, 40)
        lciFrame3TransmissionBoiteDEnvoiEtatDuFlux2.Name = "lciFrame3TransmissionBoiteDEnvoiEtatDuFlux2"
        lciFrame3TransmissionBoiteDEnvoiEtatDuFlux2.Size = New System.Drawing.Size(813, 17)
        lciFrame3TransmissionBoiteDEnvoiEtatDuFlux2.Text = "lciFrame3TransmissionBoiteDEnvoiEtatDuFlux2"
        lciFrame3TransmissionBoiteDEnvoiEtatDuFlux2.TextSize = New System.Drawing.Size(0, 0)
        lciFrame3TransmissionBoiteDEnvoiEtatDuFlux2.TextToControlDistance = 0
        lciFrame3TransmissionBoiteDEnvoiEtatDuFlux2.TextVisible = False
        '
        'lciFrame3TransmissionBoiteDEnvoiEtatDuFlux1
        '
        lciFrame3TransmissionBoiteDEnvoiEtatDuFlux1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lciFrame3TransmissionBoiteDEnvoiEtatDuFlux1.AppearanceItemCaption.Options.UseFont = True
        lciFrame3TransmissionBoiteDEnvoiEtatDuFlux1.Control = lblFrame3TransmissionBoiteEnvoiEtatDuFlux1
        lciFrame3TransmissionBoiteDEnvoiEtatDuFlux1.CustomizationFormText = "État du flux :"
        lciFrame3TransmissionBoiteDEnvoiEtatDuFlux1.Location = New System.Drawing.Point(0, 0)
        ' MinSize 74 by 33 is the 70-pixel caption width plus 4 of padding, and 13 of caption, 3
        ' of gap, 13 of label and 4 of padding in height. The item cannot shrink below what its
        ' caption and one label line need.
        lciFrame3TransmissionBoiteDEnvoiEtatDuFlux1.MinSize = New System.Drawing.Size(74, 33)
        lciFrame3TransmissionBoiteDEnvoiEtatDuFlux1.Name = "lciFrame3TransmissionBoiteDEnvoiEtatDuFlux1"
        lciFrame3TransmissionBoiteDEnvoiEtatDuFlux1.Size = New System.Drawing.Size(813, 40)
        lciFrame3TransmissionBoiteDEnvoiEtatDuFlux1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3TransmissionBoiteDEnvoiEtatDuFlux1.Text = "État du flux :"
        lciFrame3TransmissionBoiteDEnvoiEtatDuFlux1.TextLocation = DevExpress.Utils.Locations.Top
        lciFrame3TransmissionBoiteDEnvoiEtatDuFlux1.TextSize = New System.Drawing.Size(70, 13)
        '
        'lciFrame3TransmissionBoiteEnvoiPieceJointe
        '
        lciFrame3TransmissionBoiteEnvoiPieceJointe.Control = pcFrame3TransmissionBoiteEnvoiPieceJointe
        lciFrame3TransmissionBoiteEnvoiPieceJointe.CustomizationFormText = "lciFrame3TransmissionBoiteEnvoiPieceJointe"
        ' The attachment item starts at x 813, exactly where the 813-wide flux items end, so the
        ' two columns of the status strip touch without overlap.
        lciFrame3TransmissionBoiteEnvoiPieceJointe.Location = New System.Drawing.Point(813, 0)
        lciFrame3TransmissionBoiteEnvoiPieceJointe.Name = "lciFrame3TransmissionBoiteEnvoiPieceJointe"
        lciFrame3TransmissionBoiteEnvoiPieceJointe.Size = New System.Drawing.Size(460, 57)
        lciFrame3TransmissionBoiteEnvoiPieceJointe.Text = "lciFrame3TransmissionBoiteEnvoiPieceJointe"
        lciFrame3TransmissionBoiteEnvoiPieceJointe.TextSize = New System.Drawing.Size(0, 0)
        lciFrame3TransmissionBoiteEnvoiPieceJointe.TextToControlDistance = 0
        lciFrame3TransmissionBoiteEnvoiPieceJointe.TextVisible = False
        '
        'TRANS_BOITE_DENVOI
        '
        gfrmMainForm.kpFrame3_61.Controls.Add(pcFrame3TransmissionBoiteEnvoi)
        ' EndInit calls mirror the earlier BeginInit calls, so each component now applies its
        ' batched properties. The grid and view finish first, then the layout controls, items and
        ' panels.
        CType(gcFrame3TransmissionBoiteEnvoi, ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame3TransmissionBoiteEnvoi, ComponentModel.ISupportInitialize).EndInit()
        CType(lcFrame3TransmissionBoiteEnvoiDetail, ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout with False re-enables layout without forcing an immediate pass. The
        ' arrangement is left to the enclosing panels and the host, which resume with True
        ' afterwards.
        lcFrame3TransmissionBoiteEnvoiDetail.ResumeLayout(False)
        CType(lbcFrame3TransmissionBoiteEnvoiValideurPossible, ComponentModel.ISupportInitialize).EndInit()
        CType(lbcFrame3TransmissionBoiteEnvoiSignatairePossible, ComponentModel.ISupportInitialize).EndInit()
        CType(lbcFrame3TransmissionBoiteEnvoiSignataireAyantDejaSigne, ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3TransmissionBoiteEnvoiDetail, ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionBoiteEnvoiSignataireAyantSigne, ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionBoiteDEnvoiSignaturePossible, ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionBoiteEnvoiValideurPossible, ComponentModel.ISupportInitialize).EndInit()
        CType(pcFrame3TransmissionBoiteEnvoi, ComponentModel.ISupportInitialize).EndInit()
        ' Resuming with True performs any layout that was held back, so the outer panel applies
        ' its three docked children here.
        pcFrame3TransmissionBoiteEnvoi.ResumeLayout(True)
        CType(pcFrame3TransmissionBoiteEnvoiDetail, ComponentModel.ISupportInitialize).EndInit()
        pcFrame3TransmissionBoiteEnvoiDetail.ResumeLayout(True)
        CType(lcFrame3TransmissionBoiteEnvoiEtat, ComponentModel.ISupportInitialize).EndInit()
        lcFrame3TransmissionBoiteEnvoiEtat.ResumeLayout(True)
        CType(pcFrame3TransmissionBoiteEnvoiPieceJointe, ComponentModel.ISupportInitialize).EndInit()
        pcFrame3TransmissionBoiteEnvoiPieceJointe.ResumeLayout(True)
        ' PerformLayout forces one more layout pass on the attachment panel right after it
        ' resumes, so its button and labels are laid out before the status strip's items finish
        ' initializing.
        pcFrame3TransmissionBoiteEnvoiPieceJointe.PerformLayout()
        CType(lcgFrame3TransmissionBoiteEnvoiEtat, ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionBoiteDEnvoiEtatDuFlux2, ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionBoiteDEnvoiEtatDuFlux1, ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3TransmissionBoiteEnvoiPieceJointe, ComponentModel.ISupportInitialize).EndInit()
        ' Resuming the host last with True lays out the newly attached panel inside the main form,
        ' filling the container now that every nested control is initialized.
        gfrmMainForm.kpFrame3_61.ResumeLayout(True)
    End Sub

End Module
