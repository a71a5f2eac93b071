' Builds the read-only grid of client records shown in the main form's panel kpFrame2_12: a
' DevExpress GridControl with one GridView, 25 columns and four image combo-box editors. The
' single routine creates every object into variables that live outside it, sets their properties
' between BeginInit/EndInit and SuspendLayout/ResumeLayout, links the editors to columns through
' the grid's RepositoryItems, and finally adds the grid to the panel. Header images and cell
' glyphs all index into the main form's icGrilles collection, and the context menu is the main
' form's cmsGCFrame2, so gfrmMainForm and those members must exist before the call. Ten columns
' are shown, sorted by client code; the other fifteen are hidden but stay in the view and can be
' read by field name.
Imports ComponentFactory.Krypton.Toolkit
Imports ComponentFactory.Krypton.Navigator
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports System.Data.OleDb
Imports SuiteEntreprise.Controles
Imports DevExpress.UTILS

Partial Module DataGrid1

#Region "Compte Client"

    ''' <summary>
    ''' Creates and configures the whole client grid and docks it into gfrmMainForm.kpFrame2_12.
    ''' Each call builds new objects, stores them in the shared variables (replacing whatever they
    ''' held) and adds one more GridControl to the panel's Controls, so other code that reads
    ''' gcFrame2PortClients or the column variables sees the objects from the latest call.
    ''' </summary>
    Public Sub CreerGrillePORT_CLIENTS()
        ' All objects are created before any property is set, because later steps cross-reference
        ' them: columns point to editors, the view points to the grid, and the sort info points to
        ' the CLI_CODE column.
        gcFrame2PortClients = New DevExpress.XtraGrid.GridControl
        gvFrame2PortClients = New DevExpress.XtraGrid.Views.Grid.GridView
        colPortClientsFrame2GrilleID_CLIENT = New DevExpress.XtraGrid.Columns.GridColumn
        colPortClientsFrame2GrilleIMAGE = New DevExpress.XtraGrid.Columns.GridColumn
        RIICBFrame2PortClients_IMAGE = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        colPortClientsFrame2GrilleRAPPORT = New DevExpress.XtraGrid.Columns.GridColumn
        RIICBFrame2PortClients_RAPPORT = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        colPortClientsFrame2GrilleCLI_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        colPortClientsFrame2GrilleCLI_RS = New DevExpress.XtraGrid.Columns.GridColumn
        colPortClientsFrame2GrilleCLI_REFTIRE = New DevExpress.XtraGrid.Columns.GridColumn
        colPortClientsFrame2GrilleDOC_AGENCE = New DevExpress.XtraGrid.Columns.GridColumn
        colPortClientsFrame2GrilleDOC_CB = New DevExpress.XtraGrid.Columns.GridColumn
        colPortClientsFrame2GrilleCLI_RATING = New DevExpress.XtraGrid.Columns.GridColumn
        colPortClientsFrame2GrilleCLI_TENDANCE = New DevExpress.XtraGrid.Columns.GridColumn
        RIICBFrame2PortClients_CLI_TENDANCE = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        colPortClientsFrame2GrilleCLI_SIREN = New DevExpress.XtraGrid.Columns.GridColumn
        colPortClientsFrame2GrilleDATE_RATING = New DevExpress.XtraGrid.Columns.GridColumn
        colPortClientsFrame2GrilleCLI_RATING_INT = New DevExpress.XtraGrid.Columns.GridColumn
        colPortClientsFrame2GrilleCLI_COMMANTAIRE_RATING = New DevExpress.XtraGrid.Columns.GridColumn
        colPortClientsFrame2GrilleCLI_DATE_ANTERIEURE1 = New DevExpress.XtraGrid.Columns.GridColumn
        colPortClientsFrame2GrilleCLI_COTE_ANTERIEURE1 = New DevExpress.XtraGrid.Columns.GridColumn
        colPortClientsFrame2GrilleCLI_DATE_ANTERIEURE2 = New DevExpress.XtraGrid.Columns.GridColumn
        colPortClientsFrame2GrilleCLI_COTE_ANTERIEURE2 = New DevExpress.XtraGrid.Columns.GridColumn
        colPortClientsFrame2GrilleCLI_DATE_ANTERIEURE3 = New DevExpress.XtraGrid.Columns.GridColumn
        colPortClientsFrame2GrilleCLI_COTE_ANTERIEURE3 = New DevExpress.XtraGrid.Columns.GridColumn
        colPortClientsFrame2GrilleCLI_DATE_ANTERIEURE4 = New DevExpress.XtraGrid.Columns.GridColumn
        colPortClientsFrame2GrilleCLI_COTE_ANTERIEURE4 = New DevExpress.XtraGrid.Columns.GridColumn
        colPortClientsFrame2GrilleCLI_DATE_ANTERIEURE5 = New DevExpress.XtraGrid.Columns.GridColumn
        colPortClientsFrame2GrilleCLI_COTE_ANTERIEURE5 = New DevExpress.XtraGrid.Columns.GridColumn
        colPortClientsFrame2GrilleNOTICE = New DevExpress.XtraGrid.Columns.GridColumn
        RIICBFrame2PortClients_NOTICE = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        ' BeginInit on the grid, the view and each repository item defers their internal updates
        ' while the many properties below are assigned; the matching EndInit calls at the end must
        ' run for every object begun here, or the grid stays in initialisation mode.
        CType(gcFrame2PortClients, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2PortClients, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIICBFrame2PortClients_IMAGE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIICBFrame2PortClients_RAPPORT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIICBFrame2PortClients_CLI_TENDANCE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIICBFrame2PortClients_NOTICE, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Suspending the host panel's layout keeps it from re-laying out its children on every
        ' property change; ResumeLayout(True) at the end performs the one pending layout pass.
        gfrmMainForm.kpFrame2_12.SuspendLayout()


        ' Fill docking makes the grid take the whole panel, so the Location and Size below only
        ' matter until the panel lays it out.
        gcFrame2PortClients.Dock = System.Windows.Forms.DockStyle.Fill
        gcFrame2PortClients.Location = New System.Drawing.Point(0, 0)
        ' The view is both the MainView and a member of ViewCollection, and it points back to the
        ' grid through its GridControl property; all three links describe the same single view.
        gcFrame2PortClients.MainView = gvFrame2PortClients
        gcFrame2PortClients.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2PortClients.Name = "gcFrame2PortClients"
        ' Registering the four image combo editors in the grid's RepositoryItems gives the grid
        ' ownership of them; the ColumnEdit assignments further down refer to these same
        ' instances.
        gcFrame2PortClients.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RIICBFrame2PortClients_CLI_TENDANCE, RIICBFrame2PortClients_IMAGE, RIICBFrame2PortClients_RAPPORT, RIICBFrame2PortClients_NOTICE})
        gcFrame2PortClients.Size = New System.Drawing.Size(1017, 341)
        gcFrame2PortClients.TabIndex = 2
        gcFrame2PortClients.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2PortClients})
        ' The context menu is shared with the main form rather than created here, so any menu
        ' items and their handlers belong to cmsGCFrame2 and apply to whichever grid uses it.
        gcFrame2PortClients.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        ' AllowDrop only lets the control receive drag-and-drop events; what a drop does depends
        ' on handlers attached to the grid.
        gcFrame2PortClients.AllowDrop = True
        ' 
        ' gvFrame2PortClients
        ' 
        gvFrame2PortClients.Appearance.HeaderPanel.Options.UseImage = True
        ' The column array fixes the order of the Columns collection, which differs from the
        ' on-screen order; what the user sees is decided by each column's VisibleIndex, and
        ' columns never given Visible = True stay hidden.
        gvFrame2PortClients.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        gvFrame2PortClients.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colPortClientsFrame2GrilleID_CLIENT, colPortClientsFrame2GrilleIMAGE, colPortClientsFrame2GrilleRAPPORT, colPortClientsFrame2GrilleCLI_CODE, colPortClientsFrame2GrilleCLI_RS, colPortClientsFrame2GrilleCLI_REFTIRE, colPortClientsFrame2GrilleDOC_AGENCE, colPortClientsFrame2GrilleDOC_CB, colPortClientsFrame2GrilleCLI_RATING, colPortClientsFrame2GrilleCLI_TENDANCE, colPortClientsFrame2GrilleCLI_SIREN, colPortClientsFrame2GrilleDATE_RATING, colPortClientsFrame2GrilleCLI_RATING_INT, colPortClientsFrame2GrilleCLI_COMMANTAIRE_RATING, colPortClientsFrame2GrilleCLI_DATE_ANTERIEURE1, colPortClientsFrame2GrilleCLI_COTE_ANTERIEURE1, colPortClientsFrame2GrilleCLI_DATE_ANTERIEURE2, colPortClientsFrame2GrilleCLI_COTE_ANTERIEURE2, colPortClientsFrame2GrilleCLI_DATE_ANTERIEURE3, colPortClientsFrame2GrilleCLI_COTE_ANTERIEURE3, colPortClientsFrame2GrilleCLI_DATE_ANTERIEURE4, colPortClientsFrame2GrilleCLI_COTE_ANTERIEURE4, colPortClientsFrame2GrilleCLI_DATE_ANTERIEURE5, colPortClientsFrame2GrilleCLI_COTE_ANTERIEURE5, colPortClientsFrame2GrilleNOTICE})
        ' Row focus styling together with EnableAppearanceFocusedCell = False below makes the
        ' whole focused row highlight instead of a single cell.
        gvFrame2PortClients.FocusRectStyle = DrawFocusRectStyle.RowFocus
        gvFrame2PortClients.GridControl = gcFrame2PortClients
        ' Header images (the ImageIndex values on the IMAGE, RAPPORT and NOTICE columns) are
        ' looked up in this collection; HeaderPanel UseImage above lets those images be drawn in
        ' the headers.
        gvFrame2PortClients.Images = gfrmMainForm.icGrilles
        gvFrame2PortClients.Name = "gvFrame2PortClients"
        ' Incremental search lets the user type to jump to the first matching row in the focused
        ' column, which works even though the view is not editable.
        gvFrame2PortClients.OptionsBehavior.AllowIncrementalSearch = True
        ' Editable = False at the view level blocks in-place editing for every column, including
        ' those such as CLI_REFTIRE, DOC_AGENCE, DOC_CB and RAPPORT that do not set AllowEdit =
        ' False themselves; turning this on later would make exactly those columns editable.
        gvFrame2PortClients.OptionsBehavior.Editable = False
        ' RestoreLayout compares this value with the version stored in a saved layout, so it
        ' should change whenever the column set changes to let older saved layouts be recognised.
        gvFrame2PortClients.OptionsLayout.LayoutVersion = "1"
        gvFrame2PortClients.OptionsNavigation.AutoFocusNewRow = True
        gvFrame2PortClients.OptionsSelection.EnableAppearanceFocusedCell = False
        ' MultiSelect lets several rows be selected at once, so code acting on the selection must
        ' handle more than one row, not only the focused one.
        gvFrame2PortClients.OptionsSelection.MultiSelect = True
        ' No group panel, no row indicator column and no filter UI: the user cannot group or
        ' filter, and only sorting and the incremental search are left for navigation.
        gvFrame2PortClients.OptionsView.ShowGroupPanel = False
        gvFrame2PortClients.OptionsView.ShowIndicator = False
        gvFrame2PortClients.OptionsCustomization.AllowFilter = False
        gvFrame2PortClients.PaintStyleName = "Skin"
        ' Default order is client code ascending; clicking another header replaces this sort, and
        ' a layout restore can replace it too.
        gvFrame2PortClients.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colPortClientsFrame2GrilleCLI_CODE, DevExpress.Data.ColumnSortOrder.Ascending)})
        ' 
        ' colPortClientsFrame2GrilleID_CLIENT
        ' 
        colPortClientsFrame2GrilleID_CLIENT.Caption = "ID_CLIENT"
        ' ID_CLIENT is never made visible; it stays available in each row for code that needs the
        ' client key while the user sees only the code and name.
        colPortClientsFrame2GrilleID_CLIENT.FieldName = "ID_CLIENT"
        colPortClientsFrame2GrilleID_CLIENT.Name = "colPortClientsFrame2GrilleID_CLIENT"
        colPortClientsFrame2GrilleID_CLIENT.OptionsColumn.AllowEdit = False
        ' UnboundType declares the value type the column works with; here Integer, while most text
        ' columns below use String and the date columns DateTime.
        colPortClientsFrame2GrilleID_CLIENT.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        ' 
        ' colPortClientsFrame2GrilleIMAGE
        ' 
        colPortClientsFrame2GrilleIMAGE.Caption = "IMAGE"
        ' The IMAGE cells are drawn by the image combo editor configured below, so a cell shows a
        ' glyph chosen from its value instead of text.
        colPortClientsFrame2GrilleIMAGE.ColumnEdit = RIICBFrame2PortClients_IMAGE
        colPortClientsFrame2GrilleIMAGE.FieldName = "IMAGE"
        colPortClientsFrame2GrilleIMAGE.ImageAlignment = System.Drawing.StringAlignment.Center
        ' The header shows image 3 of icGrilles, and with no visible caption text the 50-pixel
        ' fixed width fits the glyph.
        colPortClientsFrame2GrilleIMAGE.ImageIndex = 3
        colPortClientsFrame2GrilleIMAGE.MinWidth = 50
        colPortClientsFrame2GrilleIMAGE.Name = "colPortClientsFrame2GrilleIMAGE"
        colPortClientsFrame2GrilleIMAGE.OptionsColumn.AllowEdit = False
        ' AllowSize = False and FixedWidth keep this icon column at exactly 50 pixels when other
        ' columns are resized or auto-fitted.
        colPortClientsFrame2GrilleIMAGE.OptionsColumn.AllowSize = False
        colPortClientsFrame2GrilleIMAGE.OptionsColumn.FixedWidth = True
        ' String type matches the editor's item values "0" and "1", which are strings; the editor
        ' picks an item by comparing the cell value with those values.
        colPortClientsFrame2GrilleIMAGE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colPortClientsFrame2GrilleIMAGE.Visible = True
        colPortClientsFrame2GrilleIMAGE.VisibleIndex = 0
        colPortClientsFrame2GrilleIMAGE.Width = 50
        ' 
        ' RIICBFrame2PortClients_IMAGE
        ' 
        RIICBFrame2PortClients_IMAGE.AutoHeight = False
        ' The combo button is declared but the view is not editable, so in this grid the editor
        ' only serves to paint the cell.
        RIICBFrame2PortClients_IMAGE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        RIICBFrame2PortClients_IMAGE.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        ' Two items map stored values to glyphs with empty descriptions: a cell holding "0" is
        ' drawn with image 14 of icGrilles, a cell holding "1" with image 15, centred by
        ' GlyphAlignment.
        RIICBFrame2PortClients_IMAGE.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "0", 14), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "1", 15)})
        RIICBFrame2PortClients_IMAGE.LargeImages = gfrmMainForm.icGrilles
        RIICBFrame2PortClients_IMAGE.Name = "RIICBFrame2PortClients_IMAGE"
        ' Both image sizes use the same icGrilles collection as the headers, so the item image
        ' indexes above refer to the same list as the column ImageIndex values.
        RIICBFrame2PortClients_IMAGE.SmallImages = gfrmMainForm.icGrilles
        ' 
        ' colPortClientsFrame2GrilleRAPPORT
        ' 
        colPortClientsFrame2GrilleRAPPORT.ColumnEdit = RIICBFrame2PortClients_RAPPORT
        ' RAPPORT has no caption; its header shows image 9 instead, the same image used by its
        ' single cell item.
        colPortClientsFrame2GrilleRAPPORT.FieldName = "RAPPORT"
        colPortClientsFrame2GrilleRAPPORT.ImageAlignment = System.Drawing.StringAlignment.Center
        colPortClientsFrame2GrilleRAPPORT.ImageIndex = 9
        colPortClientsFrame2GrilleRAPPORT.MinWidth = 30
        colPortClientsFrame2GrilleRAPPORT.Name = "colPortClientsFrame2GrilleRAPPORT"
        colPortClientsFrame2GrilleRAPPORT.OptionsColumn.AllowSize = False
        colPortClientsFrame2GrilleRAPPORT.OptionsColumn.FixedWidth = True
        ' This column declares Integer values while its editor's only item value is the string
        ' "1"; the match is done by the editor comparing the cell value with that item value.
        colPortClientsFrame2GrilleRAPPORT.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        colPortClientsFrame2GrilleRAPPORT.Visible = True
        colPortClientsFrame2GrilleRAPPORT.VisibleIndex = 1
        colPortClientsFrame2GrilleRAPPORT.Width = 36
        ' 
        ' RIICBFrame2PortClients_RAPPORT
        ' 
        RIICBFrame2PortClients_RAPPORT.AutoHeight = False
        RIICBFrame2PortClients_RAPPORT.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        RIICBFrame2PortClients_RAPPORT.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        ' One item: value "1" is drawn with image 9 of icGrilles and no text.
        RIICBFrame2PortClients_RAPPORT.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "1", 9)})
        RIICBFrame2PortClients_RAPPORT.LargeImages = gfrmMainForm.icGrilles
        RIICBFrame2PortClients_RAPPORT.Name = "RIICBFrame2PortClients_RAPPORT"
        ' With only one item there is nothing to choose, so the drop-down list is never shown.
        RIICBFrame2PortClients_RAPPORT.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        RIICBFrame2PortClients_RAPPORT.SmallImages = gfrmMainForm.icGrilles
        ' 
        ' colPortClientsFrame2GrilleCLI_CODE
        ' 
        colPortClientsFrame2GrilleCLI_CODE.Caption = "Code client"
        ' CLI_CODE is the column the default sort uses, and it is shown third, after the two icon
        ' columns.
        colPortClientsFrame2GrilleCLI_CODE.FieldName = "CLI_CODE"
        colPortClientsFrame2GrilleCLI_CODE.MinWidth = 70
        colPortClientsFrame2GrilleCLI_CODE.Name = "colPortClientsFrame2GrilleCLI_CODE"
        colPortClientsFrame2GrilleCLI_CODE.OptionsColumn.AllowEdit = False
        colPortClientsFrame2GrilleCLI_CODE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colPortClientsFrame2GrilleCLI_CODE.Visible = True
        colPortClientsFrame2GrilleCLI_CODE.VisibleIndex = 2
        ' Width is the starting width and MinWidth the floor when the user narrows the column;
        ' CLI_CODE starts at 122 and cannot go below 70 pixels.
        colPortClientsFrame2GrilleCLI_CODE.Width = 122
        ' 
        ' colPortClientsFrame2GrilleCLI_RS
        ' 
        colPortClientsFrame2GrilleCLI_RS.Caption = "Nom ou raison sociale"
        colPortClientsFrame2GrilleCLI_RS.FieldName = "CLI_RS"
        colPortClientsFrame2GrilleCLI_RS.MinWidth = 125
        colPortClientsFrame2GrilleCLI_RS.Name = "colPortClientsFrame2GrilleCLI_RS"
        colPortClientsFrame2GrilleCLI_RS.OptionsColumn.AllowEdit = False
        colPortClientsFrame2GrilleCLI_RS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colPortClientsFrame2GrilleCLI_RS.Visible = True
        colPortClientsFrame2GrilleCLI_RS.VisibleIndex = 3
        colPortClientsFrame2GrilleCLI_RS.Width = 191
        ' 
        ' colPortClientsFrame2GrilleCLI_REFTIRE
        ' 
        colPortClientsFrame2GrilleCLI_REFTIRE.Caption = "Référence Tiré"
        ' CLI_REFTIRE is shown at position 6 even though it comes sixth in the Columns array only
        ' by coincidence; Score and Tendance are placed before it by their VisibleIndex values 5
        ' and 4.
        colPortClientsFrame2GrilleCLI_REFTIRE.FieldName = "CLI_REFTIRE"
        colPortClientsFrame2GrilleCLI_REFTIRE.MinWidth = 90
        colPortClientsFrame2GrilleCLI_REFTIRE.Name = "colPortClientsFrame2GrilleCLI_REFTIRE"
        colPortClientsFrame2GrilleCLI_REFTIRE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colPortClientsFrame2GrilleCLI_REFTIRE.Visible = True
        colPortClientsFrame2GrilleCLI_REFTIRE.VisibleIndex = 6
        colPortClientsFrame2GrilleCLI_REFTIRE.Width = 90
        ' 
        ' colPortClientsFrame2GrilleDOC_AGENCE
        ' 
        colPortClientsFrame2GrilleDOC_AGENCE.Caption = "Libellé compte bancaire"
        ' DOC_AGENCE carries the caption for the bank account label and DOC_CB the RIB caption;
        ' both are visible text columns with no AllowEdit override, so they depend on the view's
        ' Editable = False to stay read-only.
        colPortClientsFrame2GrilleDOC_AGENCE.FieldName = "DOC_AGENCE"
        colPortClientsFrame2GrilleDOC_AGENCE.MinWidth = 130
        colPortClientsFrame2GrilleDOC_AGENCE.Name = "colPortClientsFrame2GrilleDOC_AGENCE"
        colPortClientsFrame2GrilleDOC_AGENCE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colPortClientsFrame2GrilleDOC_AGENCE.Visible = True
        colPortClientsFrame2GrilleDOC_AGENCE.VisibleIndex = 7
        colPortClientsFrame2GrilleDOC_AGENCE.Width = 208
        ' 
        ' colPortClientsFrame2GrilleDOC_CB
        ' 
        colPortClientsFrame2GrilleDOC_CB.Caption = "RIB"
        colPortClientsFrame2GrilleDOC_CB.FieldName = "DOC_CB"
        colPortClientsFrame2GrilleDOC_CB.MinWidth = 40
        colPortClientsFrame2GrilleDOC_CB.Name = "colPortClientsFrame2GrilleDOC_CB"
        colPortClientsFrame2GrilleDOC_CB.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colPortClientsFrame2GrilleDOC_CB.Visible = True
        colPortClientsFrame2GrilleDOC_CB.VisibleIndex = 8
        colPortClientsFrame2GrilleDOC_CB.Width = 176
        ' 
        ' colPortClientsFrame2GrilleCLI_RATING
        ' 
        colPortClientsFrame2GrilleCLI_RATING.Caption = "Score"
        ' The score is handled as a String column; a numeric form of it sits in the hidden
        ' CLI_RATING_INT column.
        colPortClientsFrame2GrilleCLI_RATING.FieldName = "CLI_RATING"
        colPortClientsFrame2GrilleCLI_RATING.MinWidth = 50
        colPortClientsFrame2GrilleCLI_RATING.Name = "colPortClientsFrame2GrilleCLI_RATING"
        colPortClientsFrame2GrilleCLI_RATING.OptionsColumn.AllowEdit = False
        colPortClientsFrame2GrilleCLI_RATING.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colPortClientsFrame2GrilleCLI_RATING.Visible = True
        ' Score is shown at position 5, right after the Tendance icon column at position 4.
        colPortClientsFrame2GrilleCLI_RATING.VisibleIndex = 5
        colPortClientsFrame2GrilleCLI_RATING.Width = 50
        ' 
        ' colPortClientsFrame2GrilleCLI_TENDANCE
        ' 
        colPortClientsFrame2GrilleCLI_TENDANCE.Caption = "Tendance"
        ' Tendance cells are painted by the three-item image combo below, turning the stored sign
        ' into an arrow-like glyph with its sign as text.
        colPortClientsFrame2GrilleCLI_TENDANCE.ColumnEdit = RIICBFrame2PortClients_CLI_TENDANCE
        colPortClientsFrame2GrilleCLI_TENDANCE.FieldName = "CLI_TENDANCE"
        colPortClientsFrame2GrilleCLI_TENDANCE.MinWidth = 70
        colPortClientsFrame2GrilleCLI_TENDANCE.Name = "colPortClientsFrame2GrilleCLI_TENDANCE"
        colPortClientsFrame2GrilleCLI_TENDANCE.OptionsColumn.AllowEdit = False
        ' Value sort mode makes clicking this header sort by the stored strings "-", "=" and "+"
        ' rather than by the displayed text.
        colPortClientsFrame2GrilleCLI_TENDANCE.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        colPortClientsFrame2GrilleCLI_TENDANCE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colPortClientsFrame2GrilleCLI_TENDANCE.Visible = True
        colPortClientsFrame2GrilleCLI_TENDANCE.VisibleIndex = 4
        colPortClientsFrame2GrilleCLI_TENDANCE.Width = 70
        ' 
        ' RIICBFrame2PortClients_CLI_TENDANCE
        ' 
        RIICBFrame2PortClients_CLI_TENDANCE.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        RIICBFrame2PortClients_CLI_TENDANCE.AutoHeight = False
        RIICBFrame2PortClients_CLI_TENDANCE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' CycleOnDblClick = False stops a double-click from stepping the cell to the next item, so
        ' a double-click on the row never changes the displayed trend.
        RIICBFrame2PortClients_CLI_TENDANCE.CycleOnDblClick = False
        RIICBFrame2PortClients_CLI_TENDANCE.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        ' Each item pairs the same text and value with an image: "-" draws image 11, "=" draws
        ' image 12 and "+" draws image 10 of icGrilles.
        RIICBFrame2PortClients_CLI_TENDANCE.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("-", "-", 11), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("=", "=", 12), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("+", "+", 10)})
        RIICBFrame2PortClients_CLI_TENDANCE.LargeImages = gfrmMainForm.icGrilles
        RIICBFrame2PortClients_CLI_TENDANCE.Name = "RIICBFrame2PortClients_CLI_TENDANCE"
        RIICBFrame2PortClients_CLI_TENDANCE.SmallImages = gfrmMainForm.icGrilles
        ' 
        ' colPortClientsFrame2GrilleCLI_SIREN
        ' 
        colPortClientsFrame2GrilleCLI_SIREN.Caption = "CLI_SIREN"
        ' CLI_SIREN and the columns that follow up to the fifth earlier rating are never set
        ' visible; they are kept in the view so their values can be read from the rows or shown
        ' through column customization.
        colPortClientsFrame2GrilleCLI_SIREN.FieldName = "CLI_SIREN"
        colPortClientsFrame2GrilleCLI_SIREN.Name = "colPortClientsFrame2GrilleCLI_SIREN"
        colPortClientsFrame2GrilleCLI_SIREN.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        ' 
        ' colPortClientsFrame2GrilleDATE_RATING
        ' 
        colPortClientsFrame2GrilleDATE_RATING.Caption = "DATE_RATING"
        ' DATE_RATING is typed DateTime, as are the five CLI_DATE_ANTERIEURE columns, while each
        ' CLI_COTE_ANTERIEURE companion is a String.
        colPortClientsFrame2GrilleDATE_RATING.FieldName = "DATE_RATING"
        colPortClientsFrame2GrilleDATE_RATING.Name = "colPortClientsFrame2GrilleDATE_RATING"
        colPortClientsFrame2GrilleDATE_RATING.OptionsColumn.AllowEdit = False
        colPortClientsFrame2GrilleDATE_RATING.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        ' 
        ' colPortClientsFrame2GrilleCLI_RATING_INT
        ' 
        colPortClientsFrame2GrilleCLI_RATING_INT.Caption = "CLI_RATING_INT"
        ' Integer form of the rating kept beside the text Score column, hidden from the user.
        colPortClientsFrame2GrilleCLI_RATING_INT.FieldName = "CLI_RATING_INT"
        colPortClientsFrame2GrilleCLI_RATING_INT.Name = "colPortClientsFrame2GrilleCLI_RATING_INT"
        colPortClientsFrame2GrilleCLI_RATING_INT.OptionsColumn.AllowEdit = False
        colPortClientsFrame2GrilleCLI_RATING_INT.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        ' 
        ' colPortClientsFrame2GrilleCLI_COMMANTAIRE_RATING
        ' 
        colPortClientsFrame2GrilleCLI_COMMANTAIRE_RATING.FieldName = "CLI_COMMENTAIRE_RATING"
        ' The variable name spells COMMANTAIRE while the bound field is CLI_COMMENTAIRE_RATING;
        ' row values must be fetched with the field name spelling, and this column has no caption
        ' of its own.
        colPortClientsFrame2GrilleCLI_COMMANTAIRE_RATING.Name = "colPortClientsFrame2GrilleCLI_COMMANTAIRE_RATING"
        colPortClientsFrame2GrilleCLI_COMMANTAIRE_RATING.OptionsColumn.AllowEdit = False
        colPortClientsFrame2GrilleCLI_COMMANTAIRE_RATING.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        ' 
        ' colPortClientsFrame2GrilleCLI_DATE_ANTERIEURE1
        ' 
        colPortClientsFrame2GrilleCLI_DATE_ANTERIEURE1.Caption = "CLI_DATE_ANTERIEURE1"
        ' Five date and rating pairs follow, numbered 1 to 5; each pair is a DateTime column and a
        ' String column, all hidden and non-editable.
        colPortClientsFrame2GrilleCLI_DATE_ANTERIEURE1.FieldName = "CLI_DATE_ANTERIEURE1"
        colPortClientsFrame2GrilleCLI_DATE_ANTERIEURE1.Name = "colPortClientsFrame2GrilleCLI_DATE_ANTERIEURE1"
        colPortClientsFrame2GrilleCLI_DATE_ANTERIEURE1.OptionsColumn.AllowEdit = False
        colPortClientsFrame2GrilleCLI_DATE_ANTERIEURE1.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        ' 
        ' colPortClientsFrame2GrilleCLI_COTE_ANTERIEURE1
        ' 
        colPortClientsFrame2GrilleCLI_COTE_ANTERIEURE1.Caption = "CLI_COTE_ANTERIEURE1"
        colPortClientsFrame2GrilleCLI_COTE_ANTERIEURE1.FieldName = "CLI_COTE_ANTERIEURE1"
        colPortClientsFrame2GrilleCLI_COTE_ANTERIEURE1.Name = "colPortClientsFrame2GrilleCLI_COTE_ANTERIEURE1"
        colPortClientsFrame2GrilleCLI_COTE_ANTERIEURE1.OptionsColumn.AllowEdit = False
        colPortClientsFrame2GrilleCLI_COTE_ANTERIEURE1.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        ' 
        ' colPortClientsFrame2GrilleCLI_DATE_ANTERIEURE2
        ' 
        colPortClientsFrame2GrilleCLI_DATE_ANTERIEURE2.Caption = "CLI_DATE_ANTERIEURE2"
        colPortClientsFrame2GrilleCLI_DATE_ANTERIEURE2.FieldName = "CLI_DATE_ANTERIEURE2"
        colPortClientsFrame2GrilleCLI_DATE_ANTERIEURE2.Name = "colPortClientsFrame2GrilleCLI_DATE_ANTERIEURE2"
        colPortClientsFrame2GrilleCLI_DATE_ANTERIEURE2.OptionsColumn.AllowEdit = False
        colPortClientsFrame2GrilleCLI_DATE_ANTERIEURE2.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        ' 
        ' colPortClientsFrame2GrilleCLI_COTE_ANTERIEURE2
        ' 
        colPortClientsFrame2GrilleCLI_COTE_ANTERIEURE2.Caption = "CLI_COTE_ANTERIEURE2"
        colPortClientsFrame2GrilleCLI_COTE_ANTERIEURE2.FieldName = "CLI_COTE_ANTERIEURE2"
        colPortClientsFrame2GrilleCLI_COTE_ANTERIEURE2.Name = "colPortClientsFrame2GrilleCLI_COTE_ANTERIEURE2"
        colPortClientsFrame2GrilleCLI_COTE_ANTERIEURE2.OptionsColumn.AllowEdit = False
        colPortClientsFrame2GrilleCLI_COTE_ANTERIEURE2.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        ' 
        ' colPortClientsFrame2GrilleCLI_DATE_ANTERIEURE3
        ' 
        colPortClientsFrame2GrilleCLI_DATE_ANTERIEURE3.Caption = "CLI_DATE_ANTERIEURE3"
        colPortClientsFrame2GrilleCLI_DATE_ANTERIEURE3.FieldName = "CLI_DATE_ANTERIEURE3"
        colPortClientsFrame2GrilleCLI_DATE_ANTERIEURE3.Name = "colPortClientsFrame2GrilleCLI_DATE_ANTERIEURE3"
        colPortClientsFrame2GrilleCLI_DATE_ANTERIEURE3.OptionsColumn.AllowEdit = False
        colPortClientsFrame2GrilleCLI_DATE_ANTERIEURE3.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        ' 
        ' colPortClientsFrame2GrilleCLI_COTE_ANTERIEURE3
        ' 
        colPortClientsFrame2GrilleCLI_COTE_ANTERIEURE3.Caption = "CLI_COTE_ANTERIEURE3"
        colPortClientsFrame2GrilleCLI_COTE_ANTERIEURE3.FieldName = "CLI_COTE_ANTERIEURE3"
        colPortClientsFrame2GrilleCLI_COTE_ANTERIEURE3.Name = "colPortClientsFrame2GrilleCLI_COTE_ANTERIEURE3"
        colPortClientsFrame2GrilleCLI_COTE_ANTERIEURE3.OptionsColumn.AllowEdit = False
        colPortClientsFrame2GrilleCLI_COTE_ANTERIEURE3.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        ' 
        ' colPortClientsFrame2GrilleCLI_DATE_ANTERIEURE4
        ' 
        colPortClientsFrame2GrilleCLI_DATE_ANTERIEURE4.Caption = "CLI_DATE_ANTERIEURE4"
        colPortClientsFrame2GrilleCLI_DATE_ANTERIEURE4.FieldName = "CLI_DATE_ANTERIEURE4"
        colPortClientsFrame2GrilleCLI_DATE_ANTERIEURE4.Name = "colPortClientsFrame2GrilleCLI_DATE_ANTERIEURE4"
        colPortClientsFrame2GrilleCLI_DATE_ANTERIEURE4.OptionsColumn.AllowEdit = False
        colPortClientsFrame2GrilleCLI_DATE_ANTERIEURE4.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        ' 
        ' colPortClientsFrame2GrilleCLI_COTE_ANTERIEURE4
        ' 
        colPortClientsFrame2GrilleCLI_COTE_ANTERIEURE4.Caption = "CLI_COTE_ANTERIEURE4"
        colPortClientsFrame2GrilleCLI_COTE_ANTERIEURE4.FieldName = "CLI_COTE_ANTERIEURE4"
        colPortClientsFrame2GrilleCLI_COTE_ANTERIEURE4.Name = "colPortClientsFrame2GrilleCLI_COTE_ANTERIEURE4"
        colPortClientsFrame2GrilleCLI_COTE_ANTERIEURE4.OptionsColumn.AllowEdit = False
        colPortClientsFrame2GrilleCLI_COTE_ANTERIEURE4.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        ' 
        ' colPortClientsFrame2GrilleCLI_DATE_ANTERIEURE5
        ' 
        colPortClientsFrame2GrilleCLI_DATE_ANTERIEURE5.Caption = "CLI_DATE_ANTERIEURE5"
        colPortClientsFrame2GrilleCLI_DATE_ANTERIEURE5.FieldName = "CLI_DATE_ANTERIEURE5"
        colPortClientsFrame2GrilleCLI_DATE_ANTERIEURE5.Name = "colPortClientsFrame2GrilleCLI_DATE_ANTERIEURE5"
        colPortClientsFrame2GrilleCLI_DATE_ANTERIEURE5.OptionsColumn.AllowEdit = False
        colPortClientsFrame2GrilleCLI_DATE_ANTERIEURE5.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        ' 
        ' colPortClientsFrame2GrilleCLI_COTE_ANTERIEURE5
        ' 
        colPortClientsFrame2GrilleCLI_COTE_ANTERIEURE5.Caption = "CLI_COTE_ANTERIEURE5"
        colPortClientsFrame2GrilleCLI_COTE_ANTERIEURE5.FieldName = "CLI_COTE_ANTERIEURE5"
        colPortClientsFrame2GrilleCLI_COTE_ANTERIEURE5.Name = "colPortClientsFrame2GrilleCLI_COTE_ANTERIEURE5"
        colPortClientsFrame2GrilleCLI_COTE_ANTERIEURE5.OptionsColumn.AllowEdit = False
        colPortClientsFrame2GrilleCLI_COTE_ANTERIEURE5.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        ' 
        ' colPortClientsFrame2GrilleNOTICE
        ' 
        colPortClientsFrame2GrilleNOTICE.ColumnEdit = RIICBFrame2PortClients_NOTICE
        ' NOTICE has no caption; its header shows image 8 while its cells use image 7 from the
        ' editor below.
        colPortClientsFrame2GrilleNOTICE.FieldName = "NOTICE"
        colPortClientsFrame2GrilleNOTICE.ImageAlignment = System.Drawing.StringAlignment.Center
        ' With AllowSize = False and FixedWidth the column stays at 36 pixels, the same width as
        ' RAPPORT, and it is the last visible column at index 9.
        colPortClientsFrame2GrilleNOTICE.ImageIndex = 8
        colPortClientsFrame2GrilleNOTICE.MinWidth = 30
        colPortClientsFrame2GrilleNOTICE.Name = "colPortClientsFrame2GrilleNOTICE"
        colPortClientsFrame2GrilleNOTICE.OptionsColumn.AllowEdit = False
        colPortClientsFrame2GrilleNOTICE.OptionsColumn.AllowSize = False
        colPortClientsFrame2GrilleNOTICE.OptionsColumn.FixedWidth = True
        ' String type matches the editor's single item value "1"; any other value has no matching
        ' item.
        colPortClientsFrame2GrilleNOTICE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colPortClientsFrame2GrilleNOTICE.Visible = True
        colPortClientsFrame2GrilleNOTICE.VisibleIndex = 9
        colPortClientsFrame2GrilleNOTICE.Width = 36
        ' 
        ' RIICBFrame2PortClients_NOTICE
        ' 
        RIICBFrame2PortClients_NOTICE.AutoHeight = False
        RIICBFrame2PortClients_NOTICE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' As for Tendance, double-click cycling is turned off so the row's double-click does not
        ' alter the icon.
        RIICBFrame2PortClients_NOTICE.CycleOnDblClick = False
        RIICBFrame2PortClients_NOTICE.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        ' One item: a cell whose value is "1" is drawn with image 7 of icGrilles and no text.
        RIICBFrame2PortClients_NOTICE.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "1", 7)})
        RIICBFrame2PortClients_NOTICE.LargeImages = gfrmMainForm.icGrilles
        RIICBFrame2PortClients_NOTICE.Name = "RIICBFrame2PortClients_NOTICE"
        ' A single-item editor has nothing to choose from, so its list never opens.
        RIICBFrame2PortClients_NOTICE.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        RIICBFrame2PortClients_NOTICE.SmallImages = gfrmMainForm.icGrilles
        ' 
        ' kpFrame2_12
        ' 
        gfrmMainForm.kpFrame2_12.Controls.Add(gcFrame2PortClients)
        ' EndInit calls run in the same order as the BeginInit calls and come only after the grid
        ' has been added to the panel, so the grid finishes initialising with its parent and all
        ' columns and editors already in place.
        CType(gcFrame2PortClients, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2PortClients, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIICBFrame2PortClients_IMAGE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIICBFrame2PortClients_RAPPORT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIICBFrame2PortClients_CLI_TENDANCE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIICBFrame2PortClients_NOTICE, System.ComponentModel.ISupportInitialize).EndInit()
        ' Passing True makes the panel perform the layout that was deferred by SuspendLayout,
        ' which is when the docked grid is actually sized to fill kpFrame2_12.
        gfrmMainForm.kpFrame2_12.ResumeLayout(True)

    End Sub

#End Region

End Module
