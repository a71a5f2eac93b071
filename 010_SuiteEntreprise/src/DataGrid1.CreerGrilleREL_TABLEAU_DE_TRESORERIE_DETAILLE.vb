' Builds a read-only DevExpress grid for a detailed treasury table and docks it in a panel of the
' main form, creating it only when no attached grid already exists. A single routine creates the
' grid control, its view and twenty-eight columns, configures each object, then hosts the grid in
' the panel. All of this runs inside a BeginInit/EndInit and SuspendLayout/ResumeLayout bracket.
' Nine columns are displayed: an operation label, seven period columns and a total. The other
' nineteen are hidden and only hold per-row values under their field names. The grid, view and
' columns are stored in shared fields rather than locals, so they outlive the call, and no data
' source is assigned in this routine.
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGauges.Core.Model

Partial Module DataGrid1


#Region "REL_TABLEAU_DE_TRESORERIE_DETAILLE"

    ''' <summary>
    ''' Safe to call more than once: after the first call that ends with the grid inside a
    ''' container, the guard turns each later call into an immediate return. The steps have a fixed
    ''' order. Every object is created first, then initialization begins, then properties are set,
    ''' the grid is added to the panel, and initialization ends last. This way the control and view
    ''' finish initializing with their columns and parent already in place.
    ''' </summary>
    Public Sub CreerGrilleREL_TABLEAU_DE_TRESORERIE_DETAILLE()

        ' Returns early only when the grid field is set and the grid has a parent. On the first
        ' call the field is Nothing, so execution falls through. A grid that was built but later
        ' taken out of its container (Parent is Nothing) also falls through and is rebuilt from
        ' scratch. Its grid, view and column fields are then overwritten with new instances, so
        ' any reference held to the previous objects no longer matches what the fields hold.
        If Not gcFrame2ReleveTableauTresoDetaille Is Nothing AndAlso _
         Not gcFrame2ReleveTableauTresoDetaille.Parent Is Nothing Then Exit Sub

        ' Each grid, view and column field gets a fresh object here, before any of them is
        ' configured. The AddRange on the view's columns further down expects all twenty-eight to
        ' exist. A new column therefore needs three changes: a New in this block, a configuration
        ' section below, and an entry in that AddRange list.
        gcFrame2ReleveTableauTresoDetaille = New DevExpress.XtraGrid.GridControl
        gvFrame2ReleveTableauTresoDetaille = New DevExpress.XtraGrid.Views.Grid.GridView
        colReleveTableauTresoDetailleFrame2GrilleID_LIGNE = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveTableauTresoDetailleFrame2GrilleNATURE_OPE = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveTableauTresoDetailleFrame2GrilleTYPE_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveTableauTresoDetailleFrame2GrilleDATE1 = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveTableauTresoDetailleFrame2GrilleDATE2 = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveTableauTresoDetailleFrame2GrilleDATE3 = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveTableauTresoDetailleFrame2GrilleDATE4 = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveTableauTresoDetailleFrame2GrilleDATE5 = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveTableauTresoDetailleFrame2GrilleDATE6 = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveTableauTresoDetailleFrame2GrilleDATE7 = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveTableauTresoDetailleFrame2GrilleMONTANT_TOTAL = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveTableauTresoDetailleFrame2GrilleTYPE_LIGNE = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveTableauTresoDetailleFrame2GrilleNATURE_OPE_IMP = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveTableauTresoDetailleFrame2GrilleDATE1_COMPL = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveTableauTresoDetailleFrame2GrilleDATE2_COMPL = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveTableauTresoDetailleFrame2GrilleDATE3_COMPL = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveTableauTresoDetailleFrame2GrilleDATE4_COMPL = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveTableauTresoDetailleFrame2GrilleDATE5_COMPL = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveTableauTresoDetailleFrame2GrilleDATE6_COMPL = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveTableauTresoDetailleFrame2GrilleDATE7_COMPL = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveTableauTresoDetailleFrame2GrilleDATE1_IMP = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveTableauTresoDetailleFrame2GrilleDATE2_IMP = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveTableauTresoDetailleFrame2GrilleDATE3_IMP = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveTableauTresoDetailleFrame2GrilleDATE4_IMP = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveTableauTresoDetailleFrame2GrilleDATE5_IMP = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveTableauTresoDetailleFrame2GrilleDATE6_IMP = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveTableauTresoDetailleFrame2GrilleDATE7_IMP = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveTableauTresoDetailleFrame2GrilleMONTANT_TOTAL_IMP = New DevExpress.XtraGrid.Columns.GridColumn

        ' BeginInit on the control and on the view defers their internal updates while many
        ' properties are set one by one. Each BeginInit is matched by an EndInit at the end of the
        ' routine, and both must stay paired. An exception raised between them would leave the
        ' control and view in their initializing state.
        CType(gcFrame2ReleveTableauTresoDetaille, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2ReleveTableauTresoDetaille, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Suspending the host panel's layout stops it from re-arranging its children when the
        ' docked grid is added below. The matching ResumeLayout(True) at the end performs one
        ' layout pass with the grid already configured.
        gfrmMainForm.kpFrame2_55.SuspendLayout()

        '
        'gcFrame2ReleveTableauTresoDetaille
        '
        gcFrame2ReleveTableauTresoDetaille.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        ' Because the grid is docked with Fill, the panel's client area sets its real bounds at
        ' the first layout pass. The Location and Size that follow are only starting values and
        ' are overridden then.
        gcFrame2ReleveTableauTresoDetaille.Dock = System.Windows.Forms.DockStyle.Fill
        gcFrame2ReleveTableauTresoDetaille.Location = New System.Drawing.Point(0, 0)
        ' The view is made the control's MainView here and is also registered in ViewCollection.
        ' Its GridControl property then points back at this control, linking control and view in
        ' both directions. A view missing from ViewCollection would not be owned by the control
        ' even though it is set as MainView.
        gcFrame2ReleveTableauTresoDetaille.MainView = gvFrame2ReleveTableauTresoDetaille
        gcFrame2ReleveTableauTresoDetaille.Margin = New System.Windows.Forms.Padding(0)
        ' The control, view and column Name strings repeat their field names. DevExpress
        ' identifies columns by Name when it saves and restores view layouts. Renaming a column
        ' therefore stops a layout saved under the old name from matching that column.
        gcFrame2ReleveTableauTresoDetaille.Name = "gcFrame2ReleveTableauTresoDetaille"
        ' The 987-pixel width equals the sum of the nine visible column widths: 115 + 111 + 114 +
        ' 115 + 115 + 115 + 100 + 108 + 94 = 987. The view has no border or row indicator, so at
        ' this starting size the displayed columns fill the width exactly, with no gap and no
        ' horizontal scrollbar.
        gcFrame2ReleveTableauTresoDetaille.Size = New System.Drawing.Size(987, 267)
        gcFrame2ReleveTableauTresoDetaille.TabIndex = 14
        gcFrame2ReleveTableauTresoDetaille.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2ReleveTableauTresoDetaille})
        '
        'gvFrame2ReleveTableauTresoDetaille
        '
        gvFrame2ReleveTableauTresoDetaille.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' All twenty-eight columns are added in one call, and this list fixes their order in the
        ' Columns collection, which differs from the on-screen order. For example, NATURE_OPE sits
        ' at collection index 1 (after ID_LIGNE) but is shown first through VisibleIndex 0.
        ' MONTANT_TOTAL_IMP, last in the list, is at index 27. Hidden columns share this
        ' collection, so their values exist for every row even though they are never drawn.
        gvFrame2ReleveTableauTresoDetaille.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colReleveTableauTresoDetailleFrame2GrilleID_LIGNE, colReleveTableauTresoDetailleFrame2GrilleNATURE_OPE, colReleveTableauTresoDetailleFrame2GrilleTYPE_MONTANT, colReleveTableauTresoDetailleFrame2GrilleDATE1, colReleveTableauTresoDetailleFrame2GrilleDATE2, colReleveTableauTresoDetailleFrame2GrilleDATE3, colReleveTableauTresoDetailleFrame2GrilleDATE4, colReleveTableauTresoDetailleFrame2GrilleDATE5, colReleveTableauTresoDetailleFrame2GrilleDATE6, colReleveTableauTresoDetailleFrame2GrilleDATE7, colReleveTableauTresoDetailleFrame2GrilleMONTANT_TOTAL, colReleveTableauTresoDetailleFrame2GrilleTYPE_LIGNE, colReleveTableauTresoDetailleFrame2GrilleNATURE_OPE_IMP, colReleveTableauTresoDetailleFrame2GrilleDATE1_COMPL, colReleveTableauTresoDetailleFrame2GrilleDATE2_COMPL, colReleveTableauTresoDetailleFrame2GrilleDATE3_COMPL, colReleveTableauTresoDetailleFrame2GrilleDATE4_COMPL, colReleveTableauTresoDetailleFrame2GrilleDATE5_COMPL, colReleveTableauTresoDetailleFrame2GrilleDATE6_COMPL, colReleveTableauTresoDetailleFrame2GrilleDATE7_COMPL, colReleveTableauTresoDetailleFrame2GrilleDATE1_IMP, colReleveTableauTresoDetailleFrame2GrilleDATE2_IMP, colReleveTableauTresoDetailleFrame2GrilleDATE3_IMP, colReleveTableauTresoDetailleFrame2GrilleDATE4_IMP, colReleveTableauTresoDetailleFrame2GrilleDATE5_IMP, colReleveTableauTresoDetailleFrame2GrilleDATE6_IMP, colReleveTableauTresoDetailleFrame2GrilleDATE7_IMP, colReleveTableauTresoDetailleFrame2GrilleMONTANT_TOTAL_IMP})
        gvFrame2ReleveTableauTresoDetaille.GridControl = gcFrame2ReleveTableauTresoDetaille
        gvFrame2ReleveTableauTresoDetaille.Name = "gvFrame2ReleveTableauTresoDetaille"
        ' This text belongs to the view's new-item row, which is only drawn when the view's
        ' NewItemRowPosition is set to show it. The text has no visible effect otherwise.
        gvFrame2ReleveTableauTresoDetaille.NewItemRowText = "Aucun élément n'est sélectionné"
        ' Incremental search lets the user type characters to jump to a matching value in the
        ' focused column. The hidden columns each switch it off individually, while the visible
        ' columns keep the default and remain searchable.
        gvFrame2ReleveTableauTresoDetaille.OptionsBehavior.AllowIncrementalSearch = True
        ' Editable False makes the whole view read-only, whatever the column settings say. The
        ' per-column AllowEdit False and ReadOnly True below restate the same restriction, so the
        ' columns would still refuse edits if this view-level flag were turned on later.
        gvFrame2ReleveTableauTresoDetaille.OptionsBehavior.Editable = False
        ' When a layout saved with a different LayoutVersion string is restored into this view,
        ' DevExpress raises the view's LayoutUpgrade event instead of treating the layout as
        ' current. Changing this string when the column set changes lets older saved layouts be
        ' recognized.
        gvFrame2ReleveTableauTresoDetaille.OptionsLayout.LayoutVersion = "1"
        ' With the focused-row appearance switched off, the whole focused row is not highlighted;
        ' only the focused cell itself shows focus styling.
        gvFrame2ReleveTableauTresoDetaille.OptionsSelection.EnableAppearanceFocusedRow = False
        ' CellSelect makes multiple selection work on individual cells and rectangular cell ranges
        ' instead of whole rows. The mode only governs selection while the view's
        ' OptionsSelection.MultiSelect is enabled.
        gvFrame2ReleveTableauTresoDetaille.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect
        ' Hiding the group panel removes the drag-a-header-to-group area. Together with AllowGroup
        ' False on each column, this means the user cannot regroup the rows.
        gvFrame2ReleveTableauTresoDetaille.OptionsView.ShowGroupPanel = False
        ' Turning off the row indicator removes the narrow left-hand column that shows row state.
        ' This is one reason the nine visible widths can add up exactly to the grid's starting
        ' width.
        gvFrame2ReleveTableauTresoDetaille.OptionsView.ShowIndicator = False
        ' With filtering disabled at the view level, no filter buttons or filter editors are
        ' offered. Together with the per-column sort locks, rows appear in exactly the order the
        ' data source supplies.
        gvFrame2ReleveTableauTresoDetaille.OptionsCustomization.AllowFilter = False
        ' The Skin paint style makes the view draw with the application's current DevExpress skin
        ' rather than a fixed style.
        gvFrame2ReleveTableauTresoDetaille.PaintStyleName = "Skin"
        ' The view caption is only drawn when OptionsView.ShowViewCaption is enabled; otherwise
        ' this text stays unseen.
        gvFrame2ReleveTableauTresoDetaille.ViewCaption = "Portefeuille"
        ' With automatic column width off, each column keeps the Width assigned below. When the
        ' panel is narrower than the combined 987 pixels, the grid scrolls horizontally; when it
        ' is wider, blank space appears to the right. With it on, the widths would be scaled to
        ' fill the view.
        gvFrame2ReleveTableauTresoDetaille.OptionsView.ColumnAutoWidth = False
        '
        'colReleveTableauTresoDetailleFrame2GrilleID_LIGNE
        '
        colReleveTableauTresoDetailleFrame2GrilleID_LIGNE.Caption = "ID_LIGNE"
        ' ID_LIGNE is given neither Visible nor VisibleIndex, so it keeps DevExpress's default of
        ' not being shown. It also refuses focus, resizing and moving, and is left out of the
        ' customization form, so a user has no way to display it. Its value is still held per row
        ' under the field name ID_LIGNE.
        colReleveTableauTresoDetailleFrame2GrilleID_LIGNE.FieldName = "ID_LIGNE"
        colReleveTableauTresoDetailleFrame2GrilleID_LIGNE.Name = "colReleveTableauTresoDetailleFrame2GrilleID_LIGNE"
        colReleveTableauTresoDetailleFrame2GrilleID_LIGNE.OptionsColumn.AllowEdit = False
        colReleveTableauTresoDetailleFrame2GrilleID_LIGNE.OptionsColumn.AllowFocus = False
        colReleveTableauTresoDetailleFrame2GrilleID_LIGNE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame2GrilleID_LIGNE.OptionsColumn.AllowIncrementalSearch = False
        colReleveTableauTresoDetailleFrame2GrilleID_LIGNE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame2GrilleID_LIGNE.OptionsColumn.AllowMove = False
        colReleveTableauTresoDetailleFrame2GrilleID_LIGNE.OptionsColumn.AllowSize = False
        colReleveTableauTresoDetailleFrame2GrilleID_LIGNE.OptionsColumn.FixedWidth = True
        colReleveTableauTresoDetailleFrame2GrilleID_LIGNE.OptionsColumn.ShowCaption = False
        colReleveTableauTresoDetailleFrame2GrilleID_LIGNE.OptionsColumn.ShowInCustomizationForm = False
        ' An UnboundType other than Bound marks the column as unbound in DevExpress. Its values
        ' are then supplied through the view's unbound-data mechanism, such as the
        ' CustomUnboundColumnData event or an expression, and are typed here as Integer.
        colReleveTableauTresoDetailleFrame2GrilleID_LIGNE.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        '
        'colReleveTableauTresoDetailleFrame2GrilleNATURE_OPE
        '
        colReleveTableauTresoDetailleFrame2GrilleNATURE_OPE.Caption = "Nature de l'opération"
        ' NATURE_OPE is the first displayed column and serves as the row label on the left of the
        ' period columns. MinWidth and Width are both 115, so a user can widen it but can never
        ' drag it narrower than its starting size.
        colReleveTableauTresoDetailleFrame2GrilleNATURE_OPE.FieldName = "NATURE_OPE"
        colReleveTableauTresoDetailleFrame2GrilleNATURE_OPE.MinWidth = 115
        colReleveTableauTresoDetailleFrame2GrilleNATURE_OPE.Name = "colReleveTableauTresoDetailleFrame2GrilleNATURE_OPE"
        colReleveTableauTresoDetailleFrame2GrilleNATURE_OPE.OptionsColumn.AllowEdit = False
        colReleveTableauTresoDetailleFrame2GrilleNATURE_OPE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame2GrilleNATURE_OPE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame2GrilleNATURE_OPE.OptionsColumn.AllowMove = False
        ' Sorting is disabled on every visible column, so clicking a header never reorders rows.
        ' The line order handed to the grid is the order shown.
        colReleveTableauTresoDetailleFrame2GrilleNATURE_OPE.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame2GrilleNATURE_OPE.OptionsColumn.ReadOnly = True
        colReleveTableauTresoDetailleFrame2GrilleNATURE_OPE.OptionsColumn.ShowInCustomizationForm = False
        colReleveTableauTresoDetailleFrame2GrilleNATURE_OPE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colReleveTableauTresoDetailleFrame2GrilleNATURE_OPE.Visible = True
        ' The visible columns take VisibleIndex 0 through 8 with no value repeated: NATURE_OPE 0,
        ' DATE1 to DATE7 1 to 7, MONTANT_TOTAL 8. AllowMove False on each stops users from
        ' dragging them out of that order, and the sequence must stay gap-free when a column is
        ' added or removed.
        colReleveTableauTresoDetailleFrame2GrilleNATURE_OPE.VisibleIndex = 0
        colReleveTableauTresoDetailleFrame2GrilleNATURE_OPE.Width = 115
        '
        'colReleveTableauTresoDetailleFrame2GrilleTYPE_MONTANT
        '
        colReleveTableauTresoDetailleFrame2GrilleTYPE_MONTANT.Caption = "TYPE_MONTANT"
        ' TYPE_MONTANT follows the hidden-column pattern shared with ID_LIGNE, TYPE_LIGNE,
        ' NATURE_OPE_IMP and the _COMPL and _IMP columns. It has no Visible flag, no focus, no
        ' resizing, no header caption and no entry in the customization form. It is unbound with a
        ' String type.
        colReleveTableauTresoDetailleFrame2GrilleTYPE_MONTANT.FieldName = "TYPE_MONTANT"
        colReleveTableauTresoDetailleFrame2GrilleTYPE_MONTANT.Name = "colReleveTableauTresoDetailleFrame2GrilleTYPE_MONTANT"
        colReleveTableauTresoDetailleFrame2GrilleTYPE_MONTANT.OptionsColumn.AllowEdit = False
        colReleveTableauTresoDetailleFrame2GrilleTYPE_MONTANT.OptionsColumn.AllowFocus = False
        colReleveTableauTresoDetailleFrame2GrilleTYPE_MONTANT.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame2GrilleTYPE_MONTANT.OptionsColumn.AllowIncrementalSearch = False
        colReleveTableauTresoDetailleFrame2GrilleTYPE_MONTANT.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame2GrilleTYPE_MONTANT.OptionsColumn.AllowMove = False
        colReleveTableauTresoDetailleFrame2GrilleTYPE_MONTANT.OptionsColumn.AllowSize = False
        colReleveTableauTresoDetailleFrame2GrilleTYPE_MONTANT.OptionsColumn.ShowCaption = False
        colReleveTableauTresoDetailleFrame2GrilleTYPE_MONTANT.OptionsColumn.ShowInCustomizationForm = False
        colReleveTableauTresoDetailleFrame2GrilleTYPE_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colReleveTableauTresoDetailleFrame2GrilleDATE1
        '
        colReleveTableauTresoDetailleFrame2GrilleDATE1.AppearanceCell.Options.UseTextOptions = True
        ' Far alignment right-aligns both the cell text and the header text. UseTextOptions must
        ' be True on each appearance object; otherwise DevExpress ignores the TextOptions next to
        ' it and falls back to the default alignment.
        colReleveTableauTresoDetailleFrame2GrilleDATE1.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colReleveTableauTresoDetailleFrame2GrilleDATE1.AppearanceHeader.Options.UseTextOptions = True
        colReleveTableauTresoDetailleFrame2GrilleDATE1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        ' The caption here is the field name itself, so the header reads DATE1 unless the caption
        ' is changed on the column after this routine runs.
        colReleveTableauTresoDetailleFrame2GrilleDATE1.Caption = "DATE1"
        colReleveTableauTresoDetailleFrame2GrilleDATE1.FieldName = "DATE1"
        ' All seven period columns share MinWidth 100 but start at different widths: 111, 114,
        ' 115, 115, 115, 100 and 108. Each can therefore shrink by a different amount, for example
        ' 11 pixels for DATE1 and none at all for DATE6.
        colReleveTableauTresoDetailleFrame2GrilleDATE1.MinWidth = 100
        colReleveTableauTresoDetailleFrame2GrilleDATE1.Name = "colReleveTableauTresoDetailleFrame2GrilleDATE1"
        colReleveTableauTresoDetailleFrame2GrilleDATE1.OptionsColumn.AllowEdit = False
        colReleveTableauTresoDetailleFrame2GrilleDATE1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame2GrilleDATE1.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame2GrilleDATE1.OptionsColumn.AllowMove = False
        colReleveTableauTresoDetailleFrame2GrilleDATE1.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame2GrilleDATE1.OptionsColumn.ReadOnly = True
        colReleveTableauTresoDetailleFrame2GrilleDATE1.OptionsColumn.ShowInCustomizationForm = False
        ' DATE1 is the only period column given an unbound type (String). DATE2 to DATE7 keep the
        ' default Bound setting and take their values from the data source field of the same name.
        colReleveTableauTresoDetailleFrame2GrilleDATE1.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colReleveTableauTresoDetailleFrame2GrilleDATE1.Visible = True
        colReleveTableauTresoDetailleFrame2GrilleDATE1.VisibleIndex = 1
        ' At 111 pixels, DATE1 is the second of the nine visible widths. NATURE_OPE 115 plus DATE1
        ' 111 gives 226 pixels, the left edge of DATE2 at the starting grid size.
        colReleveTableauTresoDetailleFrame2GrilleDATE1.Width = 111
        '
        'colReleveTableauTresoDetailleFrame2GrilleDATE2
        '
        colReleveTableauTresoDetailleFrame2GrilleDATE2.AppearanceCell.Options.UseTextOptions = True
        colReleveTableauTresoDetailleFrame2GrilleDATE2.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colReleveTableauTresoDetailleFrame2GrilleDATE2.AppearanceHeader.Options.UseTextOptions = True
        colReleveTableauTresoDetailleFrame2GrilleDATE2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colReleveTableauTresoDetailleFrame2GrilleDATE2.Caption = "DATE2"
        colReleveTableauTresoDetailleFrame2GrilleDATE2.FieldName = "DATE2"
        colReleveTableauTresoDetailleFrame2GrilleDATE2.MinWidth = 100
        colReleveTableauTresoDetailleFrame2GrilleDATE2.Name = "colReleveTableauTresoDetailleFrame2GrilleDATE2"
        colReleveTableauTresoDetailleFrame2GrilleDATE2.OptionsColumn.AllowEdit = False
        colReleveTableauTresoDetailleFrame2GrilleDATE2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame2GrilleDATE2.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame2GrilleDATE2.OptionsColumn.AllowMove = False
        colReleveTableauTresoDetailleFrame2GrilleDATE2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame2GrilleDATE2.OptionsColumn.ReadOnly = True
        colReleveTableauTresoDetailleFrame2GrilleDATE2.OptionsColumn.ShowInCustomizationForm = False
        colReleveTableauTresoDetailleFrame2GrilleDATE2.Visible = True
        colReleveTableauTresoDetailleFrame2GrilleDATE2.VisibleIndex = 2
        ' DATE2 repeats DATE1's configuration apart from the unbound type. At 114 pixels it brings
        ' the running width to 340.
        colReleveTableauTresoDetailleFrame2GrilleDATE2.Width = 114
        '
        'colReleveTableauTresoDetailleFrame2GrilleDATE3
        '
        colReleveTableauTresoDetailleFrame2GrilleDATE3.AppearanceCell.Options.UseTextOptions = True
        colReleveTableauTresoDetailleFrame2GrilleDATE3.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colReleveTableauTresoDetailleFrame2GrilleDATE3.AppearanceHeader.Options.UseTextOptions = True
        colReleveTableauTresoDetailleFrame2GrilleDATE3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colReleveTableauTresoDetailleFrame2GrilleDATE3.Caption = "DATE3"
        colReleveTableauTresoDetailleFrame2GrilleDATE3.FieldName = "DATE3"
        colReleveTableauTresoDetailleFrame2GrilleDATE3.MinWidth = 100
        colReleveTableauTresoDetailleFrame2GrilleDATE3.Name = "colReleveTableauTresoDetailleFrame2GrilleDATE3"
        colReleveTableauTresoDetailleFrame2GrilleDATE3.OptionsColumn.AllowEdit = False
        colReleveTableauTresoDetailleFrame2GrilleDATE3.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame2GrilleDATE3.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame2GrilleDATE3.OptionsColumn.AllowMove = False
        colReleveTableauTresoDetailleFrame2GrilleDATE3.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame2GrilleDATE3.OptionsColumn.ReadOnly = True
        colReleveTableauTresoDetailleFrame2GrilleDATE3.OptionsColumn.ShowInCustomizationForm = False
        colReleveTableauTresoDetailleFrame2GrilleDATE3.Visible = True
        colReleveTableauTresoDetailleFrame2GrilleDATE3.VisibleIndex = 3
        ' DATE3 starts at 115 pixels, bringing the running width of the visible columns to 455.
        colReleveTableauTresoDetailleFrame2GrilleDATE3.Width = 115
        '
        'colReleveTableauTresoDetailleFrame2GrilleDATE4
        '
        colReleveTableauTresoDetailleFrame2GrilleDATE4.AppearanceCell.Options.UseTextOptions = True
        colReleveTableauTresoDetailleFrame2GrilleDATE4.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colReleveTableauTresoDetailleFrame2GrilleDATE4.AppearanceHeader.Options.UseTextOptions = True
        colReleveTableauTresoDetailleFrame2GrilleDATE4.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colReleveTableauTresoDetailleFrame2GrilleDATE4.Caption = "DATE4"
        colReleveTableauTresoDetailleFrame2GrilleDATE4.FieldName = "DATE4"
        colReleveTableauTresoDetailleFrame2GrilleDATE4.MinWidth = 100
        colReleveTableauTresoDetailleFrame2GrilleDATE4.Name = "colReleveTableauTresoDetailleFrame2GrilleDATE4"
        colReleveTableauTresoDetailleFrame2GrilleDATE4.OptionsColumn.AllowEdit = False
        colReleveTableauTresoDetailleFrame2GrilleDATE4.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame2GrilleDATE4.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame2GrilleDATE4.OptionsColumn.AllowMove = False
        colReleveTableauTresoDetailleFrame2GrilleDATE4.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame2GrilleDATE4.OptionsColumn.ReadOnly = True
        colReleveTableauTresoDetailleFrame2GrilleDATE4.OptionsColumn.ShowInCustomizationForm = False
        colReleveTableauTresoDetailleFrame2GrilleDATE4.Visible = True
        colReleveTableauTresoDetailleFrame2GrilleDATE4.VisibleIndex = 4
        ' DATE4 starts at 115 pixels, bringing the running width to 570.
        colReleveTableauTresoDetailleFrame2GrilleDATE4.Width = 115
        '
        'colReleveTableauTresoDetailleFrame2GrilleDATE5
        '
        colReleveTableauTresoDetailleFrame2GrilleDATE5.AppearanceCell.Options.UseTextOptions = True
        colReleveTableauTresoDetailleFrame2GrilleDATE5.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colReleveTableauTresoDetailleFrame2GrilleDATE5.AppearanceHeader.Options.UseTextOptions = True
        colReleveTableauTresoDetailleFrame2GrilleDATE5.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colReleveTableauTresoDetailleFrame2GrilleDATE5.Caption = "DATE5"
        colReleveTableauTresoDetailleFrame2GrilleDATE5.FieldName = "DATE5"
        colReleveTableauTresoDetailleFrame2GrilleDATE5.MinWidth = 100
        colReleveTableauTresoDetailleFrame2GrilleDATE5.Name = "colReleveTableauTresoDetailleFrame2GrilleDATE5"
        colReleveTableauTresoDetailleFrame2GrilleDATE5.OptionsColumn.AllowEdit = False
        colReleveTableauTresoDetailleFrame2GrilleDATE5.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame2GrilleDATE5.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame2GrilleDATE5.OptionsColumn.AllowMove = False
        colReleveTableauTresoDetailleFrame2GrilleDATE5.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame2GrilleDATE5.OptionsColumn.ReadOnly = True
        colReleveTableauTresoDetailleFrame2GrilleDATE5.OptionsColumn.ShowInCustomizationForm = False
        colReleveTableauTresoDetailleFrame2GrilleDATE5.Visible = True
        colReleveTableauTresoDetailleFrame2GrilleDATE5.VisibleIndex = 5
        ' DATE5 starts at 115 pixels, bringing the running width to 685.
        colReleveTableauTresoDetailleFrame2GrilleDATE5.Width = 115
        '
        'colReleveTableauTresoDetailleFrame2GrilleDATE6
        '
        colReleveTableauTresoDetailleFrame2GrilleDATE6.AppearanceCell.Options.UseTextOptions = True
        colReleveTableauTresoDetailleFrame2GrilleDATE6.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colReleveTableauTresoDetailleFrame2GrilleDATE6.AppearanceHeader.Options.UseTextOptions = True
        colReleveTableauTresoDetailleFrame2GrilleDATE6.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colReleveTableauTresoDetailleFrame2GrilleDATE6.Caption = "DATE6"
        colReleveTableauTresoDetailleFrame2GrilleDATE6.FieldName = "DATE6"
        colReleveTableauTresoDetailleFrame2GrilleDATE6.MinWidth = 100
        colReleveTableauTresoDetailleFrame2GrilleDATE6.Name = "colReleveTableauTresoDetailleFrame2GrilleDATE6"
        colReleveTableauTresoDetailleFrame2GrilleDATE6.OptionsColumn.AllowEdit = False
        colReleveTableauTresoDetailleFrame2GrilleDATE6.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame2GrilleDATE6.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame2GrilleDATE6.OptionsColumn.AllowMove = False
        colReleveTableauTresoDetailleFrame2GrilleDATE6.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame2GrilleDATE6.OptionsColumn.ReadOnly = True
        colReleveTableauTresoDetailleFrame2GrilleDATE6.OptionsColumn.ShowInCustomizationForm = False
        colReleveTableauTresoDetailleFrame2GrilleDATE6.Visible = True
        colReleveTableauTresoDetailleFrame2GrilleDATE6.VisibleIndex = 6
        ' DATE6 starts at exactly its 100-pixel MinWidth, so a user can widen it but not narrow
        ' it. The running width is now 785.
        colReleveTableauTresoDetailleFrame2GrilleDATE6.Width = 100
        '
        'colReleveTableauTresoDetailleFrame2GrilleDATE7
        '
        colReleveTableauTresoDetailleFrame2GrilleDATE7.AppearanceCell.Options.UseTextOptions = True
        colReleveTableauTresoDetailleFrame2GrilleDATE7.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colReleveTableauTresoDetailleFrame2GrilleDATE7.AppearanceHeader.Options.UseTextOptions = True
        colReleveTableauTresoDetailleFrame2GrilleDATE7.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colReleveTableauTresoDetailleFrame2GrilleDATE7.Caption = "DATE7"
        colReleveTableauTresoDetailleFrame2GrilleDATE7.FieldName = "DATE7"
        colReleveTableauTresoDetailleFrame2GrilleDATE7.MinWidth = 100
        colReleveTableauTresoDetailleFrame2GrilleDATE7.Name = "colReleveTableauTresoDetailleFrame2GrilleDATE7"
        colReleveTableauTresoDetailleFrame2GrilleDATE7.OptionsColumn.AllowEdit = False
        colReleveTableauTresoDetailleFrame2GrilleDATE7.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame2GrilleDATE7.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame2GrilleDATE7.OptionsColumn.AllowMove = False
        colReleveTableauTresoDetailleFrame2GrilleDATE7.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame2GrilleDATE7.OptionsColumn.ReadOnly = True
        colReleveTableauTresoDetailleFrame2GrilleDATE7.OptionsColumn.ShowInCustomizationForm = False
        colReleveTableauTresoDetailleFrame2GrilleDATE7.Visible = True
        colReleveTableauTresoDetailleFrame2GrilleDATE7.VisibleIndex = 7
        ' DATE7 starts at 108 pixels, bringing the running width to 893 and leaving 94 pixels of
        ' the 987-pixel starting width for the total column.
        colReleveTableauTresoDetailleFrame2GrilleDATE7.Width = 108
        '
        'colReleveTableauTresoDetailleFrame2GrilleMONTANT_TOTAL
        '
        colReleveTableauTresoDetailleFrame2GrilleMONTANT_TOTAL.AppearanceCell.Options.UseTextOptions = True
        colReleveTableauTresoDetailleFrame2GrilleMONTANT_TOTAL.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colReleveTableauTresoDetailleFrame2GrilleMONTANT_TOTAL.AppearanceHeader.Options.UseTextOptions = True
        colReleveTableauTresoDetailleFrame2GrilleMONTANT_TOTAL.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colReleveTableauTresoDetailleFrame2GrilleMONTANT_TOTAL.Caption = "Total"
        ' MONTANT_TOTAL is the rightmost displayed column (VisibleIndex 8). Its 40-pixel MinWidth
        ' lets it shrink much further than the period columns, from 94 down to 40. It is typed as
        ' an unbound String column.
        colReleveTableauTresoDetailleFrame2GrilleMONTANT_TOTAL.FieldName = "MONTANT_TOTAL"
        colReleveTableauTresoDetailleFrame2GrilleMONTANT_TOTAL.MinWidth = 40
        colReleveTableauTresoDetailleFrame2GrilleMONTANT_TOTAL.Name = "colReleveTableauTresoDetailleFrame2GrilleMONTANT_TOTAL"
        colReleveTableauTresoDetailleFrame2GrilleMONTANT_TOTAL.OptionsColumn.AllowEdit = False
        colReleveTableauTresoDetailleFrame2GrilleMONTANT_TOTAL.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame2GrilleMONTANT_TOTAL.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame2GrilleMONTANT_TOTAL.OptionsColumn.AllowMove = False
        colReleveTableauTresoDetailleFrame2GrilleMONTANT_TOTAL.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame2GrilleMONTANT_TOTAL.OptionsColumn.ReadOnly = True
        colReleveTableauTresoDetailleFrame2GrilleMONTANT_TOTAL.OptionsColumn.ShowInCustomizationForm = False
        colReleveTableauTresoDetailleFrame2GrilleMONTANT_TOTAL.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colReleveTableauTresoDetailleFrame2GrilleMONTANT_TOTAL.Visible = True
        colReleveTableauTresoDetailleFrame2GrilleMONTANT_TOTAL.VisibleIndex = 8
        colReleveTableauTresoDetailleFrame2GrilleMONTANT_TOTAL.Width = 94
        ' The standard "n" numeric format adds group separators and two decimals by default,
        ' following the current culture. For example, 1234567.891 shows as 1,234,567.89 under an
        ' English culture and with a space separator and decimal comma under a French one. A
        ' numeric format is only applied to numeric cell values.
        colReleveTableauTresoDetailleFrame2GrilleMONTANT_TOTAL.DisplayFormat.FormatString = "n"
        colReleveTableauTresoDetailleFrame2GrilleMONTANT_TOTAL.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric

        '
        'colReleveTableauTresoDetailleFrame2GrilleTYPE_LIGNE
        '
        colReleveTableauTresoDetailleFrame2GrilleTYPE_LIGNE.Caption = "TYPE_LIGNE"
        ' TYPE_LIGNE is hidden like the other carrier columns but sets no unbound type. It reads
        ' from the data source field TYPE_LIGNE and still cannot be shown, focused or resized by
        ' the user.
        colReleveTableauTresoDetailleFrame2GrilleTYPE_LIGNE.FieldName = "TYPE_LIGNE"
        colReleveTableauTresoDetailleFrame2GrilleTYPE_LIGNE.Name = "colReleveTableauTresoDetailleFrame2GrilleTYPE_LIGNE"
        colReleveTableauTresoDetailleFrame2GrilleTYPE_LIGNE.OptionsColumn.AllowEdit = False
        colReleveTableauTresoDetailleFrame2GrilleTYPE_LIGNE.OptionsColumn.AllowFocus = False
        colReleveTableauTresoDetailleFrame2GrilleTYPE_LIGNE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame2GrilleTYPE_LIGNE.OptionsColumn.AllowIncrementalSearch = False
        colReleveTableauTresoDetailleFrame2GrilleTYPE_LIGNE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame2GrilleTYPE_LIGNE.OptionsColumn.AllowMove = False
        colReleveTableauTresoDetailleFrame2GrilleTYPE_LIGNE.OptionsColumn.AllowSize = False
        colReleveTableauTresoDetailleFrame2GrilleTYPE_LIGNE.OptionsColumn.FixedWidth = True
        colReleveTableauTresoDetailleFrame2GrilleTYPE_LIGNE.OptionsColumn.ShowCaption = False
        colReleveTableauTresoDetailleFrame2GrilleTYPE_LIGNE.OptionsColumn.ShowInCustomizationForm = False
        '
        'colReleveTableauTresoDetailleFrame2GrilleNATURE_OPE_IMP
        '
        colReleveTableauTresoDetailleFrame2GrilleNATURE_OPE_IMP.Caption = "NATURE_OPE_IMP"
        ' NATURE_OPE_IMP is a hidden unbound String column that sits alongside the displayed
        ' NATURE_OPE. Its values are reachable per row by field name but never drawn.
        colReleveTableauTresoDetailleFrame2GrilleNATURE_OPE_IMP.FieldName = "NATURE_OPE_IMP"
        colReleveTableauTresoDetailleFrame2GrilleNATURE_OPE_IMP.Name = "colReleveTableauTresoDetailleFrame2GrilleNATURE_OPE_IMP"
        colReleveTableauTresoDetailleFrame2GrilleNATURE_OPE_IMP.OptionsColumn.AllowEdit = False
        colReleveTableauTresoDetailleFrame2GrilleNATURE_OPE_IMP.OptionsColumn.AllowFocus = False
        colReleveTableauTresoDetailleFrame2GrilleNATURE_OPE_IMP.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame2GrilleNATURE_OPE_IMP.OptionsColumn.AllowIncrementalSearch = False
        colReleveTableauTresoDetailleFrame2GrilleNATURE_OPE_IMP.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame2GrilleNATURE_OPE_IMP.OptionsColumn.AllowMove = False
        colReleveTableauTresoDetailleFrame2GrilleNATURE_OPE_IMP.OptionsColumn.AllowSize = False
        colReleveTableauTresoDetailleFrame2GrilleNATURE_OPE_IMP.OptionsColumn.FixedWidth = True
        colReleveTableauTresoDetailleFrame2GrilleNATURE_OPE_IMP.OptionsColumn.ShowCaption = False
        colReleveTableauTresoDetailleFrame2GrilleNATURE_OPE_IMP.OptionsColumn.ShowInCustomizationForm = False
        colReleveTableauTresoDetailleFrame2GrilleNATURE_OPE_IMP.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colReleveTableauTresoDetailleFrame2GrilleDATE1_COMPL
        '
        colReleveTableauTresoDetailleFrame2GrilleDATE1_COMPL.Caption = "DATE1_COMPL"
        ' The seven _COMPL columns, DATE1_COMPL through DATE7_COMPL, pair by number with the
        ' visible DATE columns. Each is hidden, unfocusable and fixed in width, with no unbound
        ' type, so each reads from the data source field of the same name.
        colReleveTableauTresoDetailleFrame2GrilleDATE1_COMPL.FieldName = "DATE1_COMPL"
        colReleveTableauTresoDetailleFrame2GrilleDATE1_COMPL.Name = "colReleveTableauTresoDetailleFrame2GrilleDATE1_COMPL"
        colReleveTableauTresoDetailleFrame2GrilleDATE1_COMPL.OptionsColumn.AllowEdit = False
        colReleveTableauTresoDetailleFrame2GrilleDATE1_COMPL.OptionsColumn.AllowFocus = False
        colReleveTableauTresoDetailleFrame2GrilleDATE1_COMPL.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame2GrilleDATE1_COMPL.OptionsColumn.AllowIncrementalSearch = False
        colReleveTableauTresoDetailleFrame2GrilleDATE1_COMPL.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame2GrilleDATE1_COMPL.OptionsColumn.AllowMove = False
        colReleveTableauTresoDetailleFrame2GrilleDATE1_COMPL.OptionsColumn.AllowSize = False
        colReleveTableauTresoDetailleFrame2GrilleDATE1_COMPL.OptionsColumn.FixedWidth = True
        colReleveTableauTresoDetailleFrame2GrilleDATE1_COMPL.OptionsColumn.ShowCaption = False
        colReleveTableauTresoDetailleFrame2GrilleDATE1_COMPL.OptionsColumn.ShowInCustomizationForm = False
        '
        'colReleveTableauTresoDetailleFrame2GrilleDATE2_COMPL
        '
        colReleveTableauTresoDetailleFrame2GrilleDATE2_COMPL.FieldName = "DATE2_COMPL"
        ' Unlike its siblings, DATE2_COMPL is given no Caption. Since the column is hidden and
        ' ShowCaption is False, no header text for it is ever drawn.
        colReleveTableauTresoDetailleFrame2GrilleDATE2_COMPL.Name = "colReleveTableauTresoDetailleFrame2GrilleDATE2_COMPL"
        colReleveTableauTresoDetailleFrame2GrilleDATE2_COMPL.OptionsColumn.AllowEdit = False
        colReleveTableauTresoDetailleFrame2GrilleDATE2_COMPL.OptionsColumn.AllowFocus = False
        colReleveTableauTresoDetailleFrame2GrilleDATE2_COMPL.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame2GrilleDATE2_COMPL.OptionsColumn.AllowIncrementalSearch = False
        colReleveTableauTresoDetailleFrame2GrilleDATE2_COMPL.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame2GrilleDATE2_COMPL.OptionsColumn.AllowMove = False
        colReleveTableauTresoDetailleFrame2GrilleDATE2_COMPL.OptionsColumn.AllowSize = False
        colReleveTableauTresoDetailleFrame2GrilleDATE2_COMPL.OptionsColumn.FixedWidth = True
        colReleveTableauTresoDetailleFrame2GrilleDATE2_COMPL.OptionsColumn.ShowCaption = False
        colReleveTableauTresoDetailleFrame2GrilleDATE2_COMPL.OptionsColumn.ShowInCustomizationForm = False
        '
        'colReleveTableauTresoDetailleFrame2GrilleDATE3_COMPL
        '
        colReleveTableauTresoDetailleFrame2GrilleDATE3_COMPL.Caption = "DATE3_COMPL"
        colReleveTableauTresoDetailleFrame2GrilleDATE3_COMPL.FieldName = "DATE3_COMPL"
        colReleveTableauTresoDetailleFrame2GrilleDATE3_COMPL.Name = "colReleveTableauTresoDetailleFrame2GrilleDATE3_COMPL"
        colReleveTableauTresoDetailleFrame2GrilleDATE3_COMPL.OptionsColumn.AllowEdit = False
        colReleveTableauTresoDetailleFrame2GrilleDATE3_COMPL.OptionsColumn.AllowFocus = False
        colReleveTableauTresoDetailleFrame2GrilleDATE3_COMPL.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame2GrilleDATE3_COMPL.OptionsColumn.AllowIncrementalSearch = False
        colReleveTableauTresoDetailleFrame2GrilleDATE3_COMPL.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame2GrilleDATE3_COMPL.OptionsColumn.AllowMove = False
        colReleveTableauTresoDetailleFrame2GrilleDATE3_COMPL.OptionsColumn.AllowSize = False
        colReleveTableauTresoDetailleFrame2GrilleDATE3_COMPL.OptionsColumn.FixedWidth = True
        colReleveTableauTresoDetailleFrame2GrilleDATE3_COMPL.OptionsColumn.ShowCaption = False
        colReleveTableauTresoDetailleFrame2GrilleDATE3_COMPL.OptionsColumn.ShowInCustomizationForm = False
        '
        'colReleveTableauTresoDetailleFrame2GrilleDATE4_COMPL
        '
        colReleveTableauTresoDetailleFrame2GrilleDATE4_COMPL.Caption = "DATE4_COMPL"
        colReleveTableauTresoDetailleFrame2GrilleDATE4_COMPL.FieldName = "DATE4_COMPL"
        colReleveTableauTresoDetailleFrame2GrilleDATE4_COMPL.Name = "colReleveTableauTresoDetailleFrame2GrilleDATE4_COMPL"
        colReleveTableauTresoDetailleFrame2GrilleDATE4_COMPL.OptionsColumn.AllowEdit = False
        colReleveTableauTresoDetailleFrame2GrilleDATE4_COMPL.OptionsColumn.AllowFocus = False
        colReleveTableauTresoDetailleFrame2GrilleDATE4_COMPL.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame2GrilleDATE4_COMPL.OptionsColumn.AllowIncrementalSearch = False
        colReleveTableauTresoDetailleFrame2GrilleDATE4_COMPL.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame2GrilleDATE4_COMPL.OptionsColumn.AllowMove = False
        colReleveTableauTresoDetailleFrame2GrilleDATE4_COMPL.OptionsColumn.AllowSize = False
        colReleveTableauTresoDetailleFrame2GrilleDATE4_COMPL.OptionsColumn.FixedWidth = True
        colReleveTableauTresoDetailleFrame2GrilleDATE4_COMPL.OptionsColumn.ShowCaption = False
        colReleveTableauTresoDetailleFrame2GrilleDATE4_COMPL.OptionsColumn.ShowInCustomizationForm = False
        '
        'colReleveTableauTresoDetailleFrame2GrilleDATE5_COMPL
        '
        colReleveTableauTresoDetailleFrame2GrilleDATE5_COMPL.Caption = "DATE5_COMPL"
        colReleveTableauTresoDetailleFrame2GrilleDATE5_COMPL.FieldName = "DATE5_COMPL"
        colReleveTableauTresoDetailleFrame2GrilleDATE5_COMPL.Name = "colReleveTableauTresoDetailleFrame2GrilleDATE5_COMPL"
        colReleveTableauTresoDetailleFrame2GrilleDATE5_COMPL.OptionsColumn.AllowEdit = False
        colReleveTableauTresoDetailleFrame2GrilleDATE5_COMPL.OptionsColumn.AllowFocus = False
        colReleveTableauTresoDetailleFrame2GrilleDATE5_COMPL.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame2GrilleDATE5_COMPL.OptionsColumn.AllowIncrementalSearch = False
        colReleveTableauTresoDetailleFrame2GrilleDATE5_COMPL.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame2GrilleDATE5_COMPL.OptionsColumn.AllowMove = False
        colReleveTableauTresoDetailleFrame2GrilleDATE5_COMPL.OptionsColumn.AllowSize = False
        colReleveTableauTresoDetailleFrame2GrilleDATE5_COMPL.OptionsColumn.FixedWidth = True
        colReleveTableauTresoDetailleFrame2GrilleDATE5_COMPL.OptionsColumn.ShowCaption = False
        colReleveTableauTresoDetailleFrame2GrilleDATE5_COMPL.OptionsColumn.ShowInCustomizationForm = False
        '
        'colReleveTableauTresoDetailleFrame2GrilleDATE6_COMPL
        '
        colReleveTableauTresoDetailleFrame2GrilleDATE6_COMPL.Caption = "DATE6_COMPL"
        colReleveTableauTresoDetailleFrame2GrilleDATE6_COMPL.FieldName = "DATE6_COMPL"
        colReleveTableauTresoDetailleFrame2GrilleDATE6_COMPL.Name = "colReleveTableauTresoDetailleFrame2GrilleDATE6_COMPL"
        colReleveTableauTresoDetailleFrame2GrilleDATE6_COMPL.OptionsColumn.AllowEdit = False
        colReleveTableauTresoDetailleFrame2GrilleDATE6_COMPL.OptionsColumn.AllowFocus = False
        colReleveTableauTresoDetailleFrame2GrilleDATE6_COMPL.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame2GrilleDATE6_COMPL.OptionsColumn.AllowIncrementalSearch = False
        colReleveTableauTresoDetailleFrame2GrilleDATE6_COMPL.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame2GrilleDATE6_COMPL.OptionsColumn.AllowMove = False
        colReleveTableauTresoDetailleFrame2GrilleDATE6_COMPL.OptionsColumn.AllowSize = False
        colReleveTableauTresoDetailleFrame2GrilleDATE6_COMPL.OptionsColumn.FixedWidth = True
        colReleveTableauTresoDetailleFrame2GrilleDATE6_COMPL.OptionsColumn.ShowCaption = False
        colReleveTableauTresoDetailleFrame2GrilleDATE6_COMPL.OptionsColumn.ShowInCustomizationForm = False
        '
        'colReleveTableauTresoDetailleFrame2GrilleDATE7_COMPL
        '
        colReleveTableauTresoDetailleFrame2GrilleDATE7_COMPL.Caption = "DATE7_COMPL"
        colReleveTableauTresoDetailleFrame2GrilleDATE7_COMPL.FieldName = "DATE7_COMPL"
        colReleveTableauTresoDetailleFrame2GrilleDATE7_COMPL.Name = "colReleveTableauTresoDetailleFrame2GrilleDATE7_COMPL"
        colReleveTableauTresoDetailleFrame2GrilleDATE7_COMPL.OptionsColumn.AllowEdit = False
        colReleveTableauTresoDetailleFrame2GrilleDATE7_COMPL.OptionsColumn.AllowFocus = False
        colReleveTableauTresoDetailleFrame2GrilleDATE7_COMPL.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame2GrilleDATE7_COMPL.OptionsColumn.AllowIncrementalSearch = False
        colReleveTableauTresoDetailleFrame2GrilleDATE7_COMPL.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame2GrilleDATE7_COMPL.OptionsColumn.AllowMove = False
        colReleveTableauTresoDetailleFrame2GrilleDATE7_COMPL.OptionsColumn.AllowSize = False
        colReleveTableauTresoDetailleFrame2GrilleDATE7_COMPL.OptionsColumn.FixedWidth = True
        colReleveTableauTresoDetailleFrame2GrilleDATE7_COMPL.OptionsColumn.ShowCaption = False
        colReleveTableauTresoDetailleFrame2GrilleDATE7_COMPL.OptionsColumn.ShowInCustomizationForm = False
        '
        'colReleveTableauTresoDetailleFrame2GrilleDATE1_IMP
        '
        colReleveTableauTresoDetailleFrame2GrilleDATE1_IMP.Caption = "DATE1_IMP"
        ' The seven _IMP date columns, DATE1_IMP through DATE7_IMP, follow the same hidden, bound
        ' pattern as the _COMPL group. They form a third per-period set numbered one to seven
        ' alongside the displayed DATE columns.
        colReleveTableauTresoDetailleFrame2GrilleDATE1_IMP.FieldName = "DATE1_IMP"
        colReleveTableauTresoDetailleFrame2GrilleDATE1_IMP.Name = "colReleveTableauTresoDetailleFrame2GrilleDATE1_IMP"
        colReleveTableauTresoDetailleFrame2GrilleDATE1_IMP.OptionsColumn.AllowEdit = False
        colReleveTableauTresoDetailleFrame2GrilleDATE1_IMP.OptionsColumn.AllowFocus = False
        colReleveTableauTresoDetailleFrame2GrilleDATE1_IMP.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame2GrilleDATE1_IMP.OptionsColumn.AllowIncrementalSearch = False
        colReleveTableauTresoDetailleFrame2GrilleDATE1_IMP.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame2GrilleDATE1_IMP.OptionsColumn.AllowMove = False
        colReleveTableauTresoDetailleFrame2GrilleDATE1_IMP.OptionsColumn.AllowSize = False
        colReleveTableauTresoDetailleFrame2GrilleDATE1_IMP.OptionsColumn.FixedWidth = True
        colReleveTableauTresoDetailleFrame2GrilleDATE1_IMP.OptionsColumn.ShowCaption = False
        colReleveTableauTresoDetailleFrame2GrilleDATE1_IMP.OptionsColumn.ShowInCustomizationForm = False
        '
        'colReleveTableauTresoDetailleFrame2GrilleDATE2_IMP
        '
        colReleveTableauTresoDetailleFrame2GrilleDATE2_IMP.Caption = "DATE2_IMP"
        colReleveTableauTresoDetailleFrame2GrilleDATE2_IMP.FieldName = "DATE2_IMP"
        colReleveTableauTresoDetailleFrame2GrilleDATE2_IMP.Name = "colReleveTableauTresoDetailleFrame2GrilleDATE2_IMP"
        colReleveTableauTresoDetailleFrame2GrilleDATE2_IMP.OptionsColumn.AllowEdit = False
        colReleveTableauTresoDetailleFrame2GrilleDATE2_IMP.OptionsColumn.AllowFocus = False
        colReleveTableauTresoDetailleFrame2GrilleDATE2_IMP.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame2GrilleDATE2_IMP.OptionsColumn.AllowIncrementalSearch = False
        colReleveTableauTresoDetailleFrame2GrilleDATE2_IMP.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame2GrilleDATE2_IMP.OptionsColumn.AllowMove = False
        colReleveTableauTresoDetailleFrame2GrilleDATE2_IMP.OptionsColumn.AllowSize = False
        colReleveTableauTresoDetailleFrame2GrilleDATE2_IMP.OptionsColumn.FixedWidth = True
        colReleveTableauTresoDetailleFrame2GrilleDATE2_IMP.OptionsColumn.ShowCaption = False
        colReleveTableauTresoDetailleFrame2GrilleDATE2_IMP.OptionsColumn.ShowInCustomizationForm = False
        '
        'colReleveTableauTresoDetailleFrame2GrilleDATE3_IMP
        '
        colReleveTableauTresoDetailleFrame2GrilleDATE3_IMP.Caption = "DATE3_IMP"
        colReleveTableauTresoDetailleFrame2GrilleDATE3_IMP.FieldName = "DATE3_IMP"
        colReleveTableauTresoDetailleFrame2GrilleDATE3_IMP.Name = "colReleveTableauTresoDetailleFrame2GrilleDATE3_IMP"
        colReleveTableauTresoDetailleFrame2GrilleDATE3_IMP.OptionsColumn.AllowEdit = False
        colReleveTableauTresoDetailleFrame2GrilleDATE3_IMP.OptionsColumn.AllowFocus = False
        colReleveTableauTresoDetailleFrame2GrilleDATE3_IMP.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame2GrilleDATE3_IMP.OptionsColumn.AllowIncrementalSearch = False
        colReleveTableauTresoDetailleFrame2GrilleDATE3_IMP.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame2GrilleDATE3_IMP.OptionsColumn.AllowMove = False
        colReleveTableauTresoDetailleFrame2GrilleDATE3_IMP.OptionsColumn.AllowSize = False
        colReleveTableauTresoDetailleFrame2GrilleDATE3_IMP.OptionsColumn.FixedWidth = True
        colReleveTableauTresoDetailleFrame2GrilleDATE3_IMP.OptionsColumn.ShowCaption = False
        colReleveTableauTresoDetailleFrame2GrilleDATE3_IMP.OptionsColumn.ShowInCustomizationForm = False
        '
        'colReleveTableauTresoDetailleFrame2GrilleDATE4_IMP
        '
        colReleveTableauTresoDetailleFrame2GrilleDATE4_IMP.Caption = "DATE4_IMP"
        colReleveTableauTresoDetailleFrame2GrilleDATE4_IMP.FieldName = "DATE4_IMP"
        colReleveTableauTresoDetailleFrame2GrilleDATE4_IMP.Name = "colReleveTableauTresoDetailleFrame2GrilleDATE4_IMP"
        colReleveTableauTresoDetailleFrame2GrilleDATE4_IMP.OptionsColumn.AllowEdit = False
        colReleveTableauTresoDetailleFrame2GrilleDATE4_IMP.OptionsColumn.AllowFocus = False
        colReleveTableauTresoDetailleFrame2GrilleDATE4_IMP.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame2GrilleDATE4_IMP.OptionsColumn.AllowIncrementalSearch = False
        colReleveTableauTresoDetailleFrame2GrilleDATE4_IMP.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame2GrilleDATE4_IMP.OptionsColumn.AllowMove = False
        colReleveTableauTresoDetailleFrame2GrilleDATE4_IMP.OptionsColumn.AllowSize = False
        colReleveTableauTresoDetailleFrame2GrilleDATE4_IMP.OptionsColumn.FixedWidth = True
        colReleveTableauTresoDetailleFrame2GrilleDATE4_IMP.OptionsColumn.ShowCaption = False
        colReleveTableauTresoDetailleFrame2GrilleDATE4_IMP.OptionsColumn.ShowInCustomizationForm = False
        '
        'colReleveTableauTresoDetailleFrame2GrilleDATE5_IMP
        '
        colReleveTableauTresoDetailleFrame2GrilleDATE5_IMP.Caption = "DATE5_IMP"
        colReleveTableauTresoDetailleFrame2GrilleDATE5_IMP.FieldName = "DATE5_IMP"
        colReleveTableauTresoDetailleFrame2GrilleDATE5_IMP.Name = "colReleveTableauTresoDetailleFrame2GrilleDATE5_IMP"
        colReleveTableauTresoDetailleFrame2GrilleDATE5_IMP.OptionsColumn.AllowEdit = False
        colReleveTableauTresoDetailleFrame2GrilleDATE5_IMP.OptionsColumn.AllowFocus = False
        colReleveTableauTresoDetailleFrame2GrilleDATE5_IMP.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame2GrilleDATE5_IMP.OptionsColumn.AllowIncrementalSearch = False
        colReleveTableauTresoDetailleFrame2GrilleDATE5_IMP.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame2GrilleDATE5_IMP.OptionsColumn.AllowMove = False
        colReleveTableauTresoDetailleFrame2GrilleDATE5_IMP.OptionsColumn.AllowSize = False
        colReleveTableauTresoDetailleFrame2GrilleDATE5_IMP.OptionsColumn.FixedWidth = True
        colReleveTableauTresoDetailleFrame2GrilleDATE5_IMP.OptionsColumn.ShowCaption = False
        colReleveTableauTresoDetailleFrame2GrilleDATE5_IMP.OptionsColumn.ShowInCustomizationForm = False
        '
        'colReleveTableauTresoDetailleFrame2GrilleDATE6_IMP
        '
        colReleveTableauTresoDetailleFrame2GrilleDATE6_IMP.Caption = "DATE6_IMP"
        colReleveTableauTresoDetailleFrame2GrilleDATE6_IMP.FieldName = "DATE6_IMP"
        colReleveTableauTresoDetailleFrame2GrilleDATE6_IMP.Name = "colReleveTableauTresoDetailleFrame2GrilleDATE6_IMP"
        colReleveTableauTresoDetailleFrame2GrilleDATE6_IMP.OptionsColumn.AllowEdit = False
        colReleveTableauTresoDetailleFrame2GrilleDATE6_IMP.OptionsColumn.AllowFocus = False
        colReleveTableauTresoDetailleFrame2GrilleDATE6_IMP.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame2GrilleDATE6_IMP.OptionsColumn.AllowIncrementalSearch = False
        colReleveTableauTresoDetailleFrame2GrilleDATE6_IMP.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame2GrilleDATE6_IMP.OptionsColumn.AllowMove = False
        colReleveTableauTresoDetailleFrame2GrilleDATE6_IMP.OptionsColumn.AllowSize = False
        colReleveTableauTresoDetailleFrame2GrilleDATE6_IMP.OptionsColumn.FixedWidth = True
        colReleveTableauTresoDetailleFrame2GrilleDATE6_IMP.OptionsColumn.ShowCaption = False
        colReleveTableauTresoDetailleFrame2GrilleDATE6_IMP.OptionsColumn.ShowInCustomizationForm = False
        '
        'colReleveTableauTresoDetailleFrame2GrilleDATE7_IMP
        '
        colReleveTableauTresoDetailleFrame2GrilleDATE7_IMP.Caption = "DATE7_IMP"
        colReleveTableauTresoDetailleFrame2GrilleDATE7_IMP.FieldName = "DATE7_IMP"
        colReleveTableauTresoDetailleFrame2GrilleDATE7_IMP.Name = "colReleveTableauTresoDetailleFrame2GrilleDATE7_IMP"
        colReleveTableauTresoDetailleFrame2GrilleDATE7_IMP.OptionsColumn.AllowEdit = False
        colReleveTableauTresoDetailleFrame2GrilleDATE7_IMP.OptionsColumn.AllowFocus = False
        colReleveTableauTresoDetailleFrame2GrilleDATE7_IMP.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame2GrilleDATE7_IMP.OptionsColumn.AllowIncrementalSearch = False
        colReleveTableauTresoDetailleFrame2GrilleDATE7_IMP.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame2GrilleDATE7_IMP.OptionsColumn.AllowMove = False
        colReleveTableauTresoDetailleFrame2GrilleDATE7_IMP.OptionsColumn.AllowSize = False
        colReleveTableauTresoDetailleFrame2GrilleDATE7_IMP.OptionsColumn.FixedWidth = True
        colReleveTableauTresoDetailleFrame2GrilleDATE7_IMP.OptionsColumn.ShowCaption = False
        colReleveTableauTresoDetailleFrame2GrilleDATE7_IMP.OptionsColumn.ShowInCustomizationForm = False
        '
        'colReleveTableauTresoDetailleFrame2GrilleMONTANT_TOTAL_IMP
        '
        colReleveTableauTresoDetailleFrame2GrilleMONTANT_TOTAL_IMP.Caption = "MONTANT_TOTAL_IMP"
        ' MONTANT_TOTAL_IMP is the last column in the collection (index 27). It is hidden and
        ' locked like the other carrier columns, so it never appears next to the displayed total.
        colReleveTableauTresoDetailleFrame2GrilleMONTANT_TOTAL_IMP.FieldName = "MONTANT_TOTAL_IMP"
        colReleveTableauTresoDetailleFrame2GrilleMONTANT_TOTAL_IMP.Name = "colReleveTableauTresoDetailleFrame2GrilleMONTANT_TOTAL_IMP"
        colReleveTableauTresoDetailleFrame2GrilleMONTANT_TOTAL_IMP.OptionsColumn.AllowEdit = False
        colReleveTableauTresoDetailleFrame2GrilleMONTANT_TOTAL_IMP.OptionsColumn.AllowFocus = False
        colReleveTableauTresoDetailleFrame2GrilleMONTANT_TOTAL_IMP.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame2GrilleMONTANT_TOTAL_IMP.OptionsColumn.AllowIncrementalSearch = False
        colReleveTableauTresoDetailleFrame2GrilleMONTANT_TOTAL_IMP.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colReleveTableauTresoDetailleFrame2GrilleMONTANT_TOTAL_IMP.OptionsColumn.AllowMove = False
        colReleveTableauTresoDetailleFrame2GrilleMONTANT_TOTAL_IMP.OptionsColumn.AllowSize = False
        colReleveTableauTresoDetailleFrame2GrilleMONTANT_TOTAL_IMP.OptionsColumn.FixedWidth = True
        colReleveTableauTresoDetailleFrame2GrilleMONTANT_TOTAL_IMP.OptionsColumn.ShowCaption = False
        colReleveTableauTresoDetailleFrame2GrilleMONTANT_TOTAL_IMP.OptionsColumn.ShowInCustomizationForm = False
        ' Declared as an unbound Decimal column, so its values come through the unbound-data
        ' mechanism and are treated as decimal numbers. The displayed MONTANT_TOTAL, by contrast,
        ' is typed String.
        colReleveTableauTresoDetailleFrame2GrilleMONTANT_TOTAL_IMP.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]

        ' Adding the grid to the panel gives it the Parent that the guard at the top tests, so
        ' every later call returns at once. If an exception occurs before this line, the grid
        ' stays parentless and the next call builds a new one.
        gfrmMainForm.kpFrame2_55.Controls.Add(gcFrame2ReleveTableauTresoDetaille)

        ' Ending initialization on the control first and then the view applies all deferred work
        ' in one step, now that the columns are attached and the grid has its parent. This order
        ' mirrors the BeginInit calls.
        CType(gcFrame2ReleveTableauTresoDetaille, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2ReleveTableauTresoDetaille, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) lifts the suspension and lays out the panel immediately. This applies
        ' the Fill docking, so the grid takes the panel's client size in place of its 987 by 267
        ' starting size.
        gfrmMainForm.kpFrame2_55.ResumeLayout(True)

    End Sub

#End Region


End Module
