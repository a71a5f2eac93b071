' Builds at runtime a read-only DevExpress grid of transfer beneficiaries and docks it to fill the
' main form's kpFrame2_22 panel. CreerGrilleVIR_BENEFICIAIRES creates the grid control, its single
' GridView, six columns and an image combo editor. It configures them between BeginInit/EndInit
' and SuspendLayout/ResumeLayout, then adds the control to the panel. The module-level WithEvents
' fields keep these objects reachable, so the rest of the DataGrid1 module can bind data and
' handle their events. Each call assigns fresh instances to the fields and adds one more control
' to the panel, and nothing here removes an earlier grid.
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid
Imports ComponentFactory.Krypton.Toolkit
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports System.Data.Common
Imports ComponentFactory.Krypton.Navigator
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports SuiteEntreprise.General
Imports SuiteEntreprise.Declarations
Imports SuiteEntreprise.Theme
Imports DevExpress.XtraEditors
Imports System.Drawing.Text
Imports SuiteEntreprise.Enumerations
Imports SuiteEntreprise.Actions
Imports DevExpress.Data
Imports SuiteEntreprise.ClasseMenus
Imports SuiteEntreprise.Support

Partial Module DataGrid1
    ''' <summary>
    ''' Declared WithEvents, so any Handles clauses on this field are attached to each new instance
    ''' this method assigns.
    ''' </summary>
    Friend WithEvents gcFrame2VirBeneficiaires As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame2VirBeneficiaires As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colVirBeneficiairesFrame2GrilleIMAGE As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Editor that draws the IMAGE column's value as an icon from icGrilles instead of as text.
    ''' </summary>
    Friend WithEvents RIICBVirBeneficiairesFrame2Grille_IMAGE As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colVirBeneficiairesFrame2GrilleID_BENEF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirBeneficiairesFrame2GrilleBENEF_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirBeneficiairesFrame2GrilleBENEF_RS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirBeneficiairesFrame2GrilleDOB_AGENCE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirBeneficiairesFrame2GrilleRIB As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' gfrmMainForm and its kpFrame2_22, cmsGCFrame2 and icGrilles are dereferenced here, so they
    ''' must already exist when this is called.
    ''' </summary>
    Public Sub CreerGrilleVIR_BENEFICIAIRES()
        gcFrame2VirBeneficiaires = New DevExpress.XtraGrid.GridControl
        gvFrame2VirBeneficiaires = New DevExpress.XtraGrid.Views.Grid.GridView
        colVirBeneficiairesFrame2GrilleID_BENEF = New DevExpress.XtraGrid.Columns.GridColumn
        colVirBeneficiairesFrame2GrilleIMAGE = New DevExpress.XtraGrid.Columns.GridColumn
        RIICBVirBeneficiairesFrame2Grille_IMAGE = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        colVirBeneficiairesFrame2GrilleBENEF_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        colVirBeneficiairesFrame2GrilleBENEF_RS = New DevExpress.XtraGrid.Columns.GridColumn
        colVirBeneficiairesFrame2GrilleDOB_AGENCE = New DevExpress.XtraGrid.Columns.GridColumn
        colVirBeneficiairesFrame2GrilleRIB = New DevExpress.XtraGrid.Columns.GridColumn
        ' BeginInit defers each component's internal processing until the matching EndInit at the
        ' end, so the properties below can be set in any order; each BeginInit needs its EndInit
        ' or the component stays in init mode.
        CType(gcFrame2VirBeneficiaires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2VirBeneficiaires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIICBVirBeneficiairesFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Stops the host panel from laying out again while the grid is docked and added; the
        ' ResumeLayout at the end of the method balances it.
        gfrmMainForm.kpFrame2_22.SuspendLayout()

        'gcFrame2VirBeneficiaires
        gcFrame2VirBeneficiaires.Dock = System.Windows.Forms.DockStyle.Fill
        ' With Dock Fill the panel overrides Location and Size, so these values only apply until
        ' the first layout.
        gcFrame2VirBeneficiaires.Location = New System.Drawing.Point(0, 0)
        ' The control and view are linked both ways: MainView here, ViewCollection just below and
        ' the view's GridControl property further down.
        gcFrame2VirBeneficiaires.MainView = gvFrame2VirBeneficiaires
        gcFrame2VirBeneficiaires.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2VirBeneficiaires.Name = "gcFrame2VirBeneficiaires"
        ' Registering the editor in the control's RepositoryItems is what allows the IMAGE
        ' column's ColumnEdit to use it.
        gcFrame2VirBeneficiaires.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RIICBVirBeneficiairesFrame2Grille_IMAGE})
        gcFrame2VirBeneficiaires.Size = New System.Drawing.Size(1005, 340)
        gcFrame2VirBeneficiaires.TabIndex = 3
        gcFrame2VirBeneficiaires.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2VirBeneficiaires})
        ' The context menu is taken from the main form rather than owned by this grid, so its item
        ' handlers live outside this method.
        gcFrame2VirBeneficiaires.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        ' AllowDrop only lets the control receive drag-and-drop events; what a drop does depends
        ' on handlers attached to gcFrame2VirBeneficiaires.
        gcFrame2VirBeneficiaires.AllowDrop = True

        'gvFrame2VirBeneficiaires
        gvFrame2VirBeneficiaires.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' This array sets collection order only; on-screen order comes from each VisibleIndex, and
        ' ID_BENEF, never set Visible, stays hidden while its value is still in every row.
        gvFrame2VirBeneficiaires.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colVirBeneficiairesFrame2GrilleID_BENEF, colVirBeneficiairesFrame2GrilleIMAGE, colVirBeneficiairesFrame2GrilleBENEF_CODE, colVirBeneficiairesFrame2GrilleBENEF_RS, colVirBeneficiairesFrame2GrilleDOB_AGENCE, colVirBeneficiairesFrame2GrilleRIB})
        gvFrame2VirBeneficiaires.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        gvFrame2VirBeneficiaires.GridControl = gcFrame2VirBeneficiaires
        gvFrame2VirBeneficiaires.Images = gfrmMainForm.icGrilles
        gvFrame2VirBeneficiaires.Name = "gvFrame2VirBeneficiaires"
        gvFrame2VirBeneficiaires.NewItemRowText = "Aucun élément n'est sélectionné"
        gvFrame2VirBeneficiaires.OptionsBehavior.AllowIncrementalSearch = True
        ' The whole view is read-only, and each column also sets AllowEdit = False.
        gvFrame2VirBeneficiaires.OptionsBehavior.Editable = False
        ' Changing this string marks layouts saved under another version as different, which
        ' raises the view's LayoutUpgrade event when they are restored.
        gvFrame2VirBeneficiaires.OptionsLayout.LayoutVersion = "1"
        gvFrame2VirBeneficiaires.OptionsSelection.EnableAppearanceFocusedCell = False
        ' Several rows can be selected at once, so code acting on the selection has to handle a
        ' set of rows, not just the focused one.
        gvFrame2VirBeneficiaires.OptionsSelection.MultiSelect = True
        gvFrame2VirBeneficiaires.OptionsView.ShowGroupPanel = False
        gvFrame2VirBeneficiaires.OptionsView.ShowIndicator = False
        gvFrame2VirBeneficiaires.OptionsCustomization.AllowFilter = False
        gvFrame2VirBeneficiaires.PaintStyleName = "Skin"
        ' Rows open sorted ascending by beneficiary code; users can still re-sort through the
        ' column headers.
        gvFrame2VirBeneficiaires.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colVirBeneficiairesFrame2GrilleBENEF_CODE, DevExpress.Data.ColumnSortOrder.Ascending)})
        gvFrame2VirBeneficiaires.ViewCaption = "Portefeuille"

        'colVirBeneficiairesFrame2GrilleID_BENEF
        colVirBeneficiairesFrame2GrilleID_BENEF.Caption = "ID_BENEF"

        ' Every user action on this column is switched off (focus, move, size, search, group,
        ' merge, customization form), so it can never appear or be changed from the UI.
        colVirBeneficiairesFrame2GrilleID_BENEF.FieldName = "ID_BENEF"
        colVirBeneficiairesFrame2GrilleID_BENEF.Name = "colVirBeneficiairesFrame2GrilleID_BENEF"
        colVirBeneficiairesFrame2GrilleID_BENEF.OptionsColumn.AllowEdit = False
        colVirBeneficiairesFrame2GrilleID_BENEF.OptionsColumn.AllowFocus = False
        colVirBeneficiairesFrame2GrilleID_BENEF.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirBeneficiairesFrame2GrilleID_BENEF.OptionsColumn.AllowIncrementalSearch = False
        colVirBeneficiairesFrame2GrilleID_BENEF.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirBeneficiairesFrame2GrilleID_BENEF.OptionsColumn.AllowMove = False
        colVirBeneficiairesFrame2GrilleID_BENEF.OptionsColumn.AllowSize = False
        colVirBeneficiairesFrame2GrilleID_BENEF.OptionsColumn.FixedWidth = True
        colVirBeneficiairesFrame2GrilleID_BENEF.OptionsColumn.ReadOnly = True
        colVirBeneficiairesFrame2GrilleID_BENEF.OptionsColumn.ShowCaption = False
        colVirBeneficiairesFrame2GrilleID_BENEF.OptionsColumn.ShowInCustomizationForm = False
        ' UnboundType only takes effect when FieldName matches no field in the data source; the
        ' grid then asks for values through the CustomUnboundColumnData event.
        colVirBeneficiairesFrame2GrilleID_BENEF.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]

        'colVirBeneficiairesFrame2GrilleIMAGE
        colVirBeneficiairesFrame2GrilleIMAGE.ColumnEdit = RIICBVirBeneficiairesFrame2Grille_IMAGE
        colVirBeneficiairesFrame2GrilleIMAGE.FieldName = "IMAGE"
        colVirBeneficiairesFrame2GrilleIMAGE.ImageAlignment = System.Drawing.StringAlignment.Center
        ' No caption is set, so the header shows the icGrilles image at index 3, taken from the
        ' view's Images list.
        colVirBeneficiairesFrame2GrilleIMAGE.ImageIndex = 3
        colVirBeneficiairesFrame2GrilleIMAGE.MinWidth = 50
        colVirBeneficiairesFrame2GrilleIMAGE.Name = "colVirBeneficiairesFrame2GrilleIMAGE"
        colVirBeneficiairesFrame2GrilleIMAGE.OptionsColumn.AllowEdit = False
        colVirBeneficiairesFrame2GrilleIMAGE.OptionsColumn.AllowSize = False
        colVirBeneficiairesFrame2GrilleIMAGE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirBeneficiairesFrame2GrilleIMAGE.Visible = True
        colVirBeneficiairesFrame2GrilleIMAGE.VisibleIndex = 0
        ' Width equals MinWidth and AllowSize is False, which fixes this column at 50 pixels.
        colVirBeneficiairesFrame2GrilleIMAGE.Width = 50

        'RIICBVirBeneficiairesFrame2Grille_IMAGE
        RIICBVirBeneficiairesFrame2Grille_IMAGE.AutoHeight = False
        ' A combo button is defined, but ReadOnly and ShowDropDown Never keep the list closed; the
        ' editor only maps values to images.
        RIICBVirBeneficiairesFrame2Grille_IMAGE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        RIICBVirBeneficiairesFrame2Grille_IMAGE.CycleOnDblClick = False
        RIICBVirBeneficiairesFrame2Grille_IMAGE.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        ' A cell value of "0" draws icGrilles image 14 and "1" draws image 13, both with empty
        ' text; the values are strings, matching the column's String unbound type.
        RIICBVirBeneficiairesFrame2Grille_IMAGE.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "0", 14), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "1", 13)})
        ' Large and small image lists are the same collection, so indexes 14 and 13 resolve to the
        ' same images at either size.
        RIICBVirBeneficiairesFrame2Grille_IMAGE.LargeImages = gfrmMainForm.icGrilles
        RIICBVirBeneficiairesFrame2Grille_IMAGE.Name = "RIICBVirBeneficiairesFrame2Grille_IMAGE"
        RIICBVirBeneficiairesFrame2Grille_IMAGE.ReadOnly = True
        RIICBVirBeneficiairesFrame2Grille_IMAGE.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        RIICBVirBeneficiairesFrame2Grille_IMAGE.ShowPopupShadow = False
        RIICBVirBeneficiairesFrame2Grille_IMAGE.SmallImages = gfrmMainForm.icGrilles
        RIICBVirBeneficiairesFrame2Grille_IMAGE.UseCtrlScroll = False

        'colVirBeneficiairesFrame2GrilleBENEF_CODE
        colVirBeneficiairesFrame2GrilleBENEF_CODE.AppearanceCell.Options.UseTextOptions = True
        ' UseTextOptions must be True, or the Near (left) horizontal alignment below is ignored.
        colVirBeneficiairesFrame2GrilleBENEF_CODE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colVirBeneficiairesFrame2GrilleBENEF_CODE.Caption = "Code bénéficiaire"
        colVirBeneficiairesFrame2GrilleBENEF_CODE.FieldName = "BENEF_CODE"
        colVirBeneficiairesFrame2GrilleBENEF_CODE.MinWidth = 110
        colVirBeneficiairesFrame2GrilleBENEF_CODE.Name = "colVirBeneficiairesFrame2GrilleBENEF_CODE"
        colVirBeneficiairesFrame2GrilleBENEF_CODE.OptionsColumn.AllowEdit = False
        colVirBeneficiairesFrame2GrilleBENEF_CODE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirBeneficiairesFrame2GrilleBENEF_CODE.Visible = True
        colVirBeneficiairesFrame2GrilleBENEF_CODE.VisibleIndex = 1
        ' The user can shrink this column to its 110-pixel MinWidth but no further.
        colVirBeneficiairesFrame2GrilleBENEF_CODE.Width = 210

        'colVirBeneficiairesFrame2GrilleBENEF_RS
        colVirBeneficiairesFrame2GrilleBENEF_RS.Caption = "Nom ou raison sociale"
        colVirBeneficiairesFrame2GrilleBENEF_RS.FieldName = "BENEF_RS"
        colVirBeneficiairesFrame2GrilleBENEF_RS.MinWidth = 130
        colVirBeneficiairesFrame2GrilleBENEF_RS.Name = "colVirBeneficiairesFrame2GrilleBENEF_RS"
        colVirBeneficiairesFrame2GrilleBENEF_RS.OptionsColumn.AllowEdit = False
        colVirBeneficiairesFrame2GrilleBENEF_RS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirBeneficiairesFrame2GrilleBENEF_RS.Visible = True
        colVirBeneficiairesFrame2GrilleBENEF_RS.VisibleIndex = 2
        colVirBeneficiairesFrame2GrilleBENEF_RS.Width = 216

        'colVirBeneficiairesFrame2GrilleDOB_AGENCE
        colVirBeneficiairesFrame2GrilleDOB_AGENCE.Caption = "Libellé compte bancaire"
        ' The DOB_AGENCE field is shown under the bank-account label caption; it cannot be grouped
        ' or merged and is kept out of the customization form.
        colVirBeneficiairesFrame2GrilleDOB_AGENCE.FieldName = "DOB_AGENCE"
        colVirBeneficiairesFrame2GrilleDOB_AGENCE.MinWidth = 145
        colVirBeneficiairesFrame2GrilleDOB_AGENCE.Name = "colVirBeneficiairesFrame2GrilleDOB_AGENCE"
        colVirBeneficiairesFrame2GrilleDOB_AGENCE.OptionsColumn.AllowEdit = False
        colVirBeneficiairesFrame2GrilleDOB_AGENCE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirBeneficiairesFrame2GrilleDOB_AGENCE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirBeneficiairesFrame2GrilleDOB_AGENCE.OptionsColumn.ReadOnly = True
        colVirBeneficiairesFrame2GrilleDOB_AGENCE.OptionsColumn.ShowInCustomizationForm = False
        colVirBeneficiairesFrame2GrilleDOB_AGENCE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirBeneficiairesFrame2GrilleDOB_AGENCE.Visible = True
        colVirBeneficiairesFrame2GrilleDOB_AGENCE.VisibleIndex = 3
        colVirBeneficiairesFrame2GrilleDOB_AGENCE.Width = 235

        'colVirBeneficiairesFrame2GrilleRIB
        colVirBeneficiairesFrame2GrilleRIB.Caption = "RIB"
        ' The RIB column has the same restrictions as the account label: read-only, not groupable
        ' or mergeable, and hidden from the customization form.
        colVirBeneficiairesFrame2GrilleRIB.FieldName = "RIB"
        colVirBeneficiairesFrame2GrilleRIB.MinWidth = 60
        colVirBeneficiairesFrame2GrilleRIB.Name = "colVirBeneficiairesFrame2GrilleRIB"
        colVirBeneficiairesFrame2GrilleRIB.OptionsColumn.AllowEdit = False
        colVirBeneficiairesFrame2GrilleRIB.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirBeneficiairesFrame2GrilleRIB.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirBeneficiairesFrame2GrilleRIB.OptionsColumn.ReadOnly = True
        colVirBeneficiairesFrame2GrilleRIB.OptionsColumn.ShowInCustomizationForm = False
        colVirBeneficiairesFrame2GrilleRIB.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirBeneficiairesFrame2GrilleRIB.Visible = True
        colVirBeneficiairesFrame2GrilleRIB.VisibleIndex = 4
        ' With the view's default auto column width, the five visible widths (50 + 210 + 216 + 235
        ' + 307 = 1018) act as proportions of the panel width, each bounded below by its MinWidth.
        colVirBeneficiairesFrame2GrilleRIB.Width = 307

        ' The grid joins the panel only after it is fully configured and while the panel's layout
        ' is still suspended.
        gfrmMainForm.kpFrame2_22.Controls.Add(gcFrame2VirBeneficiaires)

        ' EndInit is called in the same order as BeginInit; the view and editor then apply their
        ' deferred settings against a control that already holds them.
        CType(gcFrame2VirBeneficiaires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2VirBeneficiaires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIICBVirBeneficiairesFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).EndInit()
        ' Passing True runs the layout deferred since SuspendLayout right away, so the Fill dock
        ' sizes the grid to the panel immediately.
        gfrmMainForm.kpFrame2_22.ResumeLayout(True)
    End Sub
End Module
