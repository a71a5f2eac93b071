' Builds the grid that lists transmission operations at run time and places it inside the main
' form's panel kpFrame2_63. The module-level WithEvents fields hold the grid control, its single
' view, eight columns and two image-combo editors. CreerGrilleTRANS_OPERATION creates new
' instances of all of them and configures them between BeginInit and EndInit while the panel's
' layout is suspended. Only then does it add the control to the panel. It needs gfrmMainForm to
' already hold kpFrame2_63, cmsGCFrame2 and icGrilles, and it sets no data source, so rows appear
' only once a data source with matching field names is bound.
Imports System.Data.OleDb
Imports Microsoft.Win32
Imports _3DESCRYPT = TurboDLL._3DESCRYPT

Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports SuiteEntreprise.Conversion
Imports ComponentFactory.Krypton.Toolkit
Imports Microsoft.VisualBasic.ControlChars
Imports SuiteEntreprise.General

Partial Module DataGrid1

#Region "Déclaration des variables pour : mode grille (utilisation des datagridview)"

    'DataGripView pour affichage des données
    '****************************************
    ' Onglet 2/ Transmission
    '************************************
    ' 1 - Transmission Serveurs

    ' 2 - TRANS_OPERATION
    Friend WithEvents gcFrame2TransmissionOperations As GridControl
    ''' <summary>
    ''' Because the control, view and columns are declared WithEvents, any Handles clauses on them
    ''' attach to the new instances each time CreerGrilleTRANS_OPERATION assigns these fields.
    ''' </summary>
    Friend WithEvents gvFrame2TransmissionOperations As GridView

    ''' <summary>
    ''' Each column picks its cell values through its FieldName, which must match a column name in
    ''' whatever data source is later bound to gcFrame2TransmissionOperations.
    ''' </summary>
    Friend WithEvents colTransmissionOperationsFrame2GrilleID_OPERATION As GridColumn
    Friend WithEvents colTransmissionOperationsFrame2GrilleNOM_SERVEUR As GridColumn
    Friend WithEvents colTransmissionOperationsFrame2GrilleNOM_OPERATION As GridColumn
    Friend WithEvents colTransmissionOperationsFrame2GrilleSENS_TRANSFERT As GridColumn
    Friend WithEvents colTransmissionOperationsFrame2GrilleNOM_FICHIER As GridColumn
    Friend WithEvents colTransmissionOperationsFrame2GrilleTYPE As GridColumn
    Friend WithEvents colTransmissionOperationsFrame2GrilleFLUX_SIGNE As GridColumn
    ''' <summary>
    ''' Display editor for the FLUX_SIGNE column: it turns the integer stored in a cell into an icon
    ''' taken from gfrmMainForm.icGrilles.
    ''' </summary>
    Friend WithEvents RIICFrame2TransmissionOperationsFLUX_SIGNE As RepositoryItemImageComboBox
    Friend WithEvents colTransmissionOperationsFrame2GrilleFLUX_VALIDE As GridColumn
    ''' <summary>
    ''' Display editor for the FLUX_VALIDE column: it turns the integer stored in a cell into a
    ''' status text, with or without an icon.
    ''' </summary>
    Friend WithEvents RIICBFrame2TransmissionOperationsFLUX_VALIDE As RepositoryItemImageComboBox

#End Region

