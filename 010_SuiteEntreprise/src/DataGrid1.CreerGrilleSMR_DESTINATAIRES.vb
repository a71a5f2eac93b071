' Builds the read-only SEPAmail recipients grid inside the main form's panel kpFrame2_SMR2 and
' keeps the grid control, its view, eight columns and one image editor in Friend module fields
' that the rest of the assembly can reach. CreerGrilleSMR_DESTINATAIRES first creates every
' object. It then sets their properties between BeginInit/SuspendLayout and EndInit/ResumeLayout,
' links the view and the editor to the grid both ways, and finally adds the grid to the panel. It
' reads gfrmMainForm's panel, context menu and image collection, so the main form and those
' members must exist before it runs.
Imports DevExpress
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository.RepositoryItem
Imports DevExpress.XtraPrinting
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.GridControl
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports System.ComponentModel
Imports SuiteEntreprise.ClassImpression
Imports EbicsSecurityClientNet
Imports SuiteEntreprise.Outlook

Partial Module DataGrid1
#Region "GRID Frame 2"

    ''' <summary>
    ''' Because these fields are WithEvents, each assignment in CreerGrilleSMR_DESTINATAIRES rebinds
    ''' any Handles clauses to the new instance. Each call builds fresh objects and adds another
    ''' grid to the panel, and the fields then point only at the newest set.
    ''' </summary>
    Friend WithEvents gcFrame2SMRDestinataires As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame2SMRDestinataires As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colSMRDestinatairesFrame2GrilleID_DEST As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRDestinatairesFrame2GrilleIMAGE As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' This one editor instance serves only the IMAGE column, through its ColumnEdit property.
    ''' </summary>
    Friend WithEvents RIICBSMRDestinatairesFrame2Grille_IMAGE As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colSMRDestinatairesFrame2GrilleDEST_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRDestinatairesFrame2GrilleDEST_RS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRDestinatairesFrame2GrilleDOD_AGENCE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRDestinatairesFrame2GrilleDOD_QXBAN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRDestinatairesFrame2GrilleDOD_IBAN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRDestinatairesFrame2GrilleNOM_GROUPE As DevExpress.XtraGrid.Columns.GridColumn

    Public Sub CreerGrilleSMR_DESTINATAIRES()
        'Création du GridControl
        gcFrame2SMRDestinataires = New DevExpress.XtraGrid.GridControl()
        gvFrame2SMRDestinataires = New DevExpress.XtraGrid.Views.Grid.GridView()
        colSMRDestinatairesFrame2GrilleID_DEST = New DevExpress.XtraGrid.Columns.GridColumn()
        colSMRDestinatairesFrame2GrilleIMAGE = New DevExpress.XtraGrid.Columns.GridColumn()
        RIICBSMRDestinatairesFrame2Grille_IMAGE = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        colSMRDestinatairesFrame2GrilleDEST_CODE = New DevExpress.XtraGrid.Columns.GridColumn()
        colSMRDestinatairesFrame2GrilleDEST_RS = New DevExpress.XtraGrid.Columns.GridColumn()
        colSMRDestinatairesFrame2GrilleDOD_AGENCE = New DevExpress.XtraGrid.Columns.GridColumn()
        colSMRDestinatairesFrame2GrilleDOD_QXBAN = New DevExpress.XtraGrid.Columns.GridColumn()
        colSMRDestinatairesFrame2GrilleDOD_IBAN = New DevExpress.XtraGrid.Columns.GridColumn()
        colSMRDestinatairesFrame2GrilleNOM_GROUPE = New DevExpress.XtraGrid.Columns.GridColumn()
        ' BeginInit defers internal updates of the grid, view and editor while many properties are
        ' set, and SuspendLayout holds the panel's layout. Each one is matched by the EndInit and
        ' ResumeLayout calls at the end of the method.
        CType(gcFrame2SMRDestinataires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2SMRDestinataires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIICBSMRDestinatairesFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).BeginInit()
        gfrmMainForm.kpFrame2_SMR2.SuspendLayout()
        '
        'gcFrame2SMRDestinataires
        '
        gcFrame2SMRDestinataires.AllowDrop = True
        ' The main form's menu object is assigned here rather than copied, so changes to
        ' cmsGCFrame2 also show up on this grid.
        gcFrame2SMRDestinataires.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        ' With Dock set to Fill, the panel resizes the grid to its client area, so the Location
        ' and Size below only hold until layout runs.
        gcFrame2SMRDestinataires.Dock = System.Windows.Forms.DockStyle.Fill
        gcFrame2SMRDestinataires.Location = New System.Drawing.Point(0, 0)
        ' MainView, ViewCollection and the view's GridControl property tie the grid and view
        ' together in both directions.
        gcFrame2SMRDestinataires.MainView = gvFrame2SMRDestinataires
        gcFrame2SMRDestinataires.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2SMRDestinataires.Name = "gcFrame2SMRDestinataires"
        ' Registering the editor in the grid's RepositoryItems makes the grid its owner, which
        ' lets the IMAGE column use it as ColumnEdit.
        gcFrame2SMRDestinataires.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RIICBSMRDestinatairesFrame2Grille_IMAGE})
        gcFrame2SMRDestinataires.Size = New System.Drawing.Size(1006, 262)
        gcFrame2SMRDestinataires.TabIndex = 5
        gcFrame2SMRDestinataires.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2SMRDestinataires})
        '
        'gvFrame2SMRDestinataires
        '
        gvFrame2SMRDestinataires.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The array order is only the collection order. On-screen order comes from VisibleIndex:
        ' IMAGE is 0, DEST_CODE 1, DEST_RS 2, DOD_AGENCE 3, QXBAN 4 and IBAN 5. ID_DEST and
        ' NOM_GROUPE are never made Visible, so they start hidden.
        gvFrame2SMRDestinataires.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colSMRDestinatairesFrame2GrilleID_DEST, colSMRDestinatairesFrame2GrilleIMAGE, colSMRDestinatairesFrame2GrilleDEST_CODE, colSMRDestinatairesFrame2GrilleDEST_RS, colSMRDestinatairesFrame2GrilleDOD_AGENCE, colSMRDestinatairesFrame2GrilleDOD_QXBAN, colSMRDestinatairesFrame2GrilleDOD_IBAN, colSMRDestinatairesFrame2GrilleNOM_GROUPE})
        gvFrame2SMRDestinataires.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        gvFrame2SMRDestinataires.GridControl = gcFrame2SMRDestinataires
        ' icGrilles supplies the column header images, such as ImageIndex 3 on the IMAGE column.
        gvFrame2SMRDestinataires.Images = gfrmMainForm.icGrilles
        gvFrame2SMRDestinataires.Name = "gvFrame2SMRDestinataires"
        gvFrame2SMRDestinataires.NewItemRowText = "Aucun élément n'est sélectionné"
        gvFrame2SMRDestinataires.OptionsBehavior.AllowIncrementalSearch = True
        ' With Editable off, every cell is read-only whatever the column options say. That covers
        ' DOD_IBAN and NOM_GROUPE, which set no edit options of their own.
        gvFrame2SMRDestinataires.OptionsBehavior.Editable = False
        gvFrame2SMRDestinataires.OptionsCustomization.AllowFilter = False
        ' When a saved layout whose version differs from this value is restored, DevExpress raises
        ' the view's LayoutUpgrade event.
        gvFrame2SMRDestinataires.OptionsLayout.LayoutVersion = "1"
        gvFrame2SMRDestinataires.OptionsSelection.EnableAppearanceFocusedCell = False
        ' Several rows can be selected at once. Because EnableAppearanceFocusedCell is False, the
        ' focused cell is not painted differently from the rest of its row.
        gvFrame2SMRDestinataires.OptionsSelection.MultiSelect = True
        gvFrame2SMRDestinataires.OptionsView.ShowGroupPanel = False
        gvFrame2SMRDestinataires.OptionsView.ShowIndicator = False
        gvFrame2SMRDestinataires.PaintStyleName = "Skin"
        ' Rows start sorted ascending on DEST_CODE. That column is typed String, so the order is
        ' textual: "10" comes before "9".
        gvFrame2SMRDestinataires.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colSMRDestinatairesFrame2GrilleDEST_CODE, DevExpress.Data.ColumnSortOrder.Ascending)})
        gvFrame2SMRDestinataires.ViewCaption = "SEPAmail - Destinataires"
        '
        'colSMRDestinatairesFrame2GrilleID_DEST
        '
        colSMRDestinatairesFrame2GrilleID_DEST.Caption = "ID_DEST"
        ' ID_DEST has no Visible setting, no caption shown and no entry in the customization form,
        ' so users have no way to display it. Its settings also block focus, moving, sizing,
        ' grouping, merging and incremental search.
        colSMRDestinatairesFrame2GrilleID_DEST.FieldName = "ID_DEST"
        colSMRDestinatairesFrame2GrilleID_DEST.Name = "colSMRDestinatairesFrame2GrilleID_DEST"
        colSMRDestinatairesFrame2GrilleID_DEST.OptionsColumn.AllowEdit = False
        colSMRDestinatairesFrame2GrilleID_DEST.OptionsColumn.AllowFocus = False
        colSMRDestinatairesFrame2GrilleID_DEST.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSMRDestinatairesFrame2GrilleID_DEST.OptionsColumn.AllowIncrementalSearch = False
        colSMRDestinatairesFrame2GrilleID_DEST.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSMRDestinatairesFrame2GrilleID_DEST.OptionsColumn.AllowMove = False
        colSMRDestinatairesFrame2GrilleID_DEST.OptionsColumn.AllowSize = False
        colSMRDestinatairesFrame2GrilleID_DEST.OptionsColumn.FixedWidth = True
        colSMRDestinatairesFrame2GrilleID_DEST.OptionsColumn.ReadOnly = True
        colSMRDestinatairesFrame2GrilleID_DEST.OptionsColumn.ShowCaption = False
        colSMRDestinatairesFrame2GrilleID_DEST.OptionsColumn.ShowInCustomizationForm = False
        ' A non-Bound UnboundType makes the column unbound. Its values are not read from the data
        ' source but are supplied through the view's unbound-data mechanism. The same holds for
        ' the IMAGE, DEST_CODE, DEST_RS, DOD_AGENCE and QXBAN columns.
        colSMRDestinatairesFrame2GrilleID_DEST.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        '
        'colSMRDestinatairesFrame2GrilleIMAGE
        '
        colSMRDestinatairesFrame2GrilleIMAGE.ColumnEdit = RIICBSMRDestinatairesFrame2Grille_IMAGE
        colSMRDestinatairesFrame2GrilleIMAGE.FieldName = "IMAGE"
        colSMRDestinatairesFrame2GrilleIMAGE.ImageAlignment = System.Drawing.StringAlignment.Center
        ' Index 3 of the view's Images (icGrilles) is drawn in the header, centred by
        ' ImageAlignment.
        colSMRDestinatairesFrame2GrilleIMAGE.ImageIndex = 3
        ' MinWidth equals Width (50) and AllowSize is False, so this column stays 50 pixels wide.
        colSMRDestinatairesFrame2GrilleIMAGE.MinWidth = 50
        colSMRDestinatairesFrame2GrilleIMAGE.Name = "colSMRDestinatairesFrame2GrilleIMAGE"
        colSMRDestinatairesFrame2GrilleIMAGE.OptionsColumn.AllowEdit = False
        colSMRDestinatairesFrame2GrilleIMAGE.OptionsColumn.AllowSize = False
        colSMRDestinatairesFrame2GrilleIMAGE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSMRDestinatairesFrame2GrilleIMAGE.Visible = True
        colSMRDestinatairesFrame2GrilleIMAGE.VisibleIndex = 0
        colSMRDestinatairesFrame2GrilleIMAGE.Width = 50
        '
        'RIICBSMRDestinatairesFrame2Grille_IMAGE
        '
        RIICBSMRDestinatairesFrame2Grille_IMAGE.AutoHeight = False
        RIICBSMRDestinatairesFrame2Grille_IMAGE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        RIICBSMRDestinatairesFrame2Grille_IMAGE.CycleOnDblClick = False
        RIICBSMRDestinatairesFrame2Grille_IMAGE.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        ' Each item has an empty description, so a cell shows only a glyph. A cell value of "0"
        ' draws image 14 of icGrilles and "1" draws image 13. The lookup compares against these
        ' string values, and a value matching no item shows no glyph.
        RIICBSMRDestinatairesFrame2Grille_IMAGE.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "0", 14), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "1", 13)})
        RIICBSMRDestinatairesFrame2Grille_IMAGE.LargeImages = gfrmMainForm.icGrilles
        RIICBSMRDestinatairesFrame2Grille_IMAGE.Name = "RIICBSMRDestinatairesFrame2Grille_IMAGE"
        RIICBSMRDestinatairesFrame2Grille_IMAGE.ReadOnly = True
        ' Because the editor is ReadOnly and its dropdown is set to Never, the Combo button added
        ' above never opens a list. Turning off CycleOnDblClick and UseCtrlScroll also stops a
        ' double-click or Ctrl+wheel from stepping to the next item.
        RIICBSMRDestinatairesFrame2Grille_IMAGE.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        RIICBSMRDestinatairesFrame2Grille_IMAGE.ShowPopupShadow = False
        RIICBSMRDestinatairesFrame2Grille_IMAGE.SmallImages = gfrmMainForm.icGrilles
        RIICBSMRDestinatairesFrame2Grille_IMAGE.UseCtrlScroll = False
        '
        'colSMRDestinatairesFrame2GrilleDEST_CODE
        '
        colSMRDestinatairesFrame2GrilleDEST_CODE.AppearanceCell.Options.UseTextOptions = True
        colSMRDestinatairesFrame2GrilleDEST_CODE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colSMRDestinatairesFrame2GrilleDEST_CODE.Caption = "Code destinataire"
        colSMRDestinatairesFrame2GrilleDEST_CODE.FieldName = "DEST_CODE"
        colSMRDestinatairesFrame2GrilleDEST_CODE.MinWidth = 110
        colSMRDestinatairesFrame2GrilleDEST_CODE.Name = "colSMRDestinatairesFrame2GrilleDEST_CODE"
        colSMRDestinatairesFrame2GrilleDEST_CODE.OptionsColumn.AllowEdit = False
        colSMRDestinatairesFrame2GrilleDEST_CODE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSMRDestinatairesFrame2GrilleDEST_CODE.Visible = True
        colSMRDestinatairesFrame2GrilleDEST_CODE.VisibleIndex = 1
        ' The user can resize this column, but never below the MinWidth of 110.
        colSMRDestinatairesFrame2GrilleDEST_CODE.Width = 167
        '
        'colSMRDestinatairesFrame2GrilleDEST_RS
        '
        colSMRDestinatairesFrame2GrilleDEST_RS.Caption = "Nom ou raison sociale"
        ' DEST_RS keeps its other options at their defaults, so it can still be grouped, moved and
        ' listed in the customization form.
        colSMRDestinatairesFrame2GrilleDEST_RS.FieldName = "DEST_RS"
        colSMRDestinatairesFrame2GrilleDEST_RS.MinWidth = 130
        colSMRDestinatairesFrame2GrilleDEST_RS.Name = "colSMRDestinatairesFrame2GrilleDEST_RS"
        colSMRDestinatairesFrame2GrilleDEST_RS.OptionsColumn.AllowEdit = False
        colSMRDestinatairesFrame2GrilleDEST_RS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSMRDestinatairesFrame2GrilleDEST_RS.Visible = True
        colSMRDestinatairesFrame2GrilleDEST_RS.VisibleIndex = 2
        colSMRDestinatairesFrame2GrilleDEST_RS.Width = 186
        '
        'colSMRDestinatairesFrame2GrilleDOD_AGENCE
        '
        colSMRDestinatairesFrame2GrilleDOD_AGENCE.Caption = "Libellé compte bancaire"
        colSMRDestinatairesFrame2GrilleDOD_AGENCE.FieldName = "DOD_AGENCE"
        colSMRDestinatairesFrame2GrilleDOD_AGENCE.MinWidth = 110
        colSMRDestinatairesFrame2GrilleDOD_AGENCE.Name = "colSMRDestinatairesFrame2GrilleDOD_AGENCE"
        colSMRDestinatairesFrame2GrilleDOD_AGENCE.OptionsColumn.AllowEdit = False
        ' DOD_AGENCE and QXBAN use the same restrictions. ShowInCustomizationForm set to False
        ' means a user who drags one of them off the view cannot bring it back through the
        ' customization form.
        colSMRDestinatairesFrame2GrilleDOD_AGENCE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSMRDestinatairesFrame2GrilleDOD_AGENCE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSMRDestinatairesFrame2GrilleDOD_AGENCE.OptionsColumn.ReadOnly = True
        colSMRDestinatairesFrame2GrilleDOD_AGENCE.OptionsColumn.ShowInCustomizationForm = False
        colSMRDestinatairesFrame2GrilleDOD_AGENCE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSMRDestinatairesFrame2GrilleDOD_AGENCE.Visible = True
        colSMRDestinatairesFrame2GrilleDOD_AGENCE.VisibleIndex = 3
        colSMRDestinatairesFrame2GrilleDOD_AGENCE.Width = 207
        '
        'colSMRDestinatairesFrame2GrilleDOD_QXBAN
        '
        colSMRDestinatairesFrame2GrilleDOD_QXBAN.Caption = "QXBAN"
        colSMRDestinatairesFrame2GrilleDOD_QXBAN.FieldName = "DOD_QXBAN"
        colSMRDestinatairesFrame2GrilleDOD_QXBAN.MinWidth = 50
        colSMRDestinatairesFrame2GrilleDOD_QXBAN.Name = "colSMRDestinatairesFrame2GrilleDOD_QXBAN"
        colSMRDestinatairesFrame2GrilleDOD_QXBAN.OptionsColumn.AllowEdit = False
        colSMRDestinatairesFrame2GrilleDOD_QXBAN.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSMRDestinatairesFrame2GrilleDOD_QXBAN.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSMRDestinatairesFrame2GrilleDOD_QXBAN.OptionsColumn.ReadOnly = True
        colSMRDestinatairesFrame2GrilleDOD_QXBAN.OptionsColumn.ShowInCustomizationForm = False
        colSMRDestinatairesFrame2GrilleDOD_QXBAN.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSMRDestinatairesFrame2GrilleDOD_QXBAN.Visible = True
        colSMRDestinatairesFrame2GrilleDOD_QXBAN.VisibleIndex = 4
        ' Widths here sum to 50+167+186+207+219 = 829 before IBAN, which takes the default width
        ' on the 1006-pixel grid.
        colSMRDestinatairesFrame2GrilleDOD_QXBAN.Width = 219
        '
        'colSMRDestinatairesFrame2GrilleDOD_IBAN
        '
        colSMRDestinatairesFrame2GrilleDOD_IBAN.Caption = "IBAN"
        ' DOD_IBAN sets no UnboundType, so it binds to a data-source field of that exact name and
        ' uses default width and options.
        colSMRDestinatairesFrame2GrilleDOD_IBAN.FieldName = "DOD_IBAN"
        colSMRDestinatairesFrame2GrilleDOD_IBAN.Name = "colSMRDestinatairesFrame2GrilleDOD_IBAN"
        colSMRDestinatairesFrame2GrilleDOD_IBAN.Visible = True
        colSMRDestinatairesFrame2GrilleDOD_IBAN.VisibleIndex = 5
        '
        'colSMRDestinatairesFrame2GrilleNOM_GROUPE
        '
        colSMRDestinatairesFrame2GrilleNOM_GROUPE.Caption = "Groupe"
        ' NOM_GROUPE is bound but not Visible. Since it stays in the customization form list,
        ' users can add it to the view there.
        colSMRDestinatairesFrame2GrilleNOM_GROUPE.FieldName = "NOM_GROUPE"
        colSMRDestinatairesFrame2GrilleNOM_GROUPE.Name = "colSMRDestinatairesFrame2GrilleNOM_GROUPE"
        '
        'kpFrame2_SMR2
        '
        gfrmMainForm.kpFrame2_SMR2.Controls.Add(gcFrame2SMRDestinataires)
        ' EndInit runs in the same order as BeginInit: grid, view, editor. Each object then
        ' applies the settings it deferred.
        CType(gcFrame2SMRDestinataires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2SMRDestinataires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIICBSMRDestinatairesFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).EndInit()
        ' Passing True to ResumeLayout performs the pending layout immediately, so the docked grid
        ' is sized to the panel before the method returns.
        gfrmMainForm.kpFrame2_SMR2.ResumeLayout(True)
    End Sub

#End Region

End Module
