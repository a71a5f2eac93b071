' Builds at run time a read-only DevExpress grid of 26 columns, nine of them displayed, and docks
' it to fill panel kpFrame2_131 on gfrmMainForm. The one method first creates the grid control,
' its GridView, the columns and an image combo editor into fields declared outside it. It then
' sets their properties between BeginInit and EndInit calls while the panel's layout is suspended,
' and adds the grid to the panel last, just before the EndInit calls and ResumeLayout(True).
' Hidden columns hold further per-row fields, such as ID_CLIENT, EFF_SIREN and five date and score
' pairs, which stay readable through the view without being shown. No data source is assigned
' here, so the grid starts empty.
Partial Module DataGrid1
    ''' <summary>
    ''' Each call assigns new objects to the shared fields, so after a second call they refer to the
    ''' newest grid. The panel's existing controls are not removed in this method, so an earlier
    ''' grid would stay in kpFrame2_131 beside the new one.
    ''' </summary>
    Public Sub CreerGrillePORT_EN_COURS_CC()
        ' All objects are created before any property is set because the statements below
        ' cross-reference them. The control's MainView points at the view, the view's column array
        ' names the columns, and the trend column's ColumnEdit points at the repository item
        ' created further down this list.
        gcFrame2PortEncoursCC = New DevExpress.XtraGrid.GridControl
        gvFrame2PortEncoursCC = New DevExpress.XtraGrid.Views.Grid.GridView
        colPortEncoursCCFrame2GrilleID_CLIENT = New DevExpress.XtraGrid.Columns.GridColumn
        colPortEncoursCCFrame2GrilleEFF_ECHEANCE = New DevExpress.XtraGrid.Columns.GridColumn
        colPortEncoursCCFrame2GrilleEFF_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn
        colPortEncoursCCFrame2GrilleEFF_ACCEPT = New DevExpress.XtraGrid.Columns.GridColumn
        colPortEncoursCCFrame2GrilleCLI_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        colPortEncoursCCFrame2GrilleEFF_RS = New DevExpress.XtraGrid.Columns.GridColumn
        colPortEncoursCCFrame2GrilleEFF_REFTIRE = New DevExpress.XtraGrid.Columns.GridColumn
        colPortEncoursCCFrame2GrilleEFF_ACCEPT2 = New DevExpress.XtraGrid.Columns.GridColumn
        colPortEncoursCCFrame2GrilleCLI_RATING = New DevExpress.XtraGrid.Columns.GridColumn
        colPortEncoursCCFrame2GrilleCLI_TENDANCE = New DevExpress.XtraGrid.Columns.GridColumn
        ' The image combo editor lives in the grid's RepositoryItems rather than on a form. It
        ' draws one glyph per trend value in the Tendance column and is configured read-only
        ' further down.
        RIICBPortEncoursCCFrame2Grille_CLI_TENDANCE = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        colPortEncoursCCFrame2GrilleDATE_RATING = New DevExpress.XtraGrid.Columns.GridColumn
        colPortEncoursCCFrame2GrilleCLI_RATING_INT = New DevExpress.XtraGrid.Columns.GridColumn
        colPortEncoursCCFrame2GrilleEFF_CREATION = New DevExpress.XtraGrid.Columns.GridColumn
        colPortEncoursCCFrame2GrilleREE_NUM = New DevExpress.XtraGrid.Columns.GridColumn
        colPortEncoursCCFrame2GrilleEFF_SIREN = New DevExpress.XtraGrid.Columns.GridColumn
        colPortEncoursCCFrame2GrilleCLI_COMMENTAIRE_RATING = New DevExpress.XtraGrid.Columns.GridColumn
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE1 = New DevExpress.XtraGrid.Columns.GridColumn
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE1 = New DevExpress.XtraGrid.Columns.GridColumn
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE2 = New DevExpress.XtraGrid.Columns.GridColumn
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE2 = New DevExpress.XtraGrid.Columns.GridColumn
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE3 = New DevExpress.XtraGrid.Columns.GridColumn
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE3 = New DevExpress.XtraGrid.Columns.GridColumn
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE4 = New DevExpress.XtraGrid.Columns.GridColumn
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE4 = New DevExpress.XtraGrid.Columns.GridColumn
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE5 = New DevExpress.XtraGrid.Columns.GridColumn
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE5 = New DevExpress.XtraGrid.Columns.GridColumn
        ' BeginInit on the control, the view and the editor defers their internal updates until
        ' the matching EndInit calls at the end. The many property changes below are then applied
        ' together instead of each one triggering a recalculation, so the three EndInit calls must
        ' stay paired with these three.
        CType(gcFrame2PortEncoursCC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2PortEncoursCC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIICBPortEncoursCCFrame2Grille_CLI_TENDANCE, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Suspending the host panel's layout stops it from re-laying out its children while the
        ' docked grid is being configured and added. Layout is resumed with ResumeLayout(True) as
        ' the last step.
        gfrmMainForm.kpFrame2_131.SuspendLayout()
        '
        'gcFrame2PortEncoursCC
        '
        gcFrame2PortEncoursCC.Dock = System.Windows.Forms.DockStyle.Fill
        ' With Dock set to Fill, the panel places and sizes the grid itself, so this Location and
        ' the Size below serve only as starting values until the first layout pass.
        gcFrame2PortEncoursCC.Location = New System.Drawing.Point(0, 0)
        ' MainView is the view the control displays. The same view is also put in ViewCollection
        ' and given this control as its GridControl, so the link is set from both sides.
        gcFrame2PortEncoursCC.MainView = gvFrame2PortEncoursCC
        ' A zero margin lets the grid sit against the panel edges with no gap around it.
        gcFrame2PortEncoursCC.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2PortEncoursCC.Name = "gcFrame2PortEncoursCC"
        ' Registering the trend editor in this control's RepositoryItems is what lets the Tendance
        ' column use it through ColumnEdit further down.
        gcFrame2PortEncoursCC.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RIICBPortEncoursCCFrame2Grille_CLI_TENDANCE})
        ' The widths of the nine displayed columns add up to this width: 102 + 98 + 101 + 86 + 190
        ' + 160 + 122 + 82 + 78 = 1019. Column auto-width is left at the view's default, under
        ' which those widths act as proportions when the docked grid becomes wider or narrower
        ' than 1019 pixels.
        gcFrame2PortEncoursCC.Size = New System.Drawing.Size(1019, 303)
        ' TabIndex sets the grid's place in the panel's tab order relative to any sibling
        ' controls.
        gcFrame2PortEncoursCC.TabIndex = 3
        gcFrame2PortEncoursCC.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2PortEncoursCC})
        '
        'gvFrame2PortEncoursCC
        '
        gvFrame2PortEncoursCC.Images = gfrmMainForm.icGrilles
        ' The view uses gfrmMainForm.icGrilles as its image list, the same collection the trend
        ' editor draws its glyphs from, so both depend on the image indices that collection holds.
        gvFrame2PortEncoursCC.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The order of this array sets the Columns collection order, while the left-to-right
        ' display order comes from VisibleIndex: Echéance 0, Création 1, Montant 2, Acceptation 3,
        ' Code client 4, Nom ou raison sociale 5, Référence Tiré 6, Tendance 7, Score 8. Columns
        ' with no Visible or VisibleIndex set stay hidden, and a new column must be listed here as
        ' well as created above.
        gvFrame2PortEncoursCC.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colPortEncoursCCFrame2GrilleID_CLIENT, colPortEncoursCCFrame2GrilleEFF_ECHEANCE, colPortEncoursCCFrame2GrilleEFF_MONTANT, colPortEncoursCCFrame2GrilleEFF_ACCEPT, colPortEncoursCCFrame2GrilleCLI_CODE, colPortEncoursCCFrame2GrilleEFF_RS, colPortEncoursCCFrame2GrilleEFF_REFTIRE, colPortEncoursCCFrame2GrilleEFF_ACCEPT2, colPortEncoursCCFrame2GrilleCLI_RATING, colPortEncoursCCFrame2GrilleCLI_TENDANCE, colPortEncoursCCFrame2GrilleDATE_RATING, colPortEncoursCCFrame2GrilleCLI_RATING_INT, colPortEncoursCCFrame2GrilleEFF_CREATION, colPortEncoursCCFrame2GrilleREE_NUM, colPortEncoursCCFrame2GrilleEFF_SIREN, colPortEncoursCCFrame2GrilleCLI_COMMENTAIRE_RATING, colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE1, colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE1, colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE2, colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE2, colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE3, colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE3, colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE4, colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE4, colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE5, colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE5})
        ' RowFocus draws the focus rectangle around the whole row. Together with the focused-cell
        ' appearance being turned off below, the grid behaves as a row list rather than a cell
        ' editor.
        gvFrame2PortEncoursCC.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        gvFrame2PortEncoursCC.GridControl = gcFrame2PortEncoursCC
        gvFrame2PortEncoursCC.Name = "gvFrame2PortEncoursCC"
        gvFrame2PortEncoursCC.NewItemRowText = "Aucun élément n'est sélectionné"
        ' Incremental search lets a user type to jump to a matching row in the focused column. The
        ' hidden columns switch it off for themselves, though they cannot take focus anyway.
        gvFrame2PortEncoursCC.OptionsBehavior.AllowIncrementalSearch = True
        ' Editable = False at view level blocks editing in the whole view. The column-level
        ' AllowEdit = False and ReadOnly settings below repeat that rule, so turning editing on
        ' would need changes at both levels.
        gvFrame2PortEncoursCC.OptionsBehavior.Editable = False
        ' LayoutVersion is compared with the version stored in a saved layout when that layout is
        ' restored, and a mismatch raises the view's LayoutUpgrade event. Changing this string is
        ' how a change to the column set can be made to trigger that event for layouts saved
        ' earlier.
        gvFrame2PortEncoursCC.OptionsLayout.LayoutVersion = "1"
        ' With the focused-cell appearance off, the focused row is painted uniformly instead of
        ' one cell standing out, matching the RowFocus style above.
        gvFrame2PortEncoursCC.OptionsSelection.EnableAppearanceFocusedCell = False
        ' MultiSelect lets the user select several rows at once with Ctrl or Shift, so code
        ' reading the selection has to handle more than one selected row.
        gvFrame2PortEncoursCC.OptionsSelection.MultiSelect = True
        ' Hiding the group panel removes the area where column headers are dragged to group rows,
        ' and the hidden columns also set AllowGroup to False.
        gvFrame2PortEncoursCC.OptionsView.ShowGroupPanel = False
        ' Hiding the indicator removes the narrow column at the left that shows the focused-row
        ' marker.
        gvFrame2PortEncoursCC.OptionsView.ShowIndicator = False
        ' AllowFilter False removes the filter buttons from the column headers, so users cannot
        ' narrow the rows from within the grid.
        gvFrame2PortEncoursCC.OptionsCustomization.AllowFilter = False
        ' "Skin" makes the view draw with the application's current skin rather than a fixed flat
        ' or classic style.
        gvFrame2PortEncoursCC.PaintStyleName = "Skin"
        ' The initial order is ascending by EFF_ECHEANCE, so the earliest due date comes first.
        ' Sorting is not disabled here, so clicking another header can still replace this order.
        gvFrame2PortEncoursCC.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colPortEncoursCCFrame2GrilleEFF_ECHEANCE, DevExpress.Data.ColumnSortOrder.Ascending)})
        ' The view caption is drawn only when OptionsView.ShowViewCaption is on. That option is
        ' left at its default here, so this text is not displayed by this setup.
        gvFrame2PortEncoursCC.ViewCaption = "Portefeuille"
        '
        'colPortEncoursCCFrame2GrilleID_CLIENT
        '
        colPortEncoursCCFrame2GrilleID_CLIENT.Caption = "ID_CLIENT"
        ' ID_CLIENT is one of the hidden columns. Visible is not set, and AllowMove and
        ' ShowInCustomizationForm are False, so the user cannot drag it into view. Its value is
        ' still available per row through the view.
        colPortEncoursCCFrame2GrilleID_CLIENT.FieldName = "ID_CLIENT"
        colPortEncoursCCFrame2GrilleID_CLIENT.Name = "colPortEncoursCCFrame2GrilleID_CLIENT"
        colPortEncoursCCFrame2GrilleID_CLIENT.OptionsColumn.AllowEdit = False
        ' AllowFocus False means keyboard navigation skips this column if it is ever shown.
        colPortEncoursCCFrame2GrilleID_CLIENT.OptionsColumn.AllowFocus = False
        ' AllowGroup and AllowMerge take DefaultBoolean rather than Boolean. Setting False
        ' explicitly overrides whatever the view-level option would otherwise allow for this
        ' column.
        colPortEncoursCCFrame2GrilleID_CLIENT.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPortEncoursCCFrame2GrilleID_CLIENT.OptionsColumn.AllowIncrementalSearch = False
        colPortEncoursCCFrame2GrilleID_CLIENT.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPortEncoursCCFrame2GrilleID_CLIENT.OptionsColumn.AllowMove = False
        colPortEncoursCCFrame2GrilleID_CLIENT.OptionsColumn.AllowSize = False
        ' FixedWidth keeps this column out of the auto-width scaling that the displayed columns go
        ' through. It takes effect only if the column is ever shown.
        colPortEncoursCCFrame2GrilleID_CLIENT.OptionsColumn.FixedWidth = True
        colPortEncoursCCFrame2GrilleID_CLIENT.OptionsColumn.ReadOnly = True
        ' ShowCaption = False leaves the header blank if this column is ever made visible, even
        ' though Caption holds the field name.
        colPortEncoursCCFrame2GrilleID_CLIENT.OptionsColumn.ShowCaption = False
        colPortEncoursCCFrame2GrilleID_CLIENT.OptionsColumn.ShowInCustomizationForm = False
        ' The Integer unbound type tells the grid what kind of value the column holds, which
        ' governs how its values are sorted and formatted.
        colPortEncoursCCFrame2GrilleID_CLIENT.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        '
        'colPortEncoursCCFrame2GrilleEFF_ECHEANCE
        '
        colPortEncoursCCFrame2GrilleEFF_ECHEANCE.Caption = "Echéance"
        ' FormatString "d" with FormatType DateTime shows the current culture's short date
        ' pattern. Any time of day is dropped from the displayed text, while the stored value
        ' keeps it.
        colPortEncoursCCFrame2GrilleEFF_ECHEANCE.DisplayFormat.FormatString = "d"
        colPortEncoursCCFrame2GrilleEFF_ECHEANCE.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colPortEncoursCCFrame2GrilleEFF_ECHEANCE.FieldName = "EFF_ECHEANCE"
        colPortEncoursCCFrame2GrilleEFF_ECHEANCE.Name = "colPortEncoursCCFrame2GrilleEFF_ECHEANCE"
        colPortEncoursCCFrame2GrilleEFF_ECHEANCE.OptionsColumn.AllowEdit = False
        ' The DateTime type declares the due dates as dates, consistent with the date format above
        ' and with the view's initial sort on this column.
        colPortEncoursCCFrame2GrilleEFF_ECHEANCE.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colPortEncoursCCFrame2GrilleEFF_ECHEANCE.Visible = True
        ' VisibleIndex 0 puts the due date in the first displayed position, just left of Création
        ' at 1.
        colPortEncoursCCFrame2GrilleEFF_ECHEANCE.VisibleIndex = 0
        ' 102 pixels is this column's design width, scaled with the others under auto-width as
        ' worked out at the grid's Size.
        colPortEncoursCCFrame2GrilleEFF_ECHEANCE.Width = 102
        '
        'colPortEncoursCCFrame2GrilleEFF_MONTANT
        '
        colPortEncoursCCFrame2GrilleEFF_MONTANT.AppearanceCell.Options.UseTextOptions = True
        ' Amounts are right-aligned in both the cells and the header. UseTextOptions must be True
        ' on each appearance, or the HAlignment set beside it is ignored.
        colPortEncoursCCFrame2GrilleEFF_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colPortEncoursCCFrame2GrilleEFF_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        colPortEncoursCCFrame2GrilleEFF_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colPortEncoursCCFrame2GrilleEFF_MONTANT.Caption = "Montant (EUR)"
        ' Format "n" groups thousands and shows two decimals in the current culture. For example,
        ' a value of 1234.5 appears as 1,234.50 under en-US and as 1 234,50 under fr-FR.
        colPortEncoursCCFrame2GrilleEFF_MONTANT.DisplayFormat.FormatString = "n"
        colPortEncoursCCFrame2GrilleEFF_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colPortEncoursCCFrame2GrilleEFF_MONTANT.FieldName = "EFF_MONTANT"
        colPortEncoursCCFrame2GrilleEFF_MONTANT.Name = "colPortEncoursCCFrame2GrilleEFF_MONTANT"
        colPortEncoursCCFrame2GrilleEFF_MONTANT.OptionsColumn.AllowEdit = False
        ' Decimal keeps amounts as exact decimal values rather than binary floating point, and the
        ' Numeric format above applies to them.
        colPortEncoursCCFrame2GrilleEFF_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        colPortEncoursCCFrame2GrilleEFF_MONTANT.Visible = True
        ' Index 2 puts Montant after the creation date rather than straight after the due date,
        ' because EFF_CREATION takes index 1.
        colPortEncoursCCFrame2GrilleEFF_MONTANT.VisibleIndex = 2
        colPortEncoursCCFrame2GrilleEFF_MONTANT.Width = 101
        '
        'colPortEncoursCCFrame2GrilleEFF_ACCEPT
        '
        colPortEncoursCCFrame2GrilleEFF_ACCEPT.Caption = "Acceptation"
        colPortEncoursCCFrame2GrilleEFF_ACCEPT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        colPortEncoursCCFrame2GrilleEFF_ACCEPT.FieldName = "EFF_ACCEPT"
        colPortEncoursCCFrame2GrilleEFF_ACCEPT.Name = "colPortEncoursCCFrame2GrilleEFF_ACCEPT"
        colPortEncoursCCFrame2GrilleEFF_ACCEPT.OptionsColumn.AllowEdit = False
        ' EFF_ACCEPT is declared Integer and shown at index 3 with width 86. The hidden
        ' EFF_ACCEPT2 further down is another integer field carried beside it.
        colPortEncoursCCFrame2GrilleEFF_ACCEPT.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        colPortEncoursCCFrame2GrilleEFF_ACCEPT.Visible = True
        colPortEncoursCCFrame2GrilleEFF_ACCEPT.VisibleIndex = 3
        colPortEncoursCCFrame2GrilleEFF_ACCEPT.Width = 86
        '
        'colPortEncoursCCFrame2GrilleCLI_CODE
        '
        colPortEncoursCCFrame2GrilleCLI_CODE.Caption = "Code client"
        ' Client codes are declared Integer, so integer values sort numerically (9 before 10)
        ' rather than as text (10 before 9). At 190 pixels this is the widest displayed column.
        colPortEncoursCCFrame2GrilleCLI_CODE.FieldName = "CLI_CODE"
        colPortEncoursCCFrame2GrilleCLI_CODE.Name = "colPortEncoursCCFrame2GrilleCLI_CODE"
        colPortEncoursCCFrame2GrilleCLI_CODE.OptionsColumn.AllowEdit = False
        colPortEncoursCCFrame2GrilleCLI_CODE.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        colPortEncoursCCFrame2GrilleCLI_CODE.Visible = True
        colPortEncoursCCFrame2GrilleCLI_CODE.VisibleIndex = 4
        colPortEncoursCCFrame2GrilleCLI_CODE.Width = 190
        '
        'colPortEncoursCCFrame2GrilleEFF_RS
        '
        colPortEncoursCCFrame2GrilleEFF_RS.Caption = "Nom ou raison sociale"
        ' The name column is a String field, 160 pixels wide, at display index 5.
        colPortEncoursCCFrame2GrilleEFF_RS.FieldName = "EFF_RS"
        colPortEncoursCCFrame2GrilleEFF_RS.Name = "colPortEncoursCCFrame2GrilleEFF_RS"
        colPortEncoursCCFrame2GrilleEFF_RS.OptionsColumn.AllowEdit = False
        colPortEncoursCCFrame2GrilleEFF_RS.UnboundType = DevExpress.Data.UnboundColumnType.String
        colPortEncoursCCFrame2GrilleEFF_RS.Visible = True
        colPortEncoursCCFrame2GrilleEFF_RS.VisibleIndex = 5
        colPortEncoursCCFrame2GrilleEFF_RS.Width = 160
        '
        'colPortEncoursCCFrame2GrilleEFF_REFTIRE
        '
        colPortEncoursCCFrame2GrilleEFF_REFTIRE.Caption = "Référence Tiré"
        ' EFF_REFTIRE is also a String and sits at index 6, directly before the trend glyph at 7.
        colPortEncoursCCFrame2GrilleEFF_REFTIRE.FieldName = "EFF_REFTIRE"
        colPortEncoursCCFrame2GrilleEFF_REFTIRE.Name = "colPortEncoursCCFrame2GrilleEFF_REFTIRE"
        colPortEncoursCCFrame2GrilleEFF_REFTIRE.OptionsColumn.AllowEdit = False
        colPortEncoursCCFrame2GrilleEFF_REFTIRE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colPortEncoursCCFrame2GrilleEFF_REFTIRE.Visible = True
        colPortEncoursCCFrame2GrilleEFF_REFTIRE.VisibleIndex = 6
        colPortEncoursCCFrame2GrilleEFF_REFTIRE.Width = 122
        '
        'colPortEncoursCCFrame2GrilleEFF_ACCEPT2
        '
        colPortEncoursCCFrame2GrilleEFF_ACCEPT2.Caption = "EFF_ACCEPT2"
        ' EFF_ACCEPT2 repeats the hidden-column settings used for ID_CLIENT. It holds a second
        ' integer per row next to the displayed EFF_ACCEPT.
        colPortEncoursCCFrame2GrilleEFF_ACCEPT2.FieldName = "EFF_ACCEPT2"
        colPortEncoursCCFrame2GrilleEFF_ACCEPT2.Name = "colPortEncoursCCFrame2GrilleEFF_ACCEPT2"
        colPortEncoursCCFrame2GrilleEFF_ACCEPT2.OptionsColumn.AllowEdit = False
        colPortEncoursCCFrame2GrilleEFF_ACCEPT2.OptionsColumn.AllowFocus = False
        colPortEncoursCCFrame2GrilleEFF_ACCEPT2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPortEncoursCCFrame2GrilleEFF_ACCEPT2.OptionsColumn.AllowIncrementalSearch = False
        colPortEncoursCCFrame2GrilleEFF_ACCEPT2.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPortEncoursCCFrame2GrilleEFF_ACCEPT2.OptionsColumn.AllowMove = False
        colPortEncoursCCFrame2GrilleEFF_ACCEPT2.OptionsColumn.AllowSize = False
        colPortEncoursCCFrame2GrilleEFF_ACCEPT2.OptionsColumn.FixedWidth = True
        colPortEncoursCCFrame2GrilleEFF_ACCEPT2.OptionsColumn.ReadOnly = True
        colPortEncoursCCFrame2GrilleEFF_ACCEPT2.OptionsColumn.ShowCaption = False
        colPortEncoursCCFrame2GrilleEFF_ACCEPT2.OptionsColumn.ShowInCustomizationForm = False
        colPortEncoursCCFrame2GrilleEFF_ACCEPT2.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        '
        'colPortEncoursCCFrame2GrilleCLI_RATING
        '
        colPortEncoursCCFrame2GrilleCLI_RATING.Caption = "Score"
        ' The Score column shows CLI_RATING as text. With AllowSize False, it cannot be resized by
        ' dragging its header edge.
        colPortEncoursCCFrame2GrilleCLI_RATING.FieldName = "CLI_RATING"
        colPortEncoursCCFrame2GrilleCLI_RATING.Name = "colPortEncoursCCFrame2GrilleCLI_RATING"
        colPortEncoursCCFrame2GrilleCLI_RATING.OptionsColumn.AllowEdit = False
        colPortEncoursCCFrame2GrilleCLI_RATING.OptionsColumn.AllowSize = False
        ' SortMode Custom lets a CustomColumnSort handler on the view decide the order for this
        ' column, instead of the plain comparison of its string values.
        colPortEncoursCCFrame2GrilleCLI_RATING.SortMode = DevExpress.XtraGrid.ColumnSortMode.Custom
        colPortEncoursCCFrame2GrilleCLI_RATING.UnboundType = DevExpress.Data.UnboundColumnType.String
        colPortEncoursCCFrame2GrilleCLI_RATING.Visible = True
        ' Index 8 makes Score the last displayed column, after Tendance at 7, even though it comes
        ' before Tendance in the Columns array.
        colPortEncoursCCFrame2GrilleCLI_RATING.VisibleIndex = 8
        colPortEncoursCCFrame2GrilleCLI_RATING.Width = 78
        '
        'colPortEncoursCCFrame2GrilleCLI_TENDANCE
        '
        colPortEncoursCCFrame2GrilleCLI_TENDANCE.Caption = "Tendance"
        ' ColumnEdit replaces the plain text cell with the image combo editor configured below, so
        ' this column displays a glyph per value.
        colPortEncoursCCFrame2GrilleCLI_TENDANCE.ColumnEdit = RIICBPortEncoursCCFrame2Grille_CLI_TENDANCE
        colPortEncoursCCFrame2GrilleCLI_TENDANCE.FieldName = "CLI_TENDANCE"
        colPortEncoursCCFrame2GrilleCLI_TENDANCE.Name = "colPortEncoursCCFrame2GrilleCLI_TENDANCE"
        colPortEncoursCCFrame2GrilleCLI_TENDANCE.OptionsColumn.AllowEdit = False
        colPortEncoursCCFrame2GrilleCLI_TENDANCE.OptionsColumn.AllowSize = False
        ' SortMode Value sorts this column by the stored strings such as "+" or "=", not by the
        ' displayed glyph.
        colPortEncoursCCFrame2GrilleCLI_TENDANCE.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        colPortEncoursCCFrame2GrilleCLI_TENDANCE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colPortEncoursCCFrame2GrilleCLI_TENDANCE.Visible = True
        colPortEncoursCCFrame2GrilleCLI_TENDANCE.VisibleIndex = 7
        colPortEncoursCCFrame2GrilleCLI_TENDANCE.Width = 82
        '
        'RIICBPortEncoursCCFrame2Grille_CLI_TENDANCE
        '
        RIICBPortEncoursCCFrame2Grille_CLI_TENDANCE.AutoHeight = False
        ' The combo button is declared, but with ShowDropDown set to Never and the editor
        ' read-only, no value list opens from it.
        RIICBPortEncoursCCFrame2Grille_CLI_TENDANCE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' Turning off CycleOnDblClick stops a double-click from stepping the cell to the next item
        ' in the list.
        RIICBPortEncoursCCFrame2Grille_CLI_TENDANCE.CycleOnDblClick = False
        ' The glyph is centred, and the item descriptions below are empty, so the cell shows the
        ' image alone.
        RIICBPortEncoursCCFrame2Grille_CLI_TENDANCE.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        ' Each item maps a stored value to an image index in icGrilles: "=" to 12, "+" to 10 and
        ' "-" to 11. A row whose CLI_TENDANCE is "+" is drawn with image 10, so that collection
        ' must contain indices 10 to 12.
        RIICBPortEncoursCCFrame2Grille_CLI_TENDANCE.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "=", 12), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "+", 10), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "-", 11)})
        RIICBPortEncoursCCFrame2Grille_CLI_TENDANCE.Name = "RIICBPortEncoursCCFrame2Grille_CLI_TENDANCE"
        ' ReadOnly on the editor repeats at editor level the no-editing rule already set on the
        ' view and the column.
        RIICBPortEncoursCCFrame2Grille_CLI_TENDANCE.ReadOnly = True
        RIICBPortEncoursCCFrame2Grille_CLI_TENDANCE.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        RIICBPortEncoursCCFrame2Grille_CLI_TENDANCE.ShowPopupShadow = False
        RIICBPortEncoursCCFrame2Grille_CLI_TENDANCE.UseCtrlScroll = False
        ' SmallImages and LargeImages both point at icGrilles, the collection the view also uses.
        ' The glyph indices above therefore resolve against it whichever image size the editor
        ' uses.
        RIICBPortEncoursCCFrame2Grille_CLI_TENDANCE.SmallImages = gfrmMainForm.icGrilles
        RIICBPortEncoursCCFrame2Grille_CLI_TENDANCE.LargeImages = gfrmMainForm.icGrilles
        '
        'colPortEncoursCCFrame2GrilleDATE_RATING
        '
        colPortEncoursCCFrame2GrilleDATE_RATING.Caption = "DATE_RATING"
        ' DATE_RATING is a hidden DateTime field per row. Unlike Echéance, it has no display
        ' format set.
        colPortEncoursCCFrame2GrilleDATE_RATING.FieldName = "DATE_RATING"
        colPortEncoursCCFrame2GrilleDATE_RATING.Name = "colPortEncoursCCFrame2GrilleDATE_RATING"
        colPortEncoursCCFrame2GrilleDATE_RATING.OptionsColumn.AllowEdit = False
        colPortEncoursCCFrame2GrilleDATE_RATING.OptionsColumn.AllowFocus = False
        colPortEncoursCCFrame2GrilleDATE_RATING.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPortEncoursCCFrame2GrilleDATE_RATING.OptionsColumn.AllowIncrementalSearch = False
        colPortEncoursCCFrame2GrilleDATE_RATING.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPortEncoursCCFrame2GrilleDATE_RATING.OptionsColumn.AllowMove = False
        colPortEncoursCCFrame2GrilleDATE_RATING.OptionsColumn.AllowSize = False
        colPortEncoursCCFrame2GrilleDATE_RATING.OptionsColumn.FixedWidth = True
        colPortEncoursCCFrame2GrilleDATE_RATING.OptionsColumn.ReadOnly = True
        colPortEncoursCCFrame2GrilleDATE_RATING.OptionsColumn.ShowCaption = False
        colPortEncoursCCFrame2GrilleDATE_RATING.OptionsColumn.ShowInCustomizationForm = False
        colPortEncoursCCFrame2GrilleDATE_RATING.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        '
        'colPortEncoursCCFrame2GrilleCLI_RATING_INT
        '
        colPortEncoursCCFrame2GrilleCLI_RATING_INT.Caption = "CLI_RATING_INT"
        ' CLI_RATING_INT holds a hidden integer per row. Its width of 83 matters only if the
        ' column is ever shown, and FixedWidth would then keep that width from scaling.
        colPortEncoursCCFrame2GrilleCLI_RATING_INT.FieldName = "CLI_RATING_INT"
        colPortEncoursCCFrame2GrilleCLI_RATING_INT.Name = "colPortEncoursCCFrame2GrilleCLI_RATING_INT"
        colPortEncoursCCFrame2GrilleCLI_RATING_INT.OptionsColumn.AllowEdit = False
        colPortEncoursCCFrame2GrilleCLI_RATING_INT.OptionsColumn.AllowFocus = False
        colPortEncoursCCFrame2GrilleCLI_RATING_INT.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPortEncoursCCFrame2GrilleCLI_RATING_INT.OptionsColumn.AllowIncrementalSearch = False
        colPortEncoursCCFrame2GrilleCLI_RATING_INT.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPortEncoursCCFrame2GrilleCLI_RATING_INT.OptionsColumn.AllowMove = False
        colPortEncoursCCFrame2GrilleCLI_RATING_INT.OptionsColumn.AllowSize = False
        colPortEncoursCCFrame2GrilleCLI_RATING_INT.OptionsColumn.FixedWidth = True
        colPortEncoursCCFrame2GrilleCLI_RATING_INT.OptionsColumn.ReadOnly = True
        colPortEncoursCCFrame2GrilleCLI_RATING_INT.OptionsColumn.ShowCaption = False
        colPortEncoursCCFrame2GrilleCLI_RATING_INT.OptionsColumn.ShowInCustomizationForm = False
        colPortEncoursCCFrame2GrilleCLI_RATING_INT.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        colPortEncoursCCFrame2GrilleCLI_RATING_INT.Width = 83
        '
        'colPortEncoursCCFrame2GrilleEFF_CREATION
        '
        colPortEncoursCCFrame2GrilleEFF_CREATION.Caption = "Création"
        ' Création at index 1 sits between the due date and the amount. Unlike Echéance, it has no
        ' explicit "d" format.
        colPortEncoursCCFrame2GrilleEFF_CREATION.FieldName = "EFF_CREATION"
        colPortEncoursCCFrame2GrilleEFF_CREATION.Name = "colPortEncoursCCFrame2GrilleEFF_CREATION"
        colPortEncoursCCFrame2GrilleEFF_CREATION.OptionsColumn.AllowEdit = False
        colPortEncoursCCFrame2GrilleEFF_CREATION.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colPortEncoursCCFrame2GrilleEFF_CREATION.Visible = True
        colPortEncoursCCFrame2GrilleEFF_CREATION.VisibleIndex = 1
        colPortEncoursCCFrame2GrilleEFF_CREATION.Width = 98
        '
        'colPortEncoursCCFrame2GrilleREE_NUM
        '
        colPortEncoursCCFrame2GrilleREE_NUM.FieldName = "REE_NUM"
        ' REE_NUM is the one column here with no Caption assigned. It is hidden and String-typed,
        ' like EFF_SIREN below.
        colPortEncoursCCFrame2GrilleREE_NUM.Name = "colPortEncoursCCFrame2GrilleREE_NUM"
        colPortEncoursCCFrame2GrilleREE_NUM.OptionsColumn.AllowEdit = False
        colPortEncoursCCFrame2GrilleREE_NUM.OptionsColumn.AllowFocus = False
        colPortEncoursCCFrame2GrilleREE_NUM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPortEncoursCCFrame2GrilleREE_NUM.OptionsColumn.AllowIncrementalSearch = False
        colPortEncoursCCFrame2GrilleREE_NUM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPortEncoursCCFrame2GrilleREE_NUM.OptionsColumn.AllowMove = False
        colPortEncoursCCFrame2GrilleREE_NUM.OptionsColumn.AllowSize = False
        colPortEncoursCCFrame2GrilleREE_NUM.OptionsColumn.FixedWidth = True
        colPortEncoursCCFrame2GrilleREE_NUM.OptionsColumn.ReadOnly = True
        colPortEncoursCCFrame2GrilleREE_NUM.OptionsColumn.ShowCaption = False
        colPortEncoursCCFrame2GrilleREE_NUM.OptionsColumn.ShowInCustomizationForm = False
        colPortEncoursCCFrame2GrilleREE_NUM.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colPortEncoursCCFrame2GrilleEFF_SIREN
        '
        colPortEncoursCCFrame2GrilleEFF_SIREN.Caption = "EFF_SIREN"
        ' EFF_SIREN is typed String, so values are kept as text with any leading zeros and are
        ' sorted as text.
        colPortEncoursCCFrame2GrilleEFF_SIREN.FieldName = "EFF_SIREN"
        colPortEncoursCCFrame2GrilleEFF_SIREN.Name = "colPortEncoursCCFrame2GrilleEFF_SIREN"
        colPortEncoursCCFrame2GrilleEFF_SIREN.OptionsColumn.AllowEdit = False
        colPortEncoursCCFrame2GrilleEFF_SIREN.OptionsColumn.AllowFocus = False
        colPortEncoursCCFrame2GrilleEFF_SIREN.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPortEncoursCCFrame2GrilleEFF_SIREN.OptionsColumn.AllowIncrementalSearch = False
        colPortEncoursCCFrame2GrilleEFF_SIREN.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPortEncoursCCFrame2GrilleEFF_SIREN.OptionsColumn.AllowMove = False
        colPortEncoursCCFrame2GrilleEFF_SIREN.OptionsColumn.AllowSize = False
        colPortEncoursCCFrame2GrilleEFF_SIREN.OptionsColumn.FixedWidth = True
        colPortEncoursCCFrame2GrilleEFF_SIREN.OptionsColumn.ReadOnly = True
        colPortEncoursCCFrame2GrilleEFF_SIREN.OptionsColumn.ShowCaption = False
        colPortEncoursCCFrame2GrilleEFF_SIREN.OptionsColumn.ShowInCustomizationForm = False
        colPortEncoursCCFrame2GrilleEFF_SIREN.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colPortEncoursCCFrame2GrilleCLI_COMMENTAIRE_RATING
        '
        colPortEncoursCCFrame2GrilleCLI_COMMENTAIRE_RATING.Caption = "CLI_COMMENTAIRE_RATING"
        ' CLI_COMMENTAIRE_RATING is a hidden String field. AllowFocus False keeps keyboard focus
        ' from landing on it even if it is shown.
        colPortEncoursCCFrame2GrilleCLI_COMMENTAIRE_RATING.FieldName = "CLI_COMMENTAIRE_RATING"
        colPortEncoursCCFrame2GrilleCLI_COMMENTAIRE_RATING.Name = "colPortEncoursCCFrame2GrilleCLI_COMMENTAIRE_RATING"
        colPortEncoursCCFrame2GrilleCLI_COMMENTAIRE_RATING.OptionsColumn.AllowEdit = False
        colPortEncoursCCFrame2GrilleCLI_COMMENTAIRE_RATING.OptionsColumn.AllowFocus = False
        colPortEncoursCCFrame2GrilleCLI_COMMENTAIRE_RATING.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPortEncoursCCFrame2GrilleCLI_COMMENTAIRE_RATING.OptionsColumn.AllowIncrementalSearch = False
        colPortEncoursCCFrame2GrilleCLI_COMMENTAIRE_RATING.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPortEncoursCCFrame2GrilleCLI_COMMENTAIRE_RATING.OptionsColumn.AllowMove = False
        colPortEncoursCCFrame2GrilleCLI_COMMENTAIRE_RATING.OptionsColumn.AllowSize = False
        colPortEncoursCCFrame2GrilleCLI_COMMENTAIRE_RATING.OptionsColumn.FixedWidth = True
        colPortEncoursCCFrame2GrilleCLI_COMMENTAIRE_RATING.OptionsColumn.ReadOnly = True
        colPortEncoursCCFrame2GrilleCLI_COMMENTAIRE_RATING.OptionsColumn.ShowCaption = False
        colPortEncoursCCFrame2GrilleCLI_COMMENTAIRE_RATING.OptionsColumn.ShowInCustomizationForm = False
        colPortEncoursCCFrame2GrilleCLI_COMMENTAIRE_RATING.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE1
        '
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE1.Caption = "CLI_DATE_ANTERIEURE1"
        ' The ten columns from here on form five pairs for n from 1 to 5: CLI_DATE_ANTERIEUREn as
        ' DateTime and CLI_COTE_ANTERIEUREn as String. The blocks differ only in the number and
        ' the value type, so another pair would follow the same pattern and also need adding to
        ' the view's Columns array.
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE1.FieldName = "CLI_DATE_ANTERIEURE1"
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE1.Name = "colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE1"
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE1.OptionsColumn.AllowEdit = False
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE1.OptionsColumn.AllowFocus = False
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE1.OptionsColumn.AllowIncrementalSearch = False
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE1.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE1.OptionsColumn.AllowMove = False
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE1.OptionsColumn.AllowSize = False
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE1.OptionsColumn.FixedWidth = True
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE1.OptionsColumn.ReadOnly = True
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE1.OptionsColumn.ShowCaption = False
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE1.OptionsColumn.ShowInCustomizationForm = False
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE1.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        '
        'colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE1
        '
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE1.Caption = "CLI_COTE_ANTERIEURE1"
        ' The first score of the pairs is kept as String, like CLI_RATING, rather than as an
        ' integer.
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE1.FieldName = "CLI_COTE_ANTERIEURE1"
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE1.Name = "colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE1"
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE1.OptionsColumn.AllowEdit = False
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE1.OptionsColumn.AllowFocus = False
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE1.OptionsColumn.AllowIncrementalSearch = False
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE1.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE1.OptionsColumn.AllowMove = False
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE1.OptionsColumn.AllowSize = False
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE1.OptionsColumn.FixedWidth = True
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE1.OptionsColumn.ReadOnly = True
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE1.OptionsColumn.ShowCaption = False
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE1.OptionsColumn.ShowInCustomizationForm = False
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE1.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE2
        '
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE2.Caption = "CLI_DATE_ANTERIEURE2"
        ' AllowIncrementalSearch False leaves this second-pair date out of the view's type-to-find
        ' search.
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE2.FieldName = "CLI_DATE_ANTERIEURE2"
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE2.Name = "colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE2"
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE2.OptionsColumn.AllowEdit = False
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE2.OptionsColumn.AllowFocus = False
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE2.OptionsColumn.AllowIncrementalSearch = False
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE2.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE2.OptionsColumn.AllowMove = False
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE2.OptionsColumn.AllowSize = False
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE2.OptionsColumn.FixedWidth = True
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE2.OptionsColumn.ReadOnly = True
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE2.OptionsColumn.ShowCaption = False
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE2.OptionsColumn.ShowInCustomizationForm = False
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE2.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        '
        'colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE2
        '
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE2.Caption = "CLI_COTE_ANTERIEURE2"
        ' AllowMerge False keeps equal adjacent values from being merged into one cell if the
        ' view's cell merging is turned on.
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE2.FieldName = "CLI_COTE_ANTERIEURE2"
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE2.Name = "colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE2"
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE2.OptionsColumn.AllowEdit = False
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE2.OptionsColumn.AllowFocus = False
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE2.OptionsColumn.AllowIncrementalSearch = False
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE2.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE2.OptionsColumn.AllowMove = False
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE2.OptionsColumn.AllowSize = False
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE2.OptionsColumn.FixedWidth = True
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE2.OptionsColumn.ReadOnly = True
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE2.OptionsColumn.ShowCaption = False
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE2.OptionsColumn.ShowInCustomizationForm = False
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE2.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE3
        '
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE3.Caption = "CLI_DATE_ANTERIEURE3"
        ' AllowMove False stops the user from dragging this third-pair date to another position or
        ' out of the hidden set.
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE3.FieldName = "CLI_DATE_ANTERIEURE3"
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE3.Name = "colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE3"
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE3.OptionsColumn.AllowEdit = False
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE3.OptionsColumn.AllowFocus = False
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE3.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE3.OptionsColumn.AllowIncrementalSearch = False
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE3.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE3.OptionsColumn.AllowMove = False
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE3.OptionsColumn.AllowSize = False
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE3.OptionsColumn.FixedWidth = True
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE3.OptionsColumn.ReadOnly = True
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE3.OptionsColumn.ShowCaption = False
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE3.OptionsColumn.ShowInCustomizationForm = False
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE3.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        '
        'colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE3
        '
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE3.Caption = "CLI_COTE_ANTERIEURE3"
        ' ReadOnly True blocks editor input for this third-pair score at column level, on top of
        ' the view's Editable False.
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE3.FieldName = "CLI_COTE_ANTERIEURE3"
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE3.Name = "colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE3"
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE3.OptionsColumn.AllowEdit = False
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE3.OptionsColumn.AllowFocus = False
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE3.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE3.OptionsColumn.AllowIncrementalSearch = False
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE3.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE3.OptionsColumn.AllowMove = False
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE3.OptionsColumn.AllowSize = False
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE3.OptionsColumn.FixedWidth = True
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE3.OptionsColumn.ReadOnly = True
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE3.OptionsColumn.ShowCaption = False
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE3.OptionsColumn.ShowInCustomizationForm = False
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE3.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE4
        '
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE4.Caption = "CLI_DATE_ANTERIEURE4"
        ' ShowInCustomizationForm False keeps this fourth-pair date out of the column chooser, so
        ' it can be shown only by code.
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE4.FieldName = "CLI_DATE_ANTERIEURE4"
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE4.Name = "colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE4"
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE4.OptionsColumn.AllowEdit = False
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE4.OptionsColumn.AllowFocus = False
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE4.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE4.OptionsColumn.AllowIncrementalSearch = False
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE4.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE4.OptionsColumn.AllowMove = False
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE4.OptionsColumn.AllowSize = False
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE4.OptionsColumn.FixedWidth = True
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE4.OptionsColumn.ReadOnly = True
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE4.OptionsColumn.ShowCaption = False
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE4.OptionsColumn.ShowInCustomizationForm = False
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE4.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        '
        'colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE4
        '
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE4.Caption = "CLI_COTE_ANTERIEURE4"
        ' This fourth-pair score follows the same hidden String settings as the earlier scores.
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE4.FieldName = "CLI_COTE_ANTERIEURE4"
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE4.Name = "colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE4"
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE4.OptionsColumn.AllowEdit = False
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE4.OptionsColumn.AllowFocus = False
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE4.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE4.OptionsColumn.AllowIncrementalSearch = False
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE4.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE4.OptionsColumn.AllowMove = False
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE4.OptionsColumn.AllowSize = False
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE4.OptionsColumn.FixedWidth = True
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE4.OptionsColumn.ReadOnly = True
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE4.OptionsColumn.ShowCaption = False
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE4.OptionsColumn.ShowInCustomizationForm = False
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE4.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE5
        '
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE5.Caption = "CLI_DATE_ANTERIEURE5"
        ' The fifth pair closes the set of history columns with another hidden DateTime.
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE5.FieldName = "CLI_DATE_ANTERIEURE5"
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE5.Name = "colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE5"
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE5.OptionsColumn.AllowEdit = False
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE5.OptionsColumn.AllowFocus = False
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE5.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE5.OptionsColumn.AllowIncrementalSearch = False
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE5.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE5.OptionsColumn.AllowMove = False
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE5.OptionsColumn.AllowSize = False
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE5.OptionsColumn.FixedWidth = True
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE5.OptionsColumn.ReadOnly = True
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE5.OptionsColumn.ShowCaption = False
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE5.OptionsColumn.ShowInCustomizationForm = False
        colPortEncoursCCFrame2GrilleCLI_DATE_ANTERIEURE5.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        '
        'colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE5
        '
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE5.Caption = "CLI_COTE_ANTERIEURE5"
        ' This is the last column configured. The grid is attached to the panel right after it.
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE5.FieldName = "CLI_COTE_ANTERIEURE5"
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE5.Name = "colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE5"
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE5.OptionsColumn.AllowEdit = False
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE5.OptionsColumn.AllowFocus = False
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE5.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE5.OptionsColumn.AllowIncrementalSearch = False
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE5.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE5.OptionsColumn.AllowMove = False
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE5.OptionsColumn.AllowSize = False
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE5.OptionsColumn.FixedWidth = True
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE5.OptionsColumn.ReadOnly = True
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE5.OptionsColumn.ShowCaption = False
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE5.OptionsColumn.ShowInCustomizationForm = False
        colPortEncoursCCFrame2GrilleCLI_COTE_ANTERIEURE5.UnboundType = DevExpress.Data.UnboundColumnType.String
        ' The grid is added to the panel after all its properties are set and while layout is
        ' still suspended, so docking to Fill is applied once, at resume.
        gfrmMainForm.kpFrame2_131.Controls.Add(gcFrame2PortEncoursCC)
        ' EndInit runs in the same order as BeginInit: control, then view, then editor. The
        ' deferred settings take effect here.
        CType(gcFrame2PortEncoursCC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2PortEncoursCC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIICBPortEncoursCCFrame2Grille_CLI_TENDANCE, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) performs the pending layout at once. This sizes the docked grid to
        ' the panel and scales the displayed column widths under auto-width.
        gfrmMainForm.kpFrame2_131.ResumeLayout(True)

    End Sub

End Module
