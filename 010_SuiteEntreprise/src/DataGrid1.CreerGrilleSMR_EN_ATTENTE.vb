' Builds a DevExpress grid at runtime that shows pending records as read-only rows and docks it in
' the main form's panel kpFrame2_SMR1. The procedure first creates the grid control, its view, its
' columns and two image-combo editors, all held in fields declared outside this procedure. It then
' opens a batch update with BeginInit on the components and SuspendLayout on the panel. Next it
' sets the properties and links the objects together: control to view, view to columns, and
' columns to editors. Finally it adds the control to the panel and closes the batch in the same
' order: EndInit, then ResumeLayout.
Partial Module DataGrid1
    ''' <summary>
    ''' Each call assigns new instances to the shared fields and adds another control to the panel.
    ''' Nothing in this procedure removes a grid added by an earlier call, so a second call leaves
    ''' two grid controls in the same container.
    ''' </summary>
    Public Sub CreerGrilleSMR_EN_ATTENTE()
        'Déclaration des grilles par Code Reglement
        gcFrame2SMREnAttente = New DevExpress.XtraGrid.GridControl
        gvFrame2SMREnAttente = New DevExpress.XtraGrid.Views.Grid.GridView
        colSMREnAttenteFrame2GrilleDRE_NUM = New DevExpress.XtraGrid.Columns.GridColumn
        colSMREnAttenteFrame2GrilleID_PIECE_JOINTE = New DevExpress.XtraGrid.Columns.GridColumn
        colSMREnAttenteFrame2GrilleIMAGE = New DevExpress.XtraGrid.Columns.GridColumn
        RIICBSMREnAttenteFrame2Grille_IMAGE = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        colSMREnAttenteFrame2GrilleDEST_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        colSMREnAttenteFrame2GrilleDRE_RS = New DevExpress.XtraGrid.Columns.GridColumn
        colSMREnAttenteFrame2GrillePIECE_JOINTE = New DevExpress.XtraGrid.Columns.GridColumn
        colSMREnAttenteFrame2GrilleDRE_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn
        colSMREnAttenteFrame2GrilleDRE_EXECUTION = New DevExpress.XtraGrid.Columns.GridColumn
        colSMREnAttenteFrame2GrilleDRE_REF_ID = New DevExpress.XtraGrid.Columns.GridColumn
        colSMREnAttenteFrame2GrilleDRE_AGENCE = New DevExpress.XtraGrid.Columns.GridColumn
        colSMREnAttenteFrame2GrilleDRE_QXBAN = New DevExpress.XtraGrid.Columns.GridColumn
        colSMREnAttenteFrame2GrilleDRE_DEST_CODEPAYS = New DevExpress.XtraGrid.Columns.GridColumn
        colSMREnAttenteFrame2GrilleDRE_BQE_BIC = New DevExpress.XtraGrid.Columns.GridColumn
        colSMREnAttenteFrame2GrilleDRE_BQE_CODEPAYS = New DevExpress.XtraGrid.Columns.GridColumn
        colSMREnAttenteFrame2GrilleDRE_AD1 = New DevExpress.XtraGrid.Columns.GridColumn
        colSMREnAttenteFrame2GrilleDRE_AD2 = New DevExpress.XtraGrid.Columns.GridColumn
        colSMREnAttenteFrame2GrilleDRE_QXBAN_FORMAT = New DevExpress.XtraGrid.Columns.GridColumn
        colSMREnAttenteFrame2GrilleDRE_REPERE = New DevExpress.XtraGrid.Columns.GridColumn
        colSMREnAttenteFrame2GrilleDRE_RI = New DevExpress.XtraGrid.Columns.GridColumn
        colSMREnAttenteFrame2GrilleDRE_ECO = New DevExpress.XtraGrid.Columns.GridColumn
        colSMREnAttenteFrame2GrilleDRE_CODEPAYS_BDF = New DevExpress.XtraGrid.Columns.GridColumn
        colSMREnAttenteFrame2GrilleDRE_DEST_REF = New DevExpress.XtraGrid.Columns.GridColumn
        colSMREnAttenteFrame2GrilleDRE_ULTCDT_RS = New DevExpress.XtraGrid.Columns.GridColumn
        colSMREnAttenteFrame2GrilleDRE_ULTCDT_AD1 = New DevExpress.XtraGrid.Columns.GridColumn
        colSMREnAttenteFrame2GrilleDRE_ULTCDT_AD2 = New DevExpress.XtraGrid.Columns.GridColumn
        colSMREnAttenteFrame2GrilleDRE_ULTCDT_CODEPAYS = New DevExpress.XtraGrid.Columns.GridColumn
        colSMREnAttenteFrame2GrilleDRE_ULTCDT_IDENT = New DevExpress.XtraGrid.Columns.GridColumn
        colSMREnAttenteFrame2GrilleDRE_LIBELLE = New DevExpress.XtraGrid.Columns.GridColumn
        colSMREnAttenteFrame2GrilleDRE_EXPIRATION = New DevExpress.XtraGrid.Columns.GridColumn
        RIICBFrame2SMREnAttentePIECE_JOINTE = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        ' BeginInit holds the grid, view and image editor in an initializing state, so the
        ' property changes below are applied together when the matching EndInit calls run at the
        ' end; each BeginInit needs its EndInit or the component stays in that state.
        CType(gcFrame2SMREnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2SMREnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIICBSMREnAttenteFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Layout on the target panel is suspended so that adding a Fill-docked child does not
        ' trigger intermediate layout passes; ResumeLayout(True) at the end performs the pending
        ' layout once.
        gfrmMainForm.kpFrame2_SMR1.SuspendLayout()
        '
        ' gcFrame2SMREnAttente
        '
        gcFrame2SMREnAttente.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        ' With Fill docking the panel decides the final bounds, so the Location and Size set below
        ' only matter until the first layout pass.
        gcFrame2SMREnAttente.Dock = System.Windows.Forms.DockStyle.Fill
        gcFrame2SMREnAttente.Location = New System.Drawing.Point(0, 0)
        ' The view is linked three ways: as MainView here, through ViewCollection below, and
        ' through the view's own GridControl property. All three refer to the same
        ' gvFrame2SMREnAttente object.
        gcFrame2SMREnAttente.MainView = gvFrame2SMREnAttente
        gcFrame2SMREnAttente.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2SMREnAttente.Name = "gcFrame2SMREnAttente"
        ' The IMAGE and attachment editors are registered in the grid's own repository, and their
        ' columns use them through ColumnEdit.
        gcFrame2SMREnAttente.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RIICBSMREnAttenteFrame2Grille_IMAGE, RIICBFrame2SMREnAttentePIECE_JOINTE})
        gcFrame2SMREnAttente.Size = New System.Drawing.Size(1009, 361)
        gcFrame2SMREnAttente.TabIndex = 4
        gcFrame2SMREnAttente.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2SMREnAttente})
        '
        ' gvFrame2SMREnAttente
        '
        gcFrame2SMREnAttente.AllowDrop = True
        gvFrame2SMREnAttente.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The order of this array is only the collection order. On-screen order comes from each
        ' column's VisibleIndex (0 to 13 below). A column that never gets Visible = True stays in
        ' the view as a hidden column whose values can still be read from a row. With an
        ' UnboundType other than Bound, DevExpress treats each of these columns as unbound, so its
        ' values come from the view's unbound-data event or an expression, not directly from a
        ' source field.
        gvFrame2SMREnAttente.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colSMREnAttenteFrame2GrilleDRE_NUM, colSMREnAttenteFrame2GrilleIMAGE, colSMREnAttenteFrame2GrilleDEST_CODE, colSMREnAttenteFrame2GrilleDRE_RS, colSMREnAttenteFrame2GrilleDRE_MONTANT, colSMREnAttenteFrame2GrillePIECE_JOINTE, colSMREnAttenteFrame2GrilleDRE_EXECUTION, colSMREnAttenteFrame2GrilleDRE_REF_ID, colSMREnAttenteFrame2GrilleDRE_AGENCE, colSMREnAttenteFrame2GrilleDRE_BQE_BIC, colSMREnAttenteFrame2GrilleDRE_QXBAN_FORMAT, colSMREnAttenteFrame2GrilleDRE_REPERE, colSMREnAttenteFrame2GrilleDRE_RI, colSMREnAttenteFrame2GrilleDRE_DEST_REF, colSMREnAttenteFrame2GrilleDRE_LIBELLE, colSMREnAttenteFrame2GrilleID_PIECE_JOINTE, colSMREnAttenteFrame2GrilleDRE_EXPIRATION})
        gvFrame2SMREnAttente.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        gvFrame2SMREnAttente.GridControl = gcFrame2SMREnAttente
        ' This image collection supplies column header glyphs, such as ImageIndex 3 on the IMAGE
        ' column; the two combo editors below use the same collection for their cell icons.
        gvFrame2SMREnAttente.Images = gfrmMainForm.icGrilles
        gvFrame2SMREnAttente.Name = "gvFrame2SMREnAttente"
        gvFrame2SMREnAttente.NewItemRowText = "Aucun élément n'est sélectionné"
        gvFrame2SMREnAttente.OptionsBehavior.AllowIncrementalSearch = True
        ' With Editable off the whole view is read-only; the AllowEdit = False on each column
        ' below matches this, so making one column editable also needs this switch changed.
        gvFrame2SMREnAttente.OptionsBehavior.Editable = False
        gvFrame2SMREnAttente.OptionsCustomization.AllowFilter = False
        ' A saved layout carries this version string, and DevExpress compares it with the one
        ' stored in a restored layout. Changing it changes how older saved layouts are handled
        ' when they are loaded.
        gvFrame2SMREnAttente.OptionsLayout.LayoutVersion = "1"
        gvFrame2SMREnAttente.OptionsSelection.EnableAppearanceFocusedCell = False
        ' Several rows can be selected at once, so code acting on the selection has to handle a
        ' set of rows, not just the focused one.
        gvFrame2SMREnAttente.OptionsSelection.MultiSelect = True
        gvFrame2SMREnAttente.OptionsView.ShowGroupPanel = False
        gvFrame2SMREnAttente.OptionsView.ShowIndicator = False
        gvFrame2SMREnAttente.PaintStyleName = "Skin"
        ' Rows open sorted by execution date, oldest first; the user can still change the sort by
        ' clicking headers, because nothing here turns sorting off.
        gvFrame2SMREnAttente.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colSMREnAttenteFrame2GrilleDRE_EXECUTION, DevExpress.Data.ColumnSortOrder.Ascending)})
        gvFrame2SMREnAttente.ViewCaption = "SEPAmail RUBIS"
        '
        ' colSMREnAttenteFrame2GrilleDRE_NUM
        '
        colSMREnAttenteFrame2GrilleDRE_NUM.Caption = "DRE_NUM"
        colSMREnAttenteFrame2GrilleDRE_NUM.FieldName = "DRE_NUM"
        colSMREnAttenteFrame2GrilleDRE_NUM.Name = "colSMREnAttenteFrame2GrilleDRE_NUM"
        colSMREnAttenteFrame2GrilleDRE_NUM.OptionsColumn.AllowEdit = False
        colSMREnAttenteFrame2GrilleDRE_NUM.OptionsColumn.AllowFocus = False
        colSMREnAttenteFrame2GrilleDRE_NUM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSMREnAttenteFrame2GrilleDRE_NUM.OptionsColumn.AllowIncrementalSearch = False
        colSMREnAttenteFrame2GrilleDRE_NUM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSMREnAttenteFrame2GrilleDRE_NUM.OptionsColumn.AllowMove = False
        colSMREnAttenteFrame2GrilleDRE_NUM.OptionsColumn.AllowSize = False
        colSMREnAttenteFrame2GrilleDRE_NUM.OptionsColumn.FixedWidth = True
        colSMREnAttenteFrame2GrilleDRE_NUM.OptionsColumn.ReadOnly = True
        colSMREnAttenteFrame2GrilleDRE_NUM.OptionsColumn.ShowCaption = False
        colSMREnAttenteFrame2GrilleDRE_NUM.OptionsColumn.ShowInCustomizationForm = False
        ' The Integer unbound type fixes the type of the values this column holds; values of
        ' another type would not compare or sort as numbers.
        colSMREnAttenteFrame2GrilleDRE_NUM.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        '
        ' colSMREnAttenteFrame2GrilleID_PIECE_JOINTE
        '
        colSMREnAttenteFrame2GrilleID_PIECE_JOINTE.Caption = "ID_PIECE_JOINTE"
        colSMREnAttenteFrame2GrilleID_PIECE_JOINTE.FieldName = "DRE_ID_PIECE_JOINTE"
        colSMREnAttenteFrame2GrilleID_PIECE_JOINTE.Name = "colSMREnAttenteFrame2GrilleID_PIECE_JOINTE"
        colSMREnAttenteFrame2GrilleID_PIECE_JOINTE.OptionsColumn.AllowEdit = False
        colSMREnAttenteFrame2GrilleID_PIECE_JOINTE.OptionsColumn.AllowFocus = False
        colSMREnAttenteFrame2GrilleID_PIECE_JOINTE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSMREnAttenteFrame2GrilleID_PIECE_JOINTE.OptionsColumn.AllowIncrementalSearch = False
        colSMREnAttenteFrame2GrilleID_PIECE_JOINTE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSMREnAttenteFrame2GrilleID_PIECE_JOINTE.OptionsColumn.AllowMove = False
        colSMREnAttenteFrame2GrilleID_PIECE_JOINTE.OptionsColumn.AllowSize = False
        colSMREnAttenteFrame2GrilleID_PIECE_JOINTE.OptionsColumn.FixedWidth = True
        colSMREnAttenteFrame2GrilleID_PIECE_JOINTE.OptionsColumn.ReadOnly = True
        colSMREnAttenteFrame2GrilleID_PIECE_JOINTE.OptionsColumn.ShowCaption = False
        colSMREnAttenteFrame2GrilleID_PIECE_JOINTE.OptionsColumn.ShowInCustomizationForm = False
        ' Like DRE_NUM, this column is locked out of every user interaction and never shown, so it
        ' only carries a String value per row.
        colSMREnAttenteFrame2GrilleID_PIECE_JOINTE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        ' RIICBFrame2SMREnAttentePIECE_JOINTE
        '
        RIICBFrame2SMREnAttentePIECE_JOINTE.AutoHeight = False
        ' The combo button is defined, but the column and view are not editable, so no dropdown
        ' can open through it in this grid.
        RIICBFrame2SMREnAttentePIECE_JOINTE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        RIICBFrame2SMREnAttentePIECE_JOINTE.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 0, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 1, 0)})
        ' Both image sizes come from icGrilles, so the index 0 used in the items refers to an
        ' image in that collection; reordering the collection changes the icon shown.
        RIICBFrame2SMREnAttentePIECE_JOINTE.LargeImages = gfrmMainForm.icGrilles
        RIICBFrame2SMREnAttentePIECE_JOINTE.Name = "RIICBFrame2SMREnAttentePIECE_JOINTE"
        RIICBFrame2SMREnAttentePIECE_JOINTE.SmallImages = gfrmMainForm.icGrilles
        ' Both items have empty descriptions, so centering the glyph makes the cell show only an
        ' icon centred in the column.
        RIICBFrame2SMREnAttentePIECE_JOINTE.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        '
        ' colSMREnAttenteFrame2GrilleIMAGE
        '
        colSMREnAttenteFrame2GrilleIMAGE.ColumnEdit = RIICBSMREnAttenteFrame2Grille_IMAGE
        colSMREnAttenteFrame2GrilleIMAGE.FieldName = "IMAGE"
        colSMREnAttenteFrame2GrilleIMAGE.ImageAlignment = System.Drawing.StringAlignment.Center
        ' With no Caption set, the header shows image 3 from the view's Images collection
        ' (icGrilles) instead of a title.
        colSMREnAttenteFrame2GrilleIMAGE.ImageIndex = 3
        colSMREnAttenteFrame2GrilleIMAGE.MinWidth = 50
        colSMREnAttenteFrame2GrilleIMAGE.Name = "colSMREnAttenteFrame2GrilleIMAGE"
        colSMREnAttenteFrame2GrilleIMAGE.OptionsColumn.AllowEdit = False
        ' AllowSize is off, so the user cannot resize the column and its width stays at 50 pixels,
        ' equal to MinWidth; VisibleIndex 0 places it first.
        colSMREnAttenteFrame2GrilleIMAGE.OptionsColumn.AllowSize = False
        ' The String type matters for the editor below: its single item has the string value "0",
        ' so only a cell holding the string "0" matches it, and Integer 0 would not.
        colSMREnAttenteFrame2GrilleIMAGE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSMREnAttenteFrame2GrilleIMAGE.Visible = True
        colSMREnAttenteFrame2GrilleIMAGE.VisibleIndex = 0
        colSMREnAttenteFrame2GrilleIMAGE.Width = 50
        '
        ' RIICBSMREnAttenteFrame2Grille_IMAGE
        '
        RIICBSMREnAttenteFrame2Grille_IMAGE.AutoHeight = False
        RIICBSMREnAttenteFrame2Grille_IMAGE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' CycleOnDblClick off, ReadOnly, ShowDropDown Never and UseCtrlScroll off together stop
        ' any mouse or wheel action from changing the value shown, so the icon only reflects the
        ' row's data.
        RIICBSMREnAttenteFrame2Grille_IMAGE.CycleOnDblClick = False
        RIICBSMREnAttenteFrame2Grille_IMAGE.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        ' A cell holding "0" shows image 4 of icGrilles. Any other value matches no item and the
        ' cell shows no icon.
        RIICBSMREnAttenteFrame2Grille_IMAGE.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "0", 4)})
        RIICBSMREnAttenteFrame2Grille_IMAGE.LargeImages = gfrmMainForm.icGrilles
        RIICBSMREnAttenteFrame2Grille_IMAGE.Name = "RIICBSMREnAttenteFrame2Grille_IMAGE"
        RIICBSMREnAttenteFrame2Grille_IMAGE.ReadOnly = True
        RIICBSMREnAttenteFrame2Grille_IMAGE.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        RIICBSMREnAttenteFrame2Grille_IMAGE.ShowPopupShadow = False
        RIICBSMREnAttenteFrame2Grille_IMAGE.SmallImages = gfrmMainForm.icGrilles
        RIICBSMREnAttenteFrame2Grille_IMAGE.UseCtrlScroll = False
        '
        ' colSMREnAttenteFrame2GrilleDEST_CODE
        '
        colSMREnAttenteFrame2GrilleDEST_CODE.AppearanceCell.Options.UseTextOptions = True
        colSMREnAttenteFrame2GrilleDEST_CODE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colSMREnAttenteFrame2GrilleDEST_CODE.Caption = "Code destinataire"
        colSMREnAttenteFrame2GrilleDEST_CODE.FieldName = "DEST_CODE"
        ' MinWidth 110 limits how narrow the user can make the column; the initial width of 143 is
        ' above it.
        colSMREnAttenteFrame2GrilleDEST_CODE.MinWidth = 110
        colSMREnAttenteFrame2GrilleDEST_CODE.Name = "colSMREnAttenteFrame2GrilleDEST_CODE"
        colSMREnAttenteFrame2GrilleDEST_CODE.OptionsColumn.AllowEdit = False
        colSMREnAttenteFrame2GrilleDEST_CODE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSMREnAttenteFrame2GrilleDEST_CODE.Visible = True
        colSMREnAttenteFrame2GrilleDEST_CODE.VisibleIndex = 1
        colSMREnAttenteFrame2GrilleDEST_CODE.Width = 143
        '
        ' colSMREnAttenteFrame2GrilleDRE_RS
        '
        colSMREnAttenteFrame2GrilleDRE_RS.Caption = "Nom ou raison sociale"
        colSMREnAttenteFrame2GrilleDRE_RS.FieldName = "DRE_RS"
        colSMREnAttenteFrame2GrilleDRE_RS.MinWidth = 130
        colSMREnAttenteFrame2GrilleDRE_RS.Name = "colSMREnAttenteFrame2GrilleDRE_RS"
        colSMREnAttenteFrame2GrilleDRE_RS.OptionsColumn.AllowEdit = False
        colSMREnAttenteFrame2GrilleDRE_RS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSMREnAttenteFrame2GrilleDRE_RS.Visible = True
        colSMREnAttenteFrame2GrilleDRE_RS.VisibleIndex = 2
        colSMREnAttenteFrame2GrilleDRE_RS.Width = 203
        '
        ' colSMREnAttenteFrame2GrilleDRE_MONTANT
        '
        colSMREnAttenteFrame2GrilleDRE_MONTANT.AppearanceCell.Options.UseTextOptions = True
        colSMREnAttenteFrame2GrilleDRE_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colSMREnAttenteFrame2GrilleDRE_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        colSMREnAttenteFrame2GrilleDRE_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colSMREnAttenteFrame2GrilleDRE_MONTANT.Caption = "Montant (EUR)"
        ' Format "n" prints the number with group separators and the culture's number of decimals.
        ' For example, 1234.5 shows as 1 234,50 under a French culture with two decimal digits.
        colSMREnAttenteFrame2GrilleDRE_MONTANT.DisplayFormat.FormatString = "n"
        colSMREnAttenteFrame2GrilleDRE_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colSMREnAttenteFrame2GrilleDRE_MONTANT.FieldName = "DRE_MONTANT"
        colSMREnAttenteFrame2GrilleDRE_MONTANT.MinWidth = 100
        colSMREnAttenteFrame2GrilleDRE_MONTANT.Name = "colSMREnAttenteFrame2GrilleDRE_MONTANT"
        colSMREnAttenteFrame2GrilleDRE_MONTANT.OptionsColumn.AllowEdit = False
        ' Decimal keeps amounts exact, so the "n" format above rounds only for display.
        colSMREnAttenteFrame2GrilleDRE_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        colSMREnAttenteFrame2GrilleDRE_MONTANT.Visible = True
        colSMREnAttenteFrame2GrilleDRE_MONTANT.VisibleIndex = 3
        colSMREnAttenteFrame2GrilleDRE_MONTANT.Width = 127
        '
        ' colSMREnAttenteFrame2GrillePIECE_JOINTE
        '
        colSMREnAttenteFrame2GrillePIECE_JOINTE.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        colSMREnAttenteFrame2GrillePIECE_JOINTE.AppearanceCell.Options.UseFont = True
        colSMREnAttenteFrame2GrillePIECE_JOINTE.Caption = "Pièce jointe"
        colSMREnAttenteFrame2GrillePIECE_JOINTE.ColumnEdit = RIICBFrame2SMREnAttentePIECE_JOINTE
        colSMREnAttenteFrame2GrillePIECE_JOINTE.FieldName = "DRE_PIECE_JOINTE"
        colSMREnAttenteFrame2GrillePIECE_JOINTE.Name = "colSMREnAttenteFrame2GrillePIECE_JOINTE"
        colSMREnAttenteFrame2GrillePIECE_JOINTE.OptionsColumn.AllowEdit = False
        ' Sorting by Value orders rows by the stored 0 or 1 rather than by displayed text, which
        ' is empty for every row; a sort on this column therefore puts rows with and without
        ' attachments at opposite ends.
        colSMREnAttenteFrame2GrillePIECE_JOINTE.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        ' The Integer type must match the Integer item values 0 and 1 of
        ' RIICBFrame2SMREnAttentePIECE_JOINTE, or no cell would find its icon.
        colSMREnAttenteFrame2GrillePIECE_JOINTE.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        colSMREnAttenteFrame2GrillePIECE_JOINTE.Visible = True
        colSMREnAttenteFrame2GrillePIECE_JOINTE.VisibleIndex = 4
        colSMREnAttenteFrame2GrillePIECE_JOINTE.Width = 60
        colSMREnAttenteFrame2GrillePIECE_JOINTE.ImageAlignment = System.Drawing.StringAlignment.Center
        '
        ' colSMREnAttenteFrame2GrilleDRE_EXECUTION
        '
        colSMREnAttenteFrame2GrilleDRE_EXECUTION.Caption = "Exécution"
        ' Format "d" shows the short date of the current culture, with no time part, while sorting
        ' still uses the full DateTime value.
        colSMREnAttenteFrame2GrilleDRE_EXECUTION.DisplayFormat.FormatString = "d"
        colSMREnAttenteFrame2GrilleDRE_EXECUTION.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colSMREnAttenteFrame2GrilleDRE_EXECUTION.FieldName = "DRE_EXECUTION"
        colSMREnAttenteFrame2GrilleDRE_EXECUTION.MinWidth = 75
        colSMREnAttenteFrame2GrilleDRE_EXECUTION.Name = "colSMREnAttenteFrame2GrilleDRE_EXECUTION"
        colSMREnAttenteFrame2GrilleDRE_EXECUTION.OptionsColumn.AllowEdit = False
        ' The DateTime type is what makes the default ascending sort on this column chronological
        ' rather than alphabetical.
        colSMREnAttenteFrame2GrilleDRE_EXECUTION.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colSMREnAttenteFrame2GrilleDRE_EXECUTION.Visible = True
        colSMREnAttenteFrame2GrilleDRE_EXECUTION.VisibleIndex = 5
        colSMREnAttenteFrame2GrilleDRE_EXECUTION.Width = 94
        '
        ' colSMREnAttenteFrame2GrilleDRE_REF_ID
        '
        colSMREnAttenteFrame2GrilleDRE_REF_ID.Caption = "Référence"
        colSMREnAttenteFrame2GrilleDRE_REF_ID.FieldName = "DRE_REF_ID"
        colSMREnAttenteFrame2GrilleDRE_REF_ID.MinWidth = 75
        colSMREnAttenteFrame2GrilleDRE_REF_ID.Name = "colSMREnAttenteFrame2GrilleDRE_REF_ID"
        colSMREnAttenteFrame2GrilleDRE_REF_ID.OptionsColumn.AllowEdit = False
        colSMREnAttenteFrame2GrilleDRE_REF_ID.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSMREnAttenteFrame2GrilleDRE_REF_ID.Visible = True
        colSMREnAttenteFrame2GrilleDRE_REF_ID.VisibleIndex = 6
        colSMREnAttenteFrame2GrilleDRE_REF_ID.Width = 112
        '
        ' colSMREnAttenteFrame2GrilleDRE_AGENCE
        '
        colSMREnAttenteFrame2GrilleDRE_AGENCE.Caption = "Domiciliation"
        colSMREnAttenteFrame2GrilleDRE_AGENCE.FieldName = "DRE_AGENCE"
        colSMREnAttenteFrame2GrilleDRE_AGENCE.MinWidth = 100
        colSMREnAttenteFrame2GrilleDRE_AGENCE.Name = "colSMREnAttenteFrame2GrilleDRE_AGENCE"
        colSMREnAttenteFrame2GrilleDRE_AGENCE.OptionsColumn.AllowEdit = False
        colSMREnAttenteFrame2GrilleDRE_AGENCE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSMREnAttenteFrame2GrilleDRE_AGENCE.Visible = True
        colSMREnAttenteFrame2GrilleDRE_AGENCE.VisibleIndex = 7
        colSMREnAttenteFrame2GrilleDRE_AGENCE.Width = 112
        '
        ' colSMREnAttenteFrame2GrilleDRE_BQE_BIC
        '
        colSMREnAttenteFrame2GrilleDRE_BQE_BIC.Caption = "BIC"
        colSMREnAttenteFrame2GrilleDRE_BQE_BIC.FieldName = "DRE_BQE_BIC"
        colSMREnAttenteFrame2GrilleDRE_BQE_BIC.MinWidth = 100
        colSMREnAttenteFrame2GrilleDRE_BQE_BIC.Name = "colSMREnAttenteFrame2GrilleDRE_BQE_BIC"
        colSMREnAttenteFrame2GrilleDRE_BQE_BIC.OptionsColumn.AllowEdit = False
        colSMREnAttenteFrame2GrilleDRE_BQE_BIC.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSMREnAttenteFrame2GrilleDRE_BQE_BIC.Visible = True
        colSMREnAttenteFrame2GrilleDRE_BQE_BIC.VisibleIndex = 8
        colSMREnAttenteFrame2GrilleDRE_BQE_BIC.Width = 112
        '
        ' colSMREnAttenteFrame2GrilleDRE_QXBAN_FORMAT
        '
        colSMREnAttenteFrame2GrilleDRE_QXBAN_FORMAT.Caption = "QXBAN"
        colSMREnAttenteFrame2GrilleDRE_QXBAN_FORMAT.FieldName = "DRE_QXBAN_FORMAT"
        colSMREnAttenteFrame2GrilleDRE_QXBAN_FORMAT.MinWidth = 100
        colSMREnAttenteFrame2GrilleDRE_QXBAN_FORMAT.Name = "colSMREnAttenteFrame2GrilleDRE_QXBAN_FORMAT"
        colSMREnAttenteFrame2GrilleDRE_QXBAN_FORMAT.OptionsColumn.AllowEdit = False
        colSMREnAttenteFrame2GrilleDRE_QXBAN_FORMAT.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSMREnAttenteFrame2GrilleDRE_QXBAN_FORMAT.Visible = True
        colSMREnAttenteFrame2GrilleDRE_QXBAN_FORMAT.VisibleIndex = 9
        colSMREnAttenteFrame2GrilleDRE_QXBAN_FORMAT.Width = 112
        '
        ' colSMREnAttenteFrame2GrilleDRE_REPERE
        '
        colSMREnAttenteFrame2GrilleDRE_REPERE.Caption = "Groupe"
        colSMREnAttenteFrame2GrilleDRE_REPERE.FieldName = "DRE_REPERE"
        colSMREnAttenteFrame2GrilleDRE_REPERE.MinWidth = 60
        colSMREnAttenteFrame2GrilleDRE_REPERE.Name = "colSMREnAttenteFrame2GrilleDRE_REPERE"
        colSMREnAttenteFrame2GrilleDRE_REPERE.OptionsColumn.AllowEdit = False
        colSMREnAttenteFrame2GrilleDRE_REPERE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSMREnAttenteFrame2GrilleDRE_REPERE.Visible = True
        colSMREnAttenteFrame2GrilleDRE_REPERE.VisibleIndex = 10
        colSMREnAttenteFrame2GrilleDRE_REPERE.Width = 164
        '
        ' colSMREnAttenteFrame2GrilleDRE_RI
        '
        colSMREnAttenteFrame2GrilleDRE_RI.Caption = "Motif"
        colSMREnAttenteFrame2GrilleDRE_RI.FieldName = "DRE_RI"
        colSMREnAttenteFrame2GrilleDRE_RI.MinWidth = 60
        colSMREnAttenteFrame2GrilleDRE_RI.Name = "colSMREnAttenteFrame2GrilleDRE_RI"
        colSMREnAttenteFrame2GrilleDRE_RI.OptionsColumn.AllowEdit = False
        colSMREnAttenteFrame2GrilleDRE_RI.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSMREnAttenteFrame2GrilleDRE_RI.Visible = True
        colSMREnAttenteFrame2GrilleDRE_RI.VisibleIndex = 11
        colSMREnAttenteFrame2GrilleDRE_RI.Width = 164
        '
        ' colSMREnAttenteFrame2GrilleDRE_DEST_REF
        '
        colSMREnAttenteFrame2GrilleDRE_DEST_REF.Caption = "Id. client"
        colSMREnAttenteFrame2GrilleDRE_DEST_REF.FieldName = "DRE_DEST_REF"
        colSMREnAttenteFrame2GrilleDRE_DEST_REF.MinWidth = 60
        colSMREnAttenteFrame2GrilleDRE_DEST_REF.Name = "colSMREnAttenteFrame2GrilleDRE_DEST_REF"
        colSMREnAttenteFrame2GrilleDRE_DEST_REF.OptionsColumn.AllowEdit = False
        colSMREnAttenteFrame2GrilleDRE_DEST_REF.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSMREnAttenteFrame2GrilleDRE_DEST_REF.Visible = True
        colSMREnAttenteFrame2GrilleDRE_DEST_REF.VisibleIndex = 12
        colSMREnAttenteFrame2GrilleDRE_DEST_REF.Width = 164
        '
        ' colSMREnAttenteFrame2GrilleDRE_EXPIRATION
        '
        colSMREnAttenteFrame2GrilleDRE_EXPIRATION.Caption = "Date d'expiration"
        colSMREnAttenteFrame2GrilleDRE_EXPIRATION.FieldName = "DRE_EXPIRATION"
        colSMREnAttenteFrame2GrilleDRE_EXPIRATION.Name = "colSMREnAttenteFrame2GrilleDRE_EXPIRATION"
        colSMREnAttenteFrame2GrilleDRE_EXPIRATION.OptionsColumn.AllowEdit = False
        ' The DateTime type lets this column sort by date, but it has no display format, so values
        ' use the default date-and-time text.
        colSMREnAttenteFrame2GrilleDRE_EXPIRATION.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colSMREnAttenteFrame2GrilleDRE_EXPIRATION.Visible = True
        colSMREnAttenteFrame2GrilleDRE_EXPIRATION.VisibleIndex = 13
        '	Ajout de toutes les grilles à leur tabPage
        gfrmMainForm.kpFrame2_SMR1.Controls.Add(gcFrame2SMREnAttente)
        ' EndInit runs in the same order as BeginInit, so the grid, view and image editor apply
        ' their deferred settings only after everything is set up and parented.
        CType(gcFrame2SMREnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2SMREnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIICBSMREnAttenteFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) runs the suspended layout immediately, so the grid is sized to fill
        ' the panel before the procedure returns.
        gfrmMainForm.kpFrame2_SMR1.ResumeLayout(True)

    End Sub

End Module
