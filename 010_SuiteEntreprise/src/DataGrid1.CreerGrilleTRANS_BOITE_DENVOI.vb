' Builds the outbox grid for the transmission screen and places it in the main form's panel
' kpFrame2_61. Each call creates a fresh GridControl, GridView, fifteen columns and three image
' combo box editors, and assigns them to variables declared outside this method. Everything is
' configured between BeginInit/EndInit and SuspendLayout/ResumeLayout, so the grid lays itself out
' once, after all columns and editors are wired together. Coded integer columns (signature state,
' validation state, attachment) go through image combo boxes that turn values into labels or icons
' from gfrmMainForm.icGrilles. The main form and its panel, context menu and image collection must
' already exist when this runs.
Imports DevExpress.XtraGrid
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraCharts
Imports TurboDLL
Partial Module DataGrid1


    ''' <summary>
    ''' Creates and attaches a new read-only, multi-select grid each time it runs; calling it twice
    ''' adds a second grid to kpFrame2_61 rather than reconfiguring the first one.
    ''' </summary>
    Public Sub CreerGrilleTRANS_BOITE_DENVOI()

        ' New instances are assigned to the outer variables, so any code holding the old grid or
        ' columns keeps pointing at objects that are no longer referenced here.
        gcFrame2TransmissionBoiteEnvoi = New DevExpress.XtraGrid.GridControl
        gvFrame2TransmissionBoiteEnvoi = New DevExpress.XtraGrid.Views.Grid.GridView
        colTransmissionBoiteEnvoiFrame2GrilleID_LIGNE = New DevExpress.XtraGrid.Columns.GridColumn
        colTransmissionBoiteEnvoiFrame2GrilleFLUX_SIGNE = New DevExpress.XtraGrid.Columns.GridColumn
        RIICFrame2TransmissionBoiteEnvoiFLUX_SIGNE = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        colTransmissionBoiteEnvoiFrame2GrilleFLUX_VALIDE = New DevExpress.XtraGrid.Columns.GridColumn
        RIICBFrame2TransmissionBoiteEnvoiFLUX_VALIDE = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        colTransmissionBoiteEnvoiFrame2GrillePIECE_JOINTE = New DevExpress.XtraGrid.Columns.GridColumn
        colTransmissionBoiteEnvoiFrame2GrilleNOM_FICHIER = New DevExpress.XtraGrid.Columns.GridColumn
        colTransmissionBoiteEnvoiFrame2GrilleTYPE_OPERATION = New DevExpress.XtraGrid.Columns.GridColumn
        colTransmissionBoiteEnvoiFrame2GrilleBANQUE = New DevExpress.XtraGrid.Columns.GridColumn
        colTransmissionBoiteEnvoiFrame2GrilleSociete = New DevExpress.XtraGrid.Columns.GridColumn
        colTransmissionBoiteEnvoiFrame2GrilleLIBELLE = New DevExpress.XtraGrid.Columns.GridColumn
        colTransmissionBoiteEnvoiFrame2GrilleRIBIBAN = New DevExpress.XtraGrid.Columns.GridColumn
        colTransmissionBoiteEnvoiFrame2GrilleCOMMENTAIRE = New DevExpress.XtraGrid.Columns.GridColumn
        colTransmissionBoiteEnvoiFrame2GrilleMontantTotal = New DevExpress.XtraGrid.Columns.GridColumn
        colTransmissionBoiteEnvoiFrame2GrilleDateAnalyse = New DevExpress.XtraGrid.Columns.GridColumn
        colTransmissionBoiteEnvoiFrame2GrilleDateRemise = New DevExpress.XtraGrid.Columns.GridColumn
        colTransmissionBoiteEnvoiFrame2GrilleSynchronise = New DevExpress.XtraGrid.Columns.GridColumn
        RIICBFrame2TransmissionBoiteEnvoiPIECE_JOINTE = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        ' BeginInit on the grid, view and the three editors holds back their internal updates
        ' while properties are set; each call here is paired with an EndInit at the end in the
        ' same order.
        CType(gcFrame2TransmissionBoiteEnvoi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2TransmissionBoiteEnvoi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIICFrame2TransmissionBoiteEnvoiFLUX_SIGNE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIICBFrame2TransmissionBoiteEnvoiFLUX_VALIDE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIICBFrame2TransmissionBoiteEnvoiPIECE_JOINTE, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Suspending the host panel's layout stops it from re-laying out on each docking or sizing
        ' change until ResumeLayout at the end.
        gfrmMainForm.kpFrame2_61.SuspendLayout()
        '
        'gcFrame2TransmissionBoiteEnvoi
        '
        gcFrame2TransmissionBoiteEnvoi.ContextMenuStrip = gfrmMainForm.cmsGCFrame2

        ' Fill docking makes the grid take the whole client area of kpFrame2_61, so the Location
        ' and Size below are only starting values that docking overrides once the grid is added.
        gcFrame2TransmissionBoiteEnvoi.Dock = System.Windows.Forms.DockStyle.Fill

        gcFrame2TransmissionBoiteEnvoi.Location = New System.Drawing.Point(0, 0)
        gcFrame2TransmissionBoiteEnvoi.MainView = gvFrame2TransmissionBoiteEnvoi
        gcFrame2TransmissionBoiteEnvoi.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2TransmissionBoiteEnvoi.Name = "gcFrame2TransmissionBoiteEnvoi"
        ' Registering the editors with the grid makes them its own repository items, which the
        ' columns below then reference through ColumnEdit.
        gcFrame2TransmissionBoiteEnvoi.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RIICFrame2TransmissionBoiteEnvoiFLUX_SIGNE, RIICBFrame2TransmissionBoiteEnvoiFLUX_VALIDE, RIICBFrame2TransmissionBoiteEnvoiPIECE_JOINTE})
        gcFrame2TransmissionBoiteEnvoi.Size = New System.Drawing.Size(1027, 258)
        gcFrame2TransmissionBoiteEnvoi.TabIndex = 5
        ' The single GridView is both the main view and the only entry in the view collection.
        gcFrame2TransmissionBoiteEnvoi.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2TransmissionBoiteEnvoi})
        '
        'gvFrame2TransmissionBoiteEnvoi
        '
        gvFrame2TransmissionBoiteEnvoi.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' Order in this array is not display order: VisibleIndex decides that, and ID_LIGNE, the
        ' two date columns and SYNCHRO get no Visible = True, so they stay in Columns without
        ' being shown.
        gvFrame2TransmissionBoiteEnvoi.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colTransmissionBoiteEnvoiFrame2GrilleID_LIGNE, colTransmissionBoiteEnvoiFrame2GrilleFLUX_SIGNE, colTransmissionBoiteEnvoiFrame2GrilleFLUX_VALIDE, colTransmissionBoiteEnvoiFrame2GrillePIECE_JOINTE, colTransmissionBoiteEnvoiFrame2GrilleNOM_FICHIER, colTransmissionBoiteEnvoiFrame2GrilleTYPE_OPERATION, colTransmissionBoiteEnvoiFrame2GrilleBANQUE, colTransmissionBoiteEnvoiFrame2GrilleSociete, colTransmissionBoiteEnvoiFrame2GrilleLIBELLE, colTransmissionBoiteEnvoiFrame2GrilleRIBIBAN, colTransmissionBoiteEnvoiFrame2GrilleCOMMENTAIRE, colTransmissionBoiteEnvoiFrame2GrilleMontantTotal, colTransmissionBoiteEnvoiFrame2GrilleDateAnalyse, colTransmissionBoiteEnvoiFrame2GrilleDateRemise, colTransmissionBoiteEnvoiFrame2GrilleSynchronise})
        ' With focused-cell appearance turned off, the focus rectangle and highlight cover the
        ' whole row, which suits a grid where cells cannot be edited.
        gvFrame2TransmissionBoiteEnvoi.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        gvFrame2TransmissionBoiteEnvoi.GridControl = gcFrame2TransmissionBoiteEnvoi
        ' The view's image list is the same icGrilles collection that the editors use, so an image
        ' index means the same icon everywhere in this grid.
        gvFrame2TransmissionBoiteEnvoi.Images = gfrmMainForm.icGrilles
        gvFrame2TransmissionBoiteEnvoi.Name = "gvFrame2TransmissionBoiteEnvoi"
        gvFrame2TransmissionBoiteEnvoi.NewItemRowText = "Aucun élément n'est sélectionné"
        ' Typing while the grid has focus searches the focused column for matching text; ID_LIGNE
        ' opts out at column level.
        gvFrame2TransmissionBoiteEnvoi.OptionsBehavior.AllowIncrementalSearch = True
        ' With editing turned off for the whole view, no cell can be edited, including columns
        ' that do not set AllowEdit = False themselves, such as MONTANT_TOTAL and the two date
        ' columns.
        gvFrame2TransmissionBoiteEnvoi.OptionsBehavior.Editable = False
        ' Users cannot open column filter menus; with the group panel hidden below, they cannot
        ' group by dragging headers either.
        gvFrame2TransmissionBoiteEnvoi.OptionsCustomization.AllowFilter = False
        ' Saved layouts carry this version string; when a stored layout with a different version
        ' is restored, the view reports the mismatch through its layout-upgrade event, so raise it
        ' whenever the column set changes.
        gvFrame2TransmissionBoiteEnvoi.OptionsLayout.LayoutVersion = "1"
        gvFrame2TransmissionBoiteEnvoi.OptionsSelection.EnableAppearanceFocusedCell = False
        ' Several rows can be selected at once, so code acting on the selection has to handle more
        ' than one row.
        gvFrame2TransmissionBoiteEnvoi.OptionsSelection.MultiSelect = True
        gvFrame2TransmissionBoiteEnvoi.OptionsView.ShowGroupPanel = False
        gvFrame2TransmissionBoiteEnvoi.OptionsView.ShowIndicator = False
        gvFrame2TransmissionBoiteEnvoi.PaintStyleName = "Skin"
        ' Initial sort is ascending by file name, even though that column is the fourth one shown.
        gvFrame2TransmissionBoiteEnvoi.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colTransmissionBoiteEnvoiFrame2GrilleNOM_FICHIER, DevExpress.Data.ColumnSortOrder.Ascending)})
        gvFrame2TransmissionBoiteEnvoi.ViewCaption = "Portefeuille"
        '
        'colTransmissionBoiteEnvoiFrame2GrilleID_LIGNE
        '
        colTransmissionBoiteEnvoiFrame2GrilleID_LIGNE.Caption = "ID_LIGNE"
        ' ID_LIGNE is never shown, cannot be focused, moved, sized or found in the customization
        ' form, yet stays in Columns, so its value can still be read by field name for any row.
        colTransmissionBoiteEnvoiFrame2GrilleID_LIGNE.FieldName = "ID_LIGNE"
        colTransmissionBoiteEnvoiFrame2GrilleID_LIGNE.Name = "colTransmissionBoiteEnvoiFrame2GrilleID_LIGNE"
        colTransmissionBoiteEnvoiFrame2GrilleID_LIGNE.OptionsColumn.AllowEdit = False
        colTransmissionBoiteEnvoiFrame2GrilleID_LIGNE.OptionsColumn.AllowFocus = False
        colTransmissionBoiteEnvoiFrame2GrilleID_LIGNE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colTransmissionBoiteEnvoiFrame2GrilleID_LIGNE.OptionsColumn.AllowIncrementalSearch = False
        colTransmissionBoiteEnvoiFrame2GrilleID_LIGNE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colTransmissionBoiteEnvoiFrame2GrilleID_LIGNE.OptionsColumn.AllowMove = False
        colTransmissionBoiteEnvoiFrame2GrilleID_LIGNE.OptionsColumn.AllowSize = False
        colTransmissionBoiteEnvoiFrame2GrilleID_LIGNE.OptionsColumn.FixedWidth = True
        colTransmissionBoiteEnvoiFrame2GrilleID_LIGNE.OptionsColumn.ReadOnly = True
        colTransmissionBoiteEnvoiFrame2GrilleID_LIGNE.OptionsColumn.ShowCaption = False
        colTransmissionBoiteEnvoiFrame2GrilleID_LIGNE.OptionsColumn.ShowInCustomizationForm = False
        colTransmissionBoiteEnvoiFrame2GrilleID_LIGNE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colTransmissionBoiteEnvoiFrame2GrilleFLUX_SIGNE
        '
        colTransmissionBoiteEnvoiFrame2GrilleFLUX_SIGNE.Caption = "Flux signé"
        ' The integer in FLUX_SIGNE is drawn through the image combo box below, which turns each
        ' code into an icon.
        colTransmissionBoiteEnvoiFrame2GrilleFLUX_SIGNE.ColumnEdit = RIICFrame2TransmissionBoiteEnvoiFLUX_SIGNE
        colTransmissionBoiteEnvoiFrame2GrilleFLUX_SIGNE.FieldName = "FLUX_SIGNE"
        colTransmissionBoiteEnvoiFrame2GrilleFLUX_SIGNE.MinWidth = 65
        colTransmissionBoiteEnvoiFrame2GrilleFLUX_SIGNE.Name = "colTransmissionBoiteEnvoiFrame2GrilleFLUX_SIGNE"
        ' Sorting by value orders rows by the stored integer code rather than by the text or icon
        ' shown, so the order does not depend on labels.
        colTransmissionBoiteEnvoiFrame2GrilleFLUX_SIGNE.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        colTransmissionBoiteEnvoiFrame2GrilleFLUX_SIGNE.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        colTransmissionBoiteEnvoiFrame2GrilleFLUX_SIGNE.Visible = True
        colTransmissionBoiteEnvoiFrame2GrilleFLUX_SIGNE.VisibleIndex = 0
        colTransmissionBoiteEnvoiFrame2GrilleFLUX_SIGNE.Width = 67
        '
        'RIICFrame2TransmissionBoiteEnvoiFLUX_SIGNE
        '
        RIICFrame2TransmissionBoiteEnvoiFLUX_SIGNE.AutoHeight = False
        ' The editor gets a standard drop-down button; since the view is not editable it never
        ' opens in a cell, and only the value-to-item mapping is used.
        RIICFrame2TransmissionBoiteEnvoiFLUX_SIGNE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' With the glyph centered, the image combo box draws only the icon, and the item
        ' descriptions are not drawn in the cell.
        RIICFrame2TransmissionBoiteEnvoiFLUX_SIGNE.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        ' Code 0 maps to image 26, code 1 to image 27 and code 2 to image 25 in icGrilles; these
        ' descriptions are not passed through Traduire, unlike the validation labels.
        RIICFrame2TransmissionBoiteEnvoiFLUX_SIGNE.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Ce fichier est suffisament signé", 0, 26), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Ce fichier requiert au moins une signature", 1, 27), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Ce fichier requiert une deuxième signature", 2, 25)})
        ' Both image sizes come from icGrilles, so the indexes 25 to 27 above must exist in that
        ' collection.
        RIICFrame2TransmissionBoiteEnvoiFLUX_SIGNE.LargeImages = gfrmMainForm.icGrilles
        RIICFrame2TransmissionBoiteEnvoiFLUX_SIGNE.Name = "RIICFrame2TransmissionBoiteEnvoiFLUX_SIGNE"
        RIICFrame2TransmissionBoiteEnvoiFLUX_SIGNE.SmallImages = gfrmMainForm.icGrilles
        '
        'colTransmissionBoiteEnvoiFrame2GrilleFLUX_VALIDE
        '
        colTransmissionBoiteEnvoiFrame2GrilleFLUX_VALIDE.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        ' UseFont must be True or the bold Tahoma font set just above is ignored in favor of the
        ' skin's default cell font.
        colTransmissionBoiteEnvoiFrame2GrilleFLUX_VALIDE.AppearanceCell.Options.UseFont = True
        colTransmissionBoiteEnvoiFrame2GrilleFLUX_VALIDE.Caption = "Validation"
        colTransmissionBoiteEnvoiFrame2GrilleFLUX_VALIDE.ColumnEdit = RIICBFrame2TransmissionBoiteEnvoiFLUX_VALIDE
        colTransmissionBoiteEnvoiFrame2GrilleFLUX_VALIDE.FieldName = "FLUX_VALIDE"
        colTransmissionBoiteEnvoiFrame2GrilleFLUX_VALIDE.Name = "colTransmissionBoiteEnvoiFrame2GrilleFLUX_VALIDE"
        colTransmissionBoiteEnvoiFrame2GrilleFLUX_VALIDE.OptionsColumn.AllowEdit = False
        ' Sorting on the raw code puts 0 (Validé) first, then 1 (Refusé), 2 (En attente), 6
        ' (blank) and 8 (En attente), whatever language Traduire returns.
        colTransmissionBoiteEnvoiFrame2GrilleFLUX_VALIDE.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        colTransmissionBoiteEnvoiFrame2GrilleFLUX_VALIDE.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        colTransmissionBoiteEnvoiFrame2GrilleFLUX_VALIDE.Visible = True
        colTransmissionBoiteEnvoiFrame2GrilleFLUX_VALIDE.VisibleIndex = 1
        colTransmissionBoiteEnvoiFrame2GrilleFLUX_VALIDE.Width = 110
        '
        'RIICBFrame2TransmissionBoiteEnvoiFLUX_VALIDE
        '
        RIICBFrame2TransmissionBoiteEnvoiFLUX_VALIDE.AutoHeight = False
        RIICBFrame2TransmissionBoiteEnvoiFLUX_VALIDE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' Labels go through Traduire once, when this method runs, so they stay in the language
        ' active at that moment; codes 2 and 8 both read En attente, code 6 shows an empty label,
        ' and -1 means no icon for any item.
        RIICBFrame2TransmissionBoiteEnvoiFLUX_VALIDE.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem(TurboDLL.General.Traduire("Validé"), 0, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem(TurboDLL.General.Traduire("Refusé"), 1, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem(TurboDLL.General.Traduire("En attente"), 2, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem(TurboDLL.General.Traduire("En attente"), 8, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 6, -1)})
        RIICBFrame2TransmissionBoiteEnvoiFLUX_VALIDE.Name = "RIICBFrame2TransmissionBoiteEnvoiFLUX_VALIDE"
        '
        'colTransmissionBoiteEnvoiFrame2GrillePIECE_JOINTE
        '
        colTransmissionBoiteEnvoiFrame2GrillePIECE_JOINTE.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        colTransmissionBoiteEnvoiFrame2GrillePIECE_JOINTE.AppearanceCell.Options.UseFont = True
        colTransmissionBoiteEnvoiFrame2GrillePIECE_JOINTE.Caption = "Pièce jointe"
        ' PIECE_JOINTE is an integer code drawn as an icon by the attachment editor defined
        ' further down.
        colTransmissionBoiteEnvoiFrame2GrillePIECE_JOINTE.ColumnEdit = RIICBFrame2TransmissionBoiteEnvoiPIECE_JOINTE
        colTransmissionBoiteEnvoiFrame2GrillePIECE_JOINTE.FieldName = "PIECE_JOINTE"
        colTransmissionBoiteEnvoiFrame2GrillePIECE_JOINTE.Name = "colTransmissionBoiteEnvoiFrame2GrillePIECE_JOINTE"
        colTransmissionBoiteEnvoiFrame2GrillePIECE_JOINTE.OptionsColumn.AllowEdit = False
        colTransmissionBoiteEnvoiFrame2GrillePIECE_JOINTE.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        colTransmissionBoiteEnvoiFrame2GrillePIECE_JOINTE.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        colTransmissionBoiteEnvoiFrame2GrillePIECE_JOINTE.Visible = True
        colTransmissionBoiteEnvoiFrame2GrillePIECE_JOINTE.VisibleIndex = 2
        colTransmissionBoiteEnvoiFrame2GrillePIECE_JOINTE.Width = 68
        ' This centers the image in the column header, not the cell icon, which the editor's
        ' GlyphAlignment controls.
        colTransmissionBoiteEnvoiFrame2GrillePIECE_JOINTE.ImageAlignment = StringAlignment.Center
        '
        'colTransmissionBoiteEnvoiFrame2GrilleNOM_FICHIER
        '
        colTransmissionBoiteEnvoiFrame2GrilleNOM_FICHIER.AppearanceCell.Options.UseTextOptions = True
        ' Near alignment keeps file names left-aligned; UseTextOptions must be True for the
        ' HAlignment to apply.
        colTransmissionBoiteEnvoiFrame2GrilleNOM_FICHIER.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colTransmissionBoiteEnvoiFrame2GrilleNOM_FICHIER.Caption = "Nom du fichier"
        colTransmissionBoiteEnvoiFrame2GrilleNOM_FICHIER.FieldName = "NOM_FICHIER"
        ' MinWidth is the narrowest the user can drag the column (95 pixels here), while Width
        ' (98) is the starting width.
        colTransmissionBoiteEnvoiFrame2GrilleNOM_FICHIER.MinWidth = 95
        colTransmissionBoiteEnvoiFrame2GrilleNOM_FICHIER.Name = "colTransmissionBoiteEnvoiFrame2GrilleNOM_FICHIER"
        colTransmissionBoiteEnvoiFrame2GrilleNOM_FICHIER.OptionsColumn.AllowEdit = False
        colTransmissionBoiteEnvoiFrame2GrilleNOM_FICHIER.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colTransmissionBoiteEnvoiFrame2GrilleNOM_FICHIER.Visible = True
        colTransmissionBoiteEnvoiFrame2GrilleNOM_FICHIER.VisibleIndex = 3
        colTransmissionBoiteEnvoiFrame2GrilleNOM_FICHIER.Width = 98
        '
        'colTransmissionBoiteEnvoiFrame2GrilleTYPE_OPERATION
        '
        colTransmissionBoiteEnvoiFrame2GrilleTYPE_OPERATION.Caption = "Type d'opération"
        colTransmissionBoiteEnvoiFrame2GrilleTYPE_OPERATION.FieldName = "TYPE_OPERATION"
        ' Although declared after COMMENTAIRE, this column shows at position 6, after the amount
        ' (4) and the analysis comment (5).
        colTransmissionBoiteEnvoiFrame2GrilleTYPE_OPERATION.MinWidth = 110
        colTransmissionBoiteEnvoiFrame2GrilleTYPE_OPERATION.Name = "colTransmissionBoiteEnvoiFrame2GrilleTYPE_OPERATION"
        colTransmissionBoiteEnvoiFrame2GrilleTYPE_OPERATION.OptionsColumn.AllowEdit = False
        colTransmissionBoiteEnvoiFrame2GrilleTYPE_OPERATION.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colTransmissionBoiteEnvoiFrame2GrilleTYPE_OPERATION.Visible = True
        colTransmissionBoiteEnvoiFrame2GrilleTYPE_OPERATION.VisibleIndex = 6
        colTransmissionBoiteEnvoiFrame2GrilleTYPE_OPERATION.Width = 140
        '
        'colTransmissionBoiteEnvoiFrame2GrilleBANQUE
        '
        colTransmissionBoiteEnvoiFrame2GrilleBANQUE.Caption = "Banque"
        colTransmissionBoiteEnvoiFrame2GrilleBANQUE.FieldName = "BANQUE"
        colTransmissionBoiteEnvoiFrame2GrilleBANQUE.MinWidth = 65
        colTransmissionBoiteEnvoiFrame2GrilleBANQUE.Name = "colTransmissionBoiteEnvoiFrame2GrilleBANQUE"
        colTransmissionBoiteEnvoiFrame2GrilleBANQUE.OptionsColumn.AllowEdit = False
        colTransmissionBoiteEnvoiFrame2GrilleBANQUE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colTransmissionBoiteEnvoiFrame2GrilleBANQUE.Visible = True
        colTransmissionBoiteEnvoiFrame2GrilleBANQUE.VisibleIndex = 7
        colTransmissionBoiteEnvoiFrame2GrilleBANQUE.Width = 82
        '
        'colTransmissionBoiteEnvoiFrame2GrilleSociete
        '
        colTransmissionBoiteEnvoiFrame2GrilleSociete.Caption = "Société"
        colTransmissionBoiteEnvoiFrame2GrilleSociete.FieldName = "SOCIETE"
        colTransmissionBoiteEnvoiFrame2GrilleSociete.MinWidth = 65
        colTransmissionBoiteEnvoiFrame2GrilleSociete.Name = "colTransmissionBoiteEnvoiFrame2GrilleSociete"
        colTransmissionBoiteEnvoiFrame2GrilleSociete.OptionsColumn.AllowEdit = False
        colTransmissionBoiteEnvoiFrame2GrilleSociete.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colTransmissionBoiteEnvoiFrame2GrilleSociete.Visible = True
        colTransmissionBoiteEnvoiFrame2GrilleSociete.VisibleIndex = 8
        colTransmissionBoiteEnvoiFrame2GrilleSociete.Width = 82
        '
        'colTransmissionBoiteEnvoiFrame2GrilleLIBELLE
        '
        colTransmissionBoiteEnvoiFrame2GrilleLIBELLE.Caption = "Libellé du compte"
        colTransmissionBoiteEnvoiFrame2GrilleLIBELLE.FieldName = "LIBELLE"
        colTransmissionBoiteEnvoiFrame2GrilleLIBELLE.MinWidth = 110
        colTransmissionBoiteEnvoiFrame2GrilleLIBELLE.Name = "colTransmissionBoiteEnvoiFrame2GrilleLIBELLE"
        colTransmissionBoiteEnvoiFrame2GrilleLIBELLE.OptionsColumn.AllowEdit = False
        colTransmissionBoiteEnvoiFrame2GrilleLIBELLE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colTransmissionBoiteEnvoiFrame2GrilleLIBELLE.Visible = True
        colTransmissionBoiteEnvoiFrame2GrilleLIBELLE.VisibleIndex = 9
        colTransmissionBoiteEnvoiFrame2GrilleLIBELLE.Width = 114
        '
        'colTransmissionBoiteEnvoiFrame2GrilleRIBIBAN
        '
        colTransmissionBoiteEnvoiFrame2GrilleRIBIBAN.Caption = "RIB / IBAN"
        ' The column shows the RIB field under the caption RIB / IBAN; binding, layout and code
        ' reading values all go by the field name RIB.
        colTransmissionBoiteEnvoiFrame2GrilleRIBIBAN.FieldName = "RIB"
        colTransmissionBoiteEnvoiFrame2GrilleRIBIBAN.MinWidth = 80
        colTransmissionBoiteEnvoiFrame2GrilleRIBIBAN.Name = "colTransmissionBoiteEnvoiFrame2GrilleRIBIBAN"
        colTransmissionBoiteEnvoiFrame2GrilleRIBIBAN.OptionsColumn.AllowEdit = False
        colTransmissionBoiteEnvoiFrame2GrilleRIBIBAN.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colTransmissionBoiteEnvoiFrame2GrilleRIBIBAN.Visible = True
        colTransmissionBoiteEnvoiFrame2GrilleRIBIBAN.VisibleIndex = 10
        colTransmissionBoiteEnvoiFrame2GrilleRIBIBAN.Width = 101
        '
        'colTransmissionBoiteEnvoiFrame2GrilleCOMMENTAIRE
        '
        colTransmissionBoiteEnvoiFrame2GrilleCOMMENTAIRE.Caption = "Analyse"
        ' Captioned Analyse but bound to COMMENTAIRE, and shown at position 5, between the amount
        ' and the operation type.
        colTransmissionBoiteEnvoiFrame2GrilleCOMMENTAIRE.FieldName = "COMMENTAIRE"
        colTransmissionBoiteEnvoiFrame2GrilleCOMMENTAIRE.MinWidth = 90
        colTransmissionBoiteEnvoiFrame2GrilleCOMMENTAIRE.Name = "colTransmissionBoiteEnvoiFrame2GrilleCOMMENTAIRE"
        colTransmissionBoiteEnvoiFrame2GrilleCOMMENTAIRE.OptionsColumn.AllowEdit = False
        colTransmissionBoiteEnvoiFrame2GrilleCOMMENTAIRE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colTransmissionBoiteEnvoiFrame2GrilleCOMMENTAIRE.Visible = True
        colTransmissionBoiteEnvoiFrame2GrilleCOMMENTAIRE.VisibleIndex = 5
        colTransmissionBoiteEnvoiFrame2GrilleCOMMENTAIRE.Width = 93
        '
        'colTransmissionBoiteEnvoiFrame2GrilleMontantTotal
        '
        colTransmissionBoiteEnvoiFrame2GrilleMontantTotal.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        colTransmissionBoiteEnvoiFrame2GrilleMontantTotal.AppearanceCell.Options.UseFont = True
        colTransmissionBoiteEnvoiFrame2GrilleMontantTotal.Caption = "Montant total"
        ' Spaces in a .NET custom numeric format are literal characters, so digits are grouped by
        ' three with spaces whatever the culture, while the point becomes the culture's decimal
        ' separator; 1234567.5 shows as 1 234 567 plus the separator and 50, possibly with leading
        ' blanks, and 0.5 shows as 0 plus the separator and 50, since the last 0 always prints.
        colTransmissionBoiteEnvoiFrame2GrilleMontantTotal.DisplayFormat.FormatString = "### ### ### ##0.00"
        colTransmissionBoiteEnvoiFrame2GrilleMontantTotal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colTransmissionBoiteEnvoiFrame2GrilleMontantTotal.FieldName = "MONTANT_TOTAL"
        colTransmissionBoiteEnvoiFrame2GrilleMontantTotal.Name = "colTransmissionBoiteEnvoiFrame2GrilleMontantTotal"
        ' No AllowEdit is set for the amount, but cells stay read-only because the view itself is
        ' not editable.
        colTransmissionBoiteEnvoiFrame2GrilleMontantTotal.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        colTransmissionBoiteEnvoiFrame2GrilleMontantTotal.Visible = True
        colTransmissionBoiteEnvoiFrame2GrilleMontantTotal.VisibleIndex = 4
        colTransmissionBoiteEnvoiFrame2GrilleMontantTotal.Width = 72
        '
        'colTransmissionBoiteEnvoiFrame2GrilleDateAnalyse
        '
        colTransmissionBoiteEnvoiFrame2GrilleDateAnalyse.Caption = "Date d'analyse"
        ' In a .NET date format the slash and colon are the culture's date and time separators, so
        ' the text follows the current culture's separators; HH is the 24-hour clock.
        colTransmissionBoiteEnvoiFrame2GrilleDateAnalyse.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm:ss"
        colTransmissionBoiteEnvoiFrame2GrilleDateAnalyse.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colTransmissionBoiteEnvoiFrame2GrilleDateAnalyse.FieldName = "DATE_ANALYSE"
        colTransmissionBoiteEnvoiFrame2GrilleDateAnalyse.Name = "colTransmissionBoiteEnvoiFrame2GrilleDateAnalyse"
        colTransmissionBoiteEnvoiFrame2GrilleDateAnalyse.UnboundType = DevExpress.Data.UnboundColumnType.[DateTime]
        ' Not made visible, so the analysis date only appears if shown from the customization form
        ' or by code.
        colTransmissionBoiteEnvoiFrame2GrilleDateAnalyse.Width = 90
        '
        'colTransmissionBoiteEnvoiFrame2GrilleDateRemise
        '
        colTransmissionBoiteEnvoiFrame2GrilleDateRemise.Caption = "Date d'exécution"
        ' Only the day, month and year of DATE_REMISE are shown; any time part is hidden by the
        ' format but still used when sorting.
        colTransmissionBoiteEnvoiFrame2GrilleDateRemise.DisplayFormat.FormatString = "dd/MM/yyyy"
        colTransmissionBoiteEnvoiFrame2GrilleDateRemise.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colTransmissionBoiteEnvoiFrame2GrilleDateRemise.FieldName = "DATE_REMISE"
        colTransmissionBoiteEnvoiFrame2GrilleDateRemise.Name = "colTransmissionBoiteEnvoiFrame2GrilleDateRemise"
        colTransmissionBoiteEnvoiFrame2GrilleDateRemise.UnboundType = DevExpress.Data.UnboundColumnType.[DateTime]
        colTransmissionBoiteEnvoiFrame2GrilleDateRemise.Width = 100
        '
        'colTransmissionBoiteEnvoiFrame2GrilleSynchronise
        '
        colTransmissionBoiteEnvoiFrame2GrilleSynchronise.Caption = "Synchronisé"
        ' SYNCHRO has no editor, format or width of its own and is not made visible, so it uses
        ' the grid's default rendering once shown.
        colTransmissionBoiteEnvoiFrame2GrilleSynchronise.FieldName = "SYNCHRO"
        colTransmissionBoiteEnvoiFrame2GrilleSynchronise.Name = "colTransmissionBoiteEnvoiFrame2GrilleSynchronise"
        colTransmissionBoiteEnvoiFrame2GrilleSynchronise.OptionsColumn.AllowEdit = False
        '
        'RIICBFrame2TransmissionBoiteEnvoiPIECE_JOINTE
        '
        RIICBFrame2TransmissionBoiteEnvoiPIECE_JOINTE.AutoHeight = False
        RIICBFrame2TransmissionBoiteEnvoiPIECE_JOINTE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' Code 0 shows no icon and code 1 shows image 0 of icGrilles; both descriptions are empty,
        ' so the cell only ever shows that icon or nothing.
        RIICBFrame2TransmissionBoiteEnvoiPIECE_JOINTE.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 0, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 1, 0)})
        RIICBFrame2TransmissionBoiteEnvoiPIECE_JOINTE.LargeImages = gfrmMainForm.icGrilles
        RIICBFrame2TransmissionBoiteEnvoiPIECE_JOINTE.Name = "RIICBFrame2TransmissionBoiteEnvoiPIECE_JOINTE"
        RIICBFrame2TransmissionBoiteEnvoiPIECE_JOINTE.SmallImages = gfrmMainForm.icGrilles
        ' Centering the glyph makes the attachment cell draw just the icon in the middle of the
        ' column.
        RIICBFrame2TransmissionBoiteEnvoiPIECE_JOINTE.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        '
        'kpFrame2_61
        '
        gfrmMainForm.kpFrame2_61.Controls.Add(gcFrame2TransmissionBoiteEnvoi)
        ' EndInit runs only after the grid has been added to the panel, so the grid and editors
        ' finish initialising with their full configuration and their parent in place.
        CType(gcFrame2TransmissionBoiteEnvoi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2TransmissionBoiteEnvoi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIICFrame2TransmissionBoiteEnvoiFLUX_SIGNE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIICBFrame2TransmissionBoiteEnvoiFLUX_VALIDE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIICBFrame2TransmissionBoiteEnvoiPIECE_JOINTE, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) runs the held-back layout at once, which is when Fill docking gives
        ' the new grid the panel's size.
        gfrmMainForm.kpFrame2_61.ResumeLayout(True)

    End Sub

End Module
