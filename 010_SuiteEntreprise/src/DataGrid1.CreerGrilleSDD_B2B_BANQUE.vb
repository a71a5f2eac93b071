' Builds a read-only DevExpress grid of banks in code and docks it into a panel of the main form.
' A single procedure creates the grid control, its view, nine columns and one image combo editor.
' It configures them between BeginInit and EndInit while the host panel's layout is suspended,
' then adds the grid to that panel. Only four columns are shown: country image, name, country and
' BIC. The ID, country code and three address columns stay hidden but can still be read by field
' name. The main form, its context menu strip cmsGCFrame2 and its image collection icGrilles must
' already exist when the procedure runs.
Imports SuiteEntreprise.Formatages
Imports SuiteEntreprise.Donnees
Imports SuiteEntreprise.Enumerations

Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Localization
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors


Partial Friend Module DataGrid1

#Region "Déclaration des variables"
#Region "Grilles"

    '/// Grilles SDD B2B_B
    Friend WithEvents gcFrame2SDD_B2BBanques As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' View that displays the rows of gcFrame2SDD_B2BBanques; it is linked to the control in both
    ''' directions below.
    ''' </summary>
    Friend WithEvents gvFrame2SDD_B2BBanques As DevExpress.XtraGrid.Views.Grid.GridView

    '/// Colonnes

#End Region
#End Region

#Region "Création des grilles"

