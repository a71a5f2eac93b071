' Builds a read-only account list grid in code and places it inside the main form's kpFrame2_74
' panel. CreerGrilleSOC_COMPTE_LIBRE creates the grid control, its view and two columns, then sets
' their properties. It links them together and adds the control to the panel. Property setup is
' wrapped in BeginInit/EndInit on the grid and SuspendLayout/ResumeLayout on the panel, so the
' grid and its layout are applied once at the end. The controls are held in module-level
' WithEvents fields, which lets other members of DataGrid1 reach them and attach Handles clauses.
' A second group of fields declares controls for a currency-accounts grid that this method does
' not build.
Imports System.ComponentModel
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.BandedGrid

Partial Module DataGrid1

#Region "GRILLES"
    ''' <summary>
    ''' WithEvents fields for a foreign-currency accounts grid, with its view, columns and an image
    ''' combo editor; this file's method never assigns them, so they stay Nothing until something
    ''' else creates them.
    ''' </summary>
    Friend WithEvents gcFrame2SocieteComptesEnDevises As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame2SocieteComptesEnDevises As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colSocieteComptesEnDevisesFrame2GrilleID_COMPTE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSocieteComptesEnDevisesFrame2GrilleIMAGE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RIICBSocieteComptesEnDevisesFrame2Grille_IMAGE As RepositoryItemImageComboBox
    Friend WithEvents colSocieteComptesEnDevisesFrame2GrilleDOS_INTITULE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSocieteComptesEnDevisesFrame2GrilleDOS_IBAN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSocieteComptesEnDevisesFrame2GrilleDOS_CODEPAYS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSocieteComptesEnDevisesFrame2GrilleDOS_DEVISE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSocieteComptesEnDevisesFrame2GrilleDOS_BANQUE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_REL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_VIRINT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_RFT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSocieteComptesEnDevisesFrame2GrilleCOL_NULL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_SCT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_SDD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_SMR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSocieteComptesEnDevisesFrame2GrilleAPPL_RATTACHEE_SDD_B2B As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' Each call creates fresh instances and adds one more control to kpFrame2_74, replacing the
    ''' field references, so calling it a second time would leave two grids in the panel.
    ''' </summary>
    Public Sub CreerGrilleSOC_COMPTE_LIBRE()

        '------------------------------------------------
        'GCFrame2SocieteComptesPipot vue GRILLE  SOC_COMPTE_LIBRE
        '------------------------------------------------
        gcFrame2SocieteComptesPipot = New DevExpress.XtraGrid.GridControl()
        gvFrame2SocieteComptesPipot = New DevExpress.XtraGrid.Views.Grid.GridView()
        colSocieteComptesPipotFrame2GrilleID_COMPTE = New DevExpress.XtraGrid.Columns.GridColumn()
        colSocieteComptesPipotFrame2GrilleDOS_INTITULE = New DevExpress.XtraGrid.Columns.GridColumn()

        ' BeginInit defers the grid's internal refresh until EndInit, so the many property
        ' assignments below are applied together rather than one by one.
        CType(gcFrame2SocieteComptesPipot, ISupportInitialize).BeginInit()
        CType(gvFrame2SocieteComptesPipot, ISupportInitialize).BeginInit()
        ' Suspends the host panel's layout so adding and docking the grid triggers only one layout
        ' pass, at ResumeLayout.
        gfrmMainForm.kpFrame2_74.SuspendLayout()
        '
        'GCFrame2SocieteComptesPipot
        '
        gcFrame2SocieteComptesPipot.Dock = DockStyle.Fill
        ' With Dock set to Fill, this location and the 1018 by 343 size are only initial values;
        ' the panel's client area decides the real bounds.
        gcFrame2SocieteComptesPipot.Location = New System.Drawing.Point(0, 0)
        ' The control displays MainView, and that view must also be registered in ViewCollection
        ' below.
        gcFrame2SocieteComptesPipot.MainView = gvFrame2SocieteComptesPipot
        gcFrame2SocieteComptesPipot.Margin = New Padding(0)
        gcFrame2SocieteComptesPipot.Name = "gcFrame2SocieteComptesPipot"
        gcFrame2SocieteComptesPipot.Size = New System.Drawing.Size(1018, 343)
        gcFrame2SocieteComptesPipot.TabIndex = 3
        gcFrame2SocieteComptesPipot.ViewCollection.AddRange(New BaseView() {gvFrame2SocieteComptesPipot})
        '
        'GvFrame2SocieteComptesPipot
        '
        gvFrame2SocieteComptesPipot.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        gvFrame2SocieteComptesPipot.Columns.AddRange(New GridColumn() {colSocieteComptesPipotFrame2GrilleID_COMPTE,
                                                                     colSocieteComptesPipotFrame2GrilleDOS_INTITULE})
        gvFrame2SocieteComptesPipot.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        ' Back-reference from the view to its control, matching the MainView assignment above.
        gvFrame2SocieteComptesPipot.GridControl = gcFrame2SocieteComptesPipot
        gvFrame2SocieteComptesPipot.Name = "gvFrame2SocieteComptesPipot"
        gvFrame2SocieteComptesPipot.NewItemRowText = "Aucun élément n'est sélectionné"
        gvFrame2SocieteComptesPipot.OptionsBehavior.AllowIncrementalSearch = True
        ' Editing is blocked at the view level, and again on each column through AllowEdit, so
        ' cells can be selected but never changed.
        gvFrame2SocieteComptesPipot.OptionsBehavior.Editable = False
        gvFrame2SocieteComptesPipot.OptionsCustomization.AllowFilter = False
        ' A layout version is kept with saved layouts, so a layout restored later can be compared
        ' against this value.
        gvFrame2SocieteComptesPipot.OptionsLayout.LayoutVersion = "1"
        gvFrame2SocieteComptesPipot.OptionsSelection.EnableAppearanceFocusedCell = False
        ' Multi-select lets the user pick several accounts at once, and
        ' EnableAppearanceFocusedCell being False keeps the focused cell from being highlighted
        ' apart from its row.
        gvFrame2SocieteComptesPipot.OptionsSelection.MultiSelect = True
        gvFrame2SocieteComptesPipot.OptionsView.ShowGroupPanel = False
        gvFrame2SocieteComptesPipot.OptionsView.ShowIndicator = False
        gvFrame2SocieteComptesPipot.PaintStyleName = "Skin"
        ' Rows are sorted ascending by account title, so "Banque A" is listed before "Banque B",
        ' whatever order the data source supplies.
        gvFrame2SocieteComptesPipot.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {
                                                New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colSocieteComptesPipotFrame2GrilleDOS_INTITULE, DevExpress.Data.ColumnSortOrder.Ascending)})
        gvFrame2SocieteComptesPipot.ViewCaption = "Portefeuille"
        '
        'ColSocieteComptesPipotFrame2GrilleID_COMPTE
        '
        colSocieteComptesPipotFrame2GrilleID_COMPTE.Caption = "ID_COMPTE"
        ' This column is given no Visible or VisibleIndex, so it stays hidden, but its ID_COMPTE
        ' values can still be read by field name for each selected row.
        colSocieteComptesPipotFrame2GrilleID_COMPTE.FieldName = "ID_COMPTE"
        colSocieteComptesPipotFrame2GrilleID_COMPTE.Name = "colSocieteComptesPipotFrame2GrilleID_COMPTE"
        colSocieteComptesPipotFrame2GrilleID_COMPTE.OptionsColumn.AllowEdit = False
        ' Because the hidden ID column cannot take focus, incremental search, which works on the
        ' focused column, always runs against the title column.
        colSocieteComptesPipotFrame2GrilleID_COMPTE.OptionsColumn.AllowFocus = False
        colSocieteComptesPipotFrame2GrilleID_COMPTE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSocieteComptesPipotFrame2GrilleID_COMPTE.OptionsColumn.AllowIncrementalSearch = False
        colSocieteComptesPipotFrame2GrilleID_COMPTE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSocieteComptesPipotFrame2GrilleID_COMPTE.OptionsColumn.AllowMove = False
        colSocieteComptesPipotFrame2GrilleID_COMPTE.OptionsColumn.AllowSize = False
        colSocieteComptesPipotFrame2GrilleID_COMPTE.OptionsColumn.FixedWidth = True
        colSocieteComptesPipotFrame2GrilleID_COMPTE.OptionsColumn.ReadOnly = True
        colSocieteComptesPipotFrame2GrilleID_COMPTE.OptionsColumn.ShowCaption = False
        colSocieteComptesPipotFrame2GrilleID_COMPTE.OptionsColumn.ShowInCustomizationForm = False
        ' Marks the ID column as unbound with integer values; the title column below is marked the
        ' same way with string values.
        colSocieteComptesPipotFrame2GrilleID_COMPTE.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        '
        'colSocieteComptesPipotFrame2GrilleDOS_INTITULE
        '
        colSocieteComptesPipotFrame2GrilleDOS_INTITULE.AppearanceCell.Options.UseTextOptions = True
        colSocieteComptesPipotFrame2GrilleDOS_INTITULE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colSocieteComptesPipotFrame2GrilleDOS_INTITULE.Caption = "Intitulé du compte"
        colSocieteComptesPipotFrame2GrilleDOS_INTITULE.FieldName = "DOS_INTITULE"
        ' The title column opens 135 pixels wide and cannot be resized below 100.
        colSocieteComptesPipotFrame2GrilleDOS_INTITULE.MinWidth = 100
        colSocieteComptesPipotFrame2GrilleDOS_INTITULE.Name = "colSocieteComptesPipotFrame2GrilleDOS_INTITULE"
        colSocieteComptesPipotFrame2GrilleDOS_INTITULE.OptionsColumn.AllowEdit = False
        colSocieteComptesPipotFrame2GrilleDOS_INTITULE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSocieteComptesPipotFrame2GrilleDOS_INTITULE.Visible = True
        ' VisibleIndex 0 makes the title the first, and only, visible column.
        colSocieteComptesPipotFrame2GrilleDOS_INTITULE.VisibleIndex = 0
        colSocieteComptesPipotFrame2GrilleDOS_INTITULE.Width = 135
        '
        'Frame2
        '
        gfrmMainForm.kpFrame2_74.Controls.Add(gcFrame2SocieteComptesPipot)
        ' EndInit must pair with each BeginInit above, and here the grid applies all the batched
        ' settings.
        CType(gcFrame2SocieteComptesPipot, ISupportInitialize).EndInit()
        CType(gvFrame2SocieteComptesPipot, ISupportInitialize).EndInit()
        ' Passing True makes the panel run the deferred layout at once, so the docked grid fills
        ' kpFrame2_74.
        gfrmMainForm.kpFrame2_74.ResumeLayout(True)

    End Sub

    ''' <summary>
    ''' Fields for the grid built by CreerGrilleSOC_COMPTE_LIBRE; a module's field order does not
    ''' matter in Visual Basic, so declaring them after the method is valid.
    ''' </summary>
    Friend WithEvents gcFrame2SocieteComptesPipot As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame2SocieteComptesPipot As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colSocieteComptesPipotFrame2GrilleID_COMPTE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSocieteComptesPipotFrame2GrilleDOS_INTITULE As DevExpress.XtraGrid.Columns.GridColumn

#End Region

End Module
