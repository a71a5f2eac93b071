' Builds at runtime the read-only DevExpress grid that lists SCT beneficiaries and places it
' inside the main form's kpFrame2_SCT2 panel. It creates one grid control, one grid view, nine
' columns and one image combo editor, and stores them in module-level fields. It then wires them
' to each other, to the main form's context menu and to its image collection. All settings are
' applied between BeginInit and EndInit while the panel's layout is suspended. The procedure
' assigns no data source. Each call creates new instances and adds another grid to the panel, and
' the fields then point to the newest one.
Option Explicit On

Imports System.ComponentModel
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports SuiteEntreprise.General
Imports SuiteEntreprise.Bordereaux
Imports System.Data.OleDb
Imports vb = Microsoft.VisualBasic

Partial Module DataGrid1


#Region "Creation des grilles"

    ''' <summary>
    ''' Constitution de la grille des bénéficiaires SCT
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub CreerGrilleSCT_BENEFICIAIRES()
        ' Every object is created before any property is set, because later assignments refer to
        ' each other: the grid's MainView, the view's column list and the image column's
        ' ColumnEdit.
        gcFrame2SCTBeneficiaires = New GridControl
        gvFrame2SCTBeneficiaires = New GridView
        colSCTBeneficiairesFrame2GrilleID_BENEF = New GridColumn
        colSCTBeneficiairesFrame2GrilleIMAGE = New GridColumn
        RIICBSCTBeneficiairesFrame2Grille_IMAGE = New RepositoryItemImageComboBox
        colSCTBeneficiairesFrame2GrilleBENEF_CODE = New GridColumn
        colSCTBeneficiairesFrame2GrilleBENEF_RS = New GridColumn
        colSCTBeneficiairesFrame2GrilleBENEF_CODEPAYS = New GridColumn
        colSCTBeneficiairesFrame2GrilleBQE_NOM = New GridColumn
        colSCTBeneficiairesFrame2GrilleDOB_AGENCE = New GridColumn
        colSCTBeneficiairesFrame2GrilleDOB_IBAN = New GridColumn
        colSCTBeneficiairesFrame2GrilleNOM_GROUPE = New GridColumn

        ' BeginInit on the grid, the view and the editor defers their internal updates until the
        ' matching EndInit calls below. SuspendLayout keeps the panel from laying itself out again
        ' while the grid is configured and added.
        CType(gcFrame2SCTBeneficiaires, ISupportInitialize).BeginInit()
        CType(gvFrame2SCTBeneficiaires, ISupportInitialize).BeginInit()
        CType(RIICBSCTBeneficiairesFrame2Grille_IMAGE, ISupportInitialize).BeginInit()
        gfrmMainForm.kpFrame2_SCT2.SuspendLayout()

        'gcFrame2SCTBeneficiaires
        '
        gcFrame2SCTBeneficiaires.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        ' The grid uses the main form's cmsGCFrame2 context menu. With Dock set to Fill, the panel
        ' sizes the grid, so the Location and Size set here are only initial values that the
        ' docking replaces.
        gcFrame2SCTBeneficiaires.Dock = DockStyle.Fill
        gcFrame2SCTBeneficiaires.Location = New Point(0, 0)
        ' The view is registered both as MainView and in ViewCollection, and is also given this
        ' grid as its GridControl, so the grid and view refer to each other.
        gcFrame2SCTBeneficiaires.MainView = gvFrame2SCTBeneficiaires
        gcFrame2SCTBeneficiaires.Margin = New Padding(0)
        gcFrame2SCTBeneficiaires.Name = "gcFrame2SCTBeneficiaires"
        ' The image editor is registered in the grid's own RepositoryItems collection before the
        ' IMAGE column uses it as its ColumnEdit.
        gcFrame2SCTBeneficiaires.RepositoryItems.AddRange(New RepositoryItem() {RIICBSCTBeneficiairesFrame2Grille_IMAGE})
        gcFrame2SCTBeneficiaires.Size = New Size(1035, 362)
        gcFrame2SCTBeneficiaires.TabIndex = 5
        gcFrame2SCTBeneficiaires.ViewCollection.AddRange(New BaseView() {gvFrame2SCTBeneficiaires})
        ' AllowDrop only lets the grid receive drop events; this procedure attaches no drag or
        ' drop handler.
        gcFrame2SCTBeneficiaires.AllowDrop = True

        'gvFrame2SCTBeneficiaires
        '
        gvFrame2SCTBeneficiaires.BorderStyle = BorderStyles.NoBorder
        ' The order of this array is not the display order, which comes from each column's
        ' VisibleIndex. ID_BENEF, BQE_NOM and NOM_GROUPE are never made Visible, so they start
        ' hidden, but their values can still be read through the view.
        gvFrame2SCTBeneficiaires.Columns.AddRange(New GridColumn() {colSCTBeneficiairesFrame2GrilleID_BENEF, colSCTBeneficiairesFrame2GrilleIMAGE, colSCTBeneficiairesFrame2GrilleBENEF_CODE, colSCTBeneficiairesFrame2GrilleBENEF_RS, colSCTBeneficiairesFrame2GrilleBENEF_CODEPAYS, colSCTBeneficiairesFrame2GrilleBQE_NOM, colSCTBeneficiairesFrame2GrilleDOB_AGENCE, colSCTBeneficiairesFrame2GrilleDOB_IBAN, colSCTBeneficiairesFrame2GrilleNOM_GROUPE})
        gvFrame2SCTBeneficiaires.FocusRectStyle = DrawFocusRectStyle.RowFocus
        gvFrame2SCTBeneficiaires.GridControl = gcFrame2SCTBeneficiaires
        gvFrame2SCTBeneficiaires.Images = gfrmMainForm.icGrilles
        gvFrame2SCTBeneficiaires.Name = "gvFrame2SCTBeneficiaires"
        gvFrame2SCTBeneficiaires.NewItemRowText = "Aucun élément n'est sélectionné"
        gvFrame2SCTBeneficiaires.OptionsBehavior.AllowIncrementalSearch = True
        ' With Editable False, no cell can be edited whatever the column options say. MultiSelect
        ' lets the user select several beneficiary rows at once.
        gvFrame2SCTBeneficiaires.OptionsBehavior.Editable = False
        gvFrame2SCTBeneficiaires.OptionsCustomization.AllowFilter = False
        ' Saved layouts carry this version string, so code that restores layouts can tell a layout
        ' saved under a different version.
        gvFrame2SCTBeneficiaires.OptionsLayout.LayoutVersion = "1"
        gvFrame2SCTBeneficiaires.OptionsSelection.EnableAppearanceFocusedCell = False
        gvFrame2SCTBeneficiaires.OptionsSelection.MultiSelect = True
        gvFrame2SCTBeneficiaires.OptionsView.ShowGroupPanel = False
        gvFrame2SCTBeneficiaires.OptionsView.ShowIndicator = False
        gvFrame2SCTBeneficiaires.PaintStyleName = "Skin"
        ' Rows are sorted ascending on BENEF_CODE by default, whatever order the data arrives in.
        ' For example, a code "A001" is listed before "B002".
        gvFrame2SCTBeneficiaires.SortInfo.AddRange(New GridColumnSortInfo() {New GridColumnSortInfo(colSCTBeneficiairesFrame2GrilleBENEF_CODE, ColumnSortOrder.Ascending)})
        gvFrame2SCTBeneficiaires.ViewCaption = "Portefeuille"

        '
        'colSCTBeneficiairesFrame2GrilleID_BENEF
        '
        colSCTBeneficiairesFrame2GrilleID_BENEF.Caption = "ID_BENEF"
        ' ID_BENEF has no caption shown and cannot be focused, moved, resized or used for
        ' incremental search. It is also left out of the customization form, so it cannot be made
        ' visible from there.
        colSCTBeneficiairesFrame2GrilleID_BENEF.FieldName = "ID_BENEF"
        colSCTBeneficiairesFrame2GrilleID_BENEF.Name = "colSCTBeneficiairesFrame2GrilleID_BENEF"
        colSCTBeneficiairesFrame2GrilleID_BENEF.OptionsColumn.AllowEdit = False
        colSCTBeneficiairesFrame2GrilleID_BENEF.OptionsColumn.AllowFocus = False
        colSCTBeneficiairesFrame2GrilleID_BENEF.OptionsColumn.AllowGroup = DefaultBoolean.False
        colSCTBeneficiairesFrame2GrilleID_BENEF.OptionsColumn.AllowIncrementalSearch = False
        colSCTBeneficiairesFrame2GrilleID_BENEF.OptionsColumn.AllowMerge = DefaultBoolean.False
        colSCTBeneficiairesFrame2GrilleID_BENEF.OptionsColumn.AllowMove = False
        colSCTBeneficiairesFrame2GrilleID_BENEF.OptionsColumn.AllowSize = False
        colSCTBeneficiairesFrame2GrilleID_BENEF.OptionsColumn.FixedWidth = True
        colSCTBeneficiairesFrame2GrilleID_BENEF.OptionsColumn.ReadOnly = True
        colSCTBeneficiairesFrame2GrilleID_BENEF.OptionsColumn.ShowCaption = False
        colSCTBeneficiairesFrame2GrilleID_BENEF.OptionsColumn.ShowInCustomizationForm = False
        colSCTBeneficiairesFrame2GrilleID_BENEF.UnboundType = UnboundColumnType.Integer
        '
        'colSCTBeneficiairesFrame2GrilleIMAGE
        '
        colSCTBeneficiairesFrame2GrilleIMAGE.ColumnEdit = RIICBSCTBeneficiairesFrame2Grille_IMAGE
        ' The cell value is a string that the editor matches against its items. A row whose IMAGE
        ' is "0" shows image 14 of icGrilles, and a row whose IMAGE is "1" shows image 13.
        ' ImageIndex 3 puts an icon in the column header, and MinWidth and Width of 50 with
        ' AllowSize False fix the column width.
        colSCTBeneficiairesFrame2GrilleIMAGE.FieldName = "IMAGE"
        colSCTBeneficiairesFrame2GrilleIMAGE.ImageAlignment = System.Drawing.StringAlignment.Center
        colSCTBeneficiairesFrame2GrilleIMAGE.ImageIndex = 3
        colSCTBeneficiairesFrame2GrilleIMAGE.MinWidth = 50
        colSCTBeneficiairesFrame2GrilleIMAGE.Name = "colSCTBeneficiairesFrame2GrilleIMAGE"
        colSCTBeneficiairesFrame2GrilleIMAGE.OptionsColumn.AllowEdit = False
        colSCTBeneficiairesFrame2GrilleIMAGE.OptionsColumn.AllowSize = False
        colSCTBeneficiairesFrame2GrilleIMAGE.UnboundType = UnboundColumnType.String
        colSCTBeneficiairesFrame2GrilleIMAGE.Visible = True
        colSCTBeneficiairesFrame2GrilleIMAGE.VisibleIndex = 0
        colSCTBeneficiairesFrame2GrilleIMAGE.Width = 50

        '
        'RIICBSCTBeneficiairesFrame2Grille_IMAGE
        '
        RIICBSCTBeneficiairesFrame2Grille_IMAGE.AutoHeight = False
        ' The editor is made display-only. It is read-only, its dropdown is never shown, and
        ' double-click cycling and Ctrl+scroll are turned off, so the value cannot change through
        ' the editor.
        RIICBSCTBeneficiairesFrame2Grille_IMAGE.Buttons.AddRange(New EditorButton() {New EditorButton(ButtonPredefines.Combo)})
        RIICBSCTBeneficiairesFrame2Grille_IMAGE.CycleOnDblClick = False
        RIICBSCTBeneficiairesFrame2Grille_IMAGE.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        ' Each item is built from an empty description, a string value and an image index in
        ' icGrilles. Both SmallImages and LargeImages point to the same collection.
        RIICBSCTBeneficiairesFrame2Grille_IMAGE.Items.AddRange(New ImageComboBoxItem() {New ImageComboBoxItem("", "0", 14), New ImageComboBoxItem("", "1", 13)})
        RIICBSCTBeneficiairesFrame2Grille_IMAGE.LargeImages = gfrmMainForm.icGrilles
        RIICBSCTBeneficiairesFrame2Grille_IMAGE.Name = "RIICBSCTBeneficiairesFrame2Grille_IMAGE"
        RIICBSCTBeneficiairesFrame2Grille_IMAGE.ReadOnly = True
        RIICBSCTBeneficiairesFrame2Grille_IMAGE.ShowDropDown = ShowDropDown.Never
        RIICBSCTBeneficiairesFrame2Grille_IMAGE.ShowPopupShadow = False
        RIICBSCTBeneficiairesFrame2Grille_IMAGE.SmallImages = gfrmMainForm.icGrilles
        RIICBSCTBeneficiairesFrame2Grille_IMAGE.UseCtrlScroll = False

        '
        'colSCTBeneficiairesFrame2GrilleBENEF_CODE
        '
        colSCTBeneficiairesFrame2GrilleBENEF_CODE.AppearanceCell.Options.UseTextOptions = True
        ' Cell text in the beneficiary code column is aligned to the near side, which is the left
        ' in left-to-right layouts.
        colSCTBeneficiairesFrame2GrilleBENEF_CODE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colSCTBeneficiairesFrame2GrilleBENEF_CODE.Caption = "Code bénéficiaire"
        colSCTBeneficiairesFrame2GrilleBENEF_CODE.FieldName = "BENEF_CODE"
        ' MinWidth stops the user from shrinking the column below 110 pixels. The widths of the
        ' visible columns are 50, 167, 186, 80, 207 and 219, which add up to 909. Under the view's
        ' default automatic column width they are scaled in proportion to fill the grid, for
        ' example into an initial width of 1035.
        colSCTBeneficiairesFrame2GrilleBENEF_CODE.MinWidth = 110
        colSCTBeneficiairesFrame2GrilleBENEF_CODE.Name = "colSCTBeneficiairesFrame2GrilleBENEF_CODE"
        colSCTBeneficiairesFrame2GrilleBENEF_CODE.OptionsColumn.AllowEdit = False
        colSCTBeneficiairesFrame2GrilleBENEF_CODE.UnboundType = UnboundColumnType.String
        colSCTBeneficiairesFrame2GrilleBENEF_CODE.Visible = True
        colSCTBeneficiairesFrame2GrilleBENEF_CODE.VisibleIndex = 1
        colSCTBeneficiairesFrame2GrilleBENEF_CODE.Width = 167

        '
        'colSCTBeneficiairesFrame2GrilleBENEF_RS
        '
        colSCTBeneficiairesFrame2GrilleBENEF_RS.Caption = "Nom ou raison sociale"
        colSCTBeneficiairesFrame2GrilleBENEF_RS.FieldName = "BENEF_RS"
        colSCTBeneficiairesFrame2GrilleBENEF_RS.MinWidth = 130
        colSCTBeneficiairesFrame2GrilleBENEF_RS.Name = "colSCTBeneficiairesFrame2GrilleBENEF_RS"
        colSCTBeneficiairesFrame2GrilleBENEF_RS.OptionsColumn.AllowEdit = False
        colSCTBeneficiairesFrame2GrilleBENEF_RS.UnboundType = UnboundColumnType.String
        colSCTBeneficiairesFrame2GrilleBENEF_RS.Visible = True
        colSCTBeneficiairesFrame2GrilleBENEF_RS.VisibleIndex = 2
        colSCTBeneficiairesFrame2GrilleBENEF_RS.Width = 186

        '
        'colSCTBeneficiairesFrame2GrilleBENEF_CODEPAYS
        '
        colSCTBeneficiairesFrame2GrilleBENEF_CODEPAYS.Caption = "Code pays"
        colSCTBeneficiairesFrame2GrilleBENEF_CODEPAYS.FieldName = "BENEF_CODEPAYS"
        colSCTBeneficiairesFrame2GrilleBENEF_CODEPAYS.MinWidth = 80
        colSCTBeneficiairesFrame2GrilleBENEF_CODEPAYS.Name = "colSCTBeneficiairesFrame2GrilleBENEF_CODEPAYS"
        colSCTBeneficiairesFrame2GrilleBENEF_CODEPAYS.OptionsColumn.AllowEdit = False
        ' Grouping and cell merging are disabled for the country code column, as for the bank,
        ' account label and IBAN columns.
        colSCTBeneficiairesFrame2GrilleBENEF_CODEPAYS.OptionsColumn.AllowGroup = DefaultBoolean.False
        colSCTBeneficiairesFrame2GrilleBENEF_CODEPAYS.OptionsColumn.AllowMerge = DefaultBoolean.False
        colSCTBeneficiairesFrame2GrilleBENEF_CODEPAYS.OptionsColumn.ReadOnly = True
        colSCTBeneficiairesFrame2GrilleBENEF_CODEPAYS.UnboundType = UnboundColumnType.String
        colSCTBeneficiairesFrame2GrilleBENEF_CODEPAYS.Visible = True
        colSCTBeneficiairesFrame2GrilleBENEF_CODEPAYS.VisibleIndex = 3
        colSCTBeneficiairesFrame2GrilleBENEF_CODEPAYS.Width = 80

        '
        'colSCTBeneficiairesFrame2GrilleBQE_NOM
        '
        colSCTBeneficiairesFrame2GrilleBQE_NOM.Caption = "Banque"
        ' The bank column is never set Visible, so it starts hidden. Unlike ID_BENEF, DOB_AGENCE
        ' and DOB_IBAN, it is not excluded from the customization form.
        colSCTBeneficiairesFrame2GrilleBQE_NOM.FieldName = "BQE_NOM"
        colSCTBeneficiairesFrame2GrilleBQE_NOM.MinWidth = 65
        colSCTBeneficiairesFrame2GrilleBQE_NOM.Name = "colSCTBeneficiairesFrame2GrilleBQE_NOM"
        colSCTBeneficiairesFrame2GrilleBQE_NOM.OptionsColumn.AllowEdit = False
        colSCTBeneficiairesFrame2GrilleBQE_NOM.OptionsColumn.AllowGroup = DefaultBoolean.False
        colSCTBeneficiairesFrame2GrilleBQE_NOM.OptionsColumn.AllowMerge = DefaultBoolean.False
        colSCTBeneficiairesFrame2GrilleBQE_NOM.OptionsColumn.ReadOnly = True
        colSCTBeneficiairesFrame2GrilleBQE_NOM.UnboundType = UnboundColumnType.String
        colSCTBeneficiairesFrame2GrilleBQE_NOM.Width = 144

        '
        'colSCTBeneficiairesFrame2GrilleDOB_AGENCE
        '
        colSCTBeneficiairesFrame2GrilleDOB_AGENCE.Caption = "Libellé compte bancaire"
        colSCTBeneficiairesFrame2GrilleDOB_AGENCE.FieldName = "DOB_AGENCE"
        colSCTBeneficiairesFrame2GrilleDOB_AGENCE.MinWidth = 110
        colSCTBeneficiairesFrame2GrilleDOB_AGENCE.Name = "colSCTBeneficiairesFrame2GrilleDOB_AGENCE"
        colSCTBeneficiairesFrame2GrilleDOB_AGENCE.OptionsColumn.AllowEdit = False
        colSCTBeneficiairesFrame2GrilleDOB_AGENCE.OptionsColumn.AllowGroup = DefaultBoolean.False
        colSCTBeneficiairesFrame2GrilleDOB_AGENCE.OptionsColumn.AllowMerge = DefaultBoolean.False
        colSCTBeneficiairesFrame2GrilleDOB_AGENCE.OptionsColumn.ReadOnly = True
        ' This column is visible at position 4 but is not listed in the customization form.
        colSCTBeneficiairesFrame2GrilleDOB_AGENCE.OptionsColumn.ShowInCustomizationForm = False
        colSCTBeneficiairesFrame2GrilleDOB_AGENCE.UnboundType = UnboundColumnType.String
        colSCTBeneficiairesFrame2GrilleDOB_AGENCE.Visible = True
        colSCTBeneficiairesFrame2GrilleDOB_AGENCE.VisibleIndex = 4
        colSCTBeneficiairesFrame2GrilleDOB_AGENCE.Width = 207

        '
        ' colSCTBeneficiairesFrame2GrilleDOB_IBAN
        '
        colSCTBeneficiairesFrame2GrilleDOB_IBAN.Caption = "IBAN"
        colSCTBeneficiairesFrame2GrilleDOB_IBAN.FieldName = "DOB_IBAN"
        colSCTBeneficiairesFrame2GrilleDOB_IBAN.MinWidth = 50
        colSCTBeneficiairesFrame2GrilleDOB_IBAN.Name = "colSCTBeneficiairesFrame2GrilleDOB_IBAN"
        colSCTBeneficiairesFrame2GrilleDOB_IBAN.OptionsColumn.AllowEdit = False
        colSCTBeneficiairesFrame2GrilleDOB_IBAN.OptionsColumn.AllowGroup = DefaultBoolean.False
        colSCTBeneficiairesFrame2GrilleDOB_IBAN.OptionsColumn.AllowMerge = DefaultBoolean.False
        colSCTBeneficiairesFrame2GrilleDOB_IBAN.OptionsColumn.ReadOnly = True
        ' Like DOB_AGENCE, the IBAN column is visible but not listed in the customization form,
        ' and its width may be reduced down to 50.
        colSCTBeneficiairesFrame2GrilleDOB_IBAN.OptionsColumn.ShowInCustomizationForm = False
        colSCTBeneficiairesFrame2GrilleDOB_IBAN.UnboundType = UnboundColumnType.String
        colSCTBeneficiairesFrame2GrilleDOB_IBAN.Visible = True
        colSCTBeneficiairesFrame2GrilleDOB_IBAN.VisibleIndex = 5
        colSCTBeneficiairesFrame2GrilleDOB_IBAN.Width = 219

        '
        'colSCTBeneficiairesFrame2GrilleNOM_GROUPE
        '
        colSCTBeneficiairesFrame2GrilleNOM_GROUPE.Caption = "Groupe"
        ' Only the field name and the control name are set for NOM_GROUPE. It has no caption, is
        ' not visible and keeps the default column options.
        colSCTBeneficiairesFrame2GrilleNOM_GROUPE.FieldName = "NOM_GROUPE"
        colSCTBeneficiairesFrame2GrilleNOM_GROUPE.Name = "colSCTBeneficiairesFrame2GrilleNOM_GROUPE"

        ' The grid is added to the panel while the panel's layout is still suspended, so the
        ' docking takes effect in one pass when layout resumes.
        gfrmMainForm.kpFrame2_SCT2.Controls.Add(gcFrame2SCTBeneficiaires)


        ' EndInit applies the deferred settings of the grid, the view and the editor, which were
        ' all set up inside their init blocks.
        CType(gcFrame2SCTBeneficiaires, ISupportInitialize).EndInit()
        CType(gvFrame2SCTBeneficiaires, ISupportInitialize).EndInit()
        CType(RIICBSCTBeneficiairesFrame2Grille_IMAGE, ISupportInitialize).EndInit()

        ' ResumeLayout(True) runs the pending layout at once, so the docked grid fills
        ' kpFrame2_SCT2 as soon as this procedure returns.
        gfrmMainForm.kpFrame2_SCT2.ResumeLayout(True)
    End Sub

#End Region

    ''' <summary>
    ''' WithEvents lets module procedures handle the grid's events through Handles clauses. The
    ''' field holds Nothing until CreerGrilleSCT_BENEFICIAIRES assigns it.
    ''' </summary>
    Friend WithEvents gcFrame2SCTBeneficiaires As GridControl
End Module
