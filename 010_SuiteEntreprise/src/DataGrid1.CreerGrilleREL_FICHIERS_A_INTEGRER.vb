' Builds a read-only DevExpress grid at runtime and docks it to fill the panel kpFrame2_51 of the
' main form. The grid shows rows with an image cell, file name, retrieval date, file type, bank
' and comment, plus two hidden columns, ID_REL and TYPE_FICHIER. The Sub creates every object
' first, wraps all configuration in BeginInit/EndInit and SuspendLayout/ResumeLayout, and only
' then adds the grid to the panel. It stores the grid, view, columns and image editor in
' module-level WithEvents fields, so the rest of the module reaches the grid through these fields.
' Each call builds a fresh set of objects and adds another grid to the panel, leaving the fields
' pointing at the newest one.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository

Partial Module DataGrid1
        ''' <summary>
        ''' Takes no arguments and needs General.gfrmMainForm to exist already, with kpFrame2_51,
        ''' cmsGCFrame2 and icGrilles set, because each is dereferenced below. Otherwise it fails
        ''' with a NullReferenceException partway through setup.
        ''' </summary>
        Public Sub CreerGrilleREL_FICHIERS_A_INTEGRER()
            ' All objects are created before any is configured because the settings
            ' cross-reference each other: MainView, ColumnEdit, the Columns range and the
            ' DATE_RECUP sort entry all need live instances.
            gcFrame2ReleveFichiersAIntegrer = New DevExpress.XtraGrid.GridControl
            gvFrame2ReleveFichiersAIntegrer = New DevExpress.XtraGrid.Views.Grid.GridView
            colReleveFichiersAIntegrerFrame2GrilleIMAGE = New DevExpress.XtraGrid.Columns.GridColumn
            ' One shared image-combo editor renders the IMAGE column. It is registered in the
            ' grid's RepositoryItems below, so the grid owns it.
            RIICBReleveFichiersAIntegrerFrame2Grille_IMAGE = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox

            colReleveFichiersAIntegrerFrame2GrilleID_REL = New DevExpress.XtraGrid.Columns.GridColumn
            colReleveFichiersAIntegrerFrame2GrilleNOM_FICHIER = New DevExpress.XtraGrid.Columns.GridColumn
            colReleveFichiersAIntegrerFrame2GrilleNOM_BANQUE = New DevExpress.XtraGrid.Columns.GridColumn
            colReleveFichiersAIntegrerFrame2GrilleDATE_RECUP = New DevExpress.XtraGrid.Columns.GridColumn
            colReleveFichiersAIntegrerFrame2GrilleCOMMENTAIRE = New DevExpress.XtraGrid.Columns.GridColumn
            colReleveFichiersAIntegrerFrame2GrilleTYPE_FICHIER = New DevExpress.XtraGrid.Columns.GridColumn
            colReleveFichiersAIntegrerFrame2GrilleTYPE_EXTRAIT = New DevExpress.XtraGrid.Columns.GridColumn
            ' BeginInit on the grid, view and editor defers their internal updates while
            ' properties are set one by one. Each call must stay matched by the EndInit calls at
            ' the end of the Sub.
            CType(gcFrame2ReleveFichiersAIntegrer, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(gvFrame2ReleveFichiersAIntegrer, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(RIICBReleveFichiersAIntegrerFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).BeginInit()
            ' Suspends panel layout so the docked grid is laid out once, on the ResumeLayout(True)
            ' call that closes the Sub.
            General.gfrmMainForm.kpFrame2_51.SuspendLayout()
            gcFrame2ReleveFichiersAIntegrer.ContextMenuStrip = General.gfrmMainForm.cmsGCFrame2
            gcFrame2ReleveFichiersAIntegrer.Dock = System.Windows.Forms.DockStyle.Fill
            ' Location and Size are effectively overridden by Dock = Fill, which sizes the grid to
            ' the panel's client area once layout resumes.
            gcFrame2ReleveFichiersAIntegrer.Location = New System.Drawing.Point(0, 0)
            ' The view is linked three ways: as MainView here, in ViewCollection just below, and
            ' through its own GridControl property further down.
            gcFrame2ReleveFichiersAIntegrer.MainView = gvFrame2ReleveFichiersAIntegrer
            gcFrame2ReleveFichiersAIntegrer.Margin = New System.Windows.Forms.Padding(0)
            gcFrame2ReleveFichiersAIntegrer.Name = "gcFrame2ReleveFichiersAIntegrer"
            ' The editor is added to this grid's RepositoryItems so the IMAGE column's ColumnEdit
            ' points at an editor the grid manages.
            gcFrame2ReleveFichiersAIntegrer.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RIICBReleveFichiersAIntegrerFrame2Grille_IMAGE})
            gcFrame2ReleveFichiersAIntegrer.Size = New System.Drawing.Size(1028, 338)
            gcFrame2ReleveFichiersAIntegrer.TabIndex = 3
            gcFrame2ReleveFichiersAIntegrer.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2ReleveFichiersAIntegrer})
            '
            'gvFrame2ReleveFichiersAIntegrer
            '
            gvFrame2ReleveFichiersAIntegrer.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
            ' The order in this collection is not the display order, which VisibleIndex decides:
            ' IMAGE 0, NOM_FICHIER 1, DATE_RECUP 2, TYPE_EXTRAIT 3, NOM_BANQUE 4, COMMENTAIRE 5.
            ' ID_REL and TYPE_FICHIER never get Visible = True, so they stay in the collection
            ' without being shown.
            gvFrame2ReleveFichiersAIntegrer.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colReleveFichiersAIntegrerFrame2GrilleIMAGE, _
                                                                                             colReleveFichiersAIntegrerFrame2GrilleID_REL, _
                                                                                             colReleveFichiersAIntegrerFrame2GrilleNOM_FICHIER, _
                                                                                             colReleveFichiersAIntegrerFrame2GrilleNOM_BANQUE, _
                                                                                             colReleveFichiersAIntegrerFrame2GrilleDATE_RECUP, _
                                                                                             colReleveFichiersAIntegrerFrame2GrilleCOMMENTAIRE, _
                                                                                             colReleveFichiersAIntegrerFrame2GrilleTYPE_FICHIER, _
                                                                                             colReleveFichiersAIntegrerFrame2GrilleTYPE_EXTRAIT})
            ' RowFocus draws the focus rectangle around the whole row, consistent with the
            ' focused-cell appearance being turned off below.
            gvFrame2ReleveFichiersAIntegrer.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
            gvFrame2ReleveFichiersAIntegrer.GridControl = gcFrame2ReleveFichiersAIntegrer
            ' The view's image list supplies header images; the IMAGE column's ImageIndex of 3
            ' indexes into this same icGrilles list.
            gvFrame2ReleveFichiersAIntegrer.Images = General.gfrmMainForm.icGrilles
            gvFrame2ReleveFichiersAIntegrer.Name = "gvFrame2ReleveFichiersAIntegrer"
            gvFrame2ReleveFichiersAIntegrer.NewItemRowText = "Aucun élément n'est sélectionné"
            gvFrame2ReleveFichiersAIntegrer.OptionsBehavior.AllowIncrementalSearch = True
            ' With Editable False the whole view is read-only, on top of AllowEdit False on every
            ' column.
            gvFrame2ReleveFichiersAIntegrer.OptionsBehavior.Editable = False
            ' DevExpress compares LayoutVersion when restoring a saved layout; a stored layout
            ' with a different version raises the view's LayoutUpgrade event.
            gvFrame2ReleveFichiersAIntegrer.OptionsLayout.LayoutVersion = "1"
            gvFrame2ReleveFichiersAIntegrer.OptionsSelection.EnableAppearanceFocusedCell = False
            ' MultiSelect lets the user select several rows at once, so any code acting on the
            ' selection must handle more than one selected row, not just the focused one.
            gvFrame2ReleveFichiersAIntegrer.OptionsSelection.MultiSelect = True
            ' The group panel is hidden, and ID_REL and TYPE_FICHIER also forbid grouping, so
            ' users have no drag-to-group area.
            gvFrame2ReleveFichiersAIntegrer.OptionsView.ShowGroupPanel = False
            gvFrame2ReleveFichiersAIntegrer.OptionsView.ShowIndicator = False
            ' Column filtering is disabled for users; incremental search (typing to jump to a row)
            ' stays on, but ID_REL and TYPE_FICHIER opt out of it.
            gvFrame2ReleveFichiersAIntegrer.OptionsCustomization.AllowFilter = False
            gvFrame2ReleveFichiersAIntegrer.PaintStyleName = "Skin"
            ' Default sort is DATE_RECUP descending, so the most recently retrieved file is on
            ' top. For example, a row retrieved two days ago appears above one retrieved a week
            ' ago.
            gvFrame2ReleveFichiersAIntegrer.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colReleveFichiersAIntegrerFrame2GrilleDATE_RECUP, DevExpress.Data.ColumnSortOrder.Descending)})
            ' ViewCaption is only drawn when OptionsView.ShowViewCaption is true, and that option
            ' is left at its default (false) here.
            gvFrame2ReleveFichiersAIntegrer.ViewCaption = "Portefeuille"
            '
            'colReleveFichiersAIntegrerFrame2GrilleIMAGE
            '
            colReleveFichiersAIntegrerFrame2GrilleIMAGE.ColumnEdit = RIICBReleveFichiersAIntegrerFrame2Grille_IMAGE
            ' Cells of this column show only an image. The editor maps the IMAGE value 0 to image
            ' 20, 1 to image 21 and 2 to image 23 of icGrilles; any other value matches no item
            ' and shows no image.
            colReleveFichiersAIntegrerFrame2GrilleIMAGE.FieldName = "IMAGE"
            colReleveFichiersAIntegrerFrame2GrilleIMAGE.ImageAlignment = System.Drawing.StringAlignment.Center
            ' Index 3 in icGrilles gives the column header an image instead of a caption, since no
            ' Caption is set.
            colReleveFichiersAIntegrerFrame2GrilleIMAGE.ImageIndex = 3
            ' MinWidth equals Width (50) and AllowSize is False, so this column keeps a fixed
            ' width of 50.
            colReleveFichiersAIntegrerFrame2GrilleIMAGE.MinWidth = 50
            colReleveFichiersAIntegrerFrame2GrilleIMAGE.Name = "colReleveFichiersAIntegrerFrame2GrilleIMAGE"
            colReleveFichiersAIntegrerFrame2GrilleIMAGE.OptionsColumn.AllowEdit = False
            colReleveFichiersAIntegrerFrame2GrilleIMAGE.OptionsColumn.AllowSize = False
            colReleveFichiersAIntegrerFrame2GrilleIMAGE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
            colReleveFichiersAIntegrerFrame2GrilleIMAGE.Visible = True
            colReleveFichiersAIntegrerFrame2GrilleIMAGE.VisibleIndex = 0
            colReleveFichiersAIntegrerFrame2GrilleIMAGE.Width = 50
            '
            'RIICBReleveFichiersAIntegrerFrame2Grille_IMAGE
            '
            RIICBReleveFichiersAIntegrerFrame2Grille_IMAGE.AutoHeight = False
            ' A combo button is declared, but ReadOnly plus ShowDropDown.Never below mean the item
            ' list never opens; the editor acts purely as a value-to-image renderer.
            RIICBReleveFichiersAIntegrerFrame2Grille_IMAGE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            ' With CycleOnDblClick off, a double-click does not step to the next item, so clicking
            ' cannot change the displayed image.
            RIICBReleveFichiersAIntegrerFrame2Grille_IMAGE.CycleOnDblClick = False
            RIICBReleveFichiersAIntegrerFrame2Grille_IMAGE.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
            ' ImageComboBoxItem arguments are description, value and image index. The descriptions
            ' are empty, so no text appears next to the image. The values are boxed Integers, so
            ' matching relies on the row value being equal to these integers.
            RIICBReleveFichiersAIntegrerFrame2Grille_IMAGE.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 0, 20), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 1, 21), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 2, 23)})
            RIICBReleveFichiersAIntegrerFrame2Grille_IMAGE.LargeImages = General.gfrmMainForm.icGrilles
            RIICBReleveFichiersAIntegrerFrame2Grille_IMAGE.Name = "RIICBReleveFichiersAIntegrerFrame2Grille_IMAGE"
            RIICBReleveFichiersAIntegrerFrame2Grille_IMAGE.ReadOnly = True
            RIICBReleveFichiersAIntegrerFrame2Grille_IMAGE.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
            RIICBReleveFichiersAIntegrerFrame2Grille_IMAGE.SmallImages = General.gfrmMainForm.icGrilles
            ' UseCtrlScroll False stops the mouse wheel with Ctrl from cycling through the items.
            RIICBReleveFichiersAIntegrerFrame2Grille_IMAGE.UseCtrlScroll = False

            '
            'colReleveFichiersAIntegrerFrame2GrilleID_REL
            '
            colReleveFichiersAIntegrerFrame2GrilleID_REL.Caption = "ID_REL"
            ' ID_REL is never made visible. The options below also block focus, moving, sizing and
            ' the customization form, so a user cannot bring it back on screen; it only carries
            ' the field in the column collection.
            colReleveFichiersAIntegrerFrame2GrilleID_REL.FieldName = "ID_REL"
            colReleveFichiersAIntegrerFrame2GrilleID_REL.Name = "colReleveFichiersAIntegrerFrame2GrilleID_REL"
            colReleveFichiersAIntegrerFrame2GrilleID_REL.OptionsColumn.AllowEdit = False
            colReleveFichiersAIntegrerFrame2GrilleID_REL.OptionsColumn.AllowFocus = False
            colReleveFichiersAIntegrerFrame2GrilleID_REL.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
            colReleveFichiersAIntegrerFrame2GrilleID_REL.OptionsColumn.AllowIncrementalSearch = False
            colReleveFichiersAIntegrerFrame2GrilleID_REL.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
            colReleveFichiersAIntegrerFrame2GrilleID_REL.OptionsColumn.AllowMove = False
            colReleveFichiersAIntegrerFrame2GrilleID_REL.OptionsColumn.AllowSize = False
            colReleveFichiersAIntegrerFrame2GrilleID_REL.OptionsColumn.FixedWidth = True
            colReleveFichiersAIntegrerFrame2GrilleID_REL.OptionsColumn.ReadOnly = True
            colReleveFichiersAIntegrerFrame2GrilleID_REL.OptionsColumn.ShowCaption = False
            colReleveFichiersAIntegrerFrame2GrilleID_REL.OptionsColumn.ShowInCustomizationForm = False
            ' Declared as Integer, unlike the string columns around it.
            colReleveFichiersAIntegrerFrame2GrilleID_REL.UnboundType = DevExpress.Data.UnboundColumnType.Integer
            '
            'colReleveFichiersAIntegrerFrame2GrilleNOM_FICHIER
            '
            colReleveFichiersAIntegrerFrame2GrilleNOM_FICHIER.AppearanceCell.Options.UseTextOptions = True
            ' UseTextOptions must be True for the HAlignment on the next line to take effect; file
            ' names are left-aligned.
            colReleveFichiersAIntegrerFrame2GrilleNOM_FICHIER.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Near]
            colReleveFichiersAIntegrerFrame2GrilleNOM_FICHIER.Caption = "Nom du fichier à intégrer"
            colReleveFichiersAIntegrerFrame2GrilleNOM_FICHIER.FieldName = "NOM_FICHIER"
            ' Width 380 is the starting size; the user can shrink the column down to 145 but no
            ' further.
            colReleveFichiersAIntegrerFrame2GrilleNOM_FICHIER.MinWidth = 145
            colReleveFichiersAIntegrerFrame2GrilleNOM_FICHIER.Name = "colReleveFichiersAIntegrerFrame2GrilleNOM_FICHIER"
            colReleveFichiersAIntegrerFrame2GrilleNOM_FICHIER.OptionsColumn.AllowEdit = False
            colReleveFichiersAIntegrerFrame2GrilleNOM_FICHIER.UnboundType = DevExpress.Data.UnboundColumnType.[String]
            colReleveFichiersAIntegrerFrame2GrilleNOM_FICHIER.Visible = True
            colReleveFichiersAIntegrerFrame2GrilleNOM_FICHIER.VisibleIndex = 1
            colReleveFichiersAIntegrerFrame2GrilleNOM_FICHIER.Width = 380
            '
            'colReleveFichiersAIntegrerFrame2GrilleNOM_BANQUE
            '
            colReleveFichiersAIntegrerFrame2GrilleNOM_BANQUE.Caption = "Banque"
            colReleveFichiersAIntegrerFrame2GrilleNOM_BANQUE.FieldName = "NOM_BANQUE"
            colReleveFichiersAIntegrerFrame2GrilleNOM_BANQUE.MinWidth = 65
            colReleveFichiersAIntegrerFrame2GrilleNOM_BANQUE.Name = "colReleveFichiersAIntegrerFrame2GrilleNOM_BANQUE"
            colReleveFichiersAIntegrerFrame2GrilleNOM_BANQUE.OptionsColumn.AllowEdit = False
            colReleveFichiersAIntegrerFrame2GrilleNOM_BANQUE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
            colReleveFichiersAIntegrerFrame2GrilleNOM_BANQUE.Visible = True
            ' Although it comes fourth in the column collection, VisibleIndex 4 places the bank
            ' after the TYPE_EXTRAIT column (index 3).
            colReleveFichiersAIntegrerFrame2GrilleNOM_BANQUE.VisibleIndex = 4
            colReleveFichiersAIntegrerFrame2GrilleNOM_BANQUE.Width = 125
            '
            'colReleveFichiersAIntegrerFrame2GrilleDATE_RECUP
            '
            colReleveFichiersAIntegrerFrame2GrilleDATE_RECUP.Caption = "Date de récupération"
            ' Format "d" is the current culture's short date pattern, so any time of day is not
            ' displayed. For example, a value retrieved at 14:30 shows only its date part.
            colReleveFichiersAIntegrerFrame2GrilleDATE_RECUP.DisplayFormat.FormatString = "d"
            colReleveFichiersAIntegrerFrame2GrilleDATE_RECUP.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
            colReleveFichiersAIntegrerFrame2GrilleDATE_RECUP.FieldName = "DATE_RECUP"
            colReleveFichiersAIntegrerFrame2GrilleDATE_RECUP.MinWidth = 130
            colReleveFichiersAIntegrerFrame2GrilleDATE_RECUP.Name = "colReleveFichiersAIntegrerFrame2GrilleDATE_RECUP"
            colReleveFichiersAIntegrerFrame2GrilleDATE_RECUP.OptionsColumn.AllowEdit = False
            ' Declared as DateTime so the descending sort orders rows by date rather than by text.
            colReleveFichiersAIntegrerFrame2GrilleDATE_RECUP.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
            colReleveFichiersAIntegrerFrame2GrilleDATE_RECUP.Visible = True
            colReleveFichiersAIntegrerFrame2GrilleDATE_RECUP.VisibleIndex = 2
            colReleveFichiersAIntegrerFrame2GrilleDATE_RECUP.Width = 130
            '
            'colReleveFichiersAIntegrerFrame2GrilleCOMMENTAIRE
            '
            colReleveFichiersAIntegrerFrame2GrilleCOMMENTAIRE.Caption = "Commentaire"
            colReleveFichiersAIntegrerFrame2GrilleCOMMENTAIRE.FieldName = "COMMENTAIRE"
            colReleveFichiersAIntegrerFrame2GrilleCOMMENTAIRE.MinWidth = 90
            colReleveFichiersAIntegrerFrame2GrilleCOMMENTAIRE.Name = "colReleveFichiersAIntegrerFrame2GrilleCOMMENTAIRE"
            colReleveFichiersAIntegrerFrame2GrilleCOMMENTAIRE.OptionsColumn.AllowEdit = False
            colReleveFichiersAIntegrerFrame2GrilleCOMMENTAIRE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
            colReleveFichiersAIntegrerFrame2GrilleCOMMENTAIRE.Visible = True
            ' Index 5 makes the comment the last visible column, at 192 pixels wide.
            colReleveFichiersAIntegrerFrame2GrilleCOMMENTAIRE.VisibleIndex = 5
            colReleveFichiersAIntegrerFrame2GrilleCOMMENTAIRE.Width = 192
            '
            'colReleveFichiersAIntegrerFrame2GrilleTYPE_FICHIER
            '
            colReleveFichiersAIntegrerFrame2GrilleTYPE_FICHIER.AppearanceCell.Options.UseTextOptions = True
            ' Both cell and header text of this hidden column are left-aligned; these settings
            ' only matter if the column is ever shown.
            colReleveFichiersAIntegrerFrame2GrilleTYPE_FICHIER.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Near]
            colReleveFichiersAIntegrerFrame2GrilleTYPE_FICHIER.AppearanceHeader.Options.UseTextOptions = True
            colReleveFichiersAIntegrerFrame2GrilleTYPE_FICHIER.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
            ' Like ID_REL, TYPE_FICHIER is hidden and locked from the customization form; its
            ' Width of 242 applies only if code makes it visible.
            colReleveFichiersAIntegrerFrame2GrilleTYPE_FICHIER.Caption = "TYPE_FICHIER"
            colReleveFichiersAIntegrerFrame2GrilleTYPE_FICHIER.FieldName = "TYPE_FICHIER"
            colReleveFichiersAIntegrerFrame2GrilleTYPE_FICHIER.MinWidth = 100
            colReleveFichiersAIntegrerFrame2GrilleTYPE_FICHIER.Name = "colReleveFichiersAIntegrerFrame2GrilleTYPE_FICHIER"
            colReleveFichiersAIntegrerFrame2GrilleTYPE_FICHIER.OptionsColumn.AllowEdit = False
            colReleveFichiersAIntegrerFrame2GrilleTYPE_FICHIER.OptionsColumn.AllowFocus = False
            colReleveFichiersAIntegrerFrame2GrilleTYPE_FICHIER.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
            colReleveFichiersAIntegrerFrame2GrilleTYPE_FICHIER.OptionsColumn.AllowIncrementalSearch = False
            colReleveFichiersAIntegrerFrame2GrilleTYPE_FICHIER.OptionsColumn.AllowMove = False
            colReleveFichiersAIntegrerFrame2GrilleTYPE_FICHIER.OptionsColumn.AllowSize = False
            colReleveFichiersAIntegrerFrame2GrilleTYPE_FICHIER.OptionsColumn.ShowCaption = False
            colReleveFichiersAIntegrerFrame2GrilleTYPE_FICHIER.OptionsColumn.ShowInCustomizationForm = False
            ' TYPE_FICHIER is typed as Integer, while the visible file-type column TYPE_EXTRAIT
            ' below is a String.
            colReleveFichiersAIntegrerFrame2GrilleTYPE_FICHIER.UnboundType = DevExpress.Data.UnboundColumnType.Integer
            colReleveFichiersAIntegrerFrame2GrilleTYPE_FICHIER.Width = 242
            '
            'colReleveFichiersAIntegrerFrame2GrilleTYPE_EXTRAIT
            '
            colReleveFichiersAIntegrerFrame2GrilleTYPE_EXTRAIT.Caption = "Type de fichier"
            ' This is the visible file-type column, with the caption "Type de fichier", shown at
            ' VisibleIndex 3 between the date and the bank.
            colReleveFichiersAIntegrerFrame2GrilleTYPE_EXTRAIT.FieldName = "TYPE_EXTRAIT"
            colReleveFichiersAIntegrerFrame2GrilleTYPE_EXTRAIT.MinWidth = 100
            colReleveFichiersAIntegrerFrame2GrilleTYPE_EXTRAIT.Name = "colReleveFichiersAIntegrerFrame2GrilleTYPE_EXTRAIT"
            colReleveFichiersAIntegrerFrame2GrilleTYPE_EXTRAIT.OptionsColumn.AllowEdit = False
            colReleveFichiersAIntegrerFrame2GrilleTYPE_EXTRAIT.UnboundType = DevExpress.Data.UnboundColumnType.[String]
            colReleveFichiersAIntegrerFrame2GrilleTYPE_EXTRAIT.Visible = True
            colReleveFichiersAIntegrerFrame2GrilleTYPE_EXTRAIT.VisibleIndex = 3
            colReleveFichiersAIntegrerFrame2GrilleTYPE_EXTRAIT.Width = 160

            ' The grid is added to the panel only after it is fully configured and before EndInit.
            ' A repeated call adds a second grid to the same panel rather than replacing the
            ' first.
            General.gfrmMainForm.kpFrame2_51.Controls.Add(gcFrame2ReleveFichiersAIntegrer)
            ' EndInit runs in the same order as BeginInit (grid, view, editor), which applies all
            ' the deferred settings.
            CType(gcFrame2ReleveFichiersAIntegrer, System.ComponentModel.ISupportInitialize).EndInit()
            CType(gvFrame2ReleveFichiersAIntegrer, System.ComponentModel.ISupportInitialize).EndInit()
            CType(RIICBReleveFichiersAIntegrerFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).EndInit()
            ' ResumeLayout(True) performs the pending layout right away, so Dock = Fill sizes the
            ' new grid to the panel at once.
            General.gfrmMainForm.kpFrame2_51.ResumeLayout(True)




        End Sub
    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these fields. Each is Nothing until
    ''' CreerGrilleREL_FICHIERS_A_INTEGRER assigns it, and each reassignment moves such bindings to
    ''' the newly created object.
    ''' </summary>
    Friend WithEvents gvFrame2ReleveFichiersAIntegrer As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colReleveFichiersAIntegrerFrame2GrilleIMAGE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RIICBReleveFichiersAIntegrerFrame2Grille_IMAGE As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colReleveFichiersAIntegrerFrame2GrilleID_REL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveFichiersAIntegrerFrame2GrilleNOM_FICHIER As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveFichiersAIntegrerFrame2GrilleNOM_BANQUE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveFichiersAIntegrerFrame2GrilleDATE_RECUP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveFichiersAIntegrerFrame2GrilleCOMMENTAIRE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveFichiersAIntegrerFrame2GrilleTYPE_FICHIER As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveFichiersAIntegrerFrame2GrilleTYPE_EXTRAIT As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Holds the most recently created grid, which is the one the view's GridControl and the
    ''' panel's last-added control refer to after a call.
    ''' </summary>
    Friend WithEvents gcFrame2ReleveFichiersAIntegrer As DevExpress.XtraGrid.GridControl

    Friend WithEvents colParapheurHistoriqueFrame2GrilleNOM_PROFIL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colParapheurHistoriqueFrame2GrilleACTION_EFFECTUEE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colParapheurHistoriqueFrame2GrilleTYPE_ACTION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colParapheurHistoriqueFrame2GrilleID_LIGNE As DevExpress.XtraGrid.Columns.GridColumn

End Module
