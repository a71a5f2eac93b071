' Builds a read-only DevExpress grid of SDD B2B recipients at run time and docks it into the main
' form's kpFrame2_B2B2 panel. One procedure creates the grid control, its single GridView,
' thirteen columns and four image combo box editors, and assigns them to variables declared
' outside the procedure so other code can reach the grid through them. Every component is
' bracketed by BeginInit and EndInit, and the host panel's layout is suspended, so the many
' property settings take effect together when initialisation ends. Header and cell glyphs all come
' from the main form's icGrilles image collection.
Partial Module DataGrid1

    ''' <summary>
    ''' Each call creates fresh instances, overwrites the outer variables and adds one more grid to
    ''' the panel's Controls. gfrmMainForm and its kpFrame2_B2B2 panel must already exist, because
    ''' members are called on them directly.
    ''' </summary>
    Public Sub CreerGrilleSDD_B2B_DESTINATAIRES()
        'gcFrame2SDD_B2BDestinataires
        gcFrame2SDD_B2BDestinataires = New DevExpress.XtraGrid.GridControl
        gvFrame2SDD_B2BDestinataires = New DevExpress.XtraGrid.Views.Grid.GridView

        ' Columns are only instantiated here; their field bindings and display rules come further
        ' down, and on-screen order is set by VisibleIndex rather than by this creation order.
        colSDD_B2B_DestinatairesFrame2GrilleID_DEST = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BDestinatairesFrame2GrilleETAT_MANDAT = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BDestinatairesFrame2GrilleNOM_GROUPE = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2B_DestinatairesFrame2GrilleIMAGE = New DevExpress.XtraGrid.Columns.GridColumn
        ' Repository items are editor templates; a column draws its cells through one only once
        ' its ColumnEdit points at it.
        RIICBSDD_B2B_DestinatairesFrame2Grille_IMAGE = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        colSDD_B2B_DestinatairesFrame2GrilleDEST_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2B_DestinatairesFrame2GrilleDEST_RS = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2B_DestinatairesFrame2GrilleDEST_CODEPAYS = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2B_DestinatairesFrame2GrilleBQE_NOM = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2B_DestinatairesFrame2GrilleDOB_AGENCE = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2B_DestinatairesFrame2GrilleDOB_IBAN = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2B_DestinatairesFrame2GrilleRating = New DevExpress.XtraGrid.Columns.GridColumn
        RIICBSDD_B2BDestinatairesFrame2Grille_ETAT_MANDAT = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        colSDD_B2B_DestinatairesFrame2GrilleTendance = New DevExpress.XtraGrid.Columns.GridColumn
        RIICBFrame2SDD_B2B_DestinatairesTendance = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        colSDD_B2B_DestinatairesFrame2GrilleRAPPORT = New DevExpress.XtraGrid.Columns.GridColumn
        RIICBFrame2SDD_B2B_Destinataires_RAPPORT = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox

        ' BeginInit defers each component's internal updates until its matching EndInit at the
        ' end, so the settings in between are not applied one at a time. Every BeginInit here has
        ' an EndInit below, and the two lists must stay paired.
        CType(gcFrame2SDD_B2BDestinataires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2SDD_B2BDestinataires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIICBSDD_B2B_DestinatairesFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIICBFrame2SDD_B2B_DestinatairesTendance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIICBFrame2SDD_B2B_Destinataires_RAPPORT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIICBSDD_B2BDestinatairesFrame2Grille_ETAT_MANDAT, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Suspending the host panel's layout stops it from re-arranging its children while the
        ' docked grid is added; ResumeLayout(True) at the end releases it.
        gfrmMainForm.kpFrame2_B2B2.SuspendLayout()

        ' The context menu belongs to the main form and is not created here; the grid only holds a
        ' reference to it.
        gcFrame2SDD_B2BDestinataires.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        ' With Dock Fill the grid takes the panel's whole client area, so the Location and Size
        ' below only matter until docking is applied.
        gcFrame2SDD_B2BDestinataires.Dock = System.Windows.Forms.DockStyle.Fill
        gcFrame2SDD_B2BDestinataires.Location = New System.Drawing.Point(0, 0)
        ' MainView, ViewCollection and the view's GridControl property together tie this single
        ' view to this grid.
        gcFrame2SDD_B2BDestinataires.MainView = gvFrame2SDD_B2BDestinataires
        gcFrame2SDD_B2BDestinataires.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2SDD_B2BDestinataires.Name = "gcFrame2SDD_B2BDestinataires"
        ' These editors are registered in the grid's own RepositoryItems collection, which holds
        ' the editors its columns draw from.
        gcFrame2SDD_B2BDestinataires.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RIICBSDD_B2B_DestinatairesFrame2Grille_IMAGE, RIICBFrame2SDD_B2B_DestinatairesTendance, RIICBFrame2SDD_B2B_Destinataires_RAPPORT})
        gcFrame2SDD_B2BDestinataires.Size = New System.Drawing.Size(1014, 303)
        gcFrame2SDD_B2BDestinataires.TabIndex = 6
        gcFrame2SDD_B2BDestinataires.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2SDD_B2BDestinataires})
        ' AllowDrop lets the grid raise drag-and-drop events; no drop handling is attached in this
        ' procedure.
        gcFrame2SDD_B2BDestinataires.AllowDrop = True
        'gvFrame2SDD_B2BDestinataires
        gvFrame2SDD_B2BDestinataires.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The Columns array fixes which fields the view knows about, including ID_DEST, NOM_GROUPE
        ' and BQE_NOM, which are not shown at first. The order of this array does not set the
        ' display order; VisibleIndex does.
        gvFrame2SDD_B2BDestinataires.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colSDD_B2B_DestinatairesFrame2GrilleID_DEST, colSDD_B2B_DestinatairesFrame2GrilleIMAGE, colSDD_B2B_DestinatairesFrame2GrilleDEST_CODE, colSDD_B2B_DestinatairesFrame2GrilleDEST_RS, colSDD_B2B_DestinatairesFrame2GrilleDEST_CODEPAYS, colSDD_B2B_DestinatairesFrame2GrilleBQE_NOM, colSDD_B2B_DestinatairesFrame2GrilleDOB_AGENCE, colSDD_B2B_DestinatairesFrame2GrilleDOB_IBAN, colSDD_B2B_DestinatairesFrame2GrilleRating, colSDD_B2B_DestinatairesFrame2GrilleTendance, colSDD_B2B_DestinatairesFrame2GrilleRAPPORT, colSDD_B2BDestinatairesFrame2GrilleETAT_MANDAT, colSDD_B2BDestinatairesFrame2GrilleNOM_GROUPE})
        gvFrame2SDD_B2BDestinataires.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.None
        gvFrame2SDD_B2BDestinataires.GridControl = gcFrame2SDD_B2BDestinataires
        ' The view's Images collection supplies the header glyphs picked by each column's
        ' ImageIndex, such as 3 for IMAGE and 9 for RAPPORT.
        gvFrame2SDD_B2BDestinataires.Images = gfrmMainForm.icGrilles
        gvFrame2SDD_B2BDestinataires.Name = "gvFrame2SDD_B2BDestinataires"
        gvFrame2SDD_B2BDestinataires.NewItemRowText = "Aucun élément n'est sélectionné"
        ' Incremental search lets a user type in the focused column to jump to a matching row;
        ' ID_DEST opts out of it.
        gvFrame2SDD_B2BDestinataires.OptionsBehavior.AllowIncrementalSearch = True
        ' Editable False makes the whole view read-only, on top of AllowEdit False on each column,
        ' so rows can be viewed, selected and searched but not changed.
        gvFrame2SDD_B2BDestinataires.OptionsBehavior.Editable = False
        gvFrame2SDD_B2BDestinataires.OptionsCustomization.AllowFilter = False
        ' DevExpress compares this LayoutVersion with the one stored in a saved layout when
        ' restoring it and raises the view's layout-upgrade event when they differ. Change it
        ' whenever the column set changes in a way older saved layouts cannot absorb.
        gvFrame2SDD_B2BDestinataires.OptionsLayout.LayoutVersion = "1"
        gvFrame2SDD_B2BDestinataires.OptionsSelection.EnableAppearanceFocusedCell = False
        ' MultiSelect allows several rows to be selected at once, so code that reads the selection
        ' must handle none, one or many rows.
        gvFrame2SDD_B2BDestinataires.OptionsSelection.MultiSelect = True
        gvFrame2SDD_B2BDestinataires.OptionsView.ShowGroupPanel = False
        ' ShowIndicator False removes the row indicator strip on the left, and ShowGroupPanel
        ' False, above, hides the drag-to-group area.
        gvFrame2SDD_B2BDestinataires.OptionsView.ShowIndicator = False
        gvFrame2SDD_B2BDestinataires.PaintStyleName = "Skin"
        gvFrame2SDD_B2BDestinataires.ViewCaption = "Portefeuille"
        ' colSDD_B2B_DestinatairesFrame2GrilleID_DEST
        colSDD_B2B_DestinatairesFrame2GrilleID_DEST.Caption = "ID_DEST"
        colSDD_B2B_DestinatairesFrame2GrilleID_DEST.FieldName = "ID_DEST"
        colSDD_B2B_DestinatairesFrame2GrilleID_DEST.Name = "colSDD_B2B_DestinatairesFrame2GrilleID_DEST"
        colSDD_B2B_DestinatairesFrame2GrilleID_DEST.OptionsColumn.AllowEdit = False
        colSDD_B2B_DestinatairesFrame2GrilleID_DEST.OptionsColumn.AllowFocus = False
        colSDD_B2B_DestinatairesFrame2GrilleID_DEST.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2B_DestinatairesFrame2GrilleID_DEST.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2B_DestinatairesFrame2GrilleID_DEST.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2B_DestinatairesFrame2GrilleID_DEST.OptionsColumn.AllowMove = False
        colSDD_B2B_DestinatairesFrame2GrilleID_DEST.OptionsColumn.AllowSize = False
        colSDD_B2B_DestinatairesFrame2GrilleID_DEST.OptionsColumn.FixedWidth = True
        colSDD_B2B_DestinatairesFrame2GrilleID_DEST.OptionsColumn.ReadOnly = True
        colSDD_B2B_DestinatairesFrame2GrilleID_DEST.OptionsColumn.ShowCaption = False
        colSDD_B2B_DestinatairesFrame2GrilleID_DEST.OptionsColumn.ShowInCustomizationForm = False
        ' UnboundType gives this column an Integer value type; RAPPORT is the only other column
        ' declared Integer, and the rest use String.
        colSDD_B2B_DestinatairesFrame2GrilleID_DEST.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        ' colSDD_B2B_DestinatairesFrame2GrilleIMAGE
        colSDD_B2B_DestinatairesFrame2GrilleIMAGE.ColumnEdit = RIICBSDD_B2B_DestinatairesFrame2Grille_IMAGE
        colSDD_B2B_DestinatairesFrame2GrilleIMAGE.FieldName = "IMAGE"
        colSDD_B2B_DestinatairesFrame2GrilleIMAGE.ImageAlignment = System.Drawing.StringAlignment.Center
        ' The header carries image 3 from the view's Images, centred by ImageAlignment.
        colSDD_B2B_DestinatairesFrame2GrilleIMAGE.ImageIndex = 3
        colSDD_B2B_DestinatairesFrame2GrilleIMAGE.MinWidth = 50
        colSDD_B2B_DestinatairesFrame2GrilleIMAGE.Name = "colSDD_B2B_DestinatairesFrame2GrilleIMAGE"
        colSDD_B2B_DestinatairesFrame2GrilleIMAGE.OptionsColumn.AllowEdit = False
        ' MinWidth 50, Width 50 and AllowSize False together keep this column at exactly 50
        ' pixels.
        colSDD_B2B_DestinatairesFrame2GrilleIMAGE.OptionsColumn.AllowSize = False
        colSDD_B2B_DestinatairesFrame2GrilleIMAGE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSDD_B2B_DestinatairesFrame2GrilleIMAGE.Visible = True
        colSDD_B2B_DestinatairesFrame2GrilleIMAGE.VisibleIndex = 0
        colSDD_B2B_DestinatairesFrame2GrilleIMAGE.Width = 50
        ' colSDD_B2BDestinatairesFrame2GrilleNOM_GROUPE
        colSDD_B2BDestinatairesFrame2GrilleNOM_GROUPE.Caption = "Groupe"
        colSDD_B2BDestinatairesFrame2GrilleNOM_GROUPE.FieldName = "NOM_GROUPE"
        colSDD_B2BDestinatairesFrame2GrilleNOM_GROUPE.Name = "colSDD_B2BDestinatairesFrame2GrilleNOM_GROUPE"
        'colSDD_B2BDestinatairesFrame2GrilleETAT_MANDAT
        colSDD_B2BDestinatairesFrame2GrilleETAT_MANDAT.Caption = "Etat du mandat"
        colSDD_B2BDestinatairesFrame2GrilleETAT_MANDAT.ColumnEdit = RIICBSDD_B2BDestinatairesFrame2Grille_ETAT_MANDAT
        colSDD_B2BDestinatairesFrame2GrilleETAT_MANDAT.FieldName = "ETAT_MANDAT"
        colSDD_B2BDestinatairesFrame2GrilleETAT_MANDAT.ImageAlignment = System.Drawing.StringAlignment.Center
        colSDD_B2BDestinatairesFrame2GrilleETAT_MANDAT.MinWidth = 100
        colSDD_B2BDestinatairesFrame2GrilleETAT_MANDAT.Name = "colSDD_B2BDestinatairesFrame2GrilleETAT_MANDAT"
        colSDD_B2BDestinatairesFrame2GrilleETAT_MANDAT.OptionsColumn.AllowEdit = False
        ' Unlike IMAGE, this column stays resizable, but it can never be narrower than 100 pixels.
        colSDD_B2BDestinatairesFrame2GrilleETAT_MANDAT.OptionsColumn.AllowSize = True
        colSDD_B2BDestinatairesFrame2GrilleETAT_MANDAT.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSDD_B2BDestinatairesFrame2GrilleETAT_MANDAT.Visible = True
        colSDD_B2BDestinatairesFrame2GrilleETAT_MANDAT.VisibleIndex = 0
        colSDD_B2BDestinatairesFrame2GrilleETAT_MANDAT.Width = 100
        ' RIICBSDD_B2BDestinatairesFrame2Grille_ETAT_MANDAT
        RIICBSDD_B2BDestinatairesFrame2Grille_ETAT_MANDAT.AutoHeight = False
        ' A Combo button is defined, but with ShowDropDown Never no list ever opens from it.
        RIICBSDD_B2BDestinatairesFrame2Grille_ETAT_MANDAT.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' CycleOnDblClick False and UseCtrlScroll False stop the value from stepping to the next
        ' item on a double-click or on Ctrl plus the mouse wheel. Together with ReadOnly, this
        ' keeps the displayed state from being changed in the grid.
        RIICBSDD_B2BDestinatairesFrame2Grille_ETAT_MANDAT.CycleOnDblClick = False
        ' With GlyphAlignment Center the editor draws only the centred glyph, so the descriptions
        ' "0", "1" and "2" given to these items are not shown in the cell.
        RIICBSDD_B2BDestinatairesFrame2Grille_ETAT_MANDAT.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        ' Each item is built as description, value, image index. A cell is matched against the
        ' value argument, so a row whose ETAT_MANDAT is the string "2" shows image 26.
        RIICBSDD_B2BDestinatairesFrame2Grille_ETAT_MANDAT.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("0", "0", 27), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("1", "1", 25), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("2", "2", 26)})
        ' The large and small image lists both point at icGrilles, so the same indices resolve
        ' whichever size the editor asks for.
        RIICBSDD_B2BDestinatairesFrame2Grille_ETAT_MANDAT.LargeImages = gfrmMainForm.icGrilles
        RIICBSDD_B2BDestinatairesFrame2Grille_ETAT_MANDAT.SmallImages = gfrmMainForm.icGrilles
        RIICBSDD_B2BDestinatairesFrame2Grille_ETAT_MANDAT.Name = "RIICBSDD_B2BDestinatairesFrame2Grille_ETAT_MANDAT"
        RIICBSDD_B2BDestinatairesFrame2Grille_ETAT_MANDAT.ReadOnly = True
        RIICBSDD_B2BDestinatairesFrame2Grille_ETAT_MANDAT.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        RIICBSDD_B2BDestinatairesFrame2Grille_ETAT_MANDAT.ShowPopupShadow = False
        RIICBSDD_B2BDestinatairesFrame2Grille_ETAT_MANDAT.UseCtrlScroll = False
        'RIICBSDD_B2B_DestinatairesFrame2Grille_IMAGE
        RIICBSDD_B2B_DestinatairesFrame2Grille_IMAGE.AutoHeight = False
        RIICBSDD_B2B_DestinatairesFrame2Grille_IMAGE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        RIICBSDD_B2B_DestinatairesFrame2Grille_IMAGE.CycleOnDblClick = False
        RIICBSDD_B2B_DestinatairesFrame2Grille_IMAGE.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        ' The descriptions are empty strings, so only the image appears whatever the alignment:
        ' value "0" gives image 14 and "1" gives image 13.
        RIICBSDD_B2B_DestinatairesFrame2Grille_IMAGE.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "0", 14), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "1", 13)})
        RIICBSDD_B2B_DestinatairesFrame2Grille_IMAGE.LargeImages = gfrmMainForm.icGrilles
        RIICBSDD_B2B_DestinatairesFrame2Grille_IMAGE.Name = "RIICBSDD_B2B_DestinatairesFrame2Grille_IMAGE"
        RIICBSDD_B2B_DestinatairesFrame2Grille_IMAGE.ReadOnly = True
        RIICBSDD_B2B_DestinatairesFrame2Grille_IMAGE.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        RIICBSDD_B2B_DestinatairesFrame2Grille_IMAGE.ShowPopupShadow = False
        RIICBSDD_B2B_DestinatairesFrame2Grille_IMAGE.SmallImages = gfrmMainForm.icGrilles
        RIICBSDD_B2B_DestinatairesFrame2Grille_IMAGE.UseCtrlScroll = False
        ' colSDD_B2B_DestinatairesFrame2GrilleDEST_CODE
        colSDD_B2B_DestinatairesFrame2GrilleDEST_CODE.AppearanceCell.Options.UseTextOptions = True
        colSDD_B2B_DestinatairesFrame2GrilleDEST_CODE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        ' Code destinataire opens at 167 pixels and cannot be shrunk below 110.
        colSDD_B2B_DestinatairesFrame2GrilleDEST_CODE.Caption = "Code destinataire"
        colSDD_B2B_DestinatairesFrame2GrilleDEST_CODE.FieldName = "DEST_CODE"
        colSDD_B2B_DestinatairesFrame2GrilleDEST_CODE.MinWidth = 110
        colSDD_B2B_DestinatairesFrame2GrilleDEST_CODE.Name = "colSDD_B2B_DestinatairesFrame2GrilleDEST_CODE"
        colSDD_B2B_DestinatairesFrame2GrilleDEST_CODE.OptionsColumn.AllowEdit = False
        colSDD_B2B_DestinatairesFrame2GrilleDEST_CODE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSDD_B2B_DestinatairesFrame2GrilleDEST_CODE.Visible = True
        colSDD_B2B_DestinatairesFrame2GrilleDEST_CODE.VisibleIndex = 2
        colSDD_B2B_DestinatairesFrame2GrilleDEST_CODE.Width = 167
        ' colSDD_B2B_DestinatairesFrame2GrilleDEST_RS
        colSDD_B2B_DestinatairesFrame2GrilleDEST_RS.Caption = "Nom ou raison sociale"
        colSDD_B2B_DestinatairesFrame2GrilleDEST_RS.FieldName = "DEST_RS"
        colSDD_B2B_DestinatairesFrame2GrilleDEST_RS.MinWidth = 130
        colSDD_B2B_DestinatairesFrame2GrilleDEST_RS.Name = "colSDD_B2B_DestinatairesFrame2GrilleDEST_RS"
        colSDD_B2B_DestinatairesFrame2GrilleDEST_RS.OptionsColumn.AllowEdit = False
        colSDD_B2B_DestinatairesFrame2GrilleDEST_RS.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSDD_B2B_DestinatairesFrame2GrilleDEST_RS.Visible = True
        colSDD_B2B_DestinatairesFrame2GrilleDEST_RS.VisibleIndex = 3
        colSDD_B2B_DestinatairesFrame2GrilleDEST_RS.Width = 186
        ' colSDD_B2B_DestinatairesFrame2GrilleDEST_CODEPAYS
        colSDD_B2B_DestinatairesFrame2GrilleDEST_CODEPAYS.Caption = "Code pays"
        colSDD_B2B_DestinatairesFrame2GrilleDEST_CODEPAYS.FieldName = "DEST_CODEPAYS"
        colSDD_B2B_DestinatairesFrame2GrilleDEST_CODEPAYS.MinWidth = 80
        colSDD_B2B_DestinatairesFrame2GrilleDEST_CODEPAYS.Name = "colSDD_B2B_DestinatairesFrame2GrilleDEST_CODEPAYS"
        colSDD_B2B_DestinatairesFrame2GrilleDEST_CODEPAYS.OptionsColumn.AllowEdit = False
        colSDD_B2B_DestinatairesFrame2GrilleDEST_CODEPAYS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2B_DestinatairesFrame2GrilleDEST_CODEPAYS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2B_DestinatairesFrame2GrilleDEST_CODEPAYS.OptionsColumn.ReadOnly = True
        colSDD_B2B_DestinatairesFrame2GrilleDEST_CODEPAYS.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSDD_B2B_DestinatairesFrame2GrilleDEST_CODEPAYS.Visible = True
        colSDD_B2B_DestinatairesFrame2GrilleDEST_CODEPAYS.VisibleIndex = 4
        colSDD_B2B_DestinatairesFrame2GrilleDEST_CODEPAYS.Width = 80
        ' colSDD_B2B_DestinatairesFrame2GrilleBQE_NOM
        colSDD_B2B_DestinatairesFrame2GrilleBQE_NOM.Caption = "Banque"
        colSDD_B2B_DestinatairesFrame2GrilleBQE_NOM.FieldName = "BQE_NOM"
        colSDD_B2B_DestinatairesFrame2GrilleBQE_NOM.MinWidth = 65
        colSDD_B2B_DestinatairesFrame2GrilleBQE_NOM.Name = "colSDD_B2B_DestinatairesFrame2GrilleBQE_NOM"
        colSDD_B2B_DestinatairesFrame2GrilleBQE_NOM.OptionsColumn.AllowEdit = False
        colSDD_B2B_DestinatairesFrame2GrilleBQE_NOM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2B_DestinatairesFrame2GrilleBQE_NOM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2B_DestinatairesFrame2GrilleBQE_NOM.OptionsColumn.ReadOnly = True
        colSDD_B2B_DestinatairesFrame2GrilleBQE_NOM.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSDD_B2B_DestinatairesFrame2GrilleBQE_NOM.Visible = False
        colSDD_B2B_DestinatairesFrame2GrilleBQE_NOM.VisibleIndex = -1
        colSDD_B2B_DestinatairesFrame2GrilleBQE_NOM.Width = 144
        ' colSDD_B2B_DestinatairesFrame2GrilleDOB_AGENCE
        colSDD_B2B_DestinatairesFrame2GrilleDOB_AGENCE.Caption = "Libellé compte bancaire"
        colSDD_B2B_DestinatairesFrame2GrilleDOB_AGENCE.FieldName = "DOD_AGENCE"
        colSDD_B2B_DestinatairesFrame2GrilleDOB_AGENCE.MinWidth = 140
        colSDD_B2B_DestinatairesFrame2GrilleDOB_AGENCE.Name = "colSDD_B2B_DestinatairesFrame2GrilleDOB_AGENCE"
        colSDD_B2B_DestinatairesFrame2GrilleDOB_AGENCE.OptionsColumn.AllowEdit = False
        colSDD_B2B_DestinatairesFrame2GrilleDOB_AGENCE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2B_DestinatairesFrame2GrilleDOB_AGENCE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2B_DestinatairesFrame2GrilleDOB_AGENCE.OptionsColumn.ReadOnly = True
        ' Because this column is hidden from the column chooser, the chooser cannot bring it back
        ' if a user ever hides it.
        colSDD_B2B_DestinatairesFrame2GrilleDOB_AGENCE.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2B_DestinatairesFrame2GrilleDOB_AGENCE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSDD_B2B_DestinatairesFrame2GrilleDOB_AGENCE.Visible = True
        colSDD_B2B_DestinatairesFrame2GrilleDOB_AGENCE.VisibleIndex = 6
        colSDD_B2B_DestinatairesFrame2GrilleDOB_AGENCE.Width = 207
        ' colSDD_B2B_DestinatairesFrame2GrilleDOB_IBAN
        colSDD_B2B_DestinatairesFrame2GrilleDOB_IBAN.Caption = "IBAN"
        colSDD_B2B_DestinatairesFrame2GrilleDOB_IBAN.FieldName = "DOD_IBAN"
        colSDD_B2B_DestinatairesFrame2GrilleDOB_IBAN.MinWidth = 50
        colSDD_B2B_DestinatairesFrame2GrilleDOB_IBAN.Name = "colSDD_B2B_DestinatairesFrame2GrilleDOB_IBAN"
        colSDD_B2B_DestinatairesFrame2GrilleDOB_IBAN.OptionsColumn.AllowEdit = False
        colSDD_B2B_DestinatairesFrame2GrilleDOB_IBAN.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2B_DestinatairesFrame2GrilleDOB_IBAN.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSDD_B2B_DestinatairesFrame2GrilleDOB_IBAN.OptionsColumn.ReadOnly = True
        colSDD_B2B_DestinatairesFrame2GrilleDOB_IBAN.OptionsColumn.ShowInCustomizationForm = False
        colSDD_B2B_DestinatairesFrame2GrilleDOB_IBAN.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSDD_B2B_DestinatairesFrame2GrilleDOB_IBAN.Visible = True
        colSDD_B2B_DestinatairesFrame2GrilleDOB_IBAN.VisibleIndex = 7
        colSDD_B2B_DestinatairesFrame2GrilleDOB_IBAN.Width = 219
        ' colSDD_B2B_DestinatairesFrame2GrilleRating
        colSDD_B2B_DestinatairesFrame2GrilleRating.Caption = "Score"
        colSDD_B2B_DestinatairesFrame2GrilleRating.FieldName = "DEST_RATING"
        colSDD_B2B_DestinatairesFrame2GrilleRating.Name = "colSDD_B2B_DestinatairesFrame2GrilleRating"
        colSDD_B2B_DestinatairesFrame2GrilleRating.OptionsColumn.AllowEdit = False
        colSDD_B2B_DestinatairesFrame2GrilleRating.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSDD_B2B_DestinatairesFrame2GrilleRating.Visible = True
        colSDD_B2B_DestinatairesFrame2GrilleRating.VisibleIndex = 8
        ' colSDD_B2B_DestinatairesFrame2GrilleTendance
        colSDD_B2B_DestinatairesFrame2GrilleTendance.Caption = "Tendance"
        colSDD_B2B_DestinatairesFrame2GrilleTendance.ColumnEdit = RIICBFrame2SDD_B2B_DestinatairesTendance
        colSDD_B2B_DestinatairesFrame2GrilleTendance.FieldName = "DEST_TENDANCE"
        colSDD_B2B_DestinatairesFrame2GrilleTendance.Name = "colSDD_B2B_DestinatairesFrame2GrilleTendance"
        colSDD_B2B_DestinatairesFrame2GrilleTendance.OptionsColumn.AllowEdit = False
        colSDD_B2B_DestinatairesFrame2GrilleTendance.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSDD_B2B_DestinatairesFrame2GrilleTendance.Visible = True
        colSDD_B2B_DestinatairesFrame2GrilleTendance.VisibleIndex = 9
        ' A width of 40 leaves room for little more than the glyph.
        colSDD_B2B_DestinatairesFrame2GrilleTendance.Width = 40
        ' RIICBFrame2SDD_B2B_DestinatairesTendance
        RIICBFrame2SDD_B2B_DestinatairesTendance.AutoHeight = False
        RIICBFrame2SDD_B2B_DestinatairesTendance.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        RIICBFrame2SDD_B2B_DestinatairesTendance.CycleOnDblClick = False
        RIICBFrame2SDD_B2B_DestinatairesTendance.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        RIICBFrame2SDD_B2B_DestinatairesTendance.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "-", 11), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "=", 12), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "+", 10)})
        RIICBFrame2SDD_B2B_DestinatairesTendance.LargeImages = gfrmMainForm.icGrilles
        RIICBFrame2SDD_B2B_DestinatairesTendance.Name = "RIICBFrame2SDD_B2B_DestinatairesTendance"
        RIICBFrame2SDD_B2B_DestinatairesTendance.SmallImages = gfrmMainForm.icGrilles
        ' colSDD_B2B_DestinatairesFrame2GrilleRAPPORT
        colSDD_B2B_DestinatairesFrame2GrilleRAPPORT.ColumnEdit = RIICBFrame2SDD_B2B_Destinataires_RAPPORT
        colSDD_B2B_DestinatairesFrame2GrilleRAPPORT.FieldName = "RAPPORT"
        colSDD_B2B_DestinatairesFrame2GrilleRAPPORT.ImageAlignment = System.Drawing.StringAlignment.Center
        colSDD_B2B_DestinatairesFrame2GrilleRAPPORT.ImageIndex = 9
        colSDD_B2B_DestinatairesFrame2GrilleRAPPORT.MinWidth = 30
        colSDD_B2B_DestinatairesFrame2GrilleRAPPORT.Name = "colSDD_B2B_DestinatairesFrame2GrilleRAPPORT"
        colSDD_B2B_DestinatairesFrame2GrilleRAPPORT.OptionsColumn.AllowEdit = False
        colSDD_B2B_DestinatairesFrame2GrilleRAPPORT.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        colSDD_B2B_DestinatairesFrame2GrilleRAPPORT.Visible = True
        colSDD_B2B_DestinatairesFrame2GrilleRAPPORT.VisibleIndex = 1
        ' Width 36 with a 30-pixel minimum keeps it narrow; VisibleIndex 1 places it beside the
        ' image column at the left.
        colSDD_B2B_DestinatairesFrame2GrilleRAPPORT.Width = 36
        ' RIICBFrame2SDD_B2B_Destinataires_RAPPORT
        RIICBFrame2SDD_B2B_Destinataires_RAPPORT.AutoHeight = False
        RIICBFrame2SDD_B2B_Destinataires_RAPPORT.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        RIICBFrame2SDD_B2B_Destinataires_RAPPORT.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        RIICBFrame2SDD_B2B_Destinataires_RAPPORT.LargeImages = gfrmMainForm.icGrilles
        RIICBFrame2SDD_B2B_Destinataires_RAPPORT.Name = "RIICBFrame2SDD_B2B_Destinataires_RAPPORT"
        RIICBFrame2SDD_B2B_Destinataires_RAPPORT.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        ' Only one item is listed, so "1" is the only value this editor maps to a glyph.
        RIICBFrame2SDD_B2B_Destinataires_RAPPORT.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "1", 9)})
        RIICBFrame2SDD_B2B_Destinataires_RAPPORT.SmallImages = gfrmMainForm.icGrilles


        'gfrmMainForm.kpFrame2_B2B2
        gfrmMainForm.kpFrame2_B2B2.Controls.Add(gcFrame2SDD_B2BDestinataires)
        ' These EndInit calls match the BeginInit list one for one; any component left without one
        ' would stay in its deferred state.
        CType(gcFrame2SDD_B2BDestinataires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2SDD_B2BDestinataires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIICBSDD_B2B_DestinatairesFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIICBFrame2SDD_B2B_DestinatairesTendance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIICBFrame2SDD_B2B_Destinataires_RAPPORT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIICBSDD_B2BDestinatairesFrame2Grille_ETAT_MANDAT, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) runs the pending layout at once, so the docked grid fills the panel
        ' as soon as the procedure returns.
        gfrmMainForm.kpFrame2_B2B2.ResumeLayout(True)
    End Sub

End Module
