' Builds, at run time, the read-only DevExpress grid that lists the transmission action journal,
' and docks it inside a panel of the main form. The one procedure creates a grid control, its grid
' view and six columns. It configures them between BeginInit and EndInit while the host panel's
' layout is suspended, then adds the grid to that panel. The grid, view and column references live
' in module-level WithEvents fields, so other code in the DataGrid1 module can bind data to the
' grid or handle its events, but only after this procedure has run.
Imports System.Data.OleDb
Imports System.ComponentModel
Imports DevExpress
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraTab
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Data
Imports DevExpress.XtraPrinting

Partial Module DataGrid1

    ' TRANS_JOURNAL_ACTION
    ' TAB Transmission
    ' Grouppe Transmission
    Friend WithEvents colTransmissionScenariosFrame2GrilleNOM_SCENARIO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTransmissionScenariosFrame2GrilleHEURE_LANCE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTransmissionScenariosFrame2GrilleSCENARIO_DEFAUT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents riceTransmissionScenariosFrame2Grille As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents colTransmissionScenariosFrame2GrillePROGRAM As DevExpress.XtraGrid.Columns.GridColumn


    ''' <summary>
    ''' Needs gfrmMainForm and its panel kpFrame2_65 to exist already, or the first access to the
    ''' panel throws. Each call builds a new grid, overwrites the module fields and adds another
    ''' control to the panel, so it is meant to run once per form.
    ''' </summary>
    Public Sub CreerGrilleTRANS_JOURNAL_ACTION()

        ' Création des controles
        gcFrame2TransmissionJournalAction = New DevExpress.XtraGrid.GridControl()
        ' The view and columns are only instantiated here; nothing links them until the MainView,
        ' Columns and GridControl assignments below.
        gvFrame2TransmissionJournalAction = New DevExpress.XtraGrid.Views.Grid.GridView()
        colTransmissionJournalActionFrame2GrilleID_LIGNE = New DevExpress.XtraGrid.Columns.GridColumn()
        colTransmissionJournalActionFrame2GrilleDATEHEURE = New DevExpress.XtraGrid.Columns.GridColumn()
        colTransmissionJournalActionFrame2GrilleNOM_PROFIL = New DevExpress.XtraGrid.Columns.GridColumn()
        colTransmissionJournalActionFrame2GrilleACTION_EFFECTUEE = New DevExpress.XtraGrid.Columns.GridColumn()
        colTransmissionJournalActionFrame2GrilleTYPE_ACTION = New DevExpress.XtraGrid.Columns.GridColumn()
        colTransmissionJournalActionFrame2GrillePRIORITAIRE = New DevExpress.XtraGrid.Columns.GridColumn()

        ' Début
        CType(gcFrame2TransmissionJournalAction, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2TransmissionJournalAction, System.ComponentModel.ISupportInitialize).BeginInit()
        gfrmMainForm.kpFrame2_65.SuspendLayout()

        '
        'gcFrame2TransmissionJournalAction
        '
        gcFrame2TransmissionJournalAction.Dock = System.Windows.Forms.DockStyle.Fill
        ' Location and Size are only starting values; with Dock set to Fill, the panel resizes the
        ' grid to its own client area once layout resumes.
        gcFrame2TransmissionJournalAction.Location = New System.Drawing.Point(0, 0)
        ' The view is set as MainView and is also registered in ViewCollection; the grid shows and
        ' disposes only views it holds in that collection.
        gcFrame2TransmissionJournalAction.MainView = gvFrame2TransmissionJournalAction
        gcFrame2TransmissionJournalAction.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2TransmissionJournalAction.Name = "gcFrame2TransmissionJournalAction"
        gcFrame2TransmissionJournalAction.Size = New System.Drawing.Size(1020, 273)
        gcFrame2TransmissionJournalAction.TabIndex = 7
        gcFrame2TransmissionJournalAction.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2TransmissionJournalAction})
        '
        'gvFrame2TransmissionJournalAction
        '
        gvFrame2TransmissionJournalAction.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The order in this collection does not set display order; VisibleIndex does. ID_LIGNE and
        ' PRIORITAIRE are never made Visible, so they stay hidden but remain in the view for code
        ' to read.
        gvFrame2TransmissionJournalAction.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colTransmissionJournalActionFrame2GrilleID_LIGNE, colTransmissionJournalActionFrame2GrilleDATEHEURE, colTransmissionJournalActionFrame2GrilleNOM_PROFIL, colTransmissionJournalActionFrame2GrilleACTION_EFFECTUEE, colTransmissionJournalActionFrame2GrilleTYPE_ACTION, colTransmissionJournalActionFrame2GrillePRIORITAIRE})
        gvFrame2TransmissionJournalAction.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        gvFrame2TransmissionJournalAction.GridControl = gcFrame2TransmissionJournalAction
        gvFrame2TransmissionJournalAction.Name = "gvFrame2TransmissionJournalAction"
        gvFrame2TransmissionJournalAction.NewItemRowText = "Aucun élément n'est sélectionné"
        ' With editing off, typing in a cell moves focus to the next row whose value in the
        ' focused column starts with the typed text.
        gvFrame2TransmissionJournalAction.OptionsBehavior.AllowIncrementalSearch = True
        ' This makes the whole view read-only. The per-column AllowEdit settings below also keep
        ' those columns read-only if this flag is later turned on.
        gvFrame2TransmissionJournalAction.OptionsBehavior.Editable = False
        gvFrame2TransmissionJournalAction.OptionsCustomization.AllowFilter = False
        ' Saved layouts carry this version string, so raising it marks layouts stored under an
        ' older value as out of date when they are restored.
        gvFrame2TransmissionJournalAction.OptionsLayout.LayoutVersion = "1"
        gvFrame2TransmissionJournalAction.OptionsSelection.EnableAppearanceFocusedCell = False
        ' Together with AllowFilter set to False, hiding the filter panel, group panel and row
        ' indicator leaves users no built-in way to filter or group the journal.
        gvFrame2TransmissionJournalAction.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        gvFrame2TransmissionJournalAction.OptionsView.ShowGroupPanel = False
        gvFrame2TransmissionJournalAction.OptionsView.ShowIndicator = False
        gvFrame2TransmissionJournalAction.PaintStyleName = "Skin"
        ' The initial sort puts the newest entries first. For example, an action logged at 10:05
        ' appears above one logged at 09:30 on the same day.
        gvFrame2TransmissionJournalAction.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colTransmissionJournalActionFrame2GrilleDATEHEURE, DevExpress.Data.ColumnSortOrder.Descending)})
        gvFrame2TransmissionJournalAction.ViewCaption = "Journal"
        '
        'colTransmissionJournalActionFrame2GrilleID_LIGNE
        '
        colTransmissionJournalActionFrame2GrilleID_LIGNE.Caption = "ID_LIGNE"
        colTransmissionJournalActionFrame2GrilleID_LIGNE.FieldName = "ID_LIGNE"
        colTransmissionJournalActionFrame2GrilleID_LIGNE.Name = "colTransmissionJournalActionFrame2GrilleID_LIGNE"
        colTransmissionJournalActionFrame2GrilleID_LIGNE.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        '
        'colTransmissionJournalActionFrame2GrilleDATEHEURE
        '
        colTransmissionJournalActionFrame2GrilleDATEHEURE.AppearanceCell.Options.UseTextOptions = True
        colTransmissionJournalActionFrame2GrilleDATEHEURE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colTransmissionJournalActionFrame2GrilleDATEHEURE.Caption = "Date/heure"
        ' The "g" format shows the short date and short time without seconds, following the
        ' current culture's patterns.
        colTransmissionJournalActionFrame2GrilleDATEHEURE.DisplayFormat.FormatString = "g"
        colTransmissionJournalActionFrame2GrilleDATEHEURE.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colTransmissionJournalActionFrame2GrilleDATEHEURE.FieldName = "DATEHEURE"
        ' MinWidth stops the user from shrinking the date column below 95 pixels, which keeps the
        ' date and time from being cut off.
        colTransmissionJournalActionFrame2GrilleDATEHEURE.MinWidth = 95
        colTransmissionJournalActionFrame2GrilleDATEHEURE.Name = "colTransmissionJournalActionFrame2GrilleDATEHEURE"
        colTransmissionJournalActionFrame2GrilleDATEHEURE.OptionsColumn.AllowEdit = False
        colTransmissionJournalActionFrame2GrilleDATEHEURE.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colTransmissionJournalActionFrame2GrilleDATEHEURE.Visible = True
        colTransmissionJournalActionFrame2GrilleDATEHEURE.VisibleIndex = 0
        colTransmissionJournalActionFrame2GrilleDATEHEURE.Width = 103
        '
        'colTransmissionJournalActionFrame2GrilleNOM_PROFIL
        '
        colTransmissionJournalActionFrame2GrilleNOM_PROFIL.Caption = "Nom du profil"
        colTransmissionJournalActionFrame2GrilleNOM_PROFIL.FieldName = "NOM_PROFIL"
        colTransmissionJournalActionFrame2GrilleNOM_PROFIL.MinWidth = 65
        colTransmissionJournalActionFrame2GrilleNOM_PROFIL.Name = "colTransmissionJournalActionFrame2GrilleNOM_PROFIL"
        colTransmissionJournalActionFrame2GrilleNOM_PROFIL.OptionsColumn.AllowEdit = False
        colTransmissionJournalActionFrame2GrilleNOM_PROFIL.UnboundType = DevExpress.Data.UnboundColumnType.String
        colTransmissionJournalActionFrame2GrilleNOM_PROFIL.Visible = True
        colTransmissionJournalActionFrame2GrilleNOM_PROFIL.VisibleIndex = 1
        ' The visible widths are 103, 270, 418 and 149, a total of 940. If the view keeps its
        ' default auto-width, it scales these in proportion to fill the grid. At the starting
        ' width of 1020, that gives this column about 270/940 of the width, roughly 29%.
        colTransmissionJournalActionFrame2GrilleNOM_PROFIL.Width = 270
        '
        'colTransmissionJournalActionFrame2GrilleACTION_EFFECTUEE
        '
        colTransmissionJournalActionFrame2GrilleACTION_EFFECTUEE.Caption = "Action effectuée"
        colTransmissionJournalActionFrame2GrilleACTION_EFFECTUEE.FieldName = "ACTION_EFFECTUEE"
        colTransmissionJournalActionFrame2GrilleACTION_EFFECTUEE.MinWidth = 110
        colTransmissionJournalActionFrame2GrilleACTION_EFFECTUEE.Name = "colTransmissionJournalActionFrame2GrilleACTION_EFFECTUEE"
        colTransmissionJournalActionFrame2GrilleACTION_EFFECTUEE.OptionsColumn.AllowEdit = False
        colTransmissionJournalActionFrame2GrilleACTION_EFFECTUEE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colTransmissionJournalActionFrame2GrilleACTION_EFFECTUEE.Visible = True
        colTransmissionJournalActionFrame2GrilleACTION_EFFECTUEE.VisibleIndex = 2
        ' The widest share goes to the action text: 418/940, about 44% of the grid width when
        ' auto-width stretches the columns.
        colTransmissionJournalActionFrame2GrilleACTION_EFFECTUEE.Width = 418
        '
        'colTransmissionJournalActionFrame2GrilleTYPE_ACTION
        '
        colTransmissionJournalActionFrame2GrilleTYPE_ACTION.Caption = "Type de l'action"
        ' No AllowEdit or UnboundType is set here; this column is read-only only because the
        ' view's Editable is False.
        colTransmissionJournalActionFrame2GrilleTYPE_ACTION.FieldName = "TYPE_ACTION"
        colTransmissionJournalActionFrame2GrilleTYPE_ACTION.Name = "colTransmissionJournalActionFrame2GrilleTYPE_ACTION"
        colTransmissionJournalActionFrame2GrilleTYPE_ACTION.Visible = True
        colTransmissionJournalActionFrame2GrilleTYPE_ACTION.VisibleIndex = 3
        colTransmissionJournalActionFrame2GrilleTYPE_ACTION.Width = 149
        '
        'colTransmissionJournalActionFrame2GrillePRIORITAIRE
        '
        colTransmissionJournalActionFrame2GrillePRIORITAIRE.Caption = "PRIORITAIRE"
        ' This column is hidden because Visible is never set, but the view can still read its
        ' values per row.
        colTransmissionJournalActionFrame2GrillePRIORITAIRE.FieldName = "PRIORITAIRE"
        colTransmissionJournalActionFrame2GrillePRIORITAIRE.Name = "colTransmissionJournalActionFrame2GrillePRIORITAIRE"
        colTransmissionJournalActionFrame2GrillePRIORITAIRE.UnboundType = DevExpress.Data.UnboundColumnType.Boolean
        '
        'frmMainForm.kpFrame2_65
        '
        gfrmMainForm.kpFrame2_65.Controls.Add(gcFrame2TransmissionJournalAction)

        ' Fin
        CType(gcFrame2TransmissionJournalAction, System.ComponentModel.ISupportInitialize).EndInit()
        ' EndInit must pair with each BeginInit above. This is where the deferred grid and view
        ' settings are applied.
        CType(gvFrame2TransmissionJournalAction, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) runs the pending layout at once, so the docked grid fills the panel
        ' right away.
        gfrmMainForm.kpFrame2_65.ResumeLayout(True)

    End Sub


    ''' <summary>
    ''' These stay Nothing until CreerGrilleTRANS_JOURNAL_ACTION runs. Because they are WithEvents,
    ''' any Handles clause on them connects to whichever instance the procedure last assigned.
    ''' </summary>
    Friend WithEvents gcFrame2TransmissionJournalAction As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame2TransmissionJournalAction As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colTransmissionJournalActionFrame2GrilleID_LIGNE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTransmissionJournalActionFrame2GrilleDATEHEURE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTransmissionJournalActionFrame2GrilleNOM_PROFIL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTransmissionJournalActionFrame2GrilleACTION_EFFECTUEE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTransmissionJournalActionFrame2GrilleTYPE_ACTION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTransmissionJournalActionFrame2GrillePRIORITAIRE As DevExpress.XtraGrid.Columns.GridColumn


End Module
