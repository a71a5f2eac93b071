' Builds a read-only DevExpress grid in code that lists the beneficiaries of frame 2 for an MT101,
' and docks it into the kpFrame2_RFT2 panel of the main form. CreerGrilleMT101_BENEFICIAIRES
' creates the grid control, its single GridView, eight columns and an image combo editor. All of
' their properties are set between BeginInit/EndInit and SuspendLayout/ResumeLayout, and the grid
' is then added to the panel. Every control is kept in a module-level WithEvents field, so other
' code in the DataGrid1 module can reach it and handle its events through Handles clauses. The
' image list icGrilles, the context menu cmsGCFrame2 and the panel all come from gfrmMainForm, so
' that form must exist before the method runs.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Partial Module DataGrid1

#Region " Création de la grille des bénéficiaires de la frame 2 MT101 "
    ''' <summary>
    ''' Each call of CreerGrilleMT101_BENEFICIAIRES assigns a new GridControl here and adds it to
    ''' the panel, so the method should run only once per panel. Any later call puts a second grid
    ''' beside the first one.
    ''' </summary>
    Friend WithEvents gcFrame2MT101Beneficiaires As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame2MT101Beneficiaires As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colMT101BeneficiairesFrame2GrilleID_BENEF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101BeneficiairesFrame2GrilleIMAGE As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Shared editor for the IMAGE column. It turns the cell value into an icon from icGrilles
    ''' instead of showing text.
    ''' </summary>
    Friend WithEvents RIICBMT101BeneficiairesFrame2Grille_IMAGE As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    ' CIs en attente par rapport à un MT101 transmis
    Friend WithEvents colMT101EnAttenteFrame2GrilleVIR_REPERE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101EnAttenteFrame2GrilleVIR_QUALIFIANT_MONTANT_ORDRE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101EnAttenteFrame2GrilleVIR_FRAIS_TEXT As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' Creates all the objects first, then sets them up, and attaches the grid to the panel only
    ''' after every column and editor is configured. The setup happens inside the init/layout
    ''' suspension, so the grid lays itself out once, at the end.
    ''' </summary>
    Public Sub CreerGrilleMT101_BENEFICIAIRES()

        gcFrame2MT101Beneficiaires = New DevExpress.XtraGrid.GridControl
        gvFrame2MT101Beneficiaires = New DevExpress.XtraGrid.Views.Grid.GridView
        colMT101BeneficiairesFrame2GrilleID_BENEF = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101BeneficiairesFrame2GrilleIMAGE = New DevExpress.XtraGrid.Columns.GridColumn
        RIICBMT101BeneficiairesFrame2Grille_IMAGE = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        colMT101BeneficiairesFrame2GrilleBENEF_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101BeneficiairesFrame2GrilleBENEF_RS = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101BeneficiairesFrame2GrilleBENEF_CODEPAYS = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101BeneficiairesFrame2GrilleBQE_NOM = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101BeneficiairesFrame2GrilleDOB_AGENCE = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101BeneficiairesFrame2GrilleDOB_IBAN = New DevExpress.XtraGrid.Columns.GridColumn

        ' BeginInit on the grid, the view and the repository item holds back their internal
        ' updates until the matching EndInit calls below. Properties can therefore be set in any
        ' order without an early repaint or data refresh.
        CType(gcFrame2MT101Beneficiaires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2MT101Beneficiaires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIICBMT101BeneficiairesFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The panel's layout is suspended so that adding a docked control does not relayout it
        ' before the grid is complete.
        gfrmMainForm.kpFrame2_RFT2.SuspendLayout()

        '
        'gcFrame2MT101Beneficiaires
        '
        gcFrame2MT101Beneficiaires.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        ' Dock Fill makes the grid take up the whole panel, so the Location and Size set below act
        ' only as starting values.
        gcFrame2MT101Beneficiaires.Dock = System.Windows.Forms.DockStyle.Fill
        gcFrame2MT101Beneficiaires.Location = New System.Drawing.Point(0, 0)
        ' MainView must be the same view that is registered in ViewCollection below. Otherwise the
        ' grid would not own the view it displays.
        gcFrame2MT101Beneficiaires.MainView = gvFrame2MT101Beneficiaires
        gcFrame2MT101Beneficiaires.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2MT101Beneficiaires.Name = "gcFrame2MT101Beneficiaires"
        ' The image combo is registered with the grid here so that the IMAGE column can use it
        ' through ColumnEdit.
        gcFrame2MT101Beneficiaires.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RIICBMT101BeneficiairesFrame2Grille_IMAGE})
        gcFrame2MT101Beneficiaires.Size = New System.Drawing.Size(1032, 386)
        gcFrame2MT101Beneficiaires.TabIndex = 5
        gcFrame2MT101Beneficiaires.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2MT101Beneficiaires})
        '
        'gvFrame2MT101Beneficiaires
        '
        gvFrame2MT101Beneficiaires.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The order of this array does not decide the display order, because VisibleIndex does.
        ' ID_BENEF never gets Visible = True, so it stays out of the display while still belonging
        ' to the view.
        gvFrame2MT101Beneficiaires.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colMT101BeneficiairesFrame2GrilleID_BENEF, colMT101BeneficiairesFrame2GrilleIMAGE, colMT101BeneficiairesFrame2GrilleBENEF_CODE, colMT101BeneficiairesFrame2GrilleBENEF_RS, colMT101BeneficiairesFrame2GrilleBENEF_CODEPAYS, colMT101BeneficiairesFrame2GrilleBQE_NOM, colMT101BeneficiairesFrame2GrilleDOB_AGENCE, colMT101BeneficiairesFrame2GrilleDOB_IBAN})
        gvFrame2MT101Beneficiaires.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        gvFrame2MT101Beneficiaires.GridControl = gcFrame2MT101Beneficiaires
        ' The view's image list supplies the header image chosen by ImageIndex on the IMAGE
        ' column.
        gvFrame2MT101Beneficiaires.Images = gfrmMainForm.icGrilles
        gvFrame2MT101Beneficiaires.Name = "gvFrame2MT101Beneficiaires"
        gvFrame2MT101Beneficiaires.NewItemRowText = "Aucun élément n'est sélectionné"
        gvFrame2MT101Beneficiaires.OptionsBehavior.AllowIncrementalSearch = True
        ' Editable False makes the whole view read-only, whatever the AllowEdit setting on each
        ' column.
        gvFrame2MT101Beneficiaires.OptionsBehavior.Editable = False
        ' The layout version is stored with any saved layout. Changing it marks previously saved
        ' layouts as older ones when they are restored.
        gvFrame2MT101Beneficiaires.OptionsLayout.LayoutVersion = "1"
        gvFrame2MT101Beneficiaires.OptionsSelection.EnableAppearanceFocusedCell = False
        ' MultiSelect lets the user select several beneficiary rows at once, for example with
        ' Ctrl-click or Shift-click.
        gvFrame2MT101Beneficiaires.OptionsSelection.MultiSelect = True
        gvFrame2MT101Beneficiaires.OptionsView.ShowGroupPanel = False
        gvFrame2MT101Beneficiaires.OptionsView.ShowIndicator = False
        ' With filtering turned off and the group panel hidden, users can only sort and search;
        ' they cannot filter or group.
        gvFrame2MT101Beneficiaires.OptionsCustomization.AllowFilter = False
        gvFrame2MT101Beneficiaires.PaintStyleName = "Skin"
        ' Rows are sorted by beneficiary code in ascending order by default, which matches the
        ' first text column shown after the icon.
        gvFrame2MT101Beneficiaires.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colMT101BeneficiairesFrame2GrilleBENEF_CODE, DevExpress.Data.ColumnSortOrder.Ascending)})
        gvFrame2MT101Beneficiaires.ViewCaption = "Portefeuille"
        '
        'colMT101BeneficiairesFrame2GrilleID_BENEF
        '
        colMT101BeneficiairesFrame2GrilleID_BENEF.Caption = "ID_BENEF"
        ' ID_BENEF is a hidden column with no caption, and it cannot be focused, searched, moved
        ' or resized. Since it is not shown in the customization form, the user cannot bring it
        ' back into view.
        colMT101BeneficiairesFrame2GrilleID_BENEF.FieldName = "ID_BENEF"
        colMT101BeneficiairesFrame2GrilleID_BENEF.Name = "colMT101BeneficiairesFrame2GrilleID_BENEF"
        colMT101BeneficiairesFrame2GrilleID_BENEF.OptionsColumn.AllowEdit = False
        colMT101BeneficiairesFrame2GrilleID_BENEF.OptionsColumn.AllowFocus = False
        colMT101BeneficiairesFrame2GrilleID_BENEF.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101BeneficiairesFrame2GrilleID_BENEF.OptionsColumn.AllowIncrementalSearch = False
        colMT101BeneficiairesFrame2GrilleID_BENEF.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101BeneficiairesFrame2GrilleID_BENEF.OptionsColumn.AllowMove = False
        colMT101BeneficiairesFrame2GrilleID_BENEF.OptionsColumn.AllowSize = False
        colMT101BeneficiairesFrame2GrilleID_BENEF.OptionsColumn.FixedWidth = True
        colMT101BeneficiairesFrame2GrilleID_BENEF.OptionsColumn.ReadOnly = True
        colMT101BeneficiairesFrame2GrilleID_BENEF.OptionsColumn.ShowCaption = False
        colMT101BeneficiairesFrame2GrilleID_BENEF.OptionsColumn.ShowInCustomizationForm = False
        colMT101BeneficiairesFrame2GrilleID_BENEF.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        '
        'colMT101BeneficiairesFrame2GrilleIMAGE
        '
        colMT101BeneficiairesFrame2GrilleIMAGE.ColumnEdit = RIICBMT101BeneficiairesFrame2Grille_IMAGE
        ' The IMAGE column has no caption. Its header shows image 3 of icGrilles instead, centered
        ' by ImageAlignment.
        colMT101BeneficiairesFrame2GrilleIMAGE.FieldName = "IMAGE"
        colMT101BeneficiairesFrame2GrilleIMAGE.ImageAlignment = System.Drawing.StringAlignment.Center
        colMT101BeneficiairesFrame2GrilleIMAGE.ImageIndex = 3
        ' MinWidth and Width are both 50 and AllowSize is False, so this column keeps a fixed
        ' 50-pixel width.
        colMT101BeneficiairesFrame2GrilleIMAGE.MinWidth = 50
        colMT101BeneficiairesFrame2GrilleIMAGE.Name = "colMT101BeneficiairesFrame2GrilleIMAGE"
        colMT101BeneficiairesFrame2GrilleIMAGE.OptionsColumn.AllowEdit = False
        colMT101BeneficiairesFrame2GrilleIMAGE.OptionsColumn.AllowSize = False
        colMT101BeneficiairesFrame2GrilleIMAGE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colMT101BeneficiairesFrame2GrilleIMAGE.Visible = True
        ' VisibleIndex 0 puts the icon first. The visible columns then run from 0 to 6 with no
        ' gaps, seven in all, because ID_BENEF is hidden.
        colMT101BeneficiairesFrame2GrilleIMAGE.VisibleIndex = 0
        colMT101BeneficiairesFrame2GrilleIMAGE.Width = 50
        '
        'RIICBMT101BeneficiairesFrame2Grille_IMAGE
        '
        RIICBMT101BeneficiairesFrame2Grille_IMAGE.AutoHeight = False
        ' The combo button exists, but ShowDropDown Never and ReadOnly mean no list ever opens.
        ' The editor only draws the glyph.
        RIICBMT101BeneficiairesFrame2Grille_IMAGE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' Turning off CycleOnDblClick stops a double-click from stepping the cell to the next item
        ' value.
        RIICBMT101BeneficiairesFrame2Grille_IMAGE.CycleOnDblClick = False
        RIICBMT101BeneficiairesFrame2Grille_IMAGE.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        ' The descriptions are empty, so only the image shows. A cell value of "0" draws image 14
        ' of icGrilles and "1" draws image 13. For example, a row whose IMAGE is "1" shows icon 13
        ' centered in the cell.
        RIICBMT101BeneficiairesFrame2Grille_IMAGE.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "0", 14), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "1", 13)})
        RIICBMT101BeneficiairesFrame2Grille_IMAGE.LargeImages = gfrmMainForm.icGrilles
        RIICBMT101BeneficiairesFrame2Grille_IMAGE.Name = "RIICBMT101BeneficiairesFrame2Grille_IMAGE"
        RIICBMT101BeneficiairesFrame2Grille_IMAGE.ReadOnly = True
        RIICBMT101BeneficiairesFrame2Grille_IMAGE.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        RIICBMT101BeneficiairesFrame2Grille_IMAGE.ShowPopupShadow = False
        ' Small and large images both point to icGrilles, so the glyph comes from the same list
        ' whichever size the editor asks for.
        RIICBMT101BeneficiairesFrame2Grille_IMAGE.SmallImages = gfrmMainForm.icGrilles
        RIICBMT101BeneficiairesFrame2Grille_IMAGE.UseCtrlScroll = False

        'BENEF_CODE
        colMT101BeneficiairesFrame2GrilleBENEF_CODE.AppearanceCell.Options.UseTextOptions = True
        ' UseTextOptions must be True, or the Near alignment set just after it would be ignored.
        colMT101BeneficiairesFrame2GrilleBENEF_CODE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colMT101BeneficiairesFrame2GrilleBENEF_CODE.Caption = "Code bénéficiaire"
        colMT101BeneficiairesFrame2GrilleBENEF_CODE.FieldName = "BENEF_CODE"
        ' MinWidth sets how narrow the user can drag the column, while Width sets its starting
        ' width.
        colMT101BeneficiairesFrame2GrilleBENEF_CODE.MinWidth = 110
        colMT101BeneficiairesFrame2GrilleBENEF_CODE.Name = "colMT101BeneficiairesFrame2GrilleBENEF_CODE"
        colMT101BeneficiairesFrame2GrilleBENEF_CODE.OptionsColumn.AllowEdit = False
        colMT101BeneficiairesFrame2GrilleBENEF_CODE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colMT101BeneficiairesFrame2GrilleBENEF_CODE.Visible = True
        colMT101BeneficiairesFrame2GrilleBENEF_CODE.VisibleIndex = 1
        colMT101BeneficiairesFrame2GrilleBENEF_CODE.Width = 167
        'BENEF_RS
        colMT101BeneficiairesFrame2GrilleBENEF_RS.Caption = "Nom ou raison sociale"
        colMT101BeneficiairesFrame2GrilleBENEF_RS.FieldName = "BENEF_RS"
        colMT101BeneficiairesFrame2GrilleBENEF_RS.MinWidth = 130
        colMT101BeneficiairesFrame2GrilleBENEF_RS.Name = "colMT101BeneficiairesFrame2GrilleBENEF_RS"
        colMT101BeneficiairesFrame2GrilleBENEF_RS.OptionsColumn.AllowEdit = False
        colMT101BeneficiairesFrame2GrilleBENEF_RS.UnboundType = DevExpress.Data.UnboundColumnType.String
        colMT101BeneficiairesFrame2GrilleBENEF_RS.Visible = True
        colMT101BeneficiairesFrame2GrilleBENEF_RS.VisibleIndex = 2
        colMT101BeneficiairesFrame2GrilleBENEF_RS.Width = 186
        'BENEF_CODEPAYS
        colMT101BeneficiairesFrame2GrilleBENEF_CODEPAYS.Caption = "Code pays"
        colMT101BeneficiairesFrame2GrilleBENEF_CODEPAYS.FieldName = "BENEF_CODEPAYS"
        colMT101BeneficiairesFrame2GrilleBENEF_CODEPAYS.MinWidth = 80
        colMT101BeneficiairesFrame2GrilleBENEF_CODEPAYS.Name = "colMT101BeneficiairesFrame2GrilleBENEF_CODEPAYS"
        colMT101BeneficiairesFrame2GrilleBENEF_CODEPAYS.OptionsColumn.AllowEdit = False
        ' Grouping and cell merging are turned off for this column, as they are for the bank,
        ' account label and IBAN columns.
        colMT101BeneficiairesFrame2GrilleBENEF_CODEPAYS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101BeneficiairesFrame2GrilleBENEF_CODEPAYS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101BeneficiairesFrame2GrilleBENEF_CODEPAYS.OptionsColumn.ReadOnly = True
        colMT101BeneficiairesFrame2GrilleBENEF_CODEPAYS.UnboundType = DevExpress.Data.UnboundColumnType.String
        colMT101BeneficiairesFrame2GrilleBENEF_CODEPAYS.Visible = True
        colMT101BeneficiairesFrame2GrilleBENEF_CODEPAYS.VisibleIndex = 3
        colMT101BeneficiairesFrame2GrilleBENEF_CODEPAYS.Width = 80

        'BQE_NOM
        colMT101BeneficiairesFrame2GrilleBQE_NOM.Caption = "Banque"
        colMT101BeneficiairesFrame2GrilleBQE_NOM.FieldName = "BQE_NOM"
        colMT101BeneficiairesFrame2GrilleBQE_NOM.MinWidth = 65
        colMT101BeneficiairesFrame2GrilleBQE_NOM.Name = "colMT101BeneficiairesFrame2GrilleBQE_NOM"
        colMT101BeneficiairesFrame2GrilleBQE_NOM.OptionsColumn.AllowEdit = False
        colMT101BeneficiairesFrame2GrilleBQE_NOM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101BeneficiairesFrame2GrilleBQE_NOM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101BeneficiairesFrame2GrilleBQE_NOM.OptionsColumn.ReadOnly = True
        colMT101BeneficiairesFrame2GrilleBQE_NOM.UnboundType = DevExpress.Data.UnboundColumnType.String
        colMT101BeneficiairesFrame2GrilleBQE_NOM.Visible = True
        colMT101BeneficiairesFrame2GrilleBQE_NOM.VisibleIndex = 4
        colMT101BeneficiairesFrame2GrilleBQE_NOM.Width = 144
        'DOB_AGENCE
        colMT101BeneficiairesFrame2GrilleDOB_AGENCE.Caption = "Libellé compte bancaire"
        ' The DOB_AGENCE field is shown under the caption for the bank account label.
        colMT101BeneficiairesFrame2GrilleDOB_AGENCE.FieldName = "DOB_AGENCE"
        colMT101BeneficiairesFrame2GrilleDOB_AGENCE.MinWidth = 140
        colMT101BeneficiairesFrame2GrilleDOB_AGENCE.Name = "colMT101BeneficiairesFrame2GrilleDOB_AGENCE"
        colMT101BeneficiairesFrame2GrilleDOB_AGENCE.OptionsColumn.AllowEdit = False
        colMT101BeneficiairesFrame2GrilleDOB_AGENCE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101BeneficiairesFrame2GrilleDOB_AGENCE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101BeneficiairesFrame2GrilleDOB_AGENCE.OptionsColumn.ReadOnly = True
        ' Like DOB_IBAN, this column is left out of the customization form. If a user hides it,
        ' that form offers no way to show it again.
        colMT101BeneficiairesFrame2GrilleDOB_AGENCE.OptionsColumn.ShowInCustomizationForm = False
        colMT101BeneficiairesFrame2GrilleDOB_AGENCE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colMT101BeneficiairesFrame2GrilleDOB_AGENCE.Visible = True
        colMT101BeneficiairesFrame2GrilleDOB_AGENCE.VisibleIndex = 5
        colMT101BeneficiairesFrame2GrilleDOB_AGENCE.Width = 207
        'DOB_IBAN
        colMT101BeneficiairesFrame2GrilleDOB_IBAN.Caption = "IBAN"
        colMT101BeneficiairesFrame2GrilleDOB_IBAN.FieldName = "DOB_IBAN"
        colMT101BeneficiairesFrame2GrilleDOB_IBAN.MinWidth = 50
        colMT101BeneficiairesFrame2GrilleDOB_IBAN.Name = "colMT101BeneficiairesFrame2GrilleDOB_IBAN"
        colMT101BeneficiairesFrame2GrilleDOB_IBAN.OptionsColumn.AllowEdit = False
        colMT101BeneficiairesFrame2GrilleDOB_IBAN.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101BeneficiairesFrame2GrilleDOB_IBAN.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101BeneficiairesFrame2GrilleDOB_IBAN.OptionsColumn.ReadOnly = True
        colMT101BeneficiairesFrame2GrilleDOB_IBAN.OptionsColumn.ShowInCustomizationForm = False
        colMT101BeneficiairesFrame2GrilleDOB_IBAN.UnboundType = DevExpress.Data.UnboundColumnType.String
        colMT101BeneficiairesFrame2GrilleDOB_IBAN.Visible = True
        colMT101BeneficiairesFrame2GrilleDOB_IBAN.VisibleIndex = 6
        ' The visible widths add up to 1053 (50+167+186+80+144+207+219), a little more than the
        ' 1032-pixel grid. With the view's default column auto-width, these widths act as
        ' proportions and are scaled to fit the panel.
        colMT101BeneficiairesFrame2GrilleDOB_IBAN.Width = 219

        ' The grid is added to the panel before EndInit, while the panel's layout is still
        ' suspended.
        gfrmMainForm.kpFrame2_RFT2.Controls.Add(gcFrame2MT101Beneficiaires)
        ' EndInit runs on the grid, then the view, then the editor, which applies all the
        ' properties held back since BeginInit.
        CType(gcFrame2MT101Beneficiaires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2MT101Beneficiaires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIICBMT101BeneficiairesFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) carries out the pending layout right away, so the docked grid fills
        ' the panel as soon as this method returns.
        gfrmMainForm.kpFrame2_RFT2.ResumeLayout(True)
    End Sub
#End Region

End Module
