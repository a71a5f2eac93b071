' Builds a read-only grid that lists recipients with their bank, account, IBAN and mandate state,
' and docks it into gfrmMainForm.kpFrame2_SDD2. The grid's parts are kept in module-level
' WithEvents fields so other code in DataGrid1 can reach them. CreerGrilleSDD_DESTINATAIRES
' creates a GridControl, its only GridView, ten columns and two image combo box editors, and
' configures them inside BeginInit/EndInit while the panel's layout is suspended. Two columns draw
' glyphs instead of text by mapping string cell values to indexes in gfrmMainForm.icGrilles. The
' main form's panel, context menu and image collection must already exist when the method runs.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid

Partial Module DataGrid1

#Region "SYNC_DESTINATAIRES"

    ''' <summary>
    ''' Because these fields are WithEvents, any Handles clause bound to them follows whichever
    ''' instance the field currently holds. Each call of the builder therefore moves those handlers
    ''' onto the newly created objects.
    ''' </summary>
    Friend WithEvents gcFrame2SDDDestinataires As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame2SDDDestinataires As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colSDDDestinatairesFrame2GrilleID_DEST As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDDestinatairesFrame2GrilleIMAGE As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Editor shared through the grid's RepositoryItems; it draws the IMAGE column's value as a
    ''' glyph.
    ''' </summary>
    Friend WithEvents RIICBSDDDestinatairesFrame2Grille_IMAGE As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colSDDDestinatairesFrame2GrilleDEST_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDDestinatairesFrame2GrilleDEST_RS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDDestinatairesFrame2GrilleDEST_CODEPAYS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDDestinatairesFrame2GrilleBQE_NOM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDDestinatairesFrame2GrilleDOB_AGENCE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDDestinatairesFrame2GrilleDOB_IBAN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDDestinatairesFrame2GrilleNOM_GROUPE As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Editor that turns the mandate state value into a glyph for the ETAT_MANDAT column.
    ''' </summary>
    Friend WithEvents RIICBSDDDestinatairesFrame2Grille_ETAT_MANDAT As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colSDDDestinatairesFrame2GrilleETAT_MANDAT As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' Creates every object first, then sets its properties while initialization is open, adds the
    ''' grid to the panel, and only then closes initialization and resumes layout. Calling it again
    ''' creates fresh instances and reassigns all the fields.
    ''' </summary>
    Public Sub CreerGrilleSDD_DESTINATAIRES()

        ' Create object instances
        gcFrame2SDDDestinataires = New DevExpress.XtraGrid.GridControl
        gvFrame2SDDDestinataires = New DevExpress.XtraGrid.Views.Grid.GridView
        colSDDDestinatairesFrame2GrilleID_DEST = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDDestinatairesFrame2GrilleIMAGE = New DevExpress.XtraGrid.Columns.GridColumn
        RIICBSDDDestinatairesFrame2Grille_IMAGE = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        colSDDDestinatairesFrame2GrilleDEST_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDDestinatairesFrame2GrilleDEST_RS = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDDestinatairesFrame2GrilleDEST_CODEPAYS = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDDestinatairesFrame2GrilleBQE_NOM = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDDestinatairesFrame2GrilleDOB_AGENCE = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDDestinatairesFrame2GrilleDOB_IBAN = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDDestinatairesFrame2GrilleNOM_GROUPE = New DevExpress.XtraGrid.Columns.GridColumn
        RIICBSDDDestinatairesFrame2Grille_ETAT_MANDAT = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        colSDDDestinatairesFrame2GrilleETAT_MANDAT = New DevExpress.XtraGrid.Columns.GridColumn
        ' While BeginInit is open, the grid, view and editors defer reacting to property changes.
        ' This lets ColumnEdit, MainView and column settings be assigned in any order without
        ' intermediate refreshes.
        CType(gcFrame2SDDDestinataires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2SDDDestinataires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIICBSDDDestinatairesFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIICBSDDDestinatairesFrame2Grille_ETAT_MANDAT, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Suspending the panel's layout stops the grid's Dock and Size settings from triggering
        ' layout passes until ResumeLayout at the end.
        gfrmMainForm.kpFrame2_SDD2.SuspendLayout()
        ' 
        ' gcFrame2SDDDestinataires
        ' 
        gcFrame2SDDDestinataires.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        ' With Dock set to Fill, the Location and Size below only act as initial values; the
        ' panel's client area decides the final bounds once layout resumes.
        gcFrame2SDDDestinataires.Dock = DockStyle.Fill
        gcFrame2SDDDestinataires.Location = New Point(0, 0)
        gcFrame2SDDDestinataires.MainView = gvFrame2SDDDestinataires
        gcFrame2SDDDestinataires.Margin = New Padding(0)
        gcFrame2SDDDestinataires.Name = "gcFrame2SDDDestinataires"
        ' The editors must be registered with this grid before the columns' ColumnEdit can use
        ' them. The grid then holds them in its own repository.
        gcFrame2SDDDestinataires.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RIICBSDDDestinatairesFrame2Grille_IMAGE, RIICBSDDDestinatairesFrame2Grille_ETAT_MANDAT})
        gcFrame2SDDDestinataires.Size = New Size(1014, 303)
        gcFrame2SDDDestinataires.TabIndex = 6
        ' The view is both MainView and the only entry in ViewCollection, so this grid shows a
        ' single flat view.
        gcFrame2SDDDestinataires.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2SDDDestinataires})
        ' Lets the control raise drag-and-drop events.
        gcFrame2SDDDestinataires.AllowDrop = True
        ' 
        ' gvFrame2SDDDestinataires
        ' 
        gvFrame2SDDDestinataires.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' Columns are added in declaration order, but the order on screen comes from each
        ' VisibleIndex. Only visible columns get one: IMAGE 0, DEST_CODE 1, DEST_RS 2, ETAT_MANDAT
        ' 3, DEST_CODEPAYS 4, DOD_AGENCE 5, DOD_IBAN 6. ID_DEST, BQE_NOM and NOM_GROUPE are never
        ' set Visible here.
        gvFrame2SDDDestinataires.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colSDDDestinatairesFrame2GrilleID_DEST, colSDDDestinatairesFrame2GrilleIMAGE, colSDDDestinatairesFrame2GrilleDEST_CODE, colSDDDestinatairesFrame2GrilleDEST_RS, colSDDDestinatairesFrame2GrilleDEST_CODEPAYS, colSDDDestinatairesFrame2GrilleBQE_NOM, colSDDDestinatairesFrame2GrilleDOB_AGENCE, colSDDDestinatairesFrame2GrilleDOB_IBAN, colSDDDestinatairesFrame2GrilleNOM_GROUPE, colSDDDestinatairesFrame2GrilleETAT_MANDAT})
        gvFrame2SDDDestinataires.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        gvFrame2SDDDestinataires.GridControl = gcFrame2SDDDestinataires
        ' icGrilles supplies the column header images, such as the IMAGE column's ImageIndex 3.
        gvFrame2SDDDestinataires.Images = gfrmMainForm.icGrilles
        gvFrame2SDDDestinataires.Name = "gvFrame2SDDDestinataires"
        ' Text shown in the new item row area when that row is displayed.
        gvFrame2SDDDestinataires.NewItemRowText = "Aucun élément n'est sélectionné"
        ' With incremental search on, typing while the view has focus searches the focused column;
        ' ID_DEST opts out below.
        gvFrame2SDDDestinataires.OptionsBehavior.AllowIncrementalSearch = True
        ' Editing is switched off at view level, and every column and editor also turns editing
        ' off, so the grid is display-only.
        gvFrame2SDDDestinataires.OptionsBehavior.Editable = False
        gvFrame2SDDDestinataires.OptionsCustomization.AllowFilter = False
        ' A layout saved with one LayoutVersion is recognized as older when restored after this
        ' string changes.
        gvFrame2SDDDestinataires.OptionsLayout.LayoutVersion = "1"
        gvFrame2SDDDestinataires.OptionsSelection.EnableAppearanceFocusedCell = False
        ' MultiSelect lets the user select several rows at once.
        gvFrame2SDDDestinataires.OptionsSelection.MultiSelect = True
        gvFrame2SDDDestinataires.OptionsView.ShowGroupPanel = False
        gvFrame2SDDDestinataires.OptionsView.ShowIndicator = False
        gvFrame2SDDDestinataires.PaintStyleName = "Skin"
        gvFrame2SDDDestinataires.ViewCaption = "Portefeuille"
        ' 
        ' colSDDDestinatairesFrame2GrilleID_DEST
        ' 
        colSDDDestinatairesFrame2GrilleID_DEST.Caption = "ID_DEST"
        ' ID_DEST carries an integer identifier that is not meant to be seen. It is not made
        ' visible, cannot be focused, moved, sized, grouped or merged, and is left out of the
        ' customization form, so the user cannot bring it back on screen.
        colSDDDestinatairesFrame2GrilleID_DEST.FieldName = "ID_DEST"
        colSDDDestinatairesFrame2GrilleID_DEST.Name = "colSDDDestinatairesFrame2GrilleID_DEST"
        colSDDDestinatairesFrame2GrilleID_DEST.OptionsColumn.AllowEdit = False
        colSDDDestinatairesFrame2GrilleID_DEST.OptionsColumn.AllowFocus = False
        colSDDDestinatairesFrame2GrilleID_DEST.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDDDestinatairesFrame2GrilleID_DEST.OptionsColumn.AllowIncrementalSearch = False
        colSDDDestinatairesFrame2GrilleID_DEST.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDDDestinatairesFrame2GrilleID_DEST.OptionsColumn.AllowMove = False
        colSDDDestinatairesFrame2GrilleID_DEST.OptionsColumn.AllowSize = False
        colSDDDestinatairesFrame2GrilleID_DEST.OptionsColumn.FixedWidth = True
        colSDDDestinatairesFrame2GrilleID_DEST.OptionsColumn.ReadOnly = True
        colSDDDestinatairesFrame2GrilleID_DEST.OptionsColumn.ShowCaption = False
        colSDDDestinatairesFrame2GrilleID_DEST.OptionsColumn.ShowInCustomizationForm = False
        ' Declares the column's value type as Integer, which the grid uses for sorting and
        ' comparison.
        colSDDDestinatairesFrame2GrilleID_DEST.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        ' 
        ' colSDDDestinatairesFrame2GrilleIMAGE
        ' 
        colSDDDestinatairesFrame2GrilleIMAGE.ColumnEdit = RIICBSDDDestinatairesFrame2Grille_IMAGE
        ' Cells hold string codes, matching the string values of the editor items below, rather
        ' than images.
        colSDDDestinatairesFrame2GrilleIMAGE.FieldName = "IMAGE"
        ' ImageAlignment centres the header image.
        colSDDDestinatairesFrame2GrilleIMAGE.ImageAlignment = StringAlignment.Center
        ' Index 3 in icGrilles is drawn in the header, and no caption is set for this column.
        colSDDDestinatairesFrame2GrilleIMAGE.ImageIndex = 3
        colSDDDestinatairesFrame2GrilleIMAGE.MinWidth = 50
        colSDDDestinatairesFrame2GrilleIMAGE.Name = "colSDDDestinatairesFrame2GrilleIMAGE"
        colSDDDestinatairesFrame2GrilleIMAGE.OptionsColumn.AllowEdit = False
        ' MinWidth and Width are both 50 and resizing is off, so the column stays exactly 50
        ' pixels wide.
        colSDDDestinatairesFrame2GrilleIMAGE.OptionsColumn.AllowSize = False
        colSDDDestinatairesFrame2GrilleIMAGE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDDDestinatairesFrame2GrilleIMAGE.Visible = True
        colSDDDestinatairesFrame2GrilleIMAGE.VisibleIndex = 0
        colSDDDestinatairesFrame2GrilleIMAGE.Width = 50
        ' 
        ' RIICBSDDDestinatairesFrame2Grille_IMAGE
        ' 
        RIICBSDDDestinatairesFrame2Grille_IMAGE.AutoHeight = False
        ' The Combo button exists only as part of the editor definition, because ShowDropDown is
        ' Never and the editor is ReadOnly.
        RIICBSDDDestinatairesFrame2Grille_IMAGE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' With CycleOnDblClick off, double-clicking a cell does not step the value to the next
        ' item.
        RIICBSDDDestinatairesFrame2Grille_IMAGE.CycleOnDblClick = False
        RIICBSDDDestinatairesFrame2Grille_IMAGE.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        ' Each item maps a cell value to an icGrilles index with an empty description. For
        ' example, a row whose IMAGE is "0" draws image 14, and "1" draws image 13. The match is
        ' on the string value, so the data must supply "0" or "1" as text.
        RIICBSDDDestinatairesFrame2Grille_IMAGE.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "0", 14), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "1", 13)})
        ' Large and small images both point to icGrilles, so the indexes in Items resolve against
        ' the same collection whatever size is used.
        RIICBSDDDestinatairesFrame2Grille_IMAGE.LargeImages = gfrmMainForm.icGrilles
        RIICBSDDDestinatairesFrame2Grille_IMAGE.Name = "RIICBSDDDestinatairesFrame2Grille_IMAGE"
        ' ReadOnly plus ShowDropDown Never keeps the editor purely visual even if a cell gets
        ' focus.
        RIICBSDDDestinatairesFrame2Grille_IMAGE.ReadOnly = True
        RIICBSDDDestinatairesFrame2Grille_IMAGE.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        RIICBSDDDestinatairesFrame2Grille_IMAGE.ShowPopupShadow = False
        RIICBSDDDestinatairesFrame2Grille_IMAGE.SmallImages = gfrmMainForm.icGrilles
        RIICBSDDDestinatairesFrame2Grille_IMAGE.UseCtrlScroll = False
        ' 
        ' colSDDDestinatairesFrame2GrilleDEST_CODE
        ' 
        colSDDDestinatairesFrame2GrilleDEST_CODE.AppearanceCell.Options.UseTextOptions = True
        ' UseTextOptions must be True for the Near alignment to take effect; without it the cell
        ' keeps the default alignment for its value type.
        colSDDDestinatairesFrame2GrilleDEST_CODE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colSDDDestinatairesFrame2GrilleDEST_CODE.Caption = "Code destinataire"
        colSDDDestinatairesFrame2GrilleDEST_CODE.FieldName = "DEST_CODE"
        ' MinWidth sets the narrowest this column can be resized to.
        colSDDDestinatairesFrame2GrilleDEST_CODE.MinWidth = 110
        colSDDDestinatairesFrame2GrilleDEST_CODE.Name = "colSDDDestinatairesFrame2GrilleDEST_CODE"
        colSDDDestinatairesFrame2GrilleDEST_CODE.OptionsColumn.AllowEdit = False
        colSDDDestinatairesFrame2GrilleDEST_CODE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDDDestinatairesFrame2GrilleDEST_CODE.Visible = True
        colSDDDestinatairesFrame2GrilleDEST_CODE.VisibleIndex = 1
        colSDDDestinatairesFrame2GrilleDEST_CODE.Width = 167
        ' 
        ' colSDDDestinatairesFrame2GrilleDEST_RS
        ' 
        colSDDDestinatairesFrame2GrilleDEST_RS.Caption = "Nom ou raison sociale"
        colSDDDestinatairesFrame2GrilleDEST_RS.FieldName = "DEST_RS"
        colSDDDestinatairesFrame2GrilleDEST_RS.MinWidth = 130
        colSDDDestinatairesFrame2GrilleDEST_RS.Name = "colSDDDestinatairesFrame2GrilleDEST_RS"
        colSDDDestinatairesFrame2GrilleDEST_RS.OptionsColumn.AllowEdit = False
        colSDDDestinatairesFrame2GrilleDEST_RS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDDDestinatairesFrame2GrilleDEST_RS.Visible = True
        colSDDDestinatairesFrame2GrilleDEST_RS.VisibleIndex = 2
        colSDDDestinatairesFrame2GrilleDEST_RS.Width = 186
        ' 
        ' colSDDDestinatairesFrame2GrilleDEST_CODEPAYS
        ' 
        colSDDDestinatairesFrame2GrilleDEST_CODEPAYS.Caption = "Code pays"
        colSDDDestinatairesFrame2GrilleDEST_CODEPAYS.FieldName = "DEST_CODEPAYS"
        colSDDDestinatairesFrame2GrilleDEST_CODEPAYS.MinWidth = 80
        colSDDDestinatairesFrame2GrilleDEST_CODEPAYS.Name = "colSDDDestinatairesFrame2GrilleDEST_CODEPAYS"
        colSDDDestinatairesFrame2GrilleDEST_CODEPAYS.OptionsColumn.AllowEdit = False
        colSDDDestinatairesFrame2GrilleDEST_CODEPAYS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDDDestinatairesFrame2GrilleDEST_CODEPAYS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDDDestinatairesFrame2GrilleDEST_CODEPAYS.OptionsColumn.ReadOnly = True
        ' DEST_CODEPAYS cannot be edited, grouped or merged, and is marked read-only.
        colSDDDestinatairesFrame2GrilleDEST_CODEPAYS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDDDestinatairesFrame2GrilleDEST_CODEPAYS.Visible = True
        ' Index 4 places the country code after ETAT_MANDAT (index 3), even though ETAT_MANDAT is
        ' added last to Columns.
        colSDDDestinatairesFrame2GrilleDEST_CODEPAYS.VisibleIndex = 4
        colSDDDestinatairesFrame2GrilleDEST_CODEPAYS.Width = 80
        ' 
        ' colSDDDestinatairesFrame2GrilleBQE_NOM
        ' 
        colSDDDestinatairesFrame2GrilleBQE_NOM.Caption = "Banque"
        colSDDDestinatairesFrame2GrilleBQE_NOM.FieldName = "BQE_NOM"
        colSDDDestinatairesFrame2GrilleBQE_NOM.MinWidth = 65
        colSDDDestinatairesFrame2GrilleBQE_NOM.Name = "colSDDDestinatairesFrame2GrilleBQE_NOM"
        colSDDDestinatairesFrame2GrilleBQE_NOM.OptionsColumn.AllowEdit = False
        colSDDDestinatairesFrame2GrilleBQE_NOM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDDDestinatairesFrame2GrilleBQE_NOM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDDDestinatairesFrame2GrilleBQE_NOM.OptionsColumn.ReadOnly = True
        colSDDDestinatairesFrame2GrilleBQE_NOM.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        ' No Visible or VisibleIndex is set, so the bank name column stays hidden. It still
        ' appears in the customization form because ShowInCustomizationForm keeps its default.
        colSDDDestinatairesFrame2GrilleBQE_NOM.Width = 144
        ' 
        ' colSDDDestinatairesFrame2GrilleDOB_AGENCE
        ' 
        colSDDDestinatairesFrame2GrilleDOB_AGENCE.Caption = "Libellé compte bancaire"
        ' Binding uses FieldName, so this column shows DOD_AGENCE whatever the variable is called;
        ' renaming the variable does not change the data shown.
        colSDDDestinatairesFrame2GrilleDOB_AGENCE.FieldName = "DOD_AGENCE"
        colSDDDestinatairesFrame2GrilleDOB_AGENCE.MinWidth = 140
        colSDDDestinatairesFrame2GrilleDOB_AGENCE.Name = "colSDDDestinatairesFrame2GrilleDOB_AGENCE"
        colSDDDestinatairesFrame2GrilleDOB_AGENCE.OptionsColumn.AllowEdit = False
        colSDDDestinatairesFrame2GrilleDOB_AGENCE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDDDestinatairesFrame2GrilleDOB_AGENCE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDDDestinatairesFrame2GrilleDOB_AGENCE.OptionsColumn.ReadOnly = True
        ' If the user hides this column, it cannot be restored from the customization form,
        ' because it is excluded from it.
        colSDDDestinatairesFrame2GrilleDOB_AGENCE.OptionsColumn.ShowInCustomizationForm = False
        colSDDDestinatairesFrame2GrilleDOB_AGENCE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDDDestinatairesFrame2GrilleDOB_AGENCE.Visible = True
        colSDDDestinatairesFrame2GrilleDOB_AGENCE.VisibleIndex = 5
        colSDDDestinatairesFrame2GrilleDOB_AGENCE.Width = 207
        ' 
        ' colSDDDestinatairesFrame2GrilleDOB_IBAN
        ' 
        colSDDDestinatairesFrame2GrilleDOB_IBAN.Caption = "IBAN"
        ' Like the account label column, binding is by the FieldName DOD_IBAN, and once hidden the
        ' column cannot be restored from the customization form.
        colSDDDestinatairesFrame2GrilleDOB_IBAN.FieldName = "DOD_IBAN"
        colSDDDestinatairesFrame2GrilleDOB_IBAN.MinWidth = 50
        colSDDDestinatairesFrame2GrilleDOB_IBAN.Name = "colSDDDestinatairesFrame2GrilleDOB_IBAN"
        colSDDDestinatairesFrame2GrilleDOB_IBAN.OptionsColumn.AllowEdit = False
        colSDDDestinatairesFrame2GrilleDOB_IBAN.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDDDestinatairesFrame2GrilleDOB_IBAN.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDDDestinatairesFrame2GrilleDOB_IBAN.OptionsColumn.ReadOnly = True
        colSDDDestinatairesFrame2GrilleDOB_IBAN.OptionsColumn.ShowInCustomizationForm = False
        colSDDDestinatairesFrame2GrilleDOB_IBAN.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDDDestinatairesFrame2GrilleDOB_IBAN.Visible = True
        colSDDDestinatairesFrame2GrilleDOB_IBAN.VisibleIndex = 6
        colSDDDestinatairesFrame2GrilleDOB_IBAN.Width = 219
        ' 
        ' colSDDDestinatairesFrame2GrilleNOM_GROUPE
        ' 
        colSDDDestinatairesFrame2GrilleNOM_GROUPE.Caption = "Groupe"
        ' Only caption, field and name are set, so NOM_GROUPE keeps every default option and is
        ' not shown. It remains available in the customization form.
        colSDDDestinatairesFrame2GrilleNOM_GROUPE.FieldName = "NOM_GROUPE"
        colSDDDestinatairesFrame2GrilleNOM_GROUPE.Name = "colSDDDestinatairesFrame2GrilleNOM_GROUPE"
        ' 
        ' RIICBSDDDestinatairesFrame2Grille_ETAT_MANDAT
        ' 
        RIICBSDDDestinatairesFrame2Grille_ETAT_MANDAT.AutoHeight = False
        RIICBSDDDestinatairesFrame2Grille_ETAT_MANDAT.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        RIICBSDDDestinatairesFrame2Grille_ETAT_MANDAT.CycleOnDblClick = False
        RIICBSDDDestinatairesFrame2Grille_ETAT_MANDAT.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        ' Values "0", "1" and "2" map to images 27, 26 and 26. A state of "1" and a state of "2"
        ' therefore draw the same glyph, and only "0" looks different.
        RIICBSDDDestinatairesFrame2Grille_ETAT_MANDAT.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("0", "0", 27), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("1", "1", 26), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("2", "2", 26)})
        RIICBSDDDestinatairesFrame2Grille_ETAT_MANDAT.LargeImages = gfrmMainForm.icGrilles
        RIICBSDDDestinatairesFrame2Grille_ETAT_MANDAT.Name = "RIICBSDDDestinatairesFrame2Grille_ETAT_MANDAT"
        RIICBSDDDestinatairesFrame2Grille_ETAT_MANDAT.ReadOnly = True
        RIICBSDDDestinatairesFrame2Grille_ETAT_MANDAT.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        RIICBSDDDestinatairesFrame2Grille_ETAT_MANDAT.ShowPopupShadow = False
        RIICBSDDDestinatairesFrame2Grille_ETAT_MANDAT.SmallImages = gfrmMainForm.icGrilles
        RIICBSDDDestinatairesFrame2Grille_ETAT_MANDAT.UseCtrlScroll = False
        ' 
        ' colSDDDestinatairesFrame2GrilleETAT_MANDAT
        ' 
        colSDDDestinatairesFrame2GrilleETAT_MANDAT.Caption = "Etat du mandat"
        ' The column reuses the registered image combo editor, so cells show a glyph from
        ' icGrilles instead of the raw state code.
        colSDDDestinatairesFrame2GrilleETAT_MANDAT.ColumnEdit = RIICBSDDDestinatairesFrame2Grille_ETAT_MANDAT
        colSDDDestinatairesFrame2GrilleETAT_MANDAT.FieldName = "ETAT_MANDAT"
        colSDDDestinatairesFrame2GrilleETAT_MANDAT.ImageAlignment = StringAlignment.Center
        colSDDDestinatairesFrame2GrilleETAT_MANDAT.MinWidth = 100
        colSDDDestinatairesFrame2GrilleETAT_MANDAT.Name = "colSDDDestinatairesFrame2GrilleETAT_MANDAT"
        colSDDDestinatairesFrame2GrilleETAT_MANDAT.OptionsColumn.AllowEdit = False
        ' Unlike IMAGE, this column stays resizable, with 100 as both its starting and minimum
        ' width.
        colSDDDestinatairesFrame2GrilleETAT_MANDAT.OptionsColumn.AllowSize = True
        colSDDDestinatairesFrame2GrilleETAT_MANDAT.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDDDestinatairesFrame2GrilleETAT_MANDAT.Visible = True
        ' Index 3 places the mandate state right after DEST_RS and before the country code.
        colSDDDestinatairesFrame2GrilleETAT_MANDAT.VisibleIndex = 3
        colSDDDestinatairesFrame2GrilleETAT_MANDAT.Width = 100

        ' The grid is added to the panel before EndInit, so it finishes initializing while it
        ' already has its parent and dock target.
        gfrmMainForm.kpFrame2_SDD2.Controls.Add(gcFrame2SDDDestinataires)

        ' EndInit is called in the same order as BeginInit, applying the deferred settings for the
        ' grid, its view and both editors.
        CType(gcFrame2SDDDestinataires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2SDDDestinataires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIICBSDDDestinatairesFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIICBSDDDestinatairesFrame2Grille_ETAT_MANDAT, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) runs the layout held back since SuspendLayout, so the Fill docking
        ' resizes the grid to the panel immediately.
        gfrmMainForm.kpFrame2_SDD2.ResumeLayout(True)
    End Sub

#End Region

End Module
