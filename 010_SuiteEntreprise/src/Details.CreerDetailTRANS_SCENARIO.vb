' Builds the operations grid shown in panel kpFrame3_64 of the main form and declares the
' module-level controls it relies on. CreerDetailTRANS_SCENARIO creates a GridControl, a GridView
' and five columns, and stores each in a module field so other code can reach them. It then sets
' their properties and places the grid in the panel. gfrmMainForm and its kpFrame3_64 panel must
' already exist when the method runs. Each call makes new instances and adds one more grid to that
' panel.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrintingLinks
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraLayout
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraTreeList
Imports SuiteEntreprise.General
Imports DevExpress.XtraReports
Imports DevExpress.Utils.Frames
Imports System.IO.Compression
Imports DevExpress.XtraRichEdit
Imports SuiteEntreprise.Formatting
Imports DevExpress.BarCodes
Imports DevExpress.XtraGauges
Imports SuiteEntreprise.Modules
Imports DevExpress.XtraCharts


Partial Module Details

#Region "Frame 3 (DetailTransmissionOperations)"

#Region " Frame3 - Composant("
    '''' Layout control pour les détails de DetailTRANS_SCENARIO
    Friend WithEvents lcgFrame3TransmissionOperations As DevExpress.XtraLayout.LayoutControlGroup
    '''' Layout control pour l'état de la transmission DetailTRANS_SCENARIO
    Friend WithEvents lciFrame3TransmissionOperationsEtat As DevExpress.XtraLayout.LayoutControlItem
    '''' Panel control pour valideurs et signataires possibles ou ayant déjà interagit avec DetailTRANS_SCENARIO
    Friend WithEvents pcFrame3TransmissionOperations As DevExpress.XtraEditors.PanelControl
    '''' Panel control pour valideurs et signataires possibles ou ayant déjà interagit avec DetailTRANS_SCENARIO
    Friend WithEvents pcFrame3TransmissionOperationsListeValideurSignataire As DevExpress.XtraEditors.PanelControl
    '''' Layout control pour les participants
    Friend WithEvents lciFrame3TransmissionOperationsListeValideurSignataire As DevExpress.XtraLayout.LayoutControlItem
    '''' list box control pour visualiser qui a déjà signé
    Friend WithEvents lciFrame3TransmissionOperationsSignataireAyantSigne1 As DevExpress.XtraLayout.LayoutControlItem
    '''' Layout control managing the Detail of DetailTRANS_SCENARIO
    Friend WithEvents lcFrame3TransmissionOperationsDetail As DevExpress.XtraLayout.LayoutControl
    '''' listboxcontrol pour visualiser les valideur présélectionné ou qui a interagit
    Friend WithEvents lbcFrame3TransmissionOperationsValideurPossible As DevExpress.XtraEditors.ListBoxControl
    '''' listboxcontrol pour visualiser les signataires pré-sélectionnés (ou qui a déjà interagit)
    Friend WithEvents lbcFrame3TransmissionOperationsSignatairePossible As DevExpress.XtraEditors.ListBoxControl
    '''' listboxcontrol pour visualiser les signataires ayant signé
    Friend WithEvents lbcFrame3TransmissionOperationsSignataireAyantDejaSigne As DevExpress.XtraEditors.ListBoxControl
    '''' Layout control pour les détails de DetailTRANS_SCENARIO
    Friend WithEvents lcgFrame3TransmissionOperationsDetail As DevExpress.XtraLayout.LayoutControlGroup
    '''' list box control pour visualiser qui a déjà signé
    Friend WithEvents lciFrame3TransmissionOperationsSignataireAyantSigne As DevExpress.XtraLayout.LayoutControlItem
    '''' layout control qui contient la liste des signataires possible
    Friend WithEvents lciFrame3TransmissionOperationsSignaturePossible As DevExpress.XtraLayout.LayoutControlItem
    '''' layout control qui contient la liste des valideurs possible
    Friend WithEvents lciFrame3TransmissionOperationsValideurPossible As DevExpress.XtraLayout.LayoutControlItem
    '''' label control pour afficher la cause de rejet par le signataire
    Friend WithEvents lblFrame3TransmissionOperationsEtatDuFlux2 As DevExpress.XtraEditors.LabelControl
    '''' layout control pour afficher la cause de rejet par le signataire
    Friend WithEvents lciFrame3TransmissionOperationsEtatDuFlux2 As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' Création des composants pour afficher les détails des transmission_scenario
    ''' </summary>
    Public Sub CreerDetailTRANS_SCENARIO()
        '--- Frame 3 -- (DetailTransmissionOperations)

        ' gcFrame3TransmissionScenarios
        gcFrame3TransmissionScenarios = New DevExpress.XtraGrid.GridControl()
        ' gvFrame3TransmissionScenarios
        gvFrame3TransmissionScenarios = New DevExpress.XtraGrid.Views.Grid.GridView()
        '--- Colonne
        colTransmissionScenariosFrame3GrilleID_OPERATION = New DevExpress.XtraGrid.Columns.GridColumn()
        ' The remaining columns are created together with ID_OPERATION so that all five exist
        ' before the view's Columns.AddRange and SortInfo below refer to them.
        colTransmissionScenariosFrame3GrilleNOM_SERVEUR = New DevExpress.XtraGrid.Columns.GridColumn()
        colTransmissionScenariosFrame3GrilleNOM_OPERATION = New DevExpress.XtraGrid.Columns.GridColumn()
        colTransmissionScenariosFrame3GrilleSENS_TRANSFERT = New DevExpress.XtraGrid.Columns.GridColumn()
        colTransmissionScenariosFrame3GrilleNOM_FICHIER = New DevExpress.XtraGrid.Columns.GridColumn()


        ' BeginInit on the grid and view, together with SuspendLayout on the host panel, defers
        ' initialization and layout work while dozens of properties change. The matching EndInit
        ' and ResumeLayout calls at the end of the method undo this.
        CType(gcFrame3TransmissionScenarios, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame3TransmissionScenarios, System.ComponentModel.ISupportInitialize).BeginInit()
        gfrmMainForm.kpFrame3_64.SuspendLayout()

        ' gcFrame3TransmissionScenarios
        gcFrame3TransmissionScenarios.Dock = System.Windows.Forms.DockStyle.Fill
        ' Because Dock is Fill, this location and the size below only seed the control. Once the
        ' grid is in kpFrame3_64, docking stretches it over the panel's whole client area.
        gcFrame3TransmissionScenarios.Location = New System.Drawing.Point(0, 0)
        ' The view becomes the grid's main view and is also registered in ViewCollection below.
        ' The view in turn points back at the grid through its GridControl property, so all three
        ' links are set in this method.
        gcFrame3TransmissionScenarios.MainView = gvFrame3TransmissionScenarios
        gcFrame3TransmissionScenarios.Margin = New System.Windows.Forms.Padding(0)
        gcFrame3TransmissionScenarios.Name = "gcFrame3TransmissionScenarios"
        ' The design width is 998 pixels, while the four visible column widths set further down
        ' add up to 333 + 205 + 56 + 425 = 1019 pixels.
        gcFrame3TransmissionScenarios.Size = New System.Drawing.Size(998, 325)
        gcFrame3TransmissionScenarios.TabIndex = 8
        ' ViewCollection lists every view the grid owns. Here that is only the single grid view
        ' assigned as MainView.
        gcFrame3TransmissionScenarios.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame3TransmissionScenarios})
        '
        ' gvFrame3TransmissionScenarios
        gvFrame3TransmissionScenarios.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' Columns are added in creation order. The display order comes from each column's
        ' VisibleIndex instead: operation name, then server, then direction, then file name.
        gvFrame3TransmissionScenarios.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colTransmissionScenariosFrame3GrilleID_OPERATION, colTransmissionScenariosFrame3GrilleNOM_SERVEUR, colTransmissionScenariosFrame3GrilleNOM_OPERATION, colTransmissionScenariosFrame3GrilleSENS_TRANSFERT, colTransmissionScenariosFrame3GrilleNOM_FICHIER})
        ' The focus rectangle is drawn around the focused cell. The next two lines stop the
        ' focused cell and focused row from getting their own highlight colours.
        gvFrame3TransmissionScenarios.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        gvFrame3TransmissionScenarios.GridControl = gcFrame3TransmissionScenarios
        gvFrame3TransmissionScenarios.Name = "gvFrame3TransmissionScenarios"
        ' This text only takes effect where the view displays its new-item row.
        gvFrame3TransmissionScenarios.NewItemRowText = "Aucun élément n'est sélectionné"
        gvFrame3TransmissionScenarios.OptionsBehavior.AllowIncrementalSearch = True
        ' With Editable set to False the whole view is read-only. The per-column AllowEdit = False
        ' settings below repeat this at column level.
        gvFrame3TransmissionScenarios.OptionsBehavior.Editable = False
        ' DevExpress compares this layout version with the one stored in a saved layout when
        ' restoring. A mismatch raises the view's layout-upgrade handling instead of a plain
        ' restore.
        gvFrame3TransmissionScenarios.OptionsLayout.LayoutVersion = "1"
        gvFrame3TransmissionScenarios.OptionsSelection.EnableAppearanceFocusedCell = False
        gvFrame3TransmissionScenarios.OptionsSelection.EnableAppearanceFocusedRow = False
        ' MultiSelect lets the user select several operation rows at once, for example with Ctrl
        ' or Shift clicks. Code that reads the selection must therefore expect more than one row.
        gvFrame3TransmissionScenarios.OptionsSelection.MultiSelect = True
        gvFrame3TransmissionScenarios.OptionsView.ShowGroupPanel = False
        gvFrame3TransmissionScenarios.OptionsView.ShowIndicator = False
        ' Grouping panel, row indicator and column filtering are all turned off, which leaves
        ' sorting and incremental search as the only built-in ways to navigate the list.
        gvFrame3TransmissionScenarios.OptionsCustomization.AllowFilter = False
        gvFrame3TransmissionScenarios.PaintStyleName = "Skin"
        ' Rows start sorted ascending on NOM_OPERATION. That column is also the first one
        ' displayed, so the list reads alphabetically from the left-most column.
        gvFrame3TransmissionScenarios.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colTransmissionScenariosFrame3GrilleNOM_OPERATION, DevExpress.Data.ColumnSortOrder.Ascending)})
        ' The caption is shown only where the view's caption panel is enabled, and this method
        ' does not enable it.
        gvFrame3TransmissionScenarios.ViewCaption = "Portefeuille"

        '---Colonne

        ' colTransmissionScenariosFrame3GrilleID_OPERATION
        colTransmissionScenariosFrame3GrilleID_OPERATION.Caption = "ID_OPERATION"
        ' ID_OPERATION is added to the view but never given Visible or VisibleIndex, unlike the
        ' other four columns. It also gets no caption, width or MinWidth.
        colTransmissionScenariosFrame3GrilleID_OPERATION.FieldName = "ID_OPERATION"
        colTransmissionScenariosFrame3GrilleID_OPERATION.Name = "colTransmissionScenariosFrame3GrilleID_OPERATION"
        colTransmissionScenariosFrame3GrilleID_OPERATION.OptionsColumn.AllowEdit = False
        ' The options below stop the user from focusing, grouping, searching, merging, moving or
        ' resizing this column. Hiding it from the customization form means it cannot be dragged
        ' back into view from there.
        colTransmissionScenariosFrame3GrilleID_OPERATION.OptionsColumn.AllowFocus = False
        colTransmissionScenariosFrame3GrilleID_OPERATION.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colTransmissionScenariosFrame3GrilleID_OPERATION.OptionsColumn.AllowIncrementalSearch = False
        colTransmissionScenariosFrame3GrilleID_OPERATION.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colTransmissionScenariosFrame3GrilleID_OPERATION.OptionsColumn.AllowMove = False
        colTransmissionScenariosFrame3GrilleID_OPERATION.OptionsColumn.AllowSize = False
        colTransmissionScenariosFrame3GrilleID_OPERATION.OptionsColumn.FixedWidth = True
        colTransmissionScenariosFrame3GrilleID_OPERATION.OptionsColumn.ReadOnly = True
        colTransmissionScenariosFrame3GrilleID_OPERATION.OptionsColumn.ShowCaption = False
        colTransmissionScenariosFrame3GrilleID_OPERATION.OptionsColumn.ShowInCustomizationForm = False
        colTransmissionScenariosFrame3GrilleID_OPERATION.UnboundType = DevExpress.Data.UnboundColumnType.String

        'colTransmissionScenariosFrame3GrilleNOM_SERVEUR
        colTransmissionScenariosFrame3GrilleNOM_SERVEUR.AppearanceCell.Options.UseTextOptions = True
        ' Cell text in the server column is aligned to the near side, which is left in a
        ' left-to-right layout.
        colTransmissionScenariosFrame3GrilleNOM_SERVEUR.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colTransmissionScenariosFrame3GrilleNOM_SERVEUR.Caption = "Nom du serveur"
        colTransmissionScenariosFrame3GrilleNOM_SERVEUR.FieldName = "NOM_SERVEUR"
        ' MinWidth is the floor the column cannot shrink below, whether the user resizes it or the
        ' view fits columns to the grid width. Here that floor is 105 pixels against a nominal
        ' width of 205.
        colTransmissionScenariosFrame3GrilleNOM_SERVEUR.MinWidth = 105
        colTransmissionScenariosFrame3GrilleNOM_SERVEUR.Name = "colTransmissionScenariosFrame3GrilleNOM_SERVEUR"
        colTransmissionScenariosFrame3GrilleNOM_SERVEUR.OptionsColumn.AllowEdit = False
        colTransmissionScenariosFrame3GrilleNOM_SERVEUR.UnboundType = DevExpress.Data.UnboundColumnType.String
        colTransmissionScenariosFrame3GrilleNOM_SERVEUR.Visible = True
        ' VisibleIndex 1 puts the server name second, right after the operation name.
        colTransmissionScenariosFrame3GrilleNOM_SERVEUR.VisibleIndex = 1
        colTransmissionScenariosFrame3GrilleNOM_SERVEUR.Width = 205

        'colTransmissionScenariosFrame3GrilleNOM_OPERATION
        colTransmissionScenariosFrame3GrilleNOM_OPERATION.Caption = "Nom de l'opération"
        colTransmissionScenariosFrame3GrilleNOM_OPERATION.FieldName = "NOM_OPERATION"
        ' The operation name has the second-largest width, 333 pixels, and a floor of 115 pixels.
        colTransmissionScenariosFrame3GrilleNOM_OPERATION.MinWidth = 115
        colTransmissionScenariosFrame3GrilleNOM_OPERATION.Name = "colTransmissionScenariosFrame3GrilleNOM_OPERATION"
        colTransmissionScenariosFrame3GrilleNOM_OPERATION.OptionsColumn.AllowEdit = False
        colTransmissionScenariosFrame3GrilleNOM_OPERATION.UnboundType = DevExpress.Data.UnboundColumnType.String
        colTransmissionScenariosFrame3GrilleNOM_OPERATION.Visible = True
        ' VisibleIndex 0 makes the operation name the left-most column, matching the sort column
        ' chosen above.
        colTransmissionScenariosFrame3GrilleNOM_OPERATION.VisibleIndex = 0
        colTransmissionScenariosFrame3GrilleNOM_OPERATION.Width = 333


        'colTransmissionScenariosFrame3GrilleSENS_TRANSFERT
        colTransmissionScenariosFrame3GrilleSENS_TRANSFERT.Caption = "Sens"
        colTransmissionScenariosFrame3GrilleSENS_TRANSFERT.FieldName = "SENS_TRANSFERT"
        ' The direction column is kept narrow, 56 pixels with a 50-pixel minimum, so it has room
        ' only for a short value.
        colTransmissionScenariosFrame3GrilleSENS_TRANSFERT.MinWidth = 50
        colTransmissionScenariosFrame3GrilleSENS_TRANSFERT.Name = "colTransmissionScenariosFrame3GrilleSENS_TRANSFERT"
        colTransmissionScenariosFrame3GrilleSENS_TRANSFERT.OptionsColumn.AllowEdit = False
        colTransmissionScenariosFrame3GrilleSENS_TRANSFERT.UnboundType = DevExpress.Data.UnboundColumnType.String
        colTransmissionScenariosFrame3GrilleSENS_TRANSFERT.Visible = True
        ' VisibleIndex 2 places the direction between the server name and the file name.
        colTransmissionScenariosFrame3GrilleSENS_TRANSFERT.VisibleIndex = 2
        colTransmissionScenariosFrame3GrilleSENS_TRANSFERT.Width = 56

        'colTransmissionScenariosFrame3GrilleNOM_FICHIER
        colTransmissionScenariosFrame3GrilleNOM_FICHIER.Caption = "Nom du fichier"
        colTransmissionScenariosFrame3GrilleNOM_FICHIER.FieldName = "NOM_FICHIER"
        ' At 425 pixels the file-name column is the widest, and its minimum of 95 pixels allows it
        ' to shrink the most of the visible columns.
        colTransmissionScenariosFrame3GrilleNOM_FICHIER.MinWidth = 95
        colTransmissionScenariosFrame3GrilleNOM_FICHIER.Name = "colTransmissionScenariosFrame3GrilleNOM_FICHIER"
        colTransmissionScenariosFrame3GrilleNOM_FICHIER.OptionsColumn.AllowEdit = False
        colTransmissionScenariosFrame3GrilleNOM_FICHIER.UnboundType = DevExpress.Data.UnboundColumnType.String
        colTransmissionScenariosFrame3GrilleNOM_FICHIER.Visible = True
        ' VisibleIndex 3 makes the file name the last visible column.
        colTransmissionScenariosFrame3GrilleNOM_FICHIER.VisibleIndex = 3
        colTransmissionScenariosFrame3GrilleNOM_FICHIER.Width = 425


        ' The grid is placed in kpFrame3_64 while initialization is still suspended, so docking is
        ' applied when layout resumes.
        gfrmMainForm.kpFrame3_64.Controls.Add(gcFrame3TransmissionScenarios)

        ' EndInit is called on the grid first and then on the view, in the same order as the
        ' BeginInit calls, so the grid finishes initializing with its view and columns already
        ' attached.
        CType(gcFrame3TransmissionScenarios, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame3TransmissionScenarios, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) re-enables layout on the panel and runs any pending layout at once,
        ' so the docked grid is sized to the panel before the method returns.
        gfrmMainForm.kpFrame3_64.ResumeLayout(True)
    End Sub

#End Region

#Region " Frame3 - Composant"

    ''' <summary>
    ''' gridcontrol pour afficher la liste des transmission_scenario
    ''' </summary>
    Friend WithEvents gcFrame3TransmissionScenarios As DevExpress.XtraGrid.GridControl
    'gridview pour afficher les propriétés des transmission_scenario
    Friend WithEvents gvFrame3TransmissionScenarios As DevExpress.XtraGrid.Views.Grid.GridView
    '' Colonne ID_OPERATION de la grille TransmissionScenarios de la Frame3
    Friend WithEvents colTransmissionScenariosFrame3GrilleID_OPERATION As DevExpress.XtraGrid.Columns.GridColumn
    '' Colonne NOM_SERVEUR de la grille TransmissionScenarios de la Frame3
    Friend WithEvents colTransmissionScenariosFrame3GrilleNOM_SERVEUR As DevExpress.XtraGrid.Columns.GridColumn
    '' Colonne NOM_OPERATION de la grille TransmissionScenarios de la Frame3
    Friend WithEvents colTransmissionScenariosFrame3GrilleNOM_OPERATION As DevExpress.XtraGrid.Columns.GridColumn
    '' Colonne SENS_TRANSFERT de la grille TransmissionScenarios de la Frame3
    Friend WithEvents colTransmissionScenariosFrame3GrilleSENS_TRANSFERT As DevExpress.XtraGrid.Columns.GridColumn
    '' Colonne NOM_FICHIER de la grille TransmissionScenarios de la Frame3
    Friend WithEvents colTransmissionScenariosFrame3GrilleNOM_FICHIER As DevExpress.XtraGrid.Columns.GridColumn

#End Region

#End Region

End Module
