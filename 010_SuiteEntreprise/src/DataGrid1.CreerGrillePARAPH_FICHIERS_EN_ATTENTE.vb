''' <summary>
''' Builds, at run time, the read-only, multi-select grid that lists file rows and places it in the
''' main form's kpFrame2_PARAPH1 panel. Each row shows a validation status, an attachment marker,
''' file name, amount, operation type, account, bank, company, signature count and analysis. The one
''' routine creates the grid control, its grid view, fourteen columns and three image-combo editors,
''' and stores each in a shared variable rather than a local, so other code can reach them after the
''' call. All configuration runs between BeginInit/EndInit on the grid, view and editors and between
''' SuspendLayout/ResumeLayout on the panel, so the settings take effect together once the grid is
''' in the panel. The editors take their glyphs from gfrmMainForm.icGrilles and the grid takes its
''' context menu from gfrmMainForm.cmsGCFrame2, so the main form and those members must exist before
''' this runs.
''' </summary>
Module DataGrid1

    Public Sub CreerGrillePARAPH_FICHIERS_EN_ATTENTE()
        ' Each call creates new instances and overwrites the shared references, so any code still
        ' holding an earlier grid or view keeps pointing at those older objects.
        gcFrame2ParapheurFichiersEnAttente = New DevExpress.XtraGrid.GridControl()
        gvFrame2ParapheurFichiersEnAttente = New DevExpress.XtraGrid.Views.Grid.GridView()

        'DEFINITION DES COLONNES DE LA GRILLE FICHIERS EN ATTENTE FRAME2
        colParapheurFichiersEnAttenteFrame2GrilleID_LIGNE = New DevExpress.XtraGrid.Columns.GridColumn()
        colParapheurFichiersEnAttenteFrame2GrilleSIGNATURE = New DevExpress.XtraGrid.Columns.GridColumn()
        ' The three image-combo editors turn integer cell values into glyphs and captions. Each
        ' one is attached to a single column through ColumnEdit and registered with the grid
        ' further down.
        RIICSignature = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        colParapheurFichiersEnAttenteFrame2GrilleFLUX_VALIDE = New DevExpress.XtraGrid.Columns.GridColumn()
        RIICBFrame2ParapheurFichiersEnAttenteFLUX_VALIDE = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        colParapheurFichiersEnAttenteFrame2GrillePIECE_JOINTE = New DevExpress.XtraGrid.Columns.GridColumn()
        RIICBFrame2ParapheurFichiersEnAttentePIECE_JOINTE = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        colParapheurFichiersEnAttenteFrame2GrilleNOM_FICHIER = New DevExpress.XtraGrid.Columns.GridColumn()
        colParapheurFichiersEnAttenteFrame2GrilleTYPE_OPERATION = New DevExpress.XtraGrid.Columns.GridColumn()
        colParapheurFichiersEnAttenteFrame2GrilleBANQUE = New DevExpress.XtraGrid.Columns.GridColumn()
        colParapheurFichiersEnAttenteFrame2GrilleSOCIETE = New DevExpress.XtraGrid.Columns.GridColumn()
        colParapheurFichiersEnAttenteFrame2GrilleLIBELLE = New DevExpress.XtraGrid.Columns.GridColumn()
        colParapheurFichiersEnAttenteFrame2GrilleCOMMENTAIRE = New DevExpress.XtraGrid.Columns.GridColumn()
        colParapheurFichiersEnAttenteFrame2GrilleMontantTotal = New DevExpress.XtraGrid.Columns.GridColumn()
        colParapheurFichiersEnAttenteFrame2GrilleSignatureEffectuee = New DevExpress.XtraGrid.Columns.GridColumn()
        colParapheurFichiersEnAttenteFrame2GrilleDateAnalyse = New DevExpress.XtraGrid.Columns.GridColumn()
        colParapheurFichiersEnAttenteFrame2GrilleDateRemise = New DevExpress.XtraGrid.Columns.GridColumn()

        ' BeginInit defers property processing on the grid, the view and the three editors until
        ' the matching EndInit calls at the end. Each BeginInit is paired with exactly one
        ' EndInit, in the same order.
        CType(gcFrame2ParapheurFichiersEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2ParapheurFichiersEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIICSignature, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIICBFrame2ParapheurFichiersEnAttenteFLUX_VALIDE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIICBFrame2ParapheurFichiersEnAttentePIECE_JOINTE, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Suspending the panel's layout stops the docked grid from being laid out half-configured.
        ' ResumeLayout(True) at the end performs the pending pass.
        gfrmMainForm.kpFrame2_PARAPH1.SuspendLayout()
        '
        'GC FICHIERS EN ATTENTE FRAME2
        '
        gcFrame2ParapheurFichiersEnAttente.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        ' Dock Fill makes the grid take the panel's client area once layout runs, so the Location
        ' and Size set below only hold until that pass replaces them.
        gcFrame2ParapheurFichiersEnAttente.Dock = System.Windows.Forms.DockStyle.Fill
        gcFrame2ParapheurFichiersEnAttente.Location = New System.Drawing.Point(0, 0)
        gcFrame2ParapheurFichiersEnAttente.MainView = gvFrame2ParapheurFichiersEnAttente
        gcFrame2ParapheurFichiersEnAttente.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2ParapheurFichiersEnAttente.Name = "gcFrame2ParapheurFichiersEnAttente"
        ' Registering the editors in this grid's repository makes the ColumnEdit references set on
        ' the columns below belong to this grid.
        gcFrame2ParapheurFichiersEnAttente.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RIICSignature, RIICBFrame2ParapheurFichiersEnAttenteFLUX_VALIDE, RIICBFrame2ParapheurFichiersEnAttentePIECE_JOINTE})
        gcFrame2ParapheurFichiersEnAttente.Size = New System.Drawing.Size(1027, 258)
        gcFrame2ParapheurFichiersEnAttente.TabIndex = 5
        ' The grid lists this view in ViewCollection and as MainView, and the view's GridControl
        ' is set back to this grid below, so the two are linked both ways.
        gcFrame2ParapheurFichiersEnAttente.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2ParapheurFichiersEnAttente})
        '
        'GV FRAME2_PARAPH_FICHIERS_EN_ATTENTE
        '
        gvFrame2ParapheurFichiersEnAttente.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' Worked order: the array runs ID_LIGNE, SIGNATURE, FLUX_VALIDE, and so on, but the screen
        ' shows Validation(0), Pièce jointe(1), Nom du fichier(2), Montant total(3), Type
        ' d'opération(4), Compte(5), Banque(6), Société(7), Signatures effectuées(8), Analyse(9).
        ' ID_LIGNE, SIGNATURE, DATE_ANALYSE and DATE_REMISE never get Visible = True. They start
        ' hidden but stay in the view under their field names.
        gvFrame2ParapheurFichiersEnAttente.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colParapheurFichiersEnAttenteFrame2GrilleID_LIGNE, colParapheurFichiersEnAttenteFrame2GrilleSIGNATURE, colParapheurFichiersEnAttenteFrame2GrilleFLUX_VALIDE, colParapheurFichiersEnAttenteFrame2GrillePIECE_JOINTE, colParapheurFichiersEnAttenteFrame2GrilleNOM_FICHIER, colParapheurFichiersEnAttenteFrame2GrilleTYPE_OPERATION, colParapheurFichiersEnAttenteFrame2GrilleBANQUE, colParapheurFichiersEnAttenteFrame2GrilleSOCIETE, colParapheurFichiersEnAttenteFrame2GrilleLIBELLE, colParapheurFichiersEnAttenteFrame2GrilleCOMMENTAIRE, colParapheurFichiersEnAttenteFrame2GrilleMontantTotal, colParapheurFichiersEnAttenteFrame2GrilleSignatureEffectuee, colParapheurFichiersEnAttenteFrame2GrilleDateAnalyse, colParapheurFichiersEnAttenteFrame2GrilleDateRemise})
        ' A focus rectangle is drawn around the focused cell, while the focused-cell colour
        ' highlighting is turned off further down.
        gvFrame2ParapheurFichiersEnAttente.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        gvFrame2ParapheurFichiersEnAttente.GridControl = gcFrame2ParapheurFichiersEnAttente
        gvFrame2ParapheurFichiersEnAttente.Name = "gvFrame2ParapheurFichiersEnAttente"
        gvFrame2ParapheurFichiersEnAttente.NewItemRowText = "Aucun élément n'est sélectionné"
        gvFrame2ParapheurFichiersEnAttente.OptionsBehavior.AllowIncrementalSearch = True
        ' Editable = False makes the whole view read-only whatever each column says. The
        ' per-column AllowEdit = False settings below repeat this at column level.
        gvFrame2ParapheurFichiersEnAttente.OptionsBehavior.Editable = False
        gvFrame2ParapheurFichiersEnAttente.OptionsCustomization.AllowFilter = False
        ' The layout version is written into saved layouts. Restoring a saved layout that carries
        ' a different version goes through the view's layout-upgrade handling instead of being
        ' applied as-is.
        gvFrame2ParapheurFichiersEnAttente.OptionsLayout.LayoutVersion = "1"
        gvFrame2ParapheurFichiersEnAttente.OptionsSelection.EnableAppearanceFocusedCell = False
        ' With MultiSelect on, several rows can be selected at once, so code acting on the
        ' selection has to handle any number of rows, including none.
        gvFrame2ParapheurFichiersEnAttente.OptionsSelection.MultiSelect = True
        gvFrame2ParapheurFichiersEnAttente.OptionsView.ShowGroupPanel = False
        gvFrame2ParapheurFichiersEnAttente.OptionsView.ShowIndicator = False
        gvFrame2ParapheurFichiersEnAttente.PaintStyleName = "Skin"
        ' Rows start sorted ascending by file name. Sorting is not disabled, so clicking a header
        ' can still replace this order.
        gvFrame2ParapheurFichiersEnAttente.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colParapheurFichiersEnAttenteFrame2GrilleNOM_FICHIER, DevExpress.Data.ColumnSortOrder.Ascending)})
        gvFrame2ParapheurFichiersEnAttente.ViewCaption = "Portefeuille"
        '
        'COLONNES DE fichiers en attente Portefeuille FRAME2
        '
        'ID_LIGNE
        colParapheurFichiersEnAttenteFrame2GrilleID_LIGNE.Caption = "ID_LIGNE"
        colParapheurFichiersEnAttenteFrame2GrilleID_LIGNE.FieldName = "ID_LIGNE"
        colParapheurFichiersEnAttenteFrame2GrilleID_LIGNE.Name = "colParapheurFichiersEnAttenteFrame2GrilleID_LIGNE"
        colParapheurFichiersEnAttenteFrame2GrilleID_LIGNE.OptionsColumn.AllowEdit = False
        colParapheurFichiersEnAttenteFrame2GrilleID_LIGNE.OptionsColumn.AllowFocus = False
        colParapheurFichiersEnAttenteFrame2GrilleID_LIGNE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colParapheurFichiersEnAttenteFrame2GrilleID_LIGNE.OptionsColumn.AllowIncrementalSearch = False
        colParapheurFichiersEnAttenteFrame2GrilleID_LIGNE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colParapheurFichiersEnAttenteFrame2GrilleID_LIGNE.OptionsColumn.AllowMove = False
        colParapheurFichiersEnAttenteFrame2GrilleID_LIGNE.OptionsColumn.AllowSize = False
        colParapheurFichiersEnAttenteFrame2GrilleID_LIGNE.OptionsColumn.FixedWidth = True
        colParapheurFichiersEnAttenteFrame2GrilleID_LIGNE.OptionsColumn.ReadOnly = True
        colParapheurFichiersEnAttenteFrame2GrilleID_LIGNE.OptionsColumn.ShowCaption = False
        colParapheurFichiersEnAttenteFrame2GrilleID_LIGNE.OptionsColumn.ShowInCustomizationForm = False
        ' The unbound type declares the value type the column works with. It is string here, so
        ' comparisons and sorting use text rules.
        colParapheurFichiersEnAttenteFrame2GrilleID_LIGNE.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'SIGNATURE
        '
        colParapheurFichiersEnAttenteFrame2GrilleSIGNATURE.Caption = "Signature"
        ' This hidden column keeps a fixed 71-pixel width through AllowSize = False, which applies
        ' whenever it is shown.
        colParapheurFichiersEnAttenteFrame2GrilleSIGNATURE.ColumnEdit = RIICSignature
        colParapheurFichiersEnAttenteFrame2GrilleSIGNATURE.FieldName = "SIGNATURE"
        colParapheurFichiersEnAttenteFrame2GrilleSIGNATURE.Name = "colParapheurFichiersEnAttenteFrame2GrilleSIGNATURE"
        colParapheurFichiersEnAttenteFrame2GrilleSIGNATURE.OptionsColumn.AllowSize = False
        colParapheurFichiersEnAttenteFrame2GrilleSIGNATURE.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        colParapheurFichiersEnAttenteFrame2GrilleSIGNATURE.Width = 71
        '
        'RIICSignature
        '
        RIICSignature.AutoHeight = False
        RIICSignature.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        RIICSignature.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        ' Worked mapping: stored value 1 draws image 27 of icGrilles, 0 draws image 26, and 2
        ' draws image 25. The captions are empty, so only the centred glyph appears, and a value
        ' outside 0 to 2 matches none of these items.
        RIICSignature.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 1, 27), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 0, 26), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 2, 25)})
        RIICSignature.LargeImages = gfrmMainForm.icGrilles
        RIICSignature.Name = "RIICSignature"
        RIICSignature.SmallImages = gfrmMainForm.icGrilles
        '
        'FLUX_VALIDE
        '
        colParapheurFichiersEnAttenteFrame2GrilleFLUX_VALIDE.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        colParapheurFichiersEnAttenteFrame2GrilleFLUX_VALIDE.AppearanceCell.Options.UseFont = True
        colParapheurFichiersEnAttenteFrame2GrilleFLUX_VALIDE.Caption = "Validation"
        colParapheurFichiersEnAttenteFrame2GrilleFLUX_VALIDE.ColumnEdit = RIICBFrame2ParapheurFichiersEnAttenteFLUX_VALIDE
        colParapheurFichiersEnAttenteFrame2GrilleFLUX_VALIDE.FieldName = "FLUX_VALIDE"
        colParapheurFichiersEnAttenteFrame2GrilleFLUX_VALIDE.Name = "colParapheurFichiersEnAttenteFrame2GrilleFLUX_VALIDE"
        colParapheurFichiersEnAttenteFrame2GrilleFLUX_VALIDE.OptionsColumn.AllowEdit = False
        ' SortMode Value sorts on the stored integer, not the displayed caption. So rows with the
        ' same text do not group together: "Validé" rows with value 0 sort before "Refusé" rows
        ' with value 1, while "Validé" rows with value 3 come after them.
        colParapheurFichiersEnAttenteFrame2GrilleFLUX_VALIDE.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        colParapheurFichiersEnAttenteFrame2GrilleFLUX_VALIDE.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        colParapheurFichiersEnAttenteFrame2GrilleFLUX_VALIDE.Visible = True
        colParapheurFichiersEnAttenteFrame2GrilleFLUX_VALIDE.VisibleIndex = 0
        colParapheurFichiersEnAttenteFrame2GrilleFLUX_VALIDE.Width = 98
        '
        'RIICBFrame2ParapheurFichiersEnAttenteFLUX_VALIDE
        '
        RIICBFrame2ParapheurFichiersEnAttenteFLUX_VALIDE.AutoHeight = False
        RIICBFrame2ParapheurFichiersEnAttenteFLUX_VALIDE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' Worked mapping: 0 "Validé", 1 "Refusé", 2 and 8 "En attente", all with image index -1,
        ' meaning text only. 3 "Validé", 4 "Refusé" and 5 "En attente" add image 0 of icGrilles
        ' beside the text. 6 shows nothing, and 7 shows image 0 alone. Value 4 therefore shows the
        ' glyph plus "Refusé", while value 1 shows "Refusé" alone.
        RIICBFrame2ParapheurFichiersEnAttenteFLUX_VALIDE.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Validé", 0, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Refusé", 1, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("En attente", 2, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("En attente", 8, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Validé", 3, 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Refusé", 4, 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("En attente", 5, 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 6, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 7, 0)})
        RIICBFrame2ParapheurFichiersEnAttenteFLUX_VALIDE.LargeImages = gfrmMainForm.icGrilles
        RIICBFrame2ParapheurFichiersEnAttenteFLUX_VALIDE.Name = "RIICBFrame2ParapheurFichiersEnAttenteFLUX_VALIDE"
        RIICBFrame2ParapheurFichiersEnAttenteFLUX_VALIDE.SmallImages = gfrmMainForm.icGrilles
        '
        'PIECE_JOINTE
        '
        colParapheurFichiersEnAttenteFrame2GrillePIECE_JOINTE.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        colParapheurFichiersEnAttenteFrame2GrillePIECE_JOINTE.AppearanceCell.Options.UseFont = True
        colParapheurFichiersEnAttenteFrame2GrillePIECE_JOINTE.Caption = "Pièce jointe"
        colParapheurFichiersEnAttenteFrame2GrillePIECE_JOINTE.ColumnEdit = RIICBFrame2ParapheurFichiersEnAttentePIECE_JOINTE
        colParapheurFichiersEnAttenteFrame2GrillePIECE_JOINTE.FieldName = "PIECE_JOINTE"
        ' ImageAlignment centres any image in this column's header; the cell glyph is centred
        ' separately by the editor's GlyphAlignment.
        colParapheurFichiersEnAttenteFrame2GrillePIECE_JOINTE.ImageAlignment = System.Drawing.StringAlignment.Center
        colParapheurFichiersEnAttenteFrame2GrillePIECE_JOINTE.Name = "colParapheurFichiersEnAttenteFrame2GrillePIECE_JOINTE"
        colParapheurFichiersEnAttenteFrame2GrillePIECE_JOINTE.OptionsColumn.AllowEdit = False
        ' Sorting on the stored value puts rows with 0 before rows with 1. This is the same order
        ' as on screen, where 0 shows nothing and 1 shows a glyph.
        colParapheurFichiersEnAttenteFrame2GrillePIECE_JOINTE.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        colParapheurFichiersEnAttenteFrame2GrillePIECE_JOINTE.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        colParapheurFichiersEnAttenteFrame2GrillePIECE_JOINTE.Visible = True
        colParapheurFichiersEnAttenteFrame2GrillePIECE_JOINTE.VisibleIndex = 1
        colParapheurFichiersEnAttenteFrame2GrillePIECE_JOINTE.Width = 68
        '
        'RIICBFrame2ParapheurFichiersEnAttentePIECE_JOINTE
        '
        RIICBFrame2ParapheurFichiersEnAttentePIECE_JOINTE.AutoHeight = False
        RIICBFrame2ParapheurFichiersEnAttentePIECE_JOINTE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        RIICBFrame2ParapheurFichiersEnAttentePIECE_JOINTE.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        ' Value 0 has no image and no text, so its cell stays blank. Value 1 draws image 0 of
        ' icGrilles centred, so only rows holding 1 are marked.
        RIICBFrame2ParapheurFichiersEnAttentePIECE_JOINTE.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 0, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 1, 0)})
        RIICBFrame2ParapheurFichiersEnAttentePIECE_JOINTE.LargeImages = gfrmMainForm.icGrilles
        RIICBFrame2ParapheurFichiersEnAttentePIECE_JOINTE.Name = "RIICBFrame2ParapheurFichiersEnAttentePIECE_JOINTE"
        RIICBFrame2ParapheurFichiersEnAttentePIECE_JOINTE.SmallImages = gfrmMainForm.icGrilles
        '
        'NOM_FICHIER
        '
        colParapheurFichiersEnAttenteFrame2GrilleNOM_FICHIER.AppearanceCell.Options.UseTextOptions = True
        colParapheurFichiersEnAttenteFrame2GrilleNOM_FICHIER.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colParapheurFichiersEnAttenteFrame2GrilleNOM_FICHIER.Caption = "Nom du fichier"
        colParapheurFichiersEnAttenteFrame2GrilleNOM_FICHIER.FieldName = "NOM_FICHIER"
        ' MinWidth 95 stops the column shrinking below that width when it is resized, while 128 is
        ' its starting width.
        colParapheurFichiersEnAttenteFrame2GrilleNOM_FICHIER.MinWidth = 95
        colParapheurFichiersEnAttenteFrame2GrilleNOM_FICHIER.Name = "colParapheurFichiersEnAttenteFrame2GrilleNOM_FICHIER"
        colParapheurFichiersEnAttenteFrame2GrilleNOM_FICHIER.OptionsColumn.AllowEdit = False
        colParapheurFichiersEnAttenteFrame2GrilleNOM_FICHIER.UnboundType = DevExpress.Data.UnboundColumnType.String
        colParapheurFichiersEnAttenteFrame2GrilleNOM_FICHIER.Visible = True
        colParapheurFichiersEnAttenteFrame2GrilleNOM_FICHIER.VisibleIndex = 2
        colParapheurFichiersEnAttenteFrame2GrilleNOM_FICHIER.Width = 128
        '
        'TYPE_OPERATION
        '
        colParapheurFichiersEnAttenteFrame2GrilleTYPE_OPERATION.Caption = "Type d'opération"
        colParapheurFichiersEnAttenteFrame2GrilleTYPE_OPERATION.FieldName = "TYPE_OPERATION"
        colParapheurFichiersEnAttenteFrame2GrilleTYPE_OPERATION.MinWidth = 110
        colParapheurFichiersEnAttenteFrame2GrilleTYPE_OPERATION.Name = "colParapheurFichiersEnAttenteFrame2GrilleTYPE_OPERATION"
        colParapheurFichiersEnAttenteFrame2GrilleTYPE_OPERATION.OptionsColumn.AllowEdit = False
        colParapheurFichiersEnAttenteFrame2GrilleTYPE_OPERATION.UnboundType = DevExpress.Data.UnboundColumnType.String
        colParapheurFichiersEnAttenteFrame2GrilleTYPE_OPERATION.Visible = True
        colParapheurFichiersEnAttenteFrame2GrilleTYPE_OPERATION.VisibleIndex = 4
        colParapheurFichiersEnAttenteFrame2GrilleTYPE_OPERATION.Width = 110
        '
        'BANQUE
        '
        colParapheurFichiersEnAttenteFrame2GrilleBANQUE.Caption = "Banque"
        colParapheurFichiersEnAttenteFrame2GrilleBANQUE.FieldName = "BANQUE"
        colParapheurFichiersEnAttenteFrame2GrilleBANQUE.MinWidth = 65
        colParapheurFichiersEnAttenteFrame2GrilleBANQUE.Name = "colParapheurFichiersEnAttenteFrame2GrilleBANQUE"
        colParapheurFichiersEnAttenteFrame2GrilleBANQUE.OptionsColumn.AllowEdit = False
        colParapheurFichiersEnAttenteFrame2GrilleBANQUE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colParapheurFichiersEnAttenteFrame2GrilleBANQUE.Visible = True
        colParapheurFichiersEnAttenteFrame2GrilleBANQUE.VisibleIndex = 6
        colParapheurFichiersEnAttenteFrame2GrilleBANQUE.Width = 82
        '
        'SOCIETE
        '
        colParapheurFichiersEnAttenteFrame2GrilleSOCIETE.Caption = "Société"
        colParapheurFichiersEnAttenteFrame2GrilleSOCIETE.FieldName = "SOCIETE"
        colParapheurFichiersEnAttenteFrame2GrilleSOCIETE.MinWidth = 65
        colParapheurFichiersEnAttenteFrame2GrilleSOCIETE.Name = "colParapheurFichiersEnAttenteFrame2GrilleSOCIETE"
        colParapheurFichiersEnAttenteFrame2GrilleSOCIETE.OptionsColumn.AllowEdit = False
        colParapheurFichiersEnAttenteFrame2GrilleSOCIETE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colParapheurFichiersEnAttenteFrame2GrilleSOCIETE.Visible = True
        colParapheurFichiersEnAttenteFrame2GrilleSOCIETE.VisibleIndex = 7
        colParapheurFichiersEnAttenteFrame2GrilleSOCIETE.Width = 65
        '
        'LIBELLE
        '
        colParapheurFichiersEnAttenteFrame2GrilleLIBELLE.Caption = "Compte"
        colParapheurFichiersEnAttenteFrame2GrilleLIBELLE.FieldName = "LIBELLE"
        colParapheurFichiersEnAttenteFrame2GrilleLIBELLE.MinWidth = 110
        colParapheurFichiersEnAttenteFrame2GrilleLIBELLE.Name = "colParapheurFichiersEnAttenteFrame2GrilleLIBELLE"
        colParapheurFichiersEnAttenteFrame2GrilleLIBELLE.OptionsColumn.AllowEdit = False
        colParapheurFichiersEnAttenteFrame2GrilleLIBELLE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colParapheurFichiersEnAttenteFrame2GrilleLIBELLE.Visible = True
        colParapheurFichiersEnAttenteFrame2GrilleLIBELLE.VisibleIndex = 5
        colParapheurFichiersEnAttenteFrame2GrilleLIBELLE.Width = 159
        '
        'COMMENTAIRE
        '
        colParapheurFichiersEnAttenteFrame2GrilleCOMMENTAIRE.Caption = "Analyse"
        colParapheurFichiersEnAttenteFrame2GrilleCOMMENTAIRE.FieldName = "COMMENTAIRE"
        colParapheurFichiersEnAttenteFrame2GrilleCOMMENTAIRE.MinWidth = 90
        colParapheurFichiersEnAttenteFrame2GrilleCOMMENTAIRE.Name = "colParapheurFichiersEnAttenteFrame2GrilleCOMMENTAIRE"
        colParapheurFichiersEnAttenteFrame2GrilleCOMMENTAIRE.OptionsColumn.AllowEdit = False
        colParapheurFichiersEnAttenteFrame2GrilleCOMMENTAIRE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colParapheurFichiersEnAttenteFrame2GrilleCOMMENTAIRE.Visible = True
        colParapheurFichiersEnAttenteFrame2GrilleCOMMENTAIRE.VisibleIndex = 9
        colParapheurFichiersEnAttenteFrame2GrilleCOMMENTAIRE.Width = 93
        '
        'MontantTotal
        '
        colParapheurFichiersEnAttenteFrame2GrilleMontantTotal.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        colParapheurFichiersEnAttenteFrame2GrilleMontantTotal.AppearanceCell.Options.UseFont = True
        colParapheurFichiersEnAttenteFrame2GrilleMontantTotal.Caption = "Montant total"
        ' The spaces are literal characters, so digits are grouped by three, and "." stands for
        ' the current culture's decimal separator. Worked: 1234567.5 gives the digits 1 234
        ' 567.50, or 1 234 567,50 under a French culture. The 0 placeholder keeps a leading zero,
        ' so 0.5 shows as 0.50.
        colParapheurFichiersEnAttenteFrame2GrilleMontantTotal.DisplayFormat.FormatString = "### ### ### ##0.00"
        colParapheurFichiersEnAttenteFrame2GrilleMontantTotal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colParapheurFichiersEnAttenteFrame2GrilleMontantTotal.FieldName = "MONTANT_TOTAL"
        colParapheurFichiersEnAttenteFrame2GrilleMontantTotal.Name = "colParapheurFichiersEnAttenteFrame2GrilleMontantTotal"
        colParapheurFichiersEnAttenteFrame2GrilleMontantTotal.OptionsColumn.AllowEdit = False
        ' The Decimal unbound type gives the column numeric values, which the Numeric display
        ' format above needs in order to format them.
        colParapheurFichiersEnAttenteFrame2GrilleMontantTotal.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        colParapheurFichiersEnAttenteFrame2GrilleMontantTotal.Visible = True
        colParapheurFichiersEnAttenteFrame2GrilleMontantTotal.VisibleIndex = 3
        colParapheurFichiersEnAttenteFrame2GrilleMontantTotal.Width = 83
        '
        'SignatureEffectuee
        '
        colParapheurFichiersEnAttenteFrame2GrilleSignatureEffectuee.Caption = "Signatures effectuées"
        colParapheurFichiersEnAttenteFrame2GrilleSignatureEffectuee.FieldName = "SIGNATURES_EFFECTUEES"
        colParapheurFichiersEnAttenteFrame2GrilleSignatureEffectuee.Name = "colParapheurFichiersEnAttenteFrame2GrilleSignatureEffectuee"
        colParapheurFichiersEnAttenteFrame2GrilleSignatureEffectuee.OptionsColumn.AllowEdit = False
        colParapheurFichiersEnAttenteFrame2GrilleSignatureEffectuee.Visible = True
        colParapheurFichiersEnAttenteFrame2GrilleSignatureEffectuee.VisibleIndex = 8
        colParapheurFichiersEnAttenteFrame2GrilleSignatureEffectuee.Width = 95
        '
        'DATE_ANALYSE
        '
        colParapheurFichiersEnAttenteFrame2GrilleDateAnalyse.Caption = "Date d'analyse"
        ' In .NET custom formats "/" and ":" stand for the culture's date and time separators.
        ' Here day and month are padded to two digits and HH uses a 24-hour clock. The column
        ' starts hidden.
        colParapheurFichiersEnAttenteFrame2GrilleDateAnalyse.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm:ss"
        colParapheurFichiersEnAttenteFrame2GrilleDateAnalyse.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colParapheurFichiersEnAttenteFrame2GrilleDateAnalyse.FieldName = "DATE_ANALYSE"
        colParapheurFichiersEnAttenteFrame2GrilleDateAnalyse.Name = "colParapheurFichiersEnAttenteFrame2GrilleDateAnalyse"
        colParapheurFichiersEnAttenteFrame2GrilleDateAnalyse.OptionsColumn.AllowEdit = False
        colParapheurFichiersEnAttenteFrame2GrilleDateAnalyse.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colParapheurFichiersEnAttenteFrame2GrilleDateAnalyse.Width = 114
        '
        'DATE_REMISE
        '
        colParapheurFichiersEnAttenteFrame2GrilleDateRemise.Caption = "Date d'exécution"
        ' Only the date part is displayed. The time part stays in the value and still affects
        ' sorting.
        colParapheurFichiersEnAttenteFrame2GrilleDateRemise.DisplayFormat.FormatString = "dd/MM/yyyy"
        colParapheurFichiersEnAttenteFrame2GrilleDateRemise.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colParapheurFichiersEnAttenteFrame2GrilleDateRemise.FieldName = "DATE_REMISE"
        colParapheurFichiersEnAttenteFrame2GrilleDateRemise.Name = "colParapheurFichiersEnAttenteFrame2GrilleDateRemise"
        colParapheurFichiersEnAttenteFrame2GrilleDateRemise.OptionsColumn.AllowEdit = False
        colParapheurFichiersEnAttenteFrame2GrilleDateRemise.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colParapheurFichiersEnAttenteFrame2GrilleDateRemise.Width = 100
        '
        'AJOUT DES GRILLES DANS LE KP
        '
        gfrmMainForm.kpFrame2_PARAPH1.Controls.Add(gcFrame2ParapheurFichiersEnAttente)

        ' EndInit runs in the same order as the BeginInit calls: the grid first, then the view and
        ' the three editors.
        CType(gcFrame2ParapheurFichiersEnAttente, System.ComponentModel.ISupportInitialize).EndInit()

        CType(gvFrame2ParapheurFichiersEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIICSignature, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIICBFrame2ParapheurFichiersEnAttenteFLUX_VALIDE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIICBFrame2ParapheurFichiersEnAttentePIECE_JOINTE, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) runs the deferred layout at once, which applies Dock Fill and sizes
        ' the grid to the panel.
        gfrmMainForm.kpFrame2_PARAPH1.ResumeLayout(True)
    End Sub

End Module