#Region "Matrice d'affichage des différentes grilles selon le paramètre Grid_Mode_Operation"

    '************************************
    ' Onglet 2/ Transmission
    '************************************
    Public Sub CreerGrilleTRANS_OPERATION()

        'Instanciations
        gcFrame2TransmissionOperations = New DevExpress.XtraGrid.GridControl
        gvFrame2TransmissionOperations = New DevExpress.XtraGrid.Views.Grid.GridView
        colTransmissionOperationsFrame2GrilleID_OPERATION = New DevExpress.XtraGrid.Columns.GridColumn
        colTransmissionOperationsFrame2GrilleNOM_SERVEUR = New DevExpress.XtraGrid.Columns.GridColumn
        colTransmissionOperationsFrame2GrilleNOM_OPERATION = New DevExpress.XtraGrid.Columns.GridColumn
        colTransmissionOperationsFrame2GrilleSENS_TRANSFERT = New DevExpress.XtraGrid.Columns.GridColumn
        colTransmissionOperationsFrame2GrilleNOM_FICHIER = New DevExpress.XtraGrid.Columns.GridColumn
        colTransmissionOperationsFrame2GrilleTYPE = New DevExpress.XtraGrid.Columns.GridColumn
        colTransmissionOperationsFrame2GrilleFLUX_SIGNE = New DevExpress.XtraGrid.Columns.GridColumn
        RIICFrame2TransmissionOperationsFLUX_SIGNE = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        colTransmissionOperationsFrame2GrilleFLUX_VALIDE = New DevExpress.XtraGrid.Columns.GridColumn
        RIICBFrame2TransmissionOperationsFLUX_VALIDE = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        ' BeginInit on each ISupportInitialize component delays its internal updates until the
        ' matching EndInit at the end of the method, so the many property settings below are
        ' applied together rather than one at a time.
        CType(gcFrame2TransmissionOperations, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2TransmissionOperations, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIICFrame2TransmissionOperationsFLUX_SIGNE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIICBFrame2TransmissionOperationsFLUX_VALIDE, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Layout of the host panel stays suspended until ResumeLayout at the end, so adding a
        ' docked control does not trigger repeated relayouts midway through configuration.
        gfrmMainForm.kpFrame2_63.SuspendLayout()

        '
        'gcFrame2TransmissionOperations
        '
        gcFrame2TransmissionOperations.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        ' With Dock set to Fill, the panel sets the grid's final bounds, so the Location and Size
        ' given next only serve as initial values.
        gcFrame2TransmissionOperations.Dock = System.Windows.Forms.DockStyle.Fill
        gcFrame2TransmissionOperations.Location = New System.Drawing.Point(0, 0)
        ' The view is linked from both sides: it is the grid's MainView, it is listed in
        ' ViewCollection below, and its own GridControl property points back to this grid.
        gcFrame2TransmissionOperations.MainView = gvFrame2TransmissionOperations
        gcFrame2TransmissionOperations.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2TransmissionOperations.Name = "gcFrame2TransmissionOperations"
        gcFrame2TransmissionOperations.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RIICFrame2TransmissionOperationsFLUX_SIGNE})
        gcFrame2TransmissionOperations.Size = New System.Drawing.Size(1019, 257)
        gcFrame2TransmissionOperations.TabIndex = 7
        gcFrame2TransmissionOperations.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2TransmissionOperations})
        '
        'gvFrame2TransmissionOperations
        '
        gvFrame2TransmissionOperations.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The order in this array does not set the on-screen order, which comes from each column's
        ' VisibleIndex. The visible order is FLUX_SIGNE 0, FLUX_VALIDE 1, NOM_OPERATION 2,
        ' NOM_SERVEUR 3, SENS_TRANSFERT 4, NOM_FICHIER 5, TYPE 6. ID_OPERATION is never made
        ' visible, yet as a member of the view its value can still be read per row.
        gvFrame2TransmissionOperations.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colTransmissionOperationsFrame2GrilleID_OPERATION, colTransmissionOperationsFrame2GrilleFLUX_VALIDE, colTransmissionOperationsFrame2GrilleFLUX_SIGNE, colTransmissionOperationsFrame2GrilleNOM_SERVEUR, colTransmissionOperationsFrame2GrilleNOM_OPERATION, colTransmissionOperationsFrame2GrilleSENS_TRANSFERT, colTransmissionOperationsFrame2GrilleNOM_FICHIER, colTransmissionOperationsFrame2GrilleTYPE})
        gvFrame2TransmissionOperations.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        gvFrame2TransmissionOperations.GridControl = gcFrame2TransmissionOperations
        gvFrame2TransmissionOperations.Name = "gvFrame2TransmissionOperations"
        gvFrame2TransmissionOperations.NewItemRowText = "Aucun élément n'est sélectionné"
        ' Incremental search lets the user type to jump to the first row whose focused-column text
        ' starts with the typed characters. The ID_OPERATION column opts out of this further down.
        gvFrame2TransmissionOperations.OptionsBehavior.AllowIncrementalSearch = True
        ' Editable = False makes the whole view read-only whatever each column's AllowEdit says,
        ' so the combo editors below are used only to display values, never to change them.
        gvFrame2TransmissionOperations.OptionsBehavior.Editable = False
        gvFrame2TransmissionOperations.OptionsCustomization.AllowFilter = False
        ' Saved grid layouts record this version string, and DevExpress compares it when a layout
        ' is restored. Change it together with the column set so that older saved layouts are
        ' recognised as outdated.
        gvFrame2TransmissionOperations.OptionsLayout.LayoutVersion = "1"
        gvFrame2TransmissionOperations.OptionsSelection.EnableAppearanceFocusedCell = False
        ' With MultiSelect on, several rows can be selected at once, so any code acting on the
        ' selection must handle more than one selected row, not just the focused row.
        gvFrame2TransmissionOperations.OptionsSelection.MultiSelect = True
        gvFrame2TransmissionOperations.OptionsView.ShowGroupPanel = False
        gvFrame2TransmissionOperations.OptionsView.ShowIndicator = False
        gvFrame2TransmissionOperations.PaintStyleName = "Skin"
        ' The default sort is ascending by operation name. It applies as soon as data is bound,
        ' and a user click on another column header replaces it.
        gvFrame2TransmissionOperations.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colTransmissionOperationsFrame2GrilleNOM_OPERATION, DevExpress.Data.ColumnSortOrder.Ascending)})
        gvFrame2TransmissionOperations.ViewCaption = "Portefeuille"
        '
        'colTransmissionOperationsFrame2GrilleID_OPERATION
        '
        colTransmissionOperationsFrame2GrilleID_OPERATION.Caption = "ID_OPERATION"
        colTransmissionOperationsFrame2GrilleID_OPERATION.FieldName = "ID_OPERATION"
        colTransmissionOperationsFrame2GrilleID_OPERATION.Name = "colTransmissionOperationsFrame2GrilleID_OPERATION"
        colTransmissionOperationsFrame2GrilleID_OPERATION.OptionsColumn.AllowEdit = False
        colTransmissionOperationsFrame2GrilleID_OPERATION.OptionsColumn.AllowFocus = False
        colTransmissionOperationsFrame2GrilleID_OPERATION.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colTransmissionOperationsFrame2GrilleID_OPERATION.OptionsColumn.AllowIncrementalSearch = False
        colTransmissionOperationsFrame2GrilleID_OPERATION.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colTransmissionOperationsFrame2GrilleID_OPERATION.OptionsColumn.AllowMove = False
        colTransmissionOperationsFrame2GrilleID_OPERATION.OptionsColumn.AllowSize = False
        colTransmissionOperationsFrame2GrilleID_OPERATION.OptionsColumn.FixedWidth = True
        colTransmissionOperationsFrame2GrilleID_OPERATION.OptionsColumn.ReadOnly = True
        colTransmissionOperationsFrame2GrilleID_OPERATION.OptionsColumn.ShowCaption = False
        colTransmissionOperationsFrame2GrilleID_OPERATION.OptionsColumn.ShowInCustomizationForm = False
        colTransmissionOperationsFrame2GrilleID_OPERATION.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colTransmissionOperationsFrame2GrilleFLUX_VALIDE
        '
        colTransmissionOperationsFrame2GrilleFLUX_VALIDE.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        colTransmissionOperationsFrame2GrilleFLUX_VALIDE.AppearanceCell.Options.UseFont = True
        colTransmissionOperationsFrame2GrilleFLUX_VALIDE.Caption = "Validation"
        colTransmissionOperationsFrame2GrilleFLUX_VALIDE.ColumnEdit = RIICBFrame2TransmissionOperationsFLUX_VALIDE
        colTransmissionOperationsFrame2GrilleFLUX_VALIDE.FieldName = "FLUX_VALIDE"
        colTransmissionOperationsFrame2GrilleFLUX_VALIDE.Name = "colTransmissionOperationsFrame2GrilleFLUX_VALIDE"
        colTransmissionOperationsFrame2GrilleFLUX_VALIDE.OptionsColumn.AllowEdit = False
        ' Sorting by Value orders rows by the stored integer rather than the displayed text.
        ' Values 0, 1, 2 sort as Validé, Refusé, En attente, whereas sorting by text would put "En
        ' attente" first.
        colTransmissionOperationsFrame2GrilleFLUX_VALIDE.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        colTransmissionOperationsFrame2GrilleFLUX_VALIDE.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        colTransmissionOperationsFrame2GrilleFLUX_VALIDE.Visible = True
        colTransmissionOperationsFrame2GrilleFLUX_VALIDE.VisibleIndex = 1
        colTransmissionOperationsFrame2GrilleFLUX_VALIDE.Width = 108
        '
        'RIICBFrame2TransmissionOperationsFLUX_VALIDE
        '
        RIICBFrame2TransmissionOperationsFLUX_VALIDE.AutoHeight = False
        RIICBFrame2TransmissionOperationsFLUX_VALIDE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' Each ImageComboBoxItem takes a text, a stored value and an image index. Values 0 to 2
        ' and 3 to 5 show the same three texts, but the first group uses image index -1 (no image)
        ' and the second uses image 0 of icGrilles. Values 6 and 7 show no text, with no image and
        ' with image 0 respectively. A cell value outside 0 to 7 matches no item.
        RIICBFrame2TransmissionOperationsFLUX_VALIDE.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Validé", 0, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Refusé", 1, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("En attente", 2, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Validé", 3, 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Refusé", 4, 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("En attente", 5, 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 6, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 7, 0)})
        ' Both image sizes point to the same shared image collection, so the image indexes in the
        ' items above refer to positions within gfrmMainForm.icGrilles.
        RIICBFrame2TransmissionOperationsFLUX_VALIDE.LargeImages = gfrmMainForm.icGrilles
        RIICBFrame2TransmissionOperationsFLUX_VALIDE.Name = "RIICBFrame2TransmissionOperationsFLUX_VALIDE"
        RIICBFrame2TransmissionOperationsFLUX_VALIDE.SmallImages = gfrmMainForm.icGrilles
        '
        'colTransmissionOperationsFrame2GrilleNOM_SERVEUR
        '
        colTransmissionOperationsFrame2GrilleNOM_SERVEUR.AppearanceCell.Options.UseTextOptions = True
        ' UseTextOptions must be True for the Near horizontal alignment on the next line to take
        ' effect. Near places server names at the left edge in a left-to-right layout.
        colTransmissionOperationsFrame2GrilleNOM_SERVEUR.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colTransmissionOperationsFrame2GrilleNOM_SERVEUR.Caption = "Nom du serveur"
        colTransmissionOperationsFrame2GrilleNOM_SERVEUR.FieldName = "NOM_SERVEUR"
        ' MinWidth stops the user from shrinking the column below 105 pixels. Width below sets its
        ' starting width of 236.
        colTransmissionOperationsFrame2GrilleNOM_SERVEUR.MinWidth = 105
        colTransmissionOperationsFrame2GrilleNOM_SERVEUR.Name = "colTransmissionOperationsFrame2GrilleNOM_SERVEUR"
        colTransmissionOperationsFrame2GrilleNOM_SERVEUR.OptionsColumn.AllowEdit = False
        colTransmissionOperationsFrame2GrilleNOM_SERVEUR.UnboundType = DevExpress.Data.UnboundColumnType.String
        colTransmissionOperationsFrame2GrilleNOM_SERVEUR.Visible = True
        colTransmissionOperationsFrame2GrilleNOM_SERVEUR.VisibleIndex = 3
        colTransmissionOperationsFrame2GrilleNOM_SERVEUR.Width = 236
        '
        'colTransmissionOperationsFrame2GrilleNOM_OPERATION
        '
        colTransmissionOperationsFrame2GrilleNOM_OPERATION.Caption = "Nom de l'opération"
        colTransmissionOperationsFrame2GrilleNOM_OPERATION.FieldName = "NOM_OPERATION"
        colTransmissionOperationsFrame2GrilleNOM_OPERATION.MinWidth = 115
        colTransmissionOperationsFrame2GrilleNOM_OPERATION.Name = "colTransmissionOperationsFrame2GrilleNOM_OPERATION"
        colTransmissionOperationsFrame2GrilleNOM_OPERATION.OptionsColumn.AllowEdit = False
        colTransmissionOperationsFrame2GrilleNOM_OPERATION.UnboundType = DevExpress.Data.UnboundColumnType.String
        colTransmissionOperationsFrame2GrilleNOM_OPERATION.Visible = True
        colTransmissionOperationsFrame2GrilleNOM_OPERATION.VisibleIndex = 2
        colTransmissionOperationsFrame2GrilleNOM_OPERATION.Width = 303
        '
        'colTransmissionOperationsFrame2GrilleSENS_TRANSFERT
        '
        colTransmissionOperationsFrame2GrilleSENS_TRANSFERT.Caption = "Sens"
        colTransmissionOperationsFrame2GrilleSENS_TRANSFERT.FieldName = "SENS_TRANSFERT"
        colTransmissionOperationsFrame2GrilleSENS_TRANSFERT.MinWidth = 50
        colTransmissionOperationsFrame2GrilleSENS_TRANSFERT.Name = "colTransmissionOperationsFrame2GrilleSENS_TRANSFERT"
        colTransmissionOperationsFrame2GrilleSENS_TRANSFERT.OptionsColumn.AllowEdit = False
        colTransmissionOperationsFrame2GrilleSENS_TRANSFERT.UnboundType = DevExpress.Data.UnboundColumnType.String
        colTransmissionOperationsFrame2GrilleSENS_TRANSFERT.Visible = True
        colTransmissionOperationsFrame2GrilleSENS_TRANSFERT.VisibleIndex = 4
        colTransmissionOperationsFrame2GrilleSENS_TRANSFERT.Width = 50
        '
        'colTransmissionOperationsFrame2GrilleNOM_FICHIER
        '
        colTransmissionOperationsFrame2GrilleNOM_FICHIER.Caption = "Nom du fichier"
        colTransmissionOperationsFrame2GrilleNOM_FICHIER.FieldName = "NOM_FICHIER"
        colTransmissionOperationsFrame2GrilleNOM_FICHIER.MinWidth = 95
        colTransmissionOperationsFrame2GrilleNOM_FICHIER.Name = "colTransmissionOperationsFrame2GrilleNOM_FICHIER"
        colTransmissionOperationsFrame2GrilleNOM_FICHIER.OptionsColumn.AllowEdit = False
        colTransmissionOperationsFrame2GrilleNOM_FICHIER.UnboundType = DevExpress.Data.UnboundColumnType.String
        colTransmissionOperationsFrame2GrilleNOM_FICHIER.Visible = True
        colTransmissionOperationsFrame2GrilleNOM_FICHIER.VisibleIndex = 5
        colTransmissionOperationsFrame2GrilleNOM_FICHIER.Width = 345
        '
        'colTransmissionOperationsFrame2GrilleTYPE
        '
        colTransmissionOperationsFrame2GrilleTYPE.Caption = "Type"
        colTransmissionOperationsFrame2GrilleTYPE.FieldName = "TYPE"
        colTransmissionOperationsFrame2GrilleTYPE.MinWidth = 50
        colTransmissionOperationsFrame2GrilleTYPE.Name = "colTransmissionOperationsFrame2GrilleTYPE"
        colTransmissionOperationsFrame2GrilleTYPE.OptionsColumn.AllowEdit = False
        colTransmissionOperationsFrame2GrilleTYPE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colTransmissionOperationsFrame2GrilleTYPE.Visible = True
        colTransmissionOperationsFrame2GrilleTYPE.VisibleIndex = 6
        colTransmissionOperationsFrame2GrilleTYPE.Width = 85
        '
        'colTransmissionOperationsFrame2GrilleFLUX_SIGNE
        '
        colTransmissionOperationsFrame2GrilleFLUX_SIGNE.Caption = "Flux signé"
        colTransmissionOperationsFrame2GrilleFLUX_SIGNE.ColumnEdit = RIICFrame2TransmissionOperationsFLUX_SIGNE
        colTransmissionOperationsFrame2GrilleFLUX_SIGNE.FieldName = "FLUX_SIGNE"
        colTransmissionOperationsFrame2GrilleFLUX_SIGNE.Name = "colTransmissionOperationsFrame2GrilleFLUX_SIGNE"
        colTransmissionOperationsFrame2GrilleFLUX_SIGNE.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        colTransmissionOperationsFrame2GrilleFLUX_SIGNE.Visible = True
        colTransmissionOperationsFrame2GrilleFLUX_SIGNE.VisibleIndex = 0
        ' Rows sort on the integer FLUX_SIGNE value, so clicking the header groups rows 0, 1 and 2
        ' together instead of sorting by the blank display text.
        colTransmissionOperationsFrame2GrilleFLUX_SIGNE.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        '
        'RIICFrame2TransmissionOperationsFLUX_SIGNE
        '
        RIICFrame2TransmissionOperationsFLUX_SIGNE.AutoHeight = False
        RIICFrame2TransmissionOperationsFLUX_SIGNE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' Every item has empty text, so only the icon is shown. The stored values 0, 2 and 1 map
        ' to images 26, 25 and 27 of icGrilles. The array order (0, 2, 1) decides the order of
        ' entries in the dropdown list, not the sort order, which follows the value.
        RIICFrame2TransmissionOperationsFLUX_SIGNE.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 0, 26), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 2, 25), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 1, 27)})
        RIICFrame2TransmissionOperationsFLUX_SIGNE.LargeImages = gfrmMainForm.icGrilles
        ' Centering the glyph keeps the icon in the middle of the cell, since there is no text
        ' beside it.
        RIICFrame2TransmissionOperationsFLUX_SIGNE.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        RIICFrame2TransmissionOperationsFLUX_SIGNE.Name = "RIICFrame2TransmissionOperationsFLUX_SIGNE"
        RIICFrame2TransmissionOperationsFLUX_SIGNE.SmallImages = gfrmMainForm.icGrilles
        ' The grid is added to the panel only after it is fully configured. Each call of this
        ' method adds another grid to the panel's Controls, because nothing here removes a grid
        ' added earlier.
        gfrmMainForm.kpFrame2_63.Controls.Add(gcFrame2TransmissionOperations)
        ' EndInit runs in the same order as the matching BeginInit calls and applies the deferred
        ' settings of the grid, its view and both editors.
        CType(gcFrame2TransmissionOperations, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2TransmissionOperations, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIICFrame2TransmissionOperationsFLUX_SIGNE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIICBFrame2TransmissionOperationsFLUX_VALIDE, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) carries out the pending layout at once, so the docked grid fills
        ' kpFrame2_63 immediately.
        gfrmMainForm.kpFrame2_63.ResumeLayout(True)
    End Sub


#End Region

End Module
