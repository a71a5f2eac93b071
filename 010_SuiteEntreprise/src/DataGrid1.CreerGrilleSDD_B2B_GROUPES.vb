' Builds at run time a DevExpress grid that lists one row per record, with ten visible columns and
' nineteen hidden ones, and docks it into the main form's kpFrame2_B2B6 panel. A single routine
' creates a GridControl, one GridView, 29 columns and three repository editors. It configures them
' inside a BeginInit/EndInit bracket while the panel's layout is suspended, then adds the grid to
' the panel and resumes layout. The variables it assigns are not locals, so other code reaches the
' grid, view and columns through them after the call, and each column's FieldName names the data
' field it expects. The main form with its panel, context menu and image collection must exist
' before the call.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

''' <summary>
''' Here the module holds the grid-building routine; because members of a VB module are shared,
''' CreerGrilleSDD_B2B_GROUPES can be called from anywhere in the project without creating an
''' instance.
''' </summary>
Module DataGrid1

#Region "Création NOUVELLE GRILLE - REMISE - BORDEREAU"

    ''' <summary>
    ''' Each call creates a fresh grid, view, set of columns and editors, overwrites the shared
    ''' variables and adds another grid to kpFrame2_B2B6. A grid added by an earlier call stays in
    ''' the panel's Controls, but the variables then point only at the newest one, so a second call
    ''' leaves two grids on the panel unless the first is removed. If gfrmMainForm is Nothing, the
    ''' first access to it throws a NullReferenceException after the objects are created but before
    ''' any of them is configured.
    ''' </summary>
    Public Sub CreerGrilleSDD_B2B_GROUPES()

        ' Every component is created before any BeginInit call, because BeginInit below is invoked
        ' on these instances and would fail on a variable still holding Nothing.
        gcFrame2SDD_B2BGroupes = New DevExpress.XtraGrid.GridControl
        gvFrame2SDD_B2BGroupes = New DevExpress.XtraGrid.Views.Grid.GridView
        ' Columns are created in the same order that the view's Columns collection receives them
        ' later. That order fixes each column's position in the collection, while the on-screen
        ' order comes from VisibleIndex.
        colSDD_B2BGroupesFrame2GrilleDD_NUM = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGroupesFrame2GrilleIMAGE = New DevExpress.XtraGrid.Columns.GridColumn
        ' The image combo editor is created next to the column that displays it, so the column's
        ' ColumnEdit assignment can reference it. The two text editors created beside the amount
        ' and operation reference columns work the same way.
        RIICBSDD_B2BGroupesFrame2Grille_IMAGE = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        colSDD_B2BGroupesFrame2GrilleSOC_NOM = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGroupesFrame2GrilleDEST_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGroupesFrame2GrilleDD_RS = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGroupesFrame2GrilleDD_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn
        RIIESDD_B2BGroupesFrame2Grille_DD_MONTANT = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        colSDD_B2BGroupesFrame2GrilleDD_REPERE = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGroupesFrame2GrilleDD_AGENCE = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGroupesFrame2GrilleDD_IBAN = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGroupesFrame2GrilleDD_REF_ID = New DevExpress.XtraGrid.Columns.GridColumn
        RIIESDD_B2BGroupesFrame2Grille_DD_REF_ID = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        colSDD_B2BGroupesFrame2GrilleDD_TEL = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGroupesFrame2GrilleID_DEST = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGroupesFrame2GrilleDD_AD1 = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGroupesFrame2GrilleDD_AD2 = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGroupesFrame2GrilleSOC_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGroupesFrame2GrilleDOB_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGroupesFrame2GrilleDD_BQE_NOM = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGroupesFrame2GrilleDD_BQE_BIC = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGroupesFrame2GrilleDD_BQE_CODEPAYS = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGroupesFrame2GrilleDD_DEST_CODEPAYS = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGroupesFrame2GrilleDD_EXECUTION = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGroupesFrame2GrilleDD_IBAN_FORMAT = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGroupesFrame2GrilleID_BANQUE = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGroupesFrame2GrilleDD_RI = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGroupesFrame2GrilleDD_DEST_REF = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGroupesFrame2GrilleDD_DEST_MAIL = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGroupesFrame2GrilleDD_ECO = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGroupesFrame2GrilleDD_CODEPAYS_BDF = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BGroupesFrame2GrilleMANDAT_ICS = New DevExpress.XtraGrid.Columns.GridColumn
        ' BeginInit on the grid, the view and each editor defers their internal updates while
        ' dozens of properties are set. Without this bracket the view could rebuild its columns
        ' and repaint after each assignment. Each BeginInit here has a matching EndInit at the end
        ' of the routine, and the pairs must stay matched one for one.
        CType(gcFrame2SDD_B2BGroupes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2SDD_B2BGroupes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIICBSDD_B2BGroupesFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIIESDD_B2BGroupesFrame2Grille_DD_MONTANT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIIESDD_B2BGroupesFrame2Grille_DD_REF_ID, System.ComponentModel.ISupportInitialize).BeginInit()
        ' SuspendLayout stops the panel from re-laying out its children until ResumeLayout(True)
        ' at the end. Adding the docked grid then triggers a single layout pass instead of one per
        ' change.
        gfrmMainForm.kpFrame2_B2B6.SuspendLayout()

        ' The strip is the main form's own instance, so its items and click handlers are defined
        ' outside this routine. Right-clicking anywhere on the grid opens it.
        gcFrame2SDD_B2BGroupes.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        ' Dock Fill makes the grid cover the whole client area of kpFrame2_B2B6 once it is added
        ' there. The Location and the 1078 by 262 Size set below are only starting values, and
        ' docking replaces them with the panel's client size.
        gcFrame2SDD_B2BGroupes.Dock = System.Windows.Forms.DockStyle.Fill
        gcFrame2SDD_B2BGroupes.Location = New System.Drawing.Point(0, 0)
        ' MainView, the ViewCollection entry and the view's own GridControl property together tie
        ' the grid and the view to each other both ways, so the grid draws its rows through this
        ' GridView.
        gcFrame2SDD_B2BGroupes.MainView = gvFrame2SDD_B2BGroupes
        gcFrame2SDD_B2BGroupes.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2SDD_B2BGroupes.Name = "gcFrame2SDD_B2BGroupes"
        ' The three editors are registered in the grid's own repository, so the ColumnEdit
        ' references set on the image, amount and reference columns point at items that this grid
        ' holds alongside the columns using them.
        gcFrame2SDD_B2BGroupes.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RIICBSDD_B2BGroupesFrame2Grille_IMAGE, RIIESDD_B2BGroupesFrame2Grille_DD_MONTANT, RIIESDD_B2BGroupesFrame2Grille_DD_REF_ID})
        gcFrame2SDD_B2BGroupes.Size = New System.Drawing.Size(1078, 262)
        gcFrame2SDD_B2BGroupes.TabIndex = 6
        gcFrame2SDD_B2BGroupes.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2SDD_B2BGroupes})
        '
        'gvFrame2SDD_B2BGroupes
        '
        gvFrame2SDD_B2BGroupes.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The order of this array is the collection order used when code reaches columns by
        ' position; the display order comes separately from each column's VisibleIndex. Only ten
        ' of the 29 columns set Visible to True. The hidden ones still carry their field's value
        ' for each row, which code can read by FieldName.
        gvFrame2SDD_B2BGroupes.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colSDD_B2BGroupesFrame2GrilleDD_NUM, colSDD_B2BGroupesFrame2GrilleIMAGE, colSDD_B2BGroupesFrame2GrilleSOC_NOM, colSDD_B2BGroupesFrame2GrilleDEST_CODE, colSDD_B2BGroupesFrame2GrilleDD_RS, colSDD_B2BGroupesFrame2GrilleDD_MONTANT, colSDD_B2BGroupesFrame2GrilleDD_REPERE, colSDD_B2BGroupesFrame2GrilleDD_AGENCE, colSDD_B2BGroupesFrame2GrilleDD_IBAN, colSDD_B2BGroupesFrame2GrilleDD_REF_ID, colSDD_B2BGroupesFrame2GrilleDD_TEL, colSDD_B2BGroupesFrame2GrilleID_DEST, colSDD_B2BGroupesFrame2GrilleDD_AD1, colSDD_B2BGroupesFrame2GrilleDD_AD2, colSDD_B2BGroupesFrame2GrilleSOC_CODE, colSDD_B2BGroupesFrame2GrilleDOB_CODE, colSDD_B2BGroupesFrame2GrilleDD_BQE_NOM, colSDD_B2BGroupesFrame2GrilleDD_BQE_BIC, colSDD_B2BGroupesFrame2GrilleDD_BQE_CODEPAYS, colSDD_B2BGroupesFrame2GrilleDD_DEST_CODEPAYS, colSDD_B2BGroupesFrame2GrilleDD_EXECUTION, colSDD_B2BGroupesFrame2GrilleDD_IBAN_FORMAT, colSDD_B2BGroupesFrame2GrilleID_BANQUE, colSDD_B2BGroupesFrame2GrilleDD_RI, colSDD_B2BGroupesFrame2GrilleDD_DEST_REF, colSDD_B2BGroupesFrame2GrilleDD_DEST_MAIL, colSDD_B2BGroupesFrame2GrilleDD_ECO, colSDD_B2BGroupesFrame2GrilleDD_CODEPAYS_BDF, colSDD_B2BGroupesFrame2GrilleMANDAT_ICS})
        ' RowFocus draws the focus rectangle around the whole focused row rather than around one
        ' cell. This suits a view in which most cells cannot take focus at all.
        gvFrame2SDD_B2BGroupes.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        gvFrame2SDD_B2BGroupes.GridControl = gcFrame2SDD_B2BGroupes
        ' The view's Images collection supplies column header images; the image column draws entry
        ' 3 of icGrilles in its header through its ImageIndex.
        gvFrame2SDD_B2BGroupes.Images = gfrmMainForm.icGrilles
        gvFrame2SDD_B2BGroupes.Name = "gvFrame2SDD_B2BGroupes"
        gvFrame2SDD_B2BGroupes.NewItemRowText = "Aucun élément n'est sélectionné"
        ' Incremental search lets the user type characters to move to a row whose text in the
        ' focused column starts with them. Hidden columns opt out one by one. Among the visible
        ' columns, only the image column also blocks focus, so the search can run on the other
        ' visible columns, such as the destination code.
        gvFrame2SDD_B2BGroupes.OptionsBehavior.AllowIncrementalSearch = True
        ' MouseUp delays opening a cell editor until the mouse button is released, so pressing the
        ' button on a row to select it does not first drop an editor into the cell. This matters
        ' only for the three columns that leave AllowEdit at its default: amount, operation
        ' reference and motif.
        gvFrame2SDD_B2BGroupes.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseUp
        ' Turning off filtering removes the filter buttons from the column headers, so the rows
        ' shown are exactly those the data source supplies. Together with the hidden group panel
        ' and AllowGroup set to False on most columns, the user cannot regroup the rows through
        ' the headers or the group panel.
        gvFrame2SDD_B2BGroupes.OptionsCustomization.AllowFilter = False
        ' When a saved layout is restored, its stored version is compared with this value; a
        ' layout saved under a different version raises the view's LayoutUpgrade event.
        gvFrame2SDD_B2BGroupes.OptionsLayout.LayoutVersion = "1"
        ' With MultiSelect, several rows can be selected at once. Code that acts on the selection
        ' must therefore handle zero, one or many selected row handles, not only the focused row.
        gvFrame2SDD_B2BGroupes.OptionsSelection.MultiSelect = True
        gvFrame2SDD_B2BGroupes.OptionsView.ShowGroupPanel = False
        ' Removing the row indicator makes the image column at visible index 0 the leftmost cell
        ' of each row.
        gvFrame2SDD_B2BGroupes.OptionsView.ShowIndicator = False
        gvFrame2SDD_B2BGroupes.PaintStyleName = "Skin"
        ' Rows start sorted ascending on DEST_CODE, applied by the view whatever order the data
        ' source uses. Because that column's UnboundType is String, the comparison is textual:
        ' codes "9", "10" and "A1" come out as "10", "9", "A1", not in numeric order. No column
        ' here sets AllowSort to False, so clicking a header can still change the sort.
        gvFrame2SDD_B2BGroupes.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colSDD_B2BGroupesFrame2GrilleDEST_CODE, DevExpress.Data.ColumnSortOrder.Ascending)})
        gvFrame2SDD_B2BGroupes.ViewCaption = "Portefeuille"
        '
        'colSDD_B2BGroupesFrame2GrilleDD_NUM
        '
        colSDD_B2BGroupesFrame2GrilleDD_NUM.Caption = "DD_NUM"
        colSDD_B2BGroupesFrame2GrilleDD_NUM.FieldName = "DD_NUM"
        colSDD_B2BGroupesFrame2GrilleDD_NUM.Name = "colSDD_B2BGroupesFrame2GrilleDD_NUM"
        colSDD_B2BGroupesFrame2GrilleDD_NUM.OptionsColumn.AllowEdit = False
        colSDD_B2BGroupesFrame2GrilleDD_NUM.OptionsColumn.AllowFocus = False
        colSDD_B2BGroupesFrame2GrilleDD_NUM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BGroupesFrame2GrilleDD_NUM.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BGroupesFrame2GrilleDD_NUM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BGroupesFrame2GrilleDD_NUM.OptionsColumn.AllowMove = False
        colSDD_B2BGroupesFrame2GrilleDD_NUM.OptionsColumn.AllowSize = False
        colSDD_B2BGroupesFrame2GrilleDD_NUM.OptionsColumn.FixedWidth = True
        colSDD_B2BGroupesFrame2GrilleDD_NUM.OptionsColumn.ReadOnly = True
        colSDD_B2BGroupesFrame2GrilleDD_NUM.OptionsColumn.ShowCaption = False
        colSDD_B2BGroupesFrame2GrilleDD_NUM.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2BGroupesFrame2GrilleDD_NUM.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        '
        'colSDD_B2BGroupesFrame2GrilleIMAGE
        '
        colSDD_B2BGroupesFrame2GrilleIMAGE.ColumnEdit = RIICBSDD_B2BGroupesFrame2Grille_IMAGE
        colSDD_B2BGroupesFrame2GrilleIMAGE.FieldName = "IMAGE"
        colSDD_B2BGroupesFrame2GrilleIMAGE.ImageAlignment = System.Drawing.StringAlignment.Center
        colSDD_B2BGroupesFrame2GrilleIMAGE.ImageIndex = 3
        ' MinWidth, Width, FixedWidth and AllowSize = False together hold the column at 40 pixels.
        ' FixedWidth also keeps the view's automatic column widths from stretching it when the
        ' other visible columns are spread across the grid.
        colSDD_B2BGroupesFrame2GrilleIMAGE.MinWidth = 40
        colSDD_B2BGroupesFrame2GrilleIMAGE.Name = "colSDD_B2BGroupesFrame2GrilleIMAGE"
        colSDD_B2BGroupesFrame2GrilleIMAGE.OptionsColumn.AllowEdit = False
        colSDD_B2BGroupesFrame2GrilleIMAGE.OptionsColumn.AllowFocus = False
        colSDD_B2BGroupesFrame2GrilleIMAGE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BGroupesFrame2GrilleIMAGE.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BGroupesFrame2GrilleIMAGE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BGroupesFrame2GrilleIMAGE.OptionsColumn.AllowMove = False
        colSDD_B2BGroupesFrame2GrilleIMAGE.OptionsColumn.AllowSize = False
        colSDD_B2BGroupesFrame2GrilleIMAGE.OptionsColumn.FixedWidth = True
        colSDD_B2BGroupesFrame2GrilleIMAGE.OptionsColumn.ReadOnly = True
        colSDD_B2BGroupesFrame2GrilleIMAGE.OptionsColumn.ShowCaption = False
        colSDD_B2BGroupesFrame2GrilleIMAGE.OptionsColumn.ShowInCustomizationForm = False
        ' The String type matters for the editor below. Its single item has the string value "0",
        ' and the image combo matches a cell's value against item values, so only a cell holding
        ' "0" finds that item and its icon.
        colSDD_B2BGroupesFrame2GrilleIMAGE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDD_B2BGroupesFrame2GrilleIMAGE.Visible = True
        colSDD_B2BGroupesFrame2GrilleIMAGE.VisibleIndex = 0
        colSDD_B2BGroupesFrame2GrilleIMAGE.Width = 40
        '
        'RIICBSDD_B2BGroupesFrame2Grille_IMAGE
        '
        RIICBSDD_B2BGroupesFrame2Grille_IMAGE.AutoHeight = False
        ' A combo button is declared, but ShowDropDown Never and ReadOnly below keep the item list
        ' from ever opening or changing the value.
        RIICBSDD_B2BGroupesFrame2Grille_IMAGE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' CycleOnDblClick False, and UseCtrlScroll False further down, turn off the two gestures
        ' that would otherwise step through items. A double-click or a Ctrl+wheel on the cell
        ' therefore leaves its value unchanged.
        RIICBSDD_B2BGroupesFrame2Grille_IMAGE.CycleOnDblClick = False
        RIICBSDD_B2BGroupesFrame2Grille_IMAGE.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        ' Worked case: the only item has an empty description, the value "0" and image index 4. A
        ' row whose IMAGE value is "0" shows image 4 of icGrilles with no text beside it.
        RIICBSDD_B2BGroupesFrame2Grille_IMAGE.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "0", 4)})
        ' LargeImages and SmallImages both point to icGrilles, so whichever list the editor draws
        ' from, index 4 refers to the same collection the view uses for header images.
        RIICBSDD_B2BGroupesFrame2Grille_IMAGE.LargeImages = gfrmMainForm.icGrilles
        RIICBSDD_B2BGroupesFrame2Grille_IMAGE.Name = "RIICBSDD_B2BGroupesFrame2Grille_IMAGE"
        RIICBSDD_B2BGroupesFrame2Grille_IMAGE.ReadOnly = True
        RIICBSDD_B2BGroupesFrame2Grille_IMAGE.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        RIICBSDD_B2BGroupesFrame2Grille_IMAGE.ShowPopupShadow = False
        RIICBSDD_B2BGroupesFrame2Grille_IMAGE.SmallImages = gfrmMainForm.icGrilles
        RIICBSDD_B2BGroupesFrame2Grille_IMAGE.UseCtrlScroll = False
        '
        'colSDD_B2BGroupesFrame2GrilleSOC_NOM
        '
        colSDD_B2BGroupesFrame2GrilleSOC_NOM.Caption = "SOC_NOM"
        colSDD_B2BGroupesFrame2GrilleSOC_NOM.FieldName = "SOC_NOM"
        colSDD_B2BGroupesFrame2GrilleSOC_NOM.Name = "colSDD_B2BGroupesFrame2GrilleSOC_NOM"
        colSDD_B2BGroupesFrame2GrilleSOC_NOM.OptionsColumn.AllowEdit = False
        colSDD_B2BGroupesFrame2GrilleSOC_NOM.OptionsColumn.AllowFocus = False
        colSDD_B2BGroupesFrame2GrilleSOC_NOM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BGroupesFrame2GrilleSOC_NOM.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BGroupesFrame2GrilleSOC_NOM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BGroupesFrame2GrilleSOC_NOM.OptionsColumn.AllowMove = False
        colSDD_B2BGroupesFrame2GrilleSOC_NOM.OptionsColumn.AllowSize = False
        colSDD_B2BGroupesFrame2GrilleSOC_NOM.OptionsColumn.FixedWidth = True
        colSDD_B2BGroupesFrame2GrilleSOC_NOM.OptionsColumn.ReadOnly = True
        colSDD_B2BGroupesFrame2GrilleSOC_NOM.OptionsColumn.ShowCaption = False
        colSDD_B2BGroupesFrame2GrilleSOC_NOM.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2BGroupesFrame2GrilleSOC_NOM.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDD_B2BGroupesFrame2GrilleSOC_NOM.Width = 49
        '
        'colSDD_B2BGroupesFrame2GrilleDEST_CODE
        '
        colSDD_B2BGroupesFrame2GrilleDEST_CODE.AppearanceCell.Options.UseTextOptions = True
        colSDD_B2BGroupesFrame2GrilleDEST_CODE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colSDD_B2BGroupesFrame2GrilleDEST_CODE.Caption = "Code destinataire"
        colSDD_B2BGroupesFrame2GrilleDEST_CODE.FieldName = "DEST_CODE"
        ' MinWidth equals Width (110), so the user can widen the column but cannot drag it
        ' narrower than its starting size. AllowSize and AllowMove keep their defaults here,
        ' unlike on the hidden columns.
        colSDD_B2BGroupesFrame2GrilleDEST_CODE.MinWidth = 110
        colSDD_B2BGroupesFrame2GrilleDEST_CODE.Name = "colSDD_B2BGroupesFrame2GrilleDEST_CODE"
        ' AllowEdit False blocks the cell editor, but AllowFocus stays at its default. The cell
        ' can still take focus, so incremental search and keyboard navigation can run on this
        ' column.
        colSDD_B2BGroupesFrame2GrilleDEST_CODE.OptionsColumn.AllowEdit = False
        colSDD_B2BGroupesFrame2GrilleDEST_CODE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDD_B2BGroupesFrame2GrilleDEST_CODE.Visible = True
        colSDD_B2BGroupesFrame2GrilleDEST_CODE.VisibleIndex = 1
        colSDD_B2BGroupesFrame2GrilleDEST_CODE.Width = 110
        '
        'colSDD_B2BGroupesFrame2GrilleDD_RS
        '
        colSDD_B2BGroupesFrame2GrilleDD_RS.Caption = "Nom ou raison sociale"
        ' The name column keeps the same pattern: read only through AllowEdit False, focusable,
        ' and resizable down to 130 pixels but no narrower.
        colSDD_B2BGroupesFrame2GrilleDD_RS.FieldName = "DD_RS"
        colSDD_B2BGroupesFrame2GrilleDD_RS.MinWidth = 130
        colSDD_B2BGroupesFrame2GrilleDD_RS.Name = "colSDD_B2BGroupesFrame2GrilleDD_RS"
        colSDD_B2BGroupesFrame2GrilleDD_RS.OptionsColumn.AllowEdit = False
        colSDD_B2BGroupesFrame2GrilleDD_RS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDD_B2BGroupesFrame2GrilleDD_RS.Visible = True
        colSDD_B2BGroupesFrame2GrilleDD_RS.VisibleIndex = 2
        colSDD_B2BGroupesFrame2GrilleDD_RS.Width = 130
        '
        'colSDD_B2BGroupesFrame2GrilleDD_MONTANT
        '
        colSDD_B2BGroupesFrame2GrilleDD_MONTANT.AppearanceCell.Options.UseTextOptions = True
        colSDD_B2BGroupesFrame2GrilleDD_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colSDD_B2BGroupesFrame2GrilleDD_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        colSDD_B2BGroupesFrame2GrilleDD_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colSDD_B2BGroupesFrame2GrilleDD_MONTANT.Caption = "Montant (EUR)"
        colSDD_B2BGroupesFrame2GrilleDD_MONTANT.ColumnEdit = RIIESDD_B2BGroupesFrame2Grille_DD_MONTANT
        ' "n" is the .NET numeric format: group separators plus the culture's default number of
        ' decimals. Under a French culture, 1234.5 displays as 1 234,50.
        colSDD_B2BGroupesFrame2GrilleDD_MONTANT.DisplayFormat.FormatString = "n"
        colSDD_B2BGroupesFrame2GrilleDD_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colSDD_B2BGroupesFrame2GrilleDD_MONTANT.FieldName = "DD_MONTANT"
        colSDD_B2BGroupesFrame2GrilleDD_MONTANT.MinWidth = 100
        colSDD_B2BGroupesFrame2GrilleDD_MONTANT.Name = "colSDD_B2BGroupesFrame2GrilleDD_MONTANT"
        ' Decimal typing keeps amounts numeric for sorting and for the numeric format above. A
        ' text-typed column would instead order "100" before "9".
        colSDD_B2BGroupesFrame2GrilleDD_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        colSDD_B2BGroupesFrame2GrilleDD_MONTANT.Visible = True
        ' VisibleIndex 5 places the amount after the country code column, which has index 4, and
        ' before the account label column, which has index 6.
        colSDD_B2BGroupesFrame2GrilleDD_MONTANT.VisibleIndex = 5
        colSDD_B2BGroupesFrame2GrilleDD_MONTANT.Width = 100
        '
        'RIIESDD_B2BGroupesFrame2Grille_DD_MONTANT
        '
        RIIESDD_B2BGroupesFrame2Grille_DD_MONTANT.AutoHeight = False
        RIIESDD_B2BGroupesFrame2Grille_DD_MONTANT.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        ' MaxLength is set before the EditMask line because setEditMaskMontant reads it as its
        ' first argument. Swapping the two lines would pass the editor's default MaxLength instead
        ' of 10.
        RIIESDD_B2BGroupesFrame2Grille_DD_MONTANT.MaxLength = 10
        ' The mask string comes from TurboDLL.General.setEditMaskMontant called with 10 and 2. The
        ' numeric mask type set above decides how that string is applied to keystrokes, and
        ' MaxLength caps the text at 10 characters.
        RIIESDD_B2BGroupesFrame2Grille_DD_MONTANT.Mask.EditMask = TurboDLL.General.setEditMaskMontant(RIIESDD_B2BGroupesFrame2Grille_DD_MONTANT.MaxLength, 2)
        RIIESDD_B2BGroupesFrame2Grille_DD_MONTANT.Name = "RIIESDD_B2BGroupesFrame2Grille_DD_MONTANT"
        '
        'colSDD_B2BGroupesFrame2GrilleDD_REPERE
        '
        colSDD_B2BGroupesFrame2GrilleDD_REPERE.Caption = "DD_REPERE"
        colSDD_B2BGroupesFrame2GrilleDD_REPERE.FieldName = "DD_REPERE"
        colSDD_B2BGroupesFrame2GrilleDD_REPERE.Name = "colSDD_B2BGroupesFrame2GrilleDD_REPERE"
        colSDD_B2BGroupesFrame2GrilleDD_REPERE.OptionsColumn.AllowEdit = False
        colSDD_B2BGroupesFrame2GrilleDD_REPERE.OptionsColumn.AllowFocus = False
        colSDD_B2BGroupesFrame2GrilleDD_REPERE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BGroupesFrame2GrilleDD_REPERE.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BGroupesFrame2GrilleDD_REPERE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BGroupesFrame2GrilleDD_REPERE.OptionsColumn.AllowMove = False
        colSDD_B2BGroupesFrame2GrilleDD_REPERE.OptionsColumn.AllowSize = False
        colSDD_B2BGroupesFrame2GrilleDD_REPERE.OptionsColumn.FixedWidth = True
        colSDD_B2BGroupesFrame2GrilleDD_REPERE.OptionsColumn.ReadOnly = True
        colSDD_B2BGroupesFrame2GrilleDD_REPERE.OptionsColumn.ShowCaption = False
        colSDD_B2BGroupesFrame2GrilleDD_REPERE.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2BGroupesFrame2GrilleDD_REPERE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDD_B2BGroupesFrame2GrilleDD_REPERE.Width = 109
        '
        'colSDD_B2BGroupesFrame2GrilleDD_AGENCE
        '
        colSDD_B2BGroupesFrame2GrilleDD_AGENCE.Caption = "Libellé du compte"
        colSDD_B2BGroupesFrame2GrilleDD_AGENCE.FieldName = "DD_AGENCE"
        colSDD_B2BGroupesFrame2GrilleDD_AGENCE.MinWidth = 110
        colSDD_B2BGroupesFrame2GrilleDD_AGENCE.Name = "colSDD_B2BGroupesFrame2GrilleDD_AGENCE"
        colSDD_B2BGroupesFrame2GrilleDD_AGENCE.OptionsColumn.AllowEdit = False
        colSDD_B2BGroupesFrame2GrilleDD_AGENCE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BGroupesFrame2GrilleDD_AGENCE.OptionsColumn.ReadOnly = True
        colSDD_B2BGroupesFrame2GrilleDD_AGENCE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDD_B2BGroupesFrame2GrilleDD_AGENCE.Visible = True
        colSDD_B2BGroupesFrame2GrilleDD_AGENCE.VisibleIndex = 6
        colSDD_B2BGroupesFrame2GrilleDD_AGENCE.Width = 110
        '
        'colSDD_B2BGroupesFrame2GrilleDD_IBAN
        '
        colSDD_B2BGroupesFrame2GrilleDD_IBAN.Caption = "IBAN"
        colSDD_B2BGroupesFrame2GrilleDD_IBAN.FieldName = "DD_IBAN"
        ' MinWidth equals Width at 50, so the IBAN column can only grow from its starting size. It
        ' stays read-only through both AllowEdit and ReadOnly.
        colSDD_B2BGroupesFrame2GrilleDD_IBAN.MinWidth = 50
        colSDD_B2BGroupesFrame2GrilleDD_IBAN.Name = "colSDD_B2BGroupesFrame2GrilleDD_IBAN"
        colSDD_B2BGroupesFrame2GrilleDD_IBAN.OptionsColumn.AllowEdit = False
        colSDD_B2BGroupesFrame2GrilleDD_IBAN.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BGroupesFrame2GrilleDD_IBAN.OptionsColumn.ReadOnly = True
        colSDD_B2BGroupesFrame2GrilleDD_IBAN.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDD_B2BGroupesFrame2GrilleDD_IBAN.Visible = True
        colSDD_B2BGroupesFrame2GrilleDD_IBAN.VisibleIndex = 7
        colSDD_B2BGroupesFrame2GrilleDD_IBAN.Width = 50
        '
        'colSDD_B2BGroupesFrame2GrilleDD_REF_ID
        '
        colSDD_B2BGroupesFrame2GrilleDD_REF_ID.Caption = "Référence opération"
        colSDD_B2BGroupesFrame2GrilleDD_REF_ID.ColumnEdit = RIIESDD_B2BGroupesFrame2Grille_DD_REF_ID
        colSDD_B2BGroupesFrame2GrilleDD_REF_ID.FieldName = "DD_REF_ID"
        colSDD_B2BGroupesFrame2GrilleDD_REF_ID.MinWidth = 125
        colSDD_B2BGroupesFrame2GrilleDD_REF_ID.Name = "colSDD_B2BGroupesFrame2GrilleDD_REF_ID"
        colSDD_B2BGroupesFrame2GrilleDD_REF_ID.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDD_B2BGroupesFrame2GrilleDD_REF_ID.Visible = True
        colSDD_B2BGroupesFrame2GrilleDD_REF_ID.VisibleIndex = 8
        colSDD_B2BGroupesFrame2GrilleDD_REF_ID.Width = 125
        '
        'RIIESDD_B2BGroupesFrame2Grille_DD_REF_ID
        '
        RIIESDD_B2BGroupesFrame2Grille_DD_REF_ID.AutoHeight = False
        ' With the RegEx mask type, the EditMask string assigned below is applied as a regular
        ' expression to the text the user types.
        RIIESDD_B2BGroupesFrame2Grille_DD_REF_ID.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        ' As with the amount editor, MaxLength must be set before the mask line because
        ' setEditMask receives it as its second argument. The user cannot type more than 140
        ' characters.
        RIIESDD_B2BGroupesFrame2Grille_DD_REF_ID.MaxLength = 140
        ' setEditMask is called without a qualifier, so it resolves to a routine visible from this
        ' module. It receives "SEPA" and 140 and returns the pattern the mask enforces.
        RIIESDD_B2BGroupesFrame2Grille_DD_REF_ID.Mask.EditMask = setEditMask("SEPA", RIIESDD_B2BGroupesFrame2Grille_DD_REF_ID.MaxLength)
        RIIESDD_B2BGroupesFrame2Grille_DD_REF_ID.Name = "RIIESDD_B2BGroupesFrame2Grille_DD_REF_ID"
        '
        'colSDD_B2BGroupesFrame2GrilleDD_TEL
        '
        colSDD_B2BGroupesFrame2GrilleDD_TEL.Caption = "DD_TEL"
        ' Hidden string column with the standard locked-down options. Its value is available per
        ' row by the FieldName DD_TEL.
        colSDD_B2BGroupesFrame2GrilleDD_TEL.FieldName = "DD_TEL"
        colSDD_B2BGroupesFrame2GrilleDD_TEL.Name = "colSDD_B2BGroupesFrame2GrilleDD_TEL"
        colSDD_B2BGroupesFrame2GrilleDD_TEL.OptionsColumn.AllowEdit = False
        colSDD_B2BGroupesFrame2GrilleDD_TEL.OptionsColumn.AllowFocus = False
        colSDD_B2BGroupesFrame2GrilleDD_TEL.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BGroupesFrame2GrilleDD_TEL.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BGroupesFrame2GrilleDD_TEL.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BGroupesFrame2GrilleDD_TEL.OptionsColumn.AllowMove = False
        colSDD_B2BGroupesFrame2GrilleDD_TEL.OptionsColumn.AllowSize = False
        colSDD_B2BGroupesFrame2GrilleDD_TEL.OptionsColumn.FixedWidth = True
        colSDD_B2BGroupesFrame2GrilleDD_TEL.OptionsColumn.ReadOnly = True
        colSDD_B2BGroupesFrame2GrilleDD_TEL.OptionsColumn.ShowCaption = False
        colSDD_B2BGroupesFrame2GrilleDD_TEL.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2BGroupesFrame2GrilleDD_TEL.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDD_B2BGroupesFrame2GrilleDD_TEL.Width = 49
        '
        'colSDD_B2BGroupesFrame2GrilleID_DEST
        '
        colSDD_B2BGroupesFrame2GrilleID_DEST.Caption = "ID_DEST"
        colSDD_B2BGroupesFrame2GrilleID_DEST.FieldName = "ID_DEST"
        colSDD_B2BGroupesFrame2GrilleID_DEST.Name = "colSDD_B2BGroupesFrame2GrilleID_DEST"
        colSDD_B2BGroupesFrame2GrilleID_DEST.OptionsColumn.AllowEdit = False
        colSDD_B2BGroupesFrame2GrilleID_DEST.OptionsColumn.AllowFocus = False
        colSDD_B2BGroupesFrame2GrilleID_DEST.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BGroupesFrame2GrilleID_DEST.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BGroupesFrame2GrilleID_DEST.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BGroupesFrame2GrilleID_DEST.OptionsColumn.AllowMove = False
        colSDD_B2BGroupesFrame2GrilleID_DEST.OptionsColumn.AllowSize = False
        colSDD_B2BGroupesFrame2GrilleID_DEST.OptionsColumn.FixedWidth = True
        colSDD_B2BGroupesFrame2GrilleID_DEST.OptionsColumn.ReadOnly = True
        colSDD_B2BGroupesFrame2GrilleID_DEST.OptionsColumn.ShowCaption = False
        colSDD_B2BGroupesFrame2GrilleID_DEST.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2BGroupesFrame2GrilleID_DEST.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        colSDD_B2BGroupesFrame2GrilleID_DEST.Width = 49
        '
        'colSDD_B2BGroupesFrame2GrilleDD_AD1
        '
        colSDD_B2BGroupesFrame2GrilleDD_AD1.Caption = "DD_AD1"
        colSDD_B2BGroupesFrame2GrilleDD_AD1.FieldName = "DD_AD1"
        colSDD_B2BGroupesFrame2GrilleDD_AD1.Name = "colSDD_B2BGroupesFrame2GrilleDD_AD1"
        colSDD_B2BGroupesFrame2GrilleDD_AD1.OptionsColumn.AllowEdit = False
        colSDD_B2BGroupesFrame2GrilleDD_AD1.OptionsColumn.AllowFocus = False
        colSDD_B2BGroupesFrame2GrilleDD_AD1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BGroupesFrame2GrilleDD_AD1.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BGroupesFrame2GrilleDD_AD1.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BGroupesFrame2GrilleDD_AD1.OptionsColumn.AllowMove = False
        colSDD_B2BGroupesFrame2GrilleDD_AD1.OptionsColumn.AllowSize = False
        colSDD_B2BGroupesFrame2GrilleDD_AD1.OptionsColumn.FixedWidth = True
        colSDD_B2BGroupesFrame2GrilleDD_AD1.OptionsColumn.ReadOnly = True
        colSDD_B2BGroupesFrame2GrilleDD_AD1.OptionsColumn.ShowCaption = False
        colSDD_B2BGroupesFrame2GrilleDD_AD1.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2BGroupesFrame2GrilleDD_AD1.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colSDD_B2BGroupesFrame2GrilleDD_AD2
        '
        colSDD_B2BGroupesFrame2GrilleDD_AD2.Caption = "DD_AD2"
        colSDD_B2BGroupesFrame2GrilleDD_AD2.FieldName = "DD_AD2"
        colSDD_B2BGroupesFrame2GrilleDD_AD2.Name = "colSDD_B2BGroupesFrame2GrilleDD_AD2"
        colSDD_B2BGroupesFrame2GrilleDD_AD2.OptionsColumn.AllowEdit = False
        colSDD_B2BGroupesFrame2GrilleDD_AD2.OptionsColumn.AllowFocus = False
        colSDD_B2BGroupesFrame2GrilleDD_AD2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BGroupesFrame2GrilleDD_AD2.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BGroupesFrame2GrilleDD_AD2.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BGroupesFrame2GrilleDD_AD2.OptionsColumn.AllowMove = False
        colSDD_B2BGroupesFrame2GrilleDD_AD2.OptionsColumn.AllowSize = False
        colSDD_B2BGroupesFrame2GrilleDD_AD2.OptionsColumn.FixedWidth = True
        colSDD_B2BGroupesFrame2GrilleDD_AD2.OptionsColumn.ReadOnly = True
        colSDD_B2BGroupesFrame2GrilleDD_AD2.OptionsColumn.ShowCaption = False
        colSDD_B2BGroupesFrame2GrilleDD_AD2.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2BGroupesFrame2GrilleDD_AD2.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colSDD_B2BGroupesFrame2GrilleSOC_CODE
        '
        colSDD_B2BGroupesFrame2GrilleSOC_CODE.Caption = "SOC_CODE"
        colSDD_B2BGroupesFrame2GrilleSOC_CODE.FieldName = "SOC_CODE"
        colSDD_B2BGroupesFrame2GrilleSOC_CODE.Name = "colSDD_B2BGroupesFrame2GrilleSOC_CODE"
        colSDD_B2BGroupesFrame2GrilleSOC_CODE.OptionsColumn.AllowEdit = False
        colSDD_B2BGroupesFrame2GrilleSOC_CODE.OptionsColumn.AllowFocus = False
        colSDD_B2BGroupesFrame2GrilleSOC_CODE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BGroupesFrame2GrilleSOC_CODE.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BGroupesFrame2GrilleSOC_CODE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BGroupesFrame2GrilleSOC_CODE.OptionsColumn.AllowMove = False
        colSDD_B2BGroupesFrame2GrilleSOC_CODE.OptionsColumn.AllowSize = False
        colSDD_B2BGroupesFrame2GrilleSOC_CODE.OptionsColumn.FixedWidth = True
        colSDD_B2BGroupesFrame2GrilleSOC_CODE.OptionsColumn.ReadOnly = True
        colSDD_B2BGroupesFrame2GrilleSOC_CODE.OptionsColumn.ShowCaption = False
        colSDD_B2BGroupesFrame2GrilleSOC_CODE.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2BGroupesFrame2GrilleSOC_CODE.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        colSDD_B2BGroupesFrame2GrilleSOC_CODE.Width = 49
        '
        'colSDD_B2BGroupesFrame2GrilleDOB_CODE
        '
        colSDD_B2BGroupesFrame2GrilleDOB_CODE.Caption = "DOB_CODE"
        colSDD_B2BGroupesFrame2GrilleDOB_CODE.FieldName = "DOB_CODE"
        colSDD_B2BGroupesFrame2GrilleDOB_CODE.Name = "colSDD_B2BGroupesFrame2GrilleDOB_CODE"
        colSDD_B2BGroupesFrame2GrilleDOB_CODE.OptionsColumn.AllowEdit = False
        colSDD_B2BGroupesFrame2GrilleDOB_CODE.OptionsColumn.AllowFocus = False
        colSDD_B2BGroupesFrame2GrilleDOB_CODE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BGroupesFrame2GrilleDOB_CODE.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BGroupesFrame2GrilleDOB_CODE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BGroupesFrame2GrilleDOB_CODE.OptionsColumn.AllowMove = False
        colSDD_B2BGroupesFrame2GrilleDOB_CODE.OptionsColumn.AllowSize = False
        colSDD_B2BGroupesFrame2GrilleDOB_CODE.OptionsColumn.FixedWidth = True
        colSDD_B2BGroupesFrame2GrilleDOB_CODE.OptionsColumn.ReadOnly = True
        colSDD_B2BGroupesFrame2GrilleDOB_CODE.OptionsColumn.ShowCaption = False
        colSDD_B2BGroupesFrame2GrilleDOB_CODE.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2BGroupesFrame2GrilleDOB_CODE.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        colSDD_B2BGroupesFrame2GrilleDOB_CODE.Width = 49
        '
        'colSDD_B2BGroupesFrame2GrilleDD_BQE_NOM
        '
        colSDD_B2BGroupesFrame2GrilleDD_BQE_NOM.Caption = "Banque"
        colSDD_B2BGroupesFrame2GrilleDD_BQE_NOM.FieldName = "DD_BQE_NOM"
        colSDD_B2BGroupesFrame2GrilleDD_BQE_NOM.MinWidth = 65
        colSDD_B2BGroupesFrame2GrilleDD_BQE_NOM.Name = "colSDD_B2BGroupesFrame2GrilleDD_BQE_NOM"
        colSDD_B2BGroupesFrame2GrilleDD_BQE_NOM.OptionsColumn.AllowEdit = False
        colSDD_B2BGroupesFrame2GrilleDD_BQE_NOM.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDD_B2BGroupesFrame2GrilleDD_BQE_NOM.Visible = False
        ' VisibleIndex -1 is the value DevExpress uses for a column that is not displayed, which
        ' matches Visible False above.
        colSDD_B2BGroupesFrame2GrilleDD_BQE_NOM.VisibleIndex = -1
        colSDD_B2BGroupesFrame2GrilleDD_BQE_NOM.Width = 65
        '
        'colSDD_B2BGroupesFrame2GrilleDD_BQE_BIC
        '
        colSDD_B2BGroupesFrame2GrilleDD_BQE_BIC.Caption = "DD_BQE_BIC"
        colSDD_B2BGroupesFrame2GrilleDD_BQE_BIC.FieldName = "DD_BQE_BIC"
        colSDD_B2BGroupesFrame2GrilleDD_BQE_BIC.Name = "colSDD_B2BGroupesFrame2GrilleDD_BQE_BIC"
        colSDD_B2BGroupesFrame2GrilleDD_BQE_BIC.OptionsColumn.AllowEdit = False
        colSDD_B2BGroupesFrame2GrilleDD_BQE_BIC.OptionsColumn.AllowFocus = False
        colSDD_B2BGroupesFrame2GrilleDD_BQE_BIC.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BGroupesFrame2GrilleDD_BQE_BIC.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BGroupesFrame2GrilleDD_BQE_BIC.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BGroupesFrame2GrilleDD_BQE_BIC.OptionsColumn.AllowMove = False
        colSDD_B2BGroupesFrame2GrilleDD_BQE_BIC.OptionsColumn.AllowSize = False
        colSDD_B2BGroupesFrame2GrilleDD_BQE_BIC.OptionsColumn.FixedWidth = True
        colSDD_B2BGroupesFrame2GrilleDD_BQE_BIC.OptionsColumn.ReadOnly = True
        colSDD_B2BGroupesFrame2GrilleDD_BQE_BIC.OptionsColumn.ShowCaption = False
        colSDD_B2BGroupesFrame2GrilleDD_BQE_BIC.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2BGroupesFrame2GrilleDD_BQE_BIC.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colSDD_B2BGroupesFrame2GrilleDD_BQE_CODEPAYS
        '
        colSDD_B2BGroupesFrame2GrilleDD_BQE_CODEPAYS.Caption = "DD_BQE_CODEPAYS"
        colSDD_B2BGroupesFrame2GrilleDD_BQE_CODEPAYS.FieldName = "DD_BQE_CODEPAYS"
        colSDD_B2BGroupesFrame2GrilleDD_BQE_CODEPAYS.Name = "colSDD_B2BGroupesFrame2GrilleDD_BQE_CODEPAYS"
        colSDD_B2BGroupesFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.AllowEdit = False
        colSDD_B2BGroupesFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.AllowFocus = False
        colSDD_B2BGroupesFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BGroupesFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BGroupesFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BGroupesFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.AllowMove = False
        colSDD_B2BGroupesFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.AllowSize = False
        colSDD_B2BGroupesFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.FixedWidth = True
        colSDD_B2BGroupesFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.ReadOnly = True
        colSDD_B2BGroupesFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.ShowCaption = False
        colSDD_B2BGroupesFrame2GrilleDD_BQE_CODEPAYS.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2BGroupesFrame2GrilleDD_BQE_CODEPAYS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colSDD_B2BGroupesFrame2GrilleDD_DEST_CODEPAYS
        '
        colSDD_B2BGroupesFrame2GrilleDD_DEST_CODEPAYS.Caption = "DD_DEST_CODEPAYS"
        colSDD_B2BGroupesFrame2GrilleDD_DEST_CODEPAYS.FieldName = "DD_DEST_CODEPAYS"
        colSDD_B2BGroupesFrame2GrilleDD_DEST_CODEPAYS.Name = "colSDD_B2BGroupesFrame2GrilleDD_DEST_CODEPAYS"
        colSDD_B2BGroupesFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.AllowEdit = False
        colSDD_B2BGroupesFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.AllowFocus = False
        colSDD_B2BGroupesFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BGroupesFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BGroupesFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BGroupesFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.AllowMove = False
        colSDD_B2BGroupesFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.AllowSize = False
        colSDD_B2BGroupesFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.FixedWidth = True
        colSDD_B2BGroupesFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.ReadOnly = True
        colSDD_B2BGroupesFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.ShowCaption = False
        colSDD_B2BGroupesFrame2GrilleDD_DEST_CODEPAYS.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2BGroupesFrame2GrilleDD_DEST_CODEPAYS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colSDD_B2BGroupesFrame2GrilleDD_EXECUTION
        '
        colSDD_B2BGroupesFrame2GrilleDD_EXECUTION.Caption = "Exécution"
        colSDD_B2BGroupesFrame2GrilleDD_EXECUTION.DisplayFormat.FormatString = "d"
        colSDD_B2BGroupesFrame2GrilleDD_EXECUTION.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colSDD_B2BGroupesFrame2GrilleDD_EXECUTION.FieldName = "DD_EXECUTION"
        colSDD_B2BGroupesFrame2GrilleDD_EXECUTION.Name = "colSDD_B2BGroupesFrame2GrilleDD_EXECUTION"
        colSDD_B2BGroupesFrame2GrilleDD_EXECUTION.OptionsColumn.AllowEdit = False
        colSDD_B2BGroupesFrame2GrilleDD_EXECUTION.OptionsColumn.AllowFocus = False
        colSDD_B2BGroupesFrame2GrilleDD_EXECUTION.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BGroupesFrame2GrilleDD_EXECUTION.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BGroupesFrame2GrilleDD_EXECUTION.OptionsColumn.AllowMove = False
        colSDD_B2BGroupesFrame2GrilleDD_EXECUTION.OptionsColumn.AllowSize = False
        colSDD_B2BGroupesFrame2GrilleDD_EXECUTION.OptionsColumn.FixedWidth = True
        colSDD_B2BGroupesFrame2GrilleDD_EXECUTION.OptionsColumn.ReadOnly = True
        colSDD_B2BGroupesFrame2GrilleDD_EXECUTION.OptionsColumn.ShowCaption = False
        colSDD_B2BGroupesFrame2GrilleDD_EXECUTION.OptionsColumn.ShowInCustomizationForm = False
        ' The DateTime type makes any sort on this column chronological rather than textual.
        colSDD_B2BGroupesFrame2GrilleDD_EXECUTION.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colSDD_B2BGroupesFrame2GrilleDD_EXECUTION.Width = 62
        '
        'colSDD_B2BGroupesFrame2GrilleDD_IBAN_FORMAT
        '
        colSDD_B2BGroupesFrame2GrilleDD_IBAN_FORMAT.Caption = "DD_IBAN_FORMAT"
        colSDD_B2BGroupesFrame2GrilleDD_IBAN_FORMAT.FieldName = "DD_IBAN_FORMAT"
        colSDD_B2BGroupesFrame2GrilleDD_IBAN_FORMAT.Name = "colSDD_B2BGroupesFrame2GrilleDD_IBAN_FORMAT"
        colSDD_B2BGroupesFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.AllowEdit = False
        colSDD_B2BGroupesFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.AllowFocus = False
        colSDD_B2BGroupesFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BGroupesFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BGroupesFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BGroupesFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.AllowMove = False
        colSDD_B2BGroupesFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.AllowSize = False
        colSDD_B2BGroupesFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.FixedWidth = True
        colSDD_B2BGroupesFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.ReadOnly = True
        colSDD_B2BGroupesFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.ShowCaption = False
        colSDD_B2BGroupesFrame2GrilleDD_IBAN_FORMAT.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2BGroupesFrame2GrilleDD_IBAN_FORMAT.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colSDD_B2BGroupesFrame2GrilleID_BANQUE
        '
        colSDD_B2BGroupesFrame2GrilleID_BANQUE.Caption = "ID_BANQUE"
        ' Hidden integer column like ID_DEST, with no width set.
        colSDD_B2BGroupesFrame2GrilleID_BANQUE.FieldName = "ID_BANQUE"
        colSDD_B2BGroupesFrame2GrilleID_BANQUE.Name = "colSDD_B2BGroupesFrame2GrilleID_BANQUE"
        colSDD_B2BGroupesFrame2GrilleID_BANQUE.OptionsColumn.AllowEdit = False
        colSDD_B2BGroupesFrame2GrilleID_BANQUE.OptionsColumn.AllowFocus = False
        colSDD_B2BGroupesFrame2GrilleID_BANQUE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BGroupesFrame2GrilleID_BANQUE.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BGroupesFrame2GrilleID_BANQUE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BGroupesFrame2GrilleID_BANQUE.OptionsColumn.AllowMove = False
        colSDD_B2BGroupesFrame2GrilleID_BANQUE.OptionsColumn.AllowSize = False
        colSDD_B2BGroupesFrame2GrilleID_BANQUE.OptionsColumn.FixedWidth = True
        colSDD_B2BGroupesFrame2GrilleID_BANQUE.OptionsColumn.ReadOnly = True
        colSDD_B2BGroupesFrame2GrilleID_BANQUE.OptionsColumn.ShowCaption = False
        colSDD_B2BGroupesFrame2GrilleID_BANQUE.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2BGroupesFrame2GrilleID_BANQUE.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        '
        'colSDD_B2BGroupesFrame2GrilleDD_RI
        '
        colSDD_B2BGroupesFrame2GrilleDD_RI.Caption = "Motif"
        colSDD_B2BGroupesFrame2GrilleDD_RI.FieldName = "DD_RI"
        ' MinWidth 60 against Width 149: the user can shrink this column from 149 down to 60
        ' pixels, unlike the visible columns whose MinWidth equals their Width.
        colSDD_B2BGroupesFrame2GrilleDD_RI.MinWidth = 60
        colSDD_B2BGroupesFrame2GrilleDD_RI.Name = "colSDD_B2BGroupesFrame2GrilleDD_RI"
        colSDD_B2BGroupesFrame2GrilleDD_RI.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDD_B2BGroupesFrame2GrilleDD_RI.Visible = True
        colSDD_B2BGroupesFrame2GrilleDD_RI.VisibleIndex = 9
        colSDD_B2BGroupesFrame2GrilleDD_RI.Width = 149
        '
        'colSDD_B2BGroupesFrame2GrilleDD_DEST_REF
        '
        colSDD_B2BGroupesFrame2GrilleDD_DEST_REF.Caption = "DD_DEST_REF"
        ' Hidden string columns for destination reference, mail and DD_ECO follow with the
        ' standard locked-down options. Only the mail column sets a width, 64.
        colSDD_B2BGroupesFrame2GrilleDD_DEST_REF.FieldName = "DD_DEST_REF"
        colSDD_B2BGroupesFrame2GrilleDD_DEST_REF.Name = "colSDD_B2BGroupesFrame2GrilleDD_DEST_REF"
        colSDD_B2BGroupesFrame2GrilleDD_DEST_REF.OptionsColumn.AllowEdit = False
        colSDD_B2BGroupesFrame2GrilleDD_DEST_REF.OptionsColumn.AllowFocus = False
        colSDD_B2BGroupesFrame2GrilleDD_DEST_REF.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BGroupesFrame2GrilleDD_DEST_REF.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BGroupesFrame2GrilleDD_DEST_REF.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BGroupesFrame2GrilleDD_DEST_REF.OptionsColumn.AllowMove = False
        colSDD_B2BGroupesFrame2GrilleDD_DEST_REF.OptionsColumn.AllowSize = False
        colSDD_B2BGroupesFrame2GrilleDD_DEST_REF.OptionsColumn.FixedWidth = True
        colSDD_B2BGroupesFrame2GrilleDD_DEST_REF.OptionsColumn.ReadOnly = True
        colSDD_B2BGroupesFrame2GrilleDD_DEST_REF.OptionsColumn.ShowCaption = False
        colSDD_B2BGroupesFrame2GrilleDD_DEST_REF.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2BGroupesFrame2GrilleDD_DEST_REF.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colSDD_B2BGroupesFrame2GrilleDD_DEST_MAIL
        '
        colSDD_B2BGroupesFrame2GrilleDD_DEST_MAIL.Caption = "DD_DEST_MAIL"
        colSDD_B2BGroupesFrame2GrilleDD_DEST_MAIL.FieldName = "DD_DEST_MAIL"
        colSDD_B2BGroupesFrame2GrilleDD_DEST_MAIL.Name = "colSDD_B2BGroupesFrame2GrilleDD_DEST_MAIL"
        colSDD_B2BGroupesFrame2GrilleDD_DEST_MAIL.OptionsColumn.AllowEdit = False
        colSDD_B2BGroupesFrame2GrilleDD_DEST_MAIL.OptionsColumn.AllowFocus = False
        colSDD_B2BGroupesFrame2GrilleDD_DEST_MAIL.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BGroupesFrame2GrilleDD_DEST_MAIL.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BGroupesFrame2GrilleDD_DEST_MAIL.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BGroupesFrame2GrilleDD_DEST_MAIL.OptionsColumn.AllowMove = False
        colSDD_B2BGroupesFrame2GrilleDD_DEST_MAIL.OptionsColumn.AllowSize = False
        colSDD_B2BGroupesFrame2GrilleDD_DEST_MAIL.OptionsColumn.FixedWidth = True
        colSDD_B2BGroupesFrame2GrilleDD_DEST_MAIL.OptionsColumn.ReadOnly = True
        colSDD_B2BGroupesFrame2GrilleDD_DEST_MAIL.OptionsColumn.ShowCaption = False
        colSDD_B2BGroupesFrame2GrilleDD_DEST_MAIL.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2BGroupesFrame2GrilleDD_DEST_MAIL.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDD_B2BGroupesFrame2GrilleDD_DEST_MAIL.Width = 64
        '
        'colSDD_B2BGroupesFrame2GrilleDD_ECO
        '
        colSDD_B2BGroupesFrame2GrilleDD_ECO.Caption = "DD_ECO"
        colSDD_B2BGroupesFrame2GrilleDD_ECO.FieldName = "DD_ECO"
        colSDD_B2BGroupesFrame2GrilleDD_ECO.Name = "colSDD_B2BGroupesFrame2GrilleDD_ECO"
        colSDD_B2BGroupesFrame2GrilleDD_ECO.OptionsColumn.AllowEdit = False
        colSDD_B2BGroupesFrame2GrilleDD_ECO.OptionsColumn.AllowFocus = False
        colSDD_B2BGroupesFrame2GrilleDD_ECO.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BGroupesFrame2GrilleDD_ECO.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BGroupesFrame2GrilleDD_ECO.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BGroupesFrame2GrilleDD_ECO.OptionsColumn.AllowMove = False
        colSDD_B2BGroupesFrame2GrilleDD_ECO.OptionsColumn.AllowSize = False
        colSDD_B2BGroupesFrame2GrilleDD_ECO.OptionsColumn.FixedWidth = True
        colSDD_B2BGroupesFrame2GrilleDD_ECO.OptionsColumn.ReadOnly = True
        colSDD_B2BGroupesFrame2GrilleDD_ECO.OptionsColumn.ShowCaption = False
        colSDD_B2BGroupesFrame2GrilleDD_ECO.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2BGroupesFrame2GrilleDD_ECO.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colSDD_B2BGroupesFrame2GrilleDD_CODEPAYS_BDF
        '
        colSDD_B2BGroupesFrame2GrilleDD_CODEPAYS_BDF.Caption = "Code pays"
        ' This column's field name differs from its caption, so code must read it through
        ' DD_CODEPAYS_BDF. VisibleIndex 4 puts it between the name column (2) and the amount
        ' column (5); no column in this routine uses visible index 3.
        colSDD_B2BGroupesFrame2GrilleDD_CODEPAYS_BDF.FieldName = "DD_CODEPAYS_BDF"
        colSDD_B2BGroupesFrame2GrilleDD_CODEPAYS_BDF.MinWidth = 80
        colSDD_B2BGroupesFrame2GrilleDD_CODEPAYS_BDF.Name = "colSDD_B2BGroupesFrame2GrilleDD_CODEPAYS_BDF"
        colSDD_B2BGroupesFrame2GrilleDD_CODEPAYS_BDF.OptionsColumn.AllowEdit = False
        colSDD_B2BGroupesFrame2GrilleDD_CODEPAYS_BDF.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BGroupesFrame2GrilleDD_CODEPAYS_BDF.OptionsColumn.ReadOnly = True
        colSDD_B2BGroupesFrame2GrilleDD_CODEPAYS_BDF.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDD_B2BGroupesFrame2GrilleDD_CODEPAYS_BDF.Visible = True
        colSDD_B2BGroupesFrame2GrilleDD_CODEPAYS_BDF.VisibleIndex = 4
        colSDD_B2BGroupesFrame2GrilleDD_CODEPAYS_BDF.Width = 80
        '
        'colSDD_B2BGroupesFrame2GrilleMANDAT_ICS
        '
        colSDD_B2BGroupesFrame2GrilleMANDAT_ICS.Caption = "ICS"
        ' This is the only column that sets no UnboundType, so its value type comes from the data
        ' supplied for MANDAT_ICS. It is the last visible column at index 10, read-only through
        ' AllowEdit False, and it sets no MinWidth, so it can be narrowed further than its
        ' neighbours.
        colSDD_B2BGroupesFrame2GrilleMANDAT_ICS.FieldName = "MANDAT_ICS"
        colSDD_B2BGroupesFrame2GrilleMANDAT_ICS.Name = "colSDD_B2BGroupesFrame2GrilleMANDAT_ICS"
        colSDD_B2BGroupesFrame2GrilleMANDAT_ICS.Visible = True
        colSDD_B2BGroupesFrame2GrilleMANDAT_ICS.OptionsColumn.AllowEdit = False
        colSDD_B2BGroupesFrame2GrilleMANDAT_ICS.VisibleIndex = 10
        colSDD_B2BGroupesFrame2GrilleMANDAT_ICS.Width = 119
        '
        'kpFrame2_B2B6
        '
        gfrmMainForm.kpFrame2_B2B6.Controls.Add(gcFrame2SDD_B2BGroupes)

        ' EndInit runs in the same order as the BeginInit calls. The view now applies the settings
        ' held back since initialization began, including the VisibleIndex order of the columns
        ' and the initial sort on DEST_CODE.
        CType(gcFrame2SDD_B2BGroupes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2SDD_B2BGroupes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIICBSDD_B2BGroupesFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIIESDD_B2BGroupesFrame2Grille_DD_MONTANT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIIESDD_B2BGroupesFrame2Grille_DD_REF_ID, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) performs the pending layout at once, so the docked grid is already
        ' sized to the panel when the routine returns.
        gfrmMainForm.kpFrame2_B2B6.ResumeLayout(True)
    End Sub

#End Region

End Module