#Region "Frame2"

    '/// Portefeuille des banques dans B2B
    Public Sub CreerGrilleSDD_B2B_BANQUE()

        ' Every call creates fresh objects and reassigns these module fields, so WithEvents
        ' handlers move to the newest instances.
        gcFrame2SDD_B2BBanques = New DevExpress.XtraGrid.GridControl
        gvFrame2SDD_B2BBanques = New DevExpress.XtraGrid.Views.Grid.GridView
        ' The column variables are module-level fields shared with the rest of DataGrid1, so other
        ' code can refer to the same columns.
        colSDD_B2BBanquesFrame2GrilleID_BANQUE = New GridColumn
        colSDD_B2BBanquesFrame2GrilleIMAGE = New GridColumn
        ' Image combo editor used only to draw the IMAGE column as an icon.
        RIICBSDD_B2BBanquesFrame2Grille_IMAGE = New RepositoryItemImageComboBox
        colSDD_B2BBanquesFrame2GrilleBQE_NOM = New GridColumn
        colSDD_B2BBanquesFrame2GrilleBQE_PAYS = New GridColumn
        colSDD_B2BBanquesFrame2GrilleBQE_CODEPAYS = New GridColumn
        colSDD_B2BBanquesFrame2GrilleBQE_AD1 = New GridColumn
        colSDD_B2BBanquesFrame2GrilleBQE_AD2 = New GridColumn
        colSDD_B2BBanquesFrame2GrilleBQE_AD3 = New GridColumn
        colSDD_B2BBanquesFrame2GrilleBQE_BIC = New GridColumn

        ' BeginInit defers the components' internal updates until the matching EndInit calls at
        ' the end, so the many property sets below are applied together.
        CType(gcFrame2SDD_B2BBanques, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2SDD_B2BBanques, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIICBSDD_B2BBanquesFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Layout of the host panel is suspended so that docking and sizing are applied once, when
        ' ResumeLayout runs.
        gfrmMainForm.kpFrame2_B2B3.SuspendLayout()

        '/// GridControl
        gcFrame2SDD_B2BBanques.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        ' With Dock set to Fill, the Location and Size given next are only initial values; the
        ' panel's client area decides the final size.
        gcFrame2SDD_B2BBanques.Dock = System.Windows.Forms.DockStyle.Fill
        gcFrame2SDD_B2BBanques.Location = New System.Drawing.Point(0, 0)
        gcFrame2SDD_B2BBanques.MainView = gvFrame2SDD_B2BBanques
        gcFrame2SDD_B2BBanques.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2SDD_B2BBanques.Name = "gcFrame2SDD_B2BBanques"
        ' The editor is registered on the grid so that a column can use it through ColumnEdit.
        gcFrame2SDD_B2BBanques.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RIICBSDD_B2BBanquesFrame2Grille_IMAGE})
        gcFrame2SDD_B2BBanques.Size = New System.Drawing.Size(1040, 326)
        gcFrame2SDD_B2BBanques.TabIndex = 7
        ' The view is both the MainView and a member of ViewCollection, and its GridControl is set
        ' back to this control further down.
        gcFrame2SDD_B2BBanques.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2SDD_B2BBanques})

        '/// GridView
        gvFrame2SDD_B2BBanques.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' This order is only the collection order. Display order comes from VisibleIndex: IMAGE 0,
        ' BQE_NOM 1, BQE_PAYS 2, BQE_BIC 3. Columns never given Visible True stay hidden.
        gvFrame2SDD_B2BBanques.Columns.AddRange(New GridColumn() {colSDD_B2BBanquesFrame2GrilleID_BANQUE, _
                                                                      colSDD_B2BBanquesFrame2GrilleIMAGE, _
                                                                      colSDD_B2BBanquesFrame2GrilleBQE_NOM, _
                                                                      colSDD_B2BBanquesFrame2GrilleBQE_PAYS, _
                                                                        colSDD_B2BBanquesFrame2GrilleBQE_CODEPAYS, _
                                                                        colSDD_B2BBanquesFrame2GrilleBQE_AD1, _
                                                                        colSDD_B2BBanquesFrame2GrilleBQE_AD2, _
                                                                        colSDD_B2BBanquesFrame2GrilleBQE_AD3, _
                                                                        colSDD_B2BBanquesFrame2GrilleBQE_BIC _
                                                                        })
        gvFrame2SDD_B2BBanques.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        gvFrame2SDD_B2BBanques.GridControl = gcFrame2SDD_B2BBanques
        ' Supplies the images used by column header ImageIndex values, such as index 3 on the
        ' IMAGE column.
        gvFrame2SDD_B2BBanques.Images = gfrmMainForm.icGrilles
        gvFrame2SDD_B2BBanques.Name = "gvFrame2SDD_B2BBanques"
        gvFrame2SDD_B2BBanques.NewItemRowText = "Aucun élément n'est sélectionné"
        ' Typing in the grid jumps to a matching row. The hidden columns opt out of this through
        ' their own AllowIncrementalSearch.
        gvFrame2SDD_B2BBanques.OptionsBehavior.AllowIncrementalSearch = True
        ' Makes the whole view read-only; the per-column AllowEdit and ReadOnly settings repeat
        ' this at column level.
        gvFrame2SDD_B2BBanques.OptionsBehavior.Editable = False
        ' Saved layouts carry this version string, which DevExpress compares when a stored layout
        ' is restored into the view.
        gvFrame2SDD_B2BBanques.OptionsLayout.LayoutVersion = "1"
        gvFrame2SDD_B2BBanques.OptionsSelection.EnableAppearanceFocusedCell = False
        ' Allows several banks to be selected at once, so actions reached from the context menu
        ' can work on more than one row.
        gvFrame2SDD_B2BBanques.OptionsSelection.MultiSelect = True
        gvFrame2SDD_B2BBanques.OptionsView.ShowGroupPanel = False
        gvFrame2SDD_B2BBanques.OptionsView.ShowIndicator = False
        gvFrame2SDD_B2BBanques.OptionsCustomization.AllowFilter = False
        gvFrame2SDD_B2BBanques.PaintStyleName = "Skin"
        ' Rows are sorted by bank name in ascending order by default. For example, a bank named
        ' "Alpha" is listed before one named "Beta".
        gvFrame2SDD_B2BBanques.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colSDD_B2BBanquesFrame2GrilleBQE_NOM, DevExpress.Data.ColumnSortOrder.Ascending)})
        gvFrame2SDD_B2BBanques.ViewCaption = "Portefeuille"

        '/// Colonnes
        '/// Identifiant de banque
        colSDD_B2BBanquesFrame2GrilleID_BANQUE.Caption = "ID_BANQUE"
        ' The hidden ID column keeps the bank identifier in each row, so code can read it from a
        ' selected row by the field name ID_BANQUE.
        colSDD_B2BBanquesFrame2GrilleID_BANQUE.FieldName = "ID_BANQUE"
        colSDD_B2BBanquesFrame2GrilleID_BANQUE.Name = "colSDD_B2BBanquesFrame2GrilleID_BANQUE"
        colSDD_B2BBanquesFrame2GrilleID_BANQUE.OptionsColumn.AllowEdit = False
        colSDD_B2BBanquesFrame2GrilleID_BANQUE.OptionsColumn.AllowFocus = False
        colSDD_B2BBanquesFrame2GrilleID_BANQUE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        ' Hidden columns are excluded from incremental search, so typed text only matches the
        ' visible columns.
        colSDD_B2BBanquesFrame2GrilleID_BANQUE.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BBanquesFrame2GrilleID_BANQUE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BBanquesFrame2GrilleID_BANQUE.OptionsColumn.AllowMove = False
        colSDD_B2BBanquesFrame2GrilleID_BANQUE.OptionsColumn.AllowSize = False
        ' FixedWidth together with AllowSize and AllowMove set to False keeps the column out of
        ' user resizing and reordering.
        colSDD_B2BBanquesFrame2GrilleID_BANQUE.OptionsColumn.FixedWidth = True
        colSDD_B2BBanquesFrame2GrilleID_BANQUE.OptionsColumn.ReadOnly = True
        colSDD_B2BBanquesFrame2GrilleID_BANQUE.OptionsColumn.ShowCaption = False
        ' Keeping the column out of the customization form means a user cannot bring it back
        ' through the column chooser.
        colSDD_B2BBanquesFrame2GrilleID_BANQUE.OptionsColumn.ShowInCustomizationForm = False
        ' UnboundType gives the column's value type to the grid: Integer for this ID and String
        ' for every other column in this grid.
        colSDD_B2BBanquesFrame2GrilleID_BANQUE.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        '/// Image relative au pays de la banque
        colSDD_B2BBanquesFrame2GrilleIMAGE.ColumnEdit = RIICBSDD_B2BBanquesFrame2Grille_IMAGE
        ' FieldName IMAGE holds the value that the image combo maps to an icon.
        colSDD_B2BBanquesFrame2GrilleIMAGE.FieldName = "IMAGE"
        colSDD_B2BBanquesFrame2GrilleIMAGE.ImageAlignment = StringAlignment.Center
        ' No caption is set; the header shows image 3 of icGrilles, centred.
        colSDD_B2BBanquesFrame2GrilleIMAGE.ImageIndex = 3
        ' MinWidth equals Width at 50 and AllowSize is False, so this icon column stays 50 pixels
        ' wide.
        colSDD_B2BBanquesFrame2GrilleIMAGE.MinWidth = 50
        colSDD_B2BBanquesFrame2GrilleIMAGE.Name = "colSDD_B2BBanquesFrame2GrilleIMAGE"
        colSDD_B2BBanquesFrame2GrilleIMAGE.OptionsColumn.AllowEdit = False
        colSDD_B2BBanquesFrame2GrilleIMAGE.OptionsColumn.AllowSize = False
        colSDD_B2BBanquesFrame2GrilleIMAGE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSDD_B2BBanquesFrame2GrilleIMAGE.Visible = True
        colSDD_B2BBanquesFrame2GrilleIMAGE.VisibleIndex = 0
        colSDD_B2BBanquesFrame2GrilleIMAGE.Width = 50
        '/// ImageCombo box
        RIICBSDD_B2BBanquesFrame2Grille_IMAGE.AutoHeight = False
        ' One combo button is added, but ShowDropDown Never below means no list ever opens.
        RIICBSDD_B2BBanquesFrame2Grille_IMAGE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        RIICBSDD_B2BBanquesFrame2Grille_IMAGE.CycleOnDblClick = False
        RIICBSDD_B2BBanquesFrame2Grille_IMAGE.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        ' The only item maps the string value "0" to image index 4 with empty text. A row whose
        ' IMAGE value is "0" therefore shows image 4 of icGrilles.
        RIICBSDD_B2BBanquesFrame2Grille_IMAGE.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "0", 4)})
        ' Large and small images come from the same collection, so the icon index means the same
        ' image at either size.
        RIICBSDD_B2BBanquesFrame2Grille_IMAGE.LargeImages = gfrmMainForm.icGrilles
        RIICBSDD_B2BBanquesFrame2Grille_IMAGE.Name = "RIICBSDD_B2BBanquesFrame2Grille_IMAGE"
        ' ReadOnly, together with the settings below that disable dropdown, double-click cycling
        ' and Ctrl+scroll, makes the editor display-only.
        RIICBSDD_B2BBanquesFrame2Grille_IMAGE.ReadOnly = True
        RIICBSDD_B2BBanquesFrame2Grille_IMAGE.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        RIICBSDD_B2BBanquesFrame2Grille_IMAGE.ShowPopupShadow = False
        RIICBSDD_B2BBanquesFrame2Grille_IMAGE.SmallImages = gfrmMainForm.icGrilles
        RIICBSDD_B2BBanquesFrame2Grille_IMAGE.UseCtrlScroll = False
        '/// Nom de la banque
        colSDD_B2BBanquesFrame2GrilleBQE_NOM.Caption = "Nom de la banque"
        ' The visible columns bind to BQE_NOM, BQE_PAYS and BQE_BIC in the rows supplied to the
        ' grid.
        colSDD_B2BBanquesFrame2GrilleBQE_NOM.FieldName = "BQE_NOM"
        colSDD_B2BBanquesFrame2GrilleBQE_NOM.MinWidth = 115
        colSDD_B2BBanquesFrame2GrilleBQE_NOM.Name = "colSDD_B2BBanquesFrame2GrilleBQE_NOM"
        colSDD_B2BBanquesFrame2GrilleBQE_NOM.OptionsColumn.AllowEdit = False
        colSDD_B2BBanquesFrame2GrilleBQE_NOM.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSDD_B2BBanquesFrame2GrilleBQE_NOM.Visible = True
        colSDD_B2BBanquesFrame2GrilleBQE_NOM.VisibleIndex = 1
        ' The four visible widths sum to 1052 pixels (50 + 293 + 220 + 489). That is 12 pixels
        ' more than the initial grid width of 1040.
        colSDD_B2BBanquesFrame2GrilleBQE_NOM.Width = 293
        '/// Nom du pays de la banque
        colSDD_B2BBanquesFrame2GrilleBQE_PAYS.Caption = "Pays de la banque"
        colSDD_B2BBanquesFrame2GrilleBQE_PAYS.FieldName = "BQE_PAYS"
        colSDD_B2BBanquesFrame2GrilleBQE_PAYS.MinWidth = 115
        colSDD_B2BBanquesFrame2GrilleBQE_PAYS.Name = "colSDD_B2BBanquesFrame2GrilleBQE_PAYS"
        colSDD_B2BBanquesFrame2GrilleBQE_PAYS.OptionsColumn.AllowEdit = False
        ' Grouping and cell merging are turned off on this column, like on the other data columns.
        colSDD_B2BBanquesFrame2GrilleBQE_PAYS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BBanquesFrame2GrilleBQE_PAYS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BBanquesFrame2GrilleBQE_PAYS.OptionsColumn.ReadOnly = True
        colSDD_B2BBanquesFrame2GrilleBQE_PAYS.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSDD_B2BBanquesFrame2GrilleBQE_PAYS.Visible = True
        colSDD_B2BBanquesFrame2GrilleBQE_PAYS.VisibleIndex = 2
        colSDD_B2BBanquesFrame2GrilleBQE_PAYS.Width = 220
        '/// Code ISO du pays de la banque
        colSDD_B2BBanquesFrame2GrilleBQE_CODEPAYS.Caption = "BQE_CODEPAYS"
        colSDD_B2BBanquesFrame2GrilleBQE_CODEPAYS.FieldName = "BQE_CODEPAYS"
        colSDD_B2BBanquesFrame2GrilleBQE_CODEPAYS.Name = "colSDD_B2BBanquesFrame2GrilleBQE_CODEPAYS"
        colSDD_B2BBanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.AllowEdit = False
        colSDD_B2BBanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.AllowFocus = False
        colSDD_B2BBanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BBanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BBanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BBanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.AllowMove = False
        colSDD_B2BBanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.AllowSize = False
        colSDD_B2BBanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.FixedWidth = True
        colSDD_B2BBanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.ReadOnly = True
        colSDD_B2BBanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.ShowCaption = False
        colSDD_B2BBanquesFrame2GrilleBQE_CODEPAYS.OptionsColumn.ShowInCustomizationForm = False
        ' The country code stays available by field name for code that reads the row, without
        ' appearing on screen.
        colSDD_B2BBanquesFrame2GrilleBQE_CODEPAYS.UnboundType = DevExpress.Data.UnboundColumnType.String
        '/// Adresse de la banque ligne 1
        colSDD_B2BBanquesFrame2GrilleBQE_AD1.Caption = "BQE_AD1"
        colSDD_B2BBanquesFrame2GrilleBQE_AD1.FieldName = "BQE_AD1"
        colSDD_B2BBanquesFrame2GrilleBQE_AD1.Name = "colSDD_B2BBanquesFrame2GrilleBQE_AD1"
        colSDD_B2BBanquesFrame2GrilleBQE_AD1.OptionsColumn.AllowEdit = False
        colSDD_B2BBanquesFrame2GrilleBQE_AD1.OptionsColumn.AllowFocus = False
        colSDD_B2BBanquesFrame2GrilleBQE_AD1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BBanquesFrame2GrilleBQE_AD1.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BBanquesFrame2GrilleBQE_AD1.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BBanquesFrame2GrilleBQE_AD1.OptionsColumn.AllowMove = False
        colSDD_B2BBanquesFrame2GrilleBQE_AD1.OptionsColumn.AllowSize = False
        colSDD_B2BBanquesFrame2GrilleBQE_AD1.OptionsColumn.FixedWidth = True
        colSDD_B2BBanquesFrame2GrilleBQE_AD1.OptionsColumn.ReadOnly = True
        colSDD_B2BBanquesFrame2GrilleBQE_AD1.OptionsColumn.ShowCaption = False
        colSDD_B2BBanquesFrame2GrilleBQE_AD1.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2BBanquesFrame2GrilleBQE_AD1.UnboundType = DevExpress.Data.UnboundColumnType.String
        '/// Adresse de la banque ligne 2
        colSDD_B2BBanquesFrame2GrilleBQE_AD2.Caption = "BQE_AD2"
        colSDD_B2BBanquesFrame2GrilleBQE_AD2.FieldName = "BQE_AD2"
        colSDD_B2BBanquesFrame2GrilleBQE_AD2.Name = "colSDD_B2BBanquesFrame2GrilleBQE_AD2"
        colSDD_B2BBanquesFrame2GrilleBQE_AD2.OptionsColumn.AllowEdit = False
        colSDD_B2BBanquesFrame2GrilleBQE_AD2.OptionsColumn.AllowFocus = False
        colSDD_B2BBanquesFrame2GrilleBQE_AD2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BBanquesFrame2GrilleBQE_AD2.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BBanquesFrame2GrilleBQE_AD2.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BBanquesFrame2GrilleBQE_AD2.OptionsColumn.AllowMove = False
        colSDD_B2BBanquesFrame2GrilleBQE_AD2.OptionsColumn.AllowSize = False
        colSDD_B2BBanquesFrame2GrilleBQE_AD2.OptionsColumn.FixedWidth = True
        colSDD_B2BBanquesFrame2GrilleBQE_AD2.OptionsColumn.ReadOnly = True
        colSDD_B2BBanquesFrame2GrilleBQE_AD2.OptionsColumn.ShowCaption = False
        colSDD_B2BBanquesFrame2GrilleBQE_AD2.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2BBanquesFrame2GrilleBQE_AD2.UnboundType = DevExpress.Data.UnboundColumnType.String
        '/// Adresse de la banque ligne 3
        colSDD_B2BBanquesFrame2GrilleBQE_AD3.Caption = "BQE_AD3"
        colSDD_B2BBanquesFrame2GrilleBQE_AD3.FieldName = "BQE_AD3"
        colSDD_B2BBanquesFrame2GrilleBQE_AD3.Name = "colSDD_B2BBanquesFrame2GrilleBQE_AD3"
        colSDD_B2BBanquesFrame2GrilleBQE_AD3.OptionsColumn.AllowEdit = False
        colSDD_B2BBanquesFrame2GrilleBQE_AD3.OptionsColumn.AllowFocus = False
        colSDD_B2BBanquesFrame2GrilleBQE_AD3.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BBanquesFrame2GrilleBQE_AD3.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BBanquesFrame2GrilleBQE_AD3.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BBanquesFrame2GrilleBQE_AD3.OptionsColumn.AllowMove = False
        colSDD_B2BBanquesFrame2GrilleBQE_AD3.OptionsColumn.AllowSize = False
        colSDD_B2BBanquesFrame2GrilleBQE_AD3.OptionsColumn.FixedWidth = True
        colSDD_B2BBanquesFrame2GrilleBQE_AD3.OptionsColumn.ReadOnly = True
        colSDD_B2BBanquesFrame2GrilleBQE_AD3.OptionsColumn.ShowCaption = False
        colSDD_B2BBanquesFrame2GrilleBQE_AD3.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2BBanquesFrame2GrilleBQE_AD3.UnboundType = DevExpress.Data.UnboundColumnType.String
        '/// BIC de la banque
        colSDD_B2BBanquesFrame2GrilleBQE_BIC.Caption = "BIC de la banque"
        ' The BIC column is visible with a 115-pixel minimum width, like the name and country
        ' columns.
        colSDD_B2BBanquesFrame2GrilleBQE_BIC.FieldName = "BQE_BIC"
        colSDD_B2BBanquesFrame2GrilleBQE_BIC.MinWidth = 115
        colSDD_B2BBanquesFrame2GrilleBQE_BIC.Name = "colSDD_B2BBanquesFrame2GrilleBQE_BIC"
        colSDD_B2BBanquesFrame2GrilleBQE_BIC.OptionsColumn.AllowEdit = False
        colSDD_B2BBanquesFrame2GrilleBQE_BIC.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BBanquesFrame2GrilleBQE_BIC.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2BBanquesFrame2GrilleBQE_BIC.OptionsColumn.ReadOnly = True
        colSDD_B2BBanquesFrame2GrilleBQE_BIC.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSDD_B2BBanquesFrame2GrilleBQE_BIC.Visible = True
        ' The BIC is the last visible column and takes the widest share, 489 of the 1052 pixels.
        colSDD_B2BBanquesFrame2GrilleBQE_BIC.VisibleIndex = 3
        colSDD_B2BBanquesFrame2GrilleBQE_BIC.Width = 489

        ' The grid is added to the panel only after it is fully configured, while that panel's
        ' layout is still suspended.
        gfrmMainForm.kpFrame2_B2B3.Controls.Add(gcFrame2SDD_B2BBanques)

        ' EndInit is called on the same three components that began initialization, so their
        ' deferred updates are applied now.
        CType(gcFrame2SDD_B2BBanques, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2SDD_B2BBanques, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIICBSDD_B2BBanquesFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) runs the pending layout at once, which sizes the docked grid to fill
        ' kpFrame2_B2B3.
        gfrmMainForm.kpFrame2_B2B3.ResumeLayout(True)

    End Sub

#End Region
#End Region

End Module
