' Builds a read-only DevExpress grid with six columns at run time and docks it into the panel
' kpFrame3_56 of gfrmMainForm. The routine creates the GridControl, its GridView and the columns
' in module-level WithEvents fields. It sets them up between BeginInit/EndInit and
' SuspendLayout/ResumeLayout, then adds the grid to the panel. The main form and its panel must
' exist first. Each call puts new objects in the fields and adds another grid to the panel without
' removing an earlier one.
Imports ComponentFactory.Krypton.Toolkit
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.BonusSkins
Imports DevExpress.Skins
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraCharts
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraCharts.Wizard
Imports DevExpress.XtraPrinting.Preview
Imports DevExpress.XtraPrinting
Imports System.Windows.Forms
Imports DevExpress.XtraTab

Partial Module Details

#Region "gvFrame3ReleveTableauTresoDetaille"

    'COLONNES
    'PANEL D'INFORMATIONS
#End Region

#Region "ECRAN 3 : Sous-Ecran REL_INFORMATIONS_COMPLEMENTAIRES"
    ''' <summary>
    ''' Cette procédure créée la fiche de détail "REL_INFORMATIONS_COMPLEMENTAIRES" de l'ecran
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub CreerDetailREL_INFORMATIONS_COMPLEMENTAIRES()
        '*******************************************************************
        'GRILLES
        '*******************************************************************
        gcFrame3ReleveInfoCompl = New GridControl
        ' The view, the grid and the columns must all exist before any link between them is set
        ' below, because those links are plain object references.
        gvFrame3ReleveInfoCompl = New GridView
        colReleveInfoComplFrame3GrilleDATE_RELEVE = New GridColumn
        colReleveInfoComplFrame3GrilleEMETTEUR = New GridColumn
        colReleveInfoComplFrame3GrilleRIB = New GridColumn
        colReleveInfoComplFrame3GrilleNB_ECRITURES = New GridColumn
        colReleveInfoComplFrame3GrilleMONTANT = New GridColumn
        colReleveInfoComplFrame3GrilleTYPE_INFO = New GridColumn
        ' BeginInit holds back the grid's internal updates until the matching EndInit near the
        ' end, so the order of the property assignments between them does not matter; each
        ' BeginInit needs its EndInit or the grid stays in its initializing state.
        CType(gcFrame3ReleveInfoCompl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame3ReleveInfoCompl, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Layout of the host panel is suspended for the whole build and resumed after the grid is
        ' added, so the panel lays out its children once.
        gfrmMainForm.kpFrame3_56.SuspendLayout()
        '
        'gcFrame3ReleveInfoCompl
        '
        gcFrame3ReleveInfoCompl.Dock = DockStyle.Fill
        ' With Dock set to Fill, this location and the 1031 x 280 size are only starting values;
        ' the panel's client area decides the real bounds.
        gcFrame3ReleveInfoCompl.Location = New Point(0, 0)
        ' The grid is tied to its view three ways: MainView here, the ViewCollection entry just
        ' below and the view's GridControl property further down.
        gcFrame3ReleveInfoCompl.MainView = gvFrame3ReleveInfoCompl
        gcFrame3ReleveInfoCompl.Margin = New System.Windows.Forms.Padding(0)
        gcFrame3ReleveInfoCompl.Name = "gcFrame3ReleveInfoCompl"
        gcFrame3ReleveInfoCompl.Size = New Size(1031, 280)
        gcFrame3ReleveInfoCompl.TabIndex = 15
        gcFrame3ReleveInfoCompl.ViewCollection.AddRange(New BaseView() {gvFrame3ReleveInfoCompl})
        '
        'gvFrame3ReleveInfoCompl
        '
        gvFrame3ReleveInfoCompl.BorderStyle = BorderStyles.NoBorder
        ' The order of this array is not the display order; VisibleIndex on each column decides
        ' it, so TYPE_INFO (0) shows first, then date (1), emitter (2), RIB (3), count (4) and
        ' amount (5).
        gvFrame3ReleveInfoCompl.Columns.AddRange(New GridColumn() {colReleveInfoComplFrame3GrilleDATE_RELEVE, colReleveInfoComplFrame3GrilleEMETTEUR, colReleveInfoComplFrame3GrilleRIB, colReleveInfoComplFrame3GrilleNB_ECRITURES, colReleveInfoComplFrame3GrilleMONTANT, colReleveInfoComplFrame3GrilleTYPE_INFO})
        gvFrame3ReleveInfoCompl.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        gvFrame3ReleveInfoCompl.GridControl = gcFrame3ReleveInfoCompl
        gvFrame3ReleveInfoCompl.Name = "gvFrame3ReleveInfoCompl"
        gvFrame3ReleveInfoCompl.NewItemRowText = "Aucun élément n'est sélectionné"
        gvFrame3ReleveInfoCompl.OptionsBehavior.AllowIncrementalSearch = True
        ' With the view not editable and AllowEdit False on every column, the grid only displays
        ' and selects rows.
        gvFrame3ReleveInfoCompl.OptionsBehavior.Editable = False
        ' DevExpress compares this version string with the one stored in a saved layout when it
        ' restores that layout, so raise it when the column set changes.
        gvFrame3ReleveInfoCompl.OptionsLayout.LayoutVersion = "1"
        gvFrame3ReleveInfoCompl.OptionsSelection.EnableAppearanceFocusedCell = False
        ' Several rows can be selected at once, and the focused cell gets no highlight of its own,
        ' so selection reads row by row.
        gvFrame3ReleveInfoCompl.OptionsSelection.MultiSelect = True
        gvFrame3ReleveInfoCompl.OptionsView.ShowGroupPanel = False
        gvFrame3ReleveInfoCompl.OptionsView.ShowIndicator = False
        gvFrame3ReleveInfoCompl.OptionsCustomization.AllowFilter = False
        gvFrame3ReleveInfoCompl.PaintStyleName = "Skin"
        ' The starting sort is on the date column, newest first; DevExpress applies it to whatever
        ' rows the grid is later given.
        gvFrame3ReleveInfoCompl.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colReleveInfoComplFrame3GrilleDATE_RELEVE, DevExpress.Data.ColumnSortOrder.Descending)})
        gvFrame3ReleveInfoCompl.ViewCaption = "Portefeuille"
        '
        'Colonne colReleveInfoComplFrame3GrilleDATE_RELEVE
        '
        colReleveInfoComplFrame3GrilleDATE_RELEVE.Caption = "Date de l'information"
        ' "d" with the DateTime format type shows the short date pattern of the current culture,
        ' without the time part.
        colReleveInfoComplFrame3GrilleDATE_RELEVE.DisplayFormat.FormatString = "d"
        colReleveInfoComplFrame3GrilleDATE_RELEVE.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colReleveInfoComplFrame3GrilleDATE_RELEVE.FieldName = "DATE_RELEVE"
        colReleveInfoComplFrame3GrilleDATE_RELEVE.MinWidth = 125
        colReleveInfoComplFrame3GrilleDATE_RELEVE.Name = "colReleveInfoComplFrame3GrilleDATE_RELEVE"
        colReleveInfoComplFrame3GrilleDATE_RELEVE.OptionsColumn.AllowEdit = False
        ' In DevExpress, any UnboundType other than Bound makes the column unbound, so its values
        ' come from the view's unbound-data event or an expression; the type chosen sets how
        ' values sort and format.
        colReleveInfoComplFrame3GrilleDATE_RELEVE.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colReleveInfoComplFrame3GrilleDATE_RELEVE.Visible = True
        colReleveInfoComplFrame3GrilleDATE_RELEVE.VisibleIndex = 1
        colReleveInfoComplFrame3GrilleDATE_RELEVE.Width = 125
        '
        'Colonne colReleveInfoComplFrame3GrilleEMETTEUR
        '
        colReleveInfoComplFrame3GrilleEMETTEUR.Caption = "Emetteur"
        ' The field key is "EMETEUR" exactly as written, and the code that supplies this column's
        ' values must use that same spelling.
        colReleveInfoComplFrame3GrilleEMETTEUR.FieldName = "EMETEUR"
        colReleveInfoComplFrame3GrilleEMETTEUR.MinWidth = 70
        colReleveInfoComplFrame3GrilleEMETTEUR.Name = "colReleveInfoComplFrame3GrilleEMETTEUR"
        colReleveInfoComplFrame3GrilleEMETTEUR.OptionsColumn.AllowEdit = False
        ' AllowSize False together with FixedWidth True keeps this column at 166 pixels, even when
        ' the user drags or the view resizes its columns automatically.
        colReleveInfoComplFrame3GrilleEMETTEUR.OptionsColumn.AllowSize = False
        colReleveInfoComplFrame3GrilleEMETTEUR.OptionsColumn.FixedWidth = True
        colReleveInfoComplFrame3GrilleEMETTEUR.UnboundType = DevExpress.Data.UnboundColumnType.String
        colReleveInfoComplFrame3GrilleEMETTEUR.Visible = True
        colReleveInfoComplFrame3GrilleEMETTEUR.VisibleIndex = 2
        colReleveInfoComplFrame3GrilleEMETTEUR.Width = 166
        '
        'Colonne colReleveInfoComplFrame3GrilleRIB
        '
        colReleveInfoComplFrame3GrilleRIB.Caption = "RIB / IBAN"
        colReleveInfoComplFrame3GrilleRIB.FieldName = "RIB"
        colReleveInfoComplFrame3GrilleRIB.MinWidth = 80
        colReleveInfoComplFrame3GrilleRIB.Name = "colReleveInfoComplFrame3GrilleRIB"
        colReleveInfoComplFrame3GrilleRIB.OptionsColumn.AllowEdit = False
        colReleveInfoComplFrame3GrilleRIB.OptionsColumn.AllowSize = False
        ' Custom sort mode hands the ordering of this column to a CustomColumnSort handler on the
        ' view instead of plain string comparison.
        colReleveInfoComplFrame3GrilleRIB.SortMode = DevExpress.XtraGrid.ColumnSortMode.Custom
        colReleveInfoComplFrame3GrilleRIB.UnboundType = DevExpress.Data.UnboundColumnType.String
        colReleveInfoComplFrame3GrilleRIB.Visible = True
        colReleveInfoComplFrame3GrilleRIB.VisibleIndex = 3
        colReleveInfoComplFrame3GrilleRIB.Width = 254
        '
        'Colonne colReleveInfoComplFrame3GrilleNB_ECRITURES
        '
        colReleveInfoComplFrame3GrilleNB_ECRITURES.Caption = "Nombre d'informations"
        ' The caption counts "informations", but the column reads the NB_ECRITURES field as an
        ' integer.
        colReleveInfoComplFrame3GrilleNB_ECRITURES.FieldName = "NB_ECRITURES"
        colReleveInfoComplFrame3GrilleNB_ECRITURES.MinWidth = 135
        colReleveInfoComplFrame3GrilleNB_ECRITURES.Name = "colReleveInfoComplFrame3GrilleNB_ECRITURES"
        colReleveInfoComplFrame3GrilleNB_ECRITURES.OptionsColumn.AllowEdit = False
        colReleveInfoComplFrame3GrilleNB_ECRITURES.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        colReleveInfoComplFrame3GrilleNB_ECRITURES.Visible = True
        colReleveInfoComplFrame3GrilleNB_ECRITURES.VisibleIndex = 4
        colReleveInfoComplFrame3GrilleNB_ECRITURES.Width = 135
        '
        'Colonne colReleveInfoComplFrame3GrilleMONTANT
        '
        colReleveInfoComplFrame3GrilleMONTANT.AppearanceCell.Options.UseTextOptions = True
        ' Amounts are right-aligned in both cell and header so that the digits line up.
        colReleveInfoComplFrame3GrilleMONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colReleveInfoComplFrame3GrilleMONTANT.AppearanceHeader.Options.UseTextOptions = True
        colReleveInfoComplFrame3GrilleMONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colReleveInfoComplFrame3GrilleMONTANT.Caption = "Montant (EUR)"
        ' "n" prints grouped thousands with the culture's default decimals; under a French
        ' culture, 1234.5 shows as 1 234,50.
        colReleveInfoComplFrame3GrilleMONTANT.DisplayFormat.FormatString = "n"
        colReleveInfoComplFrame3GrilleMONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colReleveInfoComplFrame3GrilleMONTANT.FieldName = "MONTANT"
        colReleveInfoComplFrame3GrilleMONTANT.MinWidth = 110
        colReleveInfoComplFrame3GrilleMONTANT.Name = "colReleveInfoComplFrame3GrilleMONTANT"
        colReleveInfoComplFrame3GrilleMONTANT.OptionsColumn.AllowEdit = False
        colReleveInfoComplFrame3GrilleMONTANT.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        colReleveInfoComplFrame3GrilleMONTANT.Visible = True
        colReleveInfoComplFrame3GrilleMONTANT.VisibleIndex = 5
        colReleveInfoComplFrame3GrilleMONTANT.Width = 165
        '
        'Colonne colReleveInfoComplFrame3GrilleTYPE_INFO
        '
        colReleveInfoComplFrame3GrilleTYPE_INFO.AppearanceCell.Options.UseTextOptions = True
        ' Near alignment left-aligns the text; UseTextOptions above is needed for this setting to
        ' take effect.
        colReleveInfoComplFrame3GrilleTYPE_INFO.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colReleveInfoComplFrame3GrilleTYPE_INFO.Caption = "Type d'information"
        colReleveInfoComplFrame3GrilleTYPE_INFO.FieldName = "TYPE_INFO"
        colReleveInfoComplFrame3GrilleTYPE_INFO.MinWidth = 115
        colReleveInfoComplFrame3GrilleTYPE_INFO.Name = "colReleveInfoComplFrame3GrilleTYPE_INFO"
        colReleveInfoComplFrame3GrilleTYPE_INFO.OptionsColumn.AllowEdit = False
        colReleveInfoComplFrame3GrilleTYPE_INFO.UnboundType = DevExpress.Data.UnboundColumnType.String
        colReleveInfoComplFrame3GrilleTYPE_INFO.Visible = True
        colReleveInfoComplFrame3GrilleTYPE_INFO.VisibleIndex = 0
        colReleveInfoComplFrame3GrilleTYPE_INFO.Width = 186
        ' The grid is added to the panel only after it is fully set up, and before the EndInit
        ' calls.
        gfrmMainForm.kpFrame3_56.Controls.Add(gcFrame3ReleveInfoCompl)
        ' EndInit applies the held-back settings, grid first and then view, in the same order as
        ' BeginInit.
        CType(gcFrame3ReleveInfoCompl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame3ReleveInfoCompl, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) runs the pending layout at once, so the Fill docking sizes the grid
        ' right away.
        gfrmMainForm.kpFrame3_56.ResumeLayout(True)
    End Sub
    'GRILLE PRINCIPALE
    Friend WithEvents gcFrame3ReleveInfoCompl As GridControl
    ''' <summary>
    ''' These fields are Nothing until CreerDetailREL_INFORMATIONS_COMPLEMENTAIRES runs; WithEvents
    ''' lets Handles clauses in the Details module bind to whatever object is assigned.
    ''' </summary>
    Friend WithEvents gvFrame3ReleveInfoCompl As GridView
    'Colonnes de gcFrame3ReleveInfoCompl
    Friend WithEvents colReleveInfoComplFrame3GrilleDATE_RELEVE As GridColumn
    ''' <summary>
    ''' Each column field is filled by the routine above and kept so other code can reach a column
    ''' directly, for its data or its events.
    ''' </summary>
    Friend WithEvents colReleveInfoComplFrame3GrilleEMETTEUR As GridColumn
    Friend WithEvents colReleveInfoComplFrame3GrilleRIB As GridColumn
    Friend WithEvents colReleveInfoComplFrame3GrilleNB_ECRITURES As GridColumn
    Friend WithEvents colReleveInfoComplFrame3GrilleMONTANT As GridColumn
    Friend WithEvents colReleveInfoComplFrame3GrilleTYPE_INFO As GridColumn
#End Region

End Module
