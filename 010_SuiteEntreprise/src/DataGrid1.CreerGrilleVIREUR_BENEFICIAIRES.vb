' Builds a read-only, multi-select DevExpress beneficiary grid at runtime and docks it to fill the
' kpFrame2_32 panel on the main form. The one routine creates the grid control, its view, eight
' columns and an image-combo editor, and stores each of them in a module-level field. It
' configures them between BeginInit/EndInit and SuspendLayout/ResumeLayout, then adds the grid to
' the panel. The grid shares the main form's context menu cmsGCFrame2 and the image collection
' icGrilles. Each call builds fresh instances and adds another grid to the panel, so the fields
' always refer to the grid built by the most recent call.
Partial Module DataGrid1

    ''' <summary>
    ''' Takes no input and returns nothing. Its only effects are the new objects stored in the
    ''' module fields and the control added to the main form's panel. The panel's layout is
    ''' suspended while the grid is set up.
    ''' </summary>
    Public Sub CreerGrilleVIREUR_BENEFICIAIRES()

        ' All objects are created before any of them is configured, because the view, the columns
        ' and the repository item refer to each other in the settings below.
        gcFrame2VirEuroBeneficiaires = New DevExpress.XtraGrid.GridControl
        gvFrame2VirEuroBeneficiaires = New DevExpress.XtraGrid.Views.Grid.GridView
        colVirEuroBeneficiairesFrame2GrilleID_BENEF = New DevExpress.XtraGrid.Columns.GridColumn
        colVirEuroBeneficiairesFrame2GrilleIMAGE = New DevExpress.XtraGrid.Columns.GridColumn
        RIICBVirEuroBeneficiairesFrame2Grille_IMAGE = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        colVirEuroBeneficiairesFrame2GrilleBENEF_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        colVirEuroBeneficiairesFrame2GrilleBENEF_RS = New DevExpress.XtraGrid.Columns.GridColumn
        colVirEuroBeneficiairesFrame2GrilleBENEF_CODEPAYS = New DevExpress.XtraGrid.Columns.GridColumn
        colVirEuroBeneficiairesFrame2GrilleBQE_NOM = New DevExpress.XtraGrid.Columns.GridColumn
        colVirEuroBeneficiairesFrame2GrilleDOB_AGENCE = New DevExpress.XtraGrid.Columns.GridColumn
        colVirEuroBeneficiairesFrame2GrilleDOB_IBAN = New DevExpress.XtraGrid.Columns.GridColumn

        ' BeginInit defers each component's internal processing until the matching EndInit calls
        ' at the end. Properties that depend on one another, such as MainView, ViewCollection and
        ' Columns, can then be set in any order without intermediate refreshes.
        CType(gcFrame2VirEuroBeneficiaires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2VirEuroBeneficiaires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIICBVirEuroBeneficiairesFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The panel stays suspended until ResumeLayout(True), so the docking and sizing below
        ' trigger a single layout pass instead of one per setting.
        gfrmMainForm.kpFrame2_32.SuspendLayout()

        'gcFrame2VirEuroBeneficiaires

        gcFrame2VirEuroBeneficiaires.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        ' With Dock set to Fill, the Location and Size below are only starting values; the panel's
        ' client area decides the grid's final bounds.
        gcFrame2VirEuroBeneficiaires.Dock = System.Windows.Forms.DockStyle.Fill
        gcFrame2VirEuroBeneficiaires.Location = New System.Drawing.Point(0, 0)
        ' The main view must also be in ViewCollection, and the view's GridControl must point back
        ' to this grid. All three links are set in this routine.
        gcFrame2VirEuroBeneficiaires.MainView = gvFrame2VirEuroBeneficiaires
        gcFrame2VirEuroBeneficiaires.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2VirEuroBeneficiaires.Name = "gcFrame2VirEuroBeneficiaires"
        ' The image-combo editor is registered with the grid's repository so that the IMAGE
        ' column's ColumnEdit can use it as its in-place editor.
        gcFrame2VirEuroBeneficiaires.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RIICBVirEuroBeneficiairesFrame2Grille_IMAGE})
        gcFrame2VirEuroBeneficiaires.Size = New System.Drawing.Size(1021, 345)
        gcFrame2VirEuroBeneficiaires.TabIndex = 4
        gcFrame2VirEuroBeneficiaires.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2VirEuroBeneficiaires})
        gcFrame2VirEuroBeneficiaires.AllowDrop = True

        'gvFrame2VirEuroBeneficiaires

        gvFrame2VirEuroBeneficiaires.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The order in this array does not decide what is shown. VisibleIndex does, and ID_BENEF
        ' never gets Visible set, so it stays hidden while its values remain available through the
        ' view.
        gvFrame2VirEuroBeneficiaires.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colVirEuroBeneficiairesFrame2GrilleID_BENEF, colVirEuroBeneficiairesFrame2GrilleIMAGE, colVirEuroBeneficiairesFrame2GrilleBENEF_CODE, colVirEuroBeneficiairesFrame2GrilleBENEF_RS, colVirEuroBeneficiairesFrame2GrilleBENEF_CODEPAYS, colVirEuroBeneficiairesFrame2GrilleBQE_NOM, colVirEuroBeneficiairesFrame2GrilleDOB_AGENCE, colVirEuroBeneficiairesFrame2GrilleDOB_IBAN})
        ' Focus is drawn around the whole row rather than a single cell, which matches
        ' EnableAppearanceFocusedCell being False below.
        gvFrame2VirEuroBeneficiaires.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        gvFrame2VirEuroBeneficiaires.GridControl = gcFrame2VirEuroBeneficiaires
        ' Column header images, such as ImageIndex 3 on the IMAGE column, are taken from this
        ' shared collection.
        gvFrame2VirEuroBeneficiaires.Images = gfrmMainForm.icGrilles
        gvFrame2VirEuroBeneficiaires.Name = "gvFrame2VirEuroBeneficiaires"
        gvFrame2VirEuroBeneficiaires.NewItemRowText = "Aucun élément n'est sélectionné"
        gvFrame2VirEuroBeneficiaires.OptionsBehavior.AllowIncrementalSearch = True
        ' Editing is disabled for the whole view, and each column also sets AllowEdit False, so
        ' the grid only displays data and supports selection.
        gvFrame2VirEuroBeneficiaires.OptionsBehavior.Editable = False
        ' This value is compared with the version stored in a saved layout when that layout is
        ' restored. Raising it lets layout-upgrade handling tell older saved layouts apart.
        gvFrame2VirEuroBeneficiaires.OptionsLayout.LayoutVersion = "1"
        gvFrame2VirEuroBeneficiaires.OptionsSelection.EnableAppearanceFocusedCell = False
        ' MultiSelect lets the user select several rows with Ctrl or Shift, so code that reads the
        ' selection has to expect more than one row handle.
        gvFrame2VirEuroBeneficiaires.OptionsSelection.MultiSelect = True
        gvFrame2VirEuroBeneficiaires.OptionsView.ShowGroupPanel = False
        gvFrame2VirEuroBeneficiaires.OptionsView.ShowIndicator = False
        ' Filtering from the column headers is turned off for every column. Incremental search,
        ' enabled above, is the remaining way to find a row by typing.
        gvFrame2VirEuroBeneficiaires.OptionsCustomization.AllowFilter = False
        gvFrame2VirEuroBeneficiaires.PaintStyleName = "Skin"
        ' Rows start sorted by ascending beneficiary code. Clicking a column header can still
        ' re-sort them, because sorting is not disabled here.
        gvFrame2VirEuroBeneficiaires.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colVirEuroBeneficiairesFrame2GrilleBENEF_CODE, DevExpress.Data.ColumnSortOrder.Ascending)})
        gvFrame2VirEuroBeneficiaires.ViewCaption = "Portefeuille"

        'colVirEuroBeneficiairesFrame2GrilleID_BENEF

        colVirEuroBeneficiairesFrame2GrilleID_BENEF.Caption = "ID_BENEF"
        ' FieldName links the column to the data field of the same name. Other code that reads
        ' cell values by field name depends on this exact string.
        colVirEuroBeneficiairesFrame2GrilleID_BENEF.FieldName = "ID_BENEF"
        colVirEuroBeneficiairesFrame2GrilleID_BENEF.Name = "colVirEuroBeneficiairesFrame2GrilleID_BENEF"
        colVirEuroBeneficiairesFrame2GrilleID_BENEF.OptionsColumn.AllowEdit = False
        colVirEuroBeneficiairesFrame2GrilleID_BENEF.OptionsColumn.AllowFocus = False
        colVirEuroBeneficiairesFrame2GrilleID_BENEF.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroBeneficiairesFrame2GrilleID_BENEF.OptionsColumn.AllowIncrementalSearch = False
        colVirEuroBeneficiairesFrame2GrilleID_BENEF.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroBeneficiairesFrame2GrilleID_BENEF.OptionsColumn.AllowMove = False
        colVirEuroBeneficiairesFrame2GrilleID_BENEF.OptionsColumn.AllowSize = False
        colVirEuroBeneficiairesFrame2GrilleID_BENEF.OptionsColumn.FixedWidth = True
        colVirEuroBeneficiairesFrame2GrilleID_BENEF.OptionsColumn.ReadOnly = True
        ' The caption is hidden and sizing, moving and customization are blocked, so the user
        ' cannot bring this hidden column back into view.
        colVirEuroBeneficiairesFrame2GrilleID_BENEF.OptionsColumn.ShowCaption = False
        colVirEuroBeneficiairesFrame2GrilleID_BENEF.OptionsColumn.ShowInCustomizationForm = False
        ' UnboundType marks the column as unbound, so its values come through the view's
        ' unbound-data mechanism. Integer fixes the type of those values.
        colVirEuroBeneficiairesFrame2GrilleID_BENEF.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]

        'colVirEuroBeneficiairesFrame2GrilleIMAGE

        colVirEuroBeneficiairesFrame2GrilleIMAGE.ColumnEdit = RIICBVirEuroBeneficiairesFrame2Grille_IMAGE
        colVirEuroBeneficiairesFrame2GrilleIMAGE.FieldName = "IMAGE"
        colVirEuroBeneficiairesFrame2GrilleIMAGE.ImageAlignment = System.Drawing.StringAlignment.Center
        ' The header shows image 3 of the view's Images collection (icGrilles) instead of text,
        ' centred by ImageAlignment.
        colVirEuroBeneficiairesFrame2GrilleIMAGE.ImageIndex = 3
        ' MinWidth and Width are both 50 and AllowSize is False, so the user cannot resize this
        ' column away from 50 pixels.
        colVirEuroBeneficiairesFrame2GrilleIMAGE.MinWidth = 50
        colVirEuroBeneficiairesFrame2GrilleIMAGE.Name = "colVirEuroBeneficiairesFrame2GrilleIMAGE"
        colVirEuroBeneficiairesFrame2GrilleIMAGE.OptionsColumn.AllowEdit = False
        colVirEuroBeneficiairesFrame2GrilleIMAGE.OptionsColumn.AllowSize = False
        ' String is the unbound type because the image-combo items below match on the string
        ' values "0" and "1".
        colVirEuroBeneficiairesFrame2GrilleIMAGE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirEuroBeneficiairesFrame2GrilleIMAGE.Visible = True
        colVirEuroBeneficiairesFrame2GrilleIMAGE.VisibleIndex = 0
        colVirEuroBeneficiairesFrame2GrilleIMAGE.Width = 50

        'RIICBVirEuroBeneficiairesFrame2Grille_IMAGE

        RIICBVirEuroBeneficiairesFrame2Grille_IMAGE.AutoHeight = False
        RIICBVirEuroBeneficiairesFrame2Grille_IMAGE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        RIICBVirEuroBeneficiairesFrame2Grille_IMAGE.CycleOnDblClick = False
        RIICBVirEuroBeneficiairesFrame2Grille_IMAGE.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        ' Each item maps a cell value to an image index with an empty description. A cell holding
        ' "0" shows image 14 and a cell holding "1" shows image 13. A value matching neither item
        ' has no item, so no glyph is drawn.
        RIICBVirEuroBeneficiairesFrame2Grille_IMAGE.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "0", 14), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "1", 13)})
        ' The large and small image lists both point to icGrilles, so the indexes 13 and 14 above
        ' refer to that one collection.
        RIICBVirEuroBeneficiairesFrame2Grille_IMAGE.LargeImages = gfrmMainForm.icGrilles
        RIICBVirEuroBeneficiairesFrame2Grille_IMAGE.Name = "RIICBVirEuroBeneficiairesFrame2Grille_IMAGE"
        ' ReadOnly together with ShowDropDown Never means the combo never opens. It only draws the
        ' glyph that matches the cell value.
        RIICBVirEuroBeneficiairesFrame2Grille_IMAGE.ReadOnly = True
        RIICBVirEuroBeneficiairesFrame2Grille_IMAGE.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        RIICBVirEuroBeneficiairesFrame2Grille_IMAGE.ShowPopupShadow = False
        RIICBVirEuroBeneficiairesFrame2Grille_IMAGE.SmallImages = gfrmMainForm.icGrilles
        ' With Ctrl+wheel scrolling off, the mouse wheel cannot cycle the cell through the items,
        ' which keeps the displayed image tied to the data.
        RIICBVirEuroBeneficiairesFrame2Grille_IMAGE.UseCtrlScroll = False

        'colVirEuroBeneficiairesFrame2GrilleBENEF_CODE

        colVirEuroBeneficiairesFrame2GrilleBENEF_CODE.AppearanceCell.Options.UseTextOptions = True
        ' Text options are enabled so that Near alignment takes effect. Codes are then
        ' left-aligned whatever their content.
        colVirEuroBeneficiairesFrame2GrilleBENEF_CODE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colVirEuroBeneficiairesFrame2GrilleBENEF_CODE.Caption = "Code bénéficiaire"
        colVirEuroBeneficiairesFrame2GrilleBENEF_CODE.FieldName = "BENEF_CODE"
        ' The minimum width of 110 sets how far automatic column sizing or the user can shrink
        ' this column, below its initial 191.
        colVirEuroBeneficiairesFrame2GrilleBENEF_CODE.MinWidth = 110
        colVirEuroBeneficiairesFrame2GrilleBENEF_CODE.Name = "colVirEuroBeneficiairesFrame2GrilleBENEF_CODE"
        colVirEuroBeneficiairesFrame2GrilleBENEF_CODE.OptionsColumn.AllowEdit = False
        colVirEuroBeneficiairesFrame2GrilleBENEF_CODE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirEuroBeneficiairesFrame2GrilleBENEF_CODE.Visible = True
        colVirEuroBeneficiairesFrame2GrilleBENEF_CODE.VisibleIndex = 1
        colVirEuroBeneficiairesFrame2GrilleBENEF_CODE.Width = 191

        'colVirEuroBeneficiairesFrame2GrilleBENEF_RS

        colVirEuroBeneficiairesFrame2GrilleBENEF_RS.Caption = "Nom ou raison sociale"
        colVirEuroBeneficiairesFrame2GrilleBENEF_RS.FieldName = "BENEF_RS"
        colVirEuroBeneficiairesFrame2GrilleBENEF_RS.MinWidth = 130
        colVirEuroBeneficiairesFrame2GrilleBENEF_RS.Name = "colVirEuroBeneficiairesFrame2GrilleBENEF_RS"
        colVirEuroBeneficiairesFrame2GrilleBENEF_RS.OptionsColumn.AllowEdit = False
        colVirEuroBeneficiairesFrame2GrilleBENEF_RS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirEuroBeneficiairesFrame2GrilleBENEF_RS.Visible = True
        colVirEuroBeneficiairesFrame2GrilleBENEF_RS.VisibleIndex = 2
        colVirEuroBeneficiairesFrame2GrilleBENEF_RS.Width = 213

        'colVirEuroBeneficiairesFrame2GrilleBENEF_CODEPAYS

        colVirEuroBeneficiairesFrame2GrilleBENEF_CODEPAYS.Caption = "Code pays"
        colVirEuroBeneficiairesFrame2GrilleBENEF_CODEPAYS.FieldName = "BENEF_CODEPAYS"
        ' Width equals MinWidth here, so the column starts at its narrowest allowed width but can
        ' still be widened.
        colVirEuroBeneficiairesFrame2GrilleBENEF_CODEPAYS.MinWidth = 80
        colVirEuroBeneficiairesFrame2GrilleBENEF_CODEPAYS.Name = "colVirEuroBeneficiairesFrame2GrilleBENEF_CODEPAYS"
        colVirEuroBeneficiairesFrame2GrilleBENEF_CODEPAYS.OptionsColumn.AllowEdit = False
        colVirEuroBeneficiairesFrame2GrilleBENEF_CODEPAYS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroBeneficiairesFrame2GrilleBENEF_CODEPAYS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        ' ReadOnly repeats AllowEdit False at the column level. Either setting alone keeps the
        ' cell from being edited.
        colVirEuroBeneficiairesFrame2GrilleBENEF_CODEPAYS.OptionsColumn.ReadOnly = True
        colVirEuroBeneficiairesFrame2GrilleBENEF_CODEPAYS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirEuroBeneficiairesFrame2GrilleBENEF_CODEPAYS.Visible = True
        colVirEuroBeneficiairesFrame2GrilleBENEF_CODEPAYS.VisibleIndex = 3
        colVirEuroBeneficiairesFrame2GrilleBENEF_CODEPAYS.Width = 80

        'colVirEuroBeneficiairesFrame2GrilleBQE_NOM

        colVirEuroBeneficiairesFrame2GrilleBQE_NOM.Caption = "Banque"
        colVirEuroBeneficiairesFrame2GrilleBQE_NOM.FieldName = "BQE_NOM"
        colVirEuroBeneficiairesFrame2GrilleBQE_NOM.MinWidth = 65
        colVirEuroBeneficiairesFrame2GrilleBQE_NOM.Name = "colVirEuroBeneficiairesFrame2GrilleBQE_NOM"
        colVirEuroBeneficiairesFrame2GrilleBQE_NOM.OptionsColumn.AllowEdit = False
        colVirEuroBeneficiairesFrame2GrilleBQE_NOM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroBeneficiairesFrame2GrilleBQE_NOM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroBeneficiairesFrame2GrilleBQE_NOM.OptionsColumn.ReadOnly = True
        colVirEuroBeneficiairesFrame2GrilleBQE_NOM.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirEuroBeneficiairesFrame2GrilleBQE_NOM.Visible = True
        colVirEuroBeneficiairesFrame2GrilleBQE_NOM.VisibleIndex = 4
        colVirEuroBeneficiairesFrame2GrilleBQE_NOM.Width = 115

        'colVirEuroBeneficiairesFrame2GrilleDOB_AGENCE

        colVirEuroBeneficiairesFrame2GrilleDOB_AGENCE.Caption = "Libellé compte bancaire"
        colVirEuroBeneficiairesFrame2GrilleDOB_AGENCE.FieldName = "DOB_AGENCE"
        colVirEuroBeneficiairesFrame2GrilleDOB_AGENCE.MinWidth = 140
        colVirEuroBeneficiairesFrame2GrilleDOB_AGENCE.Name = "colVirEuroBeneficiairesFrame2GrilleDOB_AGENCE"
        colVirEuroBeneficiairesFrame2GrilleDOB_AGENCE.OptionsColumn.AllowEdit = False
        colVirEuroBeneficiairesFrame2GrilleDOB_AGENCE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroBeneficiairesFrame2GrilleDOB_AGENCE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroBeneficiairesFrame2GrilleDOB_AGENCE.OptionsColumn.ReadOnly = True
        ' This column is excluded from the customization form, so if the user hides it, it cannot
        ' be brought back from there.
        colVirEuroBeneficiairesFrame2GrilleDOB_AGENCE.OptionsColumn.ShowInCustomizationForm = False
        colVirEuroBeneficiairesFrame2GrilleDOB_AGENCE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirEuroBeneficiairesFrame2GrilleDOB_AGENCE.Visible = True
        colVirEuroBeneficiairesFrame2GrilleDOB_AGENCE.VisibleIndex = 5
        colVirEuroBeneficiairesFrame2GrilleDOB_AGENCE.Width = 145

        'colVirEuroBeneficiairesFrame2GrilleDOB_IBAN

        colVirEuroBeneficiairesFrame2GrilleDOB_IBAN.Caption = "IBAN"
        colVirEuroBeneficiairesFrame2GrilleDOB_IBAN.FieldName = "DOB_IBAN"
        colVirEuroBeneficiairesFrame2GrilleDOB_IBAN.MinWidth = 50
        colVirEuroBeneficiairesFrame2GrilleDOB_IBAN.Name = "colVirEuroBeneficiairesFrame2GrilleDOB_IBAN"
        colVirEuroBeneficiairesFrame2GrilleDOB_IBAN.OptionsColumn.AllowEdit = False
        colVirEuroBeneficiairesFrame2GrilleDOB_IBAN.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroBeneficiairesFrame2GrilleDOB_IBAN.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirEuroBeneficiairesFrame2GrilleDOB_IBAN.OptionsColumn.ReadOnly = True
        colVirEuroBeneficiairesFrame2GrilleDOB_IBAN.OptionsColumn.ShowInCustomizationForm = False
        colVirEuroBeneficiairesFrame2GrilleDOB_IBAN.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirEuroBeneficiairesFrame2GrilleDOB_IBAN.Visible = True
        colVirEuroBeneficiairesFrame2GrilleDOB_IBAN.VisibleIndex = 6
        ' The visible widths add up to 50+191+213+80+115+145+241 = 1035 against a 1021-pixel grid.
        ' Under the view's default automatic column width they work as proportions, and each
        ' column is scaled by about 1021/1035, subject to its MinWidth.
        colVirEuroBeneficiairesFrame2GrilleDOB_IBAN.Width = 241

        'Frame2

        gfrmMainForm.kpFrame2_32.Controls.Add(gcFrame2VirEuroBeneficiaires)

        ' EndInit runs after the grid is added to the panel, so the deferred settings are applied
        ' once the control has its parent. The order of these three calls mirrors the earlier
        ' BeginInit calls.
        CType(gcFrame2VirEuroBeneficiaires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2VirEuroBeneficiaires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIICBVirEuroBeneficiairesFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) performs the pending layout right away, so the Fill docking sizes the
        ' grid to the panel before the routine returns.
        gfrmMainForm.kpFrame2_32.ResumeLayout(True)

    End Sub

    ''' <summary>
    ''' Because the fields are declared WithEvents, every reassignment in the routine detaches any
    ''' Handles-based handlers from the old instance and attaches them to the new one.
    ''' </summary>
    Friend WithEvents colVirEuroBeneficiairesFrame2GrilleID_BENEF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroBeneficiairesFrame2GrilleIMAGE As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' This repository item is shared through the grid's RepositoryItems. Replacing it here without
    ''' also updating the IMAGE column's ColumnEdit would separate the column from its editor.
    ''' </summary>
    Friend WithEvents RIICBVirEuroBeneficiairesFrame2Grille_IMAGE As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colVirEuroBeneficiairesFrame2GrilleBENEF_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroBeneficiairesFrame2GrilleBENEF_RS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroBeneficiairesFrame2GrilleBENEF_CODEPAYS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroBeneficiairesFrame2GrilleBQE_NOM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroBeneficiairesFrame2GrilleDOB_AGENCE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroBeneficiairesFrame2GrilleDOB_IBAN As DevExpress.XtraGrid.Columns.GridColumn

End Module
