' Builds a read-only DevExpress grid that lists scenarios by name, launch time and default flag,
' and docks it into the main form's kpFrame2_64 container. CreerGrilleTRANS_SCENARIO creates the
' control, view, columns and check-box editor, then brackets all property setup between
' BeginInit/SuspendLayout and EndInit/ResumeLayout. Two extra columns, ID_SCENARIO and PROGRAM,
' stay hidden but remain in the view. Each call creates fresh instances, repoints the module
' fields at them and adds another grid to kpFrame2_64.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid

Partial Module DataGrid1
    ''' <summary>
    ''' Declared WithEvents, so any Handles clauses on these fields are attached when
    ''' CreerGrilleTRANS_SCENARIO assigns the new instances, and not before.
    ''' </summary>
    Friend WithEvents gcFrame2TransmissionScenarios As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame2TransmissionScenarios As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colTransmissionScenariosFrame2GrilleID_SCENARIO As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Must run before anything reads these fields, since they stay Nothing until assigned here.
    ''' </summary>
    Sub CreerGrilleTRANS_SCENARIO()
        gcFrame2TransmissionScenarios = New DevExpress.XtraGrid.GridControl
        gvFrame2TransmissionScenarios = New DevExpress.XtraGrid.Views.Grid.GridView
        colTransmissionScenariosFrame2GrilleID_SCENARIO = New DevExpress.XtraGrid.Columns.GridColumn
        colTransmissionScenariosFrame2GrilleNOM_SCENARIO = New DevExpress.XtraGrid.Columns.GridColumn
        colTransmissionScenariosFrame2GrilleHEURE_LANCE = New DevExpress.XtraGrid.Columns.GridColumn
        colTransmissionScenariosFrame2GrilleSCENARIO_DEFAUT = New DevExpress.XtraGrid.Columns.GridColumn
        riceTransmissionScenariosFrame2Grille = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        colTransmissionScenariosFrame2GrillePROGRAM = New DevExpress.XtraGrid.Columns.GridColumn
        ' BeginInit on the grid, view and editor defers their initialization so properties can be
        ' set in any order. Each one is matched by an EndInit at the end, and the three must stay
        ' paired.
        CType(gcFrame2TransmissionScenarios, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2TransmissionScenarios, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(riceTransmissionScenariosFrame2Grille, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Suspends layout of the host container while the grid is configured and added, so the
        ' panel is not re-laid out after every property change.
        gfrmMainForm.kpFrame2_64.SuspendLayout()
        '
        'gcFrame2TransmissionScenarios
        '
        gcFrame2TransmissionScenarios.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        ' With Dock set to Fill, the container sizes the grid. The Location and Size below only
        ' hold until layout resumes.
        gcFrame2TransmissionScenarios.Dock = System.Windows.Forms.DockStyle.Fill
        gcFrame2TransmissionScenarios.Location = New System.Drawing.Point(0, 0)
        ' The main view also has to appear in ViewCollection (set below) for the grid to own and
        ' display it.
        gcFrame2TransmissionScenarios.MainView = gvFrame2TransmissionScenarios
        gcFrame2TransmissionScenarios.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2TransmissionScenarios.Name = "gcFrame2TransmissionScenarios"
        ' The check editor must be registered in the grid's repository before a column can use it
        ' as its ColumnEdit.
        gcFrame2TransmissionScenarios.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {riceTransmissionScenariosFrame2Grille})
        gcFrame2TransmissionScenarios.Size = New System.Drawing.Size(975, 297)
        gcFrame2TransmissionScenarios.TabIndex = 7
        gcFrame2TransmissionScenarios.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2TransmissionScenarios})
        '
        'gvFrame2TransmissionScenarios
        '
        gvFrame2TransmissionScenarios.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' All five columns belong to the view, but only three get Visible = True. ID_SCENARIO and
        ' PROGRAM carry no VisibleIndex, so they never show, yet their values can still be read
        ' per row.
        gvFrame2TransmissionScenarios.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colTransmissionScenariosFrame2GrilleID_SCENARIO, colTransmissionScenariosFrame2GrilleNOM_SCENARIO, colTransmissionScenariosFrame2GrilleHEURE_LANCE, colTransmissionScenariosFrame2GrilleSCENARIO_DEFAUT, colTransmissionScenariosFrame2GrillePROGRAM})
        gvFrame2TransmissionScenarios.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        gvFrame2TransmissionScenarios.GridControl = gcFrame2TransmissionScenarios
        gvFrame2TransmissionScenarios.Name = "gvFrame2TransmissionScenarios"
        gvFrame2TransmissionScenarios.NewItemRowText = "Aucun élément n'est sélectionné"
        gvFrame2TransmissionScenarios.OptionsBehavior.AllowIncrementalSearch = True
        ' Editable = False makes the whole view read-only, whatever each column's own AllowEdit
        ' says.
        gvFrame2TransmissionScenarios.OptionsBehavior.Editable = False
        ' Layouts saved from this view record this version string, so restore logic can compare it
        ' against the current column set.
        gvFrame2TransmissionScenarios.OptionsLayout.LayoutVersion = "1"
        gvFrame2TransmissionScenarios.OptionsSelection.EnableAppearanceFocusedCell = False
        ' With MultiSelect on, several rows can be selected at once, so code acting on the
        ' selection cannot rely on the focused row alone.
        gvFrame2TransmissionScenarios.OptionsSelection.MultiSelect = True
        gvFrame2TransmissionScenarios.OptionsView.ShowGroupPanel = False
        gvFrame2TransmissionScenarios.OptionsView.ShowIndicator = False
        gvFrame2TransmissionScenarios.OptionsCustomization.AllowFilter = False
        gvFrame2TransmissionScenarios.PaintStyleName = "Skin"
        ' Rows sort ascending by scenario name by default. For example, "Alpha" lists above "Beta"
        ' whatever order the data source supplies.
        gvFrame2TransmissionScenarios.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colTransmissionScenariosFrame2GrilleNOM_SCENARIO, DevExpress.Data.ColumnSortOrder.Ascending)})
        gvFrame2TransmissionScenarios.ViewCaption = "Portefeuille"
        '
        'colTransmissionScenariosFrame2GrilleID_SCENARIO
        '
        colTransmissionScenariosFrame2GrilleID_SCENARIO.Caption = "ID_SCENARIO"
        colTransmissionScenariosFrame2GrilleID_SCENARIO.FieldName = "ID_SCENARIO"
        colTransmissionScenariosFrame2GrilleID_SCENARIO.Name = "colTransmissionScenariosFrame2GrilleID_SCENARIO"
        ' The hidden ID column is locked against editing, focus, grouping, merging, moving,
        ' resizing and incremental search. Leaving ShowInCustomizationForm off keeps it out of the
        ' column chooser, so users cannot reveal it from the grid.
        colTransmissionScenariosFrame2GrilleID_SCENARIO.OptionsColumn.AllowEdit = False
        colTransmissionScenariosFrame2GrilleID_SCENARIO.OptionsColumn.AllowFocus = False
        colTransmissionScenariosFrame2GrilleID_SCENARIO.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colTransmissionScenariosFrame2GrilleID_SCENARIO.OptionsColumn.AllowIncrementalSearch = False
        colTransmissionScenariosFrame2GrilleID_SCENARIO.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colTransmissionScenariosFrame2GrilleID_SCENARIO.OptionsColumn.AllowMove = False
        colTransmissionScenariosFrame2GrilleID_SCENARIO.OptionsColumn.AllowSize = False
        colTransmissionScenariosFrame2GrilleID_SCENARIO.OptionsColumn.FixedWidth = True
        colTransmissionScenariosFrame2GrilleID_SCENARIO.OptionsColumn.ReadOnly = True
        colTransmissionScenariosFrame2GrilleID_SCENARIO.OptionsColumn.ShowCaption = False
        colTransmissionScenariosFrame2GrilleID_SCENARIO.OptionsColumn.ShowInCustomizationForm = False
        colTransmissionScenariosFrame2GrilleID_SCENARIO.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        '
        'colTransmissionScenariosFrame2GrilleNOM_SCENARIO
        '
        colTransmissionScenariosFrame2GrilleNOM_SCENARIO.AppearanceCell.Options.UseTextOptions = True
        colTransmissionScenariosFrame2GrilleNOM_SCENARIO.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colTransmissionScenariosFrame2GrilleNOM_SCENARIO.Caption = "Nom du scénario"
        colTransmissionScenariosFrame2GrilleNOM_SCENARIO.FieldName = "NOM_SCENARIO"
        ' MinWidth stops the user from shrinking the name column below 105 pixels.
        colTransmissionScenariosFrame2GrilleNOM_SCENARIO.MinWidth = 105
        colTransmissionScenariosFrame2GrilleNOM_SCENARIO.Name = "colTransmissionScenariosFrame2GrilleNOM_SCENARIO"
        colTransmissionScenariosFrame2GrilleNOM_SCENARIO.OptionsColumn.AllowEdit = False
        colTransmissionScenariosFrame2GrilleNOM_SCENARIO.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colTransmissionScenariosFrame2GrilleNOM_SCENARIO.Visible = True
        colTransmissionScenariosFrame2GrilleNOM_SCENARIO.VisibleIndex = 0
        ' The visible widths add up to the grid's design width: 637 + 170 + 168 = 975, matching
        ' the 975-pixel Size set above.
        colTransmissionScenariosFrame2GrilleNOM_SCENARIO.Width = 637
        '
        'colTransmissionScenariosFrame2GrilleHEURE_LANCE
        '
        colTransmissionScenariosFrame2GrilleHEURE_LANCE.Caption = "Heure de lancement"
        colTransmissionScenariosFrame2GrilleHEURE_LANCE.FieldName = "HEURE_LANCE"
        colTransmissionScenariosFrame2GrilleHEURE_LANCE.MinWidth = 125
        colTransmissionScenariosFrame2GrilleHEURE_LANCE.Name = "colTransmissionScenariosFrame2GrilleHEURE_LANCE"
        colTransmissionScenariosFrame2GrilleHEURE_LANCE.OptionsColumn.AllowEdit = False
        colTransmissionScenariosFrame2GrilleHEURE_LANCE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colTransmissionScenariosFrame2GrilleHEURE_LANCE.Visible = True
        colTransmissionScenariosFrame2GrilleHEURE_LANCE.VisibleIndex = 1
        colTransmissionScenariosFrame2GrilleHEURE_LANCE.Width = 170
        '
        'colTransmissionScenariosFrame2GrilleSCENARIO_DEFAUT
        '
        colTransmissionScenariosFrame2GrilleSCENARIO_DEFAUT.Caption = "Scénario par défaut"
        ' The check editor draws the SCENARIO_DEFAUT value as a check box. AllowEdit = False and
        ' ReadOnly = True keep it display-only.
        colTransmissionScenariosFrame2GrilleSCENARIO_DEFAUT.ColumnEdit = riceTransmissionScenariosFrame2Grille
        colTransmissionScenariosFrame2GrilleSCENARIO_DEFAUT.FieldName = "SCENARIO_DEFAUT"
        colTransmissionScenariosFrame2GrilleSCENARIO_DEFAUT.MinWidth = 110
        colTransmissionScenariosFrame2GrilleSCENARIO_DEFAUT.Name = "colTransmissionScenariosFrame2GrilleSCENARIO_DEFAUT"
        colTransmissionScenariosFrame2GrilleSCENARIO_DEFAUT.OptionsColumn.AllowEdit = False
        colTransmissionScenariosFrame2GrilleSCENARIO_DEFAUT.OptionsColumn.ReadOnly = True
        ' The Boolean type matches the check-box editor assigned to this column.
        colTransmissionScenariosFrame2GrilleSCENARIO_DEFAUT.UnboundType = DevExpress.Data.UnboundColumnType.Boolean
        colTransmissionScenariosFrame2GrilleSCENARIO_DEFAUT.Visible = True
        colTransmissionScenariosFrame2GrilleSCENARIO_DEFAUT.VisibleIndex = 2
        colTransmissionScenariosFrame2GrilleSCENARIO_DEFAUT.Width = 168
        '
        'riceTransmissionScenariosFrame2Grille
        '
        riceTransmissionScenariosFrame2Grille.AutoHeight = False
        riceTransmissionScenariosFrame2Grille.Name = "riceTransmissionScenariosFrame2Grille"
        '
        'colTransmissionScenariosFrame2GrillePROGRAM
        '
        colTransmissionScenariosFrame2GrillePROGRAM.Caption = "PROGRAM"
        colTransmissionScenariosFrame2GrillePROGRAM.FieldName = "PROGRAM"
        colTransmissionScenariosFrame2GrillePROGRAM.Name = "colTransmissionScenariosFrame2GrillePROGRAM"
        ' PROGRAM gets the same lockdown as ID_SCENARIO: no caption, focus, grouping, moving,
        ' resizing or listing in the customization form, so it stays a hidden per-row value.
        colTransmissionScenariosFrame2GrillePROGRAM.OptionsColumn.AllowEdit = False
        colTransmissionScenariosFrame2GrillePROGRAM.OptionsColumn.AllowFocus = False
        colTransmissionScenariosFrame2GrillePROGRAM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colTransmissionScenariosFrame2GrillePROGRAM.OptionsColumn.AllowIncrementalSearch = False
        colTransmissionScenariosFrame2GrillePROGRAM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colTransmissionScenariosFrame2GrillePROGRAM.OptionsColumn.AllowMove = False
        colTransmissionScenariosFrame2GrillePROGRAM.OptionsColumn.AllowSize = False
        colTransmissionScenariosFrame2GrillePROGRAM.OptionsColumn.FixedWidth = True
        colTransmissionScenariosFrame2GrillePROGRAM.OptionsColumn.ReadOnly = True
        colTransmissionScenariosFrame2GrillePROGRAM.OptionsColumn.ShowCaption = False
        colTransmissionScenariosFrame2GrillePROGRAM.OptionsColumn.ShowInCustomizationForm = False
        colTransmissionScenariosFrame2GrillePROGRAM.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'kpFrame2_64
        '
        gfrmMainForm.kpFrame2_64.Controls.Add(gcFrame2TransmissionScenarios)
        ' EndInit runs in the same order as BeginInit: grid, then view, then editor. This applies
        ' the deferred initialization now that columns and the repository item are in place.
        CType(gcFrame2TransmissionScenarios, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2TransmissionScenarios, System.ComponentModel.ISupportInitialize).EndInit()
        CType(riceTransmissionScenariosFrame2Grille, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) performs the pending layout at once, so the docked grid fills
        ' kpFrame2_64 as soon as this method returns.
        gfrmMainForm.kpFrame2_64.ResumeLayout(True)
    End Sub

End Module
