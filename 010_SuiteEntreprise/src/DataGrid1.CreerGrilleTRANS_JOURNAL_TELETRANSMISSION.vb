' Builds at runtime a read-only DevExpress grid for a journal of transmission actions, and docks
' it so it fills the kpFrame2_66 panel of gfrmMainForm. The module-level fields keep the grid
' control, its single view and six columns reachable by other code in the module after the sub has
' run. Each call replaces those fields with new instances. The sub first creates every object,
' then configures them between BeginInit/EndInit and the panel's SuspendLayout/ResumeLayout, so
' the grid and the panel layout are applied once, when configuration is complete. Rows sort newest
' first by DATEHEURE, and two of the six columns stay hidden.
Partial Module DataGrid1

#Region "Frame 2 Grille Transmission Journal Teletransmission"

    ''' <summary>
    ''' WithEvents lets handlers declared with Handles on these fields follow whichever instance is
    ''' currently assigned, so reassigning them in CreerGrilleTRANS_JOURNAL_TELETRANSMISSION moves
    ''' those handlers to the new objects.
    ''' </summary>
    Friend WithEvents gcFrame2TransmissionJournalTeletransmission As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame2TransmissionJournalTeletransmission As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colTransmissionJournalTeletransmissionFrame2GrilleID_LIGNE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTransmissionJournalTeletransmissionFrame2GrilleDATEHEURE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTransmissionJournalTeletransmissionFrame2GrilleNOM_PROFIL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTransmissionJournalTeletransmissionFrame2GrilleACTION_EFFECTUEE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTransmissionJournalTeletransmissionFrame2GrilleTYPE_ACTION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTransmissionJournalTeletransmissionFrame2GrillePRIORITAIRE As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' Must run before anything reads these fields, and gfrmMainForm.kpFrame2_66 must already
    ''' exist, otherwise SuspendLayout below raises a NullReferenceException.
    ''' </summary>
    Public Sub CreerGrilleTRANS_JOURNAL_TELETRANSMISSION()

        gcFrame2TransmissionJournalTeletransmission = New DevExpress.XtraGrid.GridControl
        gvFrame2TransmissionJournalTeletransmission = New DevExpress.XtraGrid.Views.Grid.GridView
        colTransmissionJournalTeletransmissionFrame2GrilleID_LIGNE = New DevExpress.XtraGrid.Columns.GridColumn
        colTransmissionJournalTeletransmissionFrame2GrilleDATEHEURE = New DevExpress.XtraGrid.Columns.GridColumn
        colTransmissionJournalTeletransmissionFrame2GrilleNOM_PROFIL = New DevExpress.XtraGrid.Columns.GridColumn
        colTransmissionJournalTeletransmissionFrame2GrilleACTION_EFFECTUEE = New DevExpress.XtraGrid.Columns.GridColumn
        colTransmissionJournalTeletransmissionFrame2GrilleTYPE_ACTION = New DevExpress.XtraGrid.Columns.GridColumn
        colTransmissionJournalTeletransmissionFrame2GrillePRIORITAIRE = New DevExpress.XtraGrid.Columns.GridColumn

        ' BeginInit defers the grid's internal initialization until the matching EndInit, so
        ' MainView, columns and sort settings are applied together rather than one property at a
        ' time.
        CType(gcFrame2TransmissionJournalTeletransmission, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2TransmissionJournalTeletransmission, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Suspending the host panel's layout stops it from recomputing child bounds while the new
        ' grid is configured and added.
        gfrmMainForm.kpFrame2_66.SuspendLayout()

        'gcFrame2TransmissionJournalTeletransmission
        gcFrame2TransmissionJournalTeletransmission.Dock = System.Windows.Forms.DockStyle.Fill
        ' With Dock set to Fill, the panel's client area decides the real bounds, so this Location
        ' and Size only matter until layout resumes.
        gcFrame2TransmissionJournalTeletransmission.Location = New System.Drawing.Point(0, 0)
        ' The control-to-view link is set here and in ViewCollection, and the reverse link is set
        ' through the view's GridControl property further down.
        gcFrame2TransmissionJournalTeletransmission.MainView = gvFrame2TransmissionJournalTeletransmission
        gcFrame2TransmissionJournalTeletransmission.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2TransmissionJournalTeletransmission.Name = "gcFrame2TransmissionJournalTeletransmission"
        gcFrame2TransmissionJournalTeletransmission.Size = New System.Drawing.Size(1020, 273)
        gcFrame2TransmissionJournalTeletransmission.TabIndex = 7
        gcFrame2TransmissionJournalTeletransmission.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2TransmissionJournalTeletransmission})
        'gvFrame2TransmissionJournalTeletransmission
        gvFrame2TransmissionJournalTeletransmission.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' Order in this collection is not display order; VisibleIndex decides it: Date/heure 0,
        ' Nom du profil 1, Action effectuée 2, Type de l'action 3. ID_LIGNE and PRIORITAIRE are
        ' never made visible, but their values stay reachable through their field names.
        gvFrame2TransmissionJournalTeletransmission.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colTransmissionJournalTeletransmissionFrame2GrilleID_LIGNE, colTransmissionJournalTeletransmissionFrame2GrilleDATEHEURE, colTransmissionJournalTeletransmissionFrame2GrilleNOM_PROFIL, colTransmissionJournalTeletransmissionFrame2GrilleACTION_EFFECTUEE, colTransmissionJournalTeletransmissionFrame2GrilleTYPE_ACTION, colTransmissionJournalTeletransmissionFrame2GrillePRIORITAIRE})
        gvFrame2TransmissionJournalTeletransmission.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        gvFrame2TransmissionJournalTeletransmission.GridControl = gcFrame2TransmissionJournalTeletransmission
        gvFrame2TransmissionJournalTeletransmission.Name = "gvFrame2TransmissionJournalTeletransmission"
        gvFrame2TransmissionJournalTeletransmission.NewItemRowText = "Aucun élément n'est sélectionné"
        gvFrame2TransmissionJournalTeletransmission.OptionsBehavior.AllowIncrementalSearch = True
        ' Making the whole view non-editable already blocks editing in every column, including
        ' TYPE_ACTION, which has no AllowEdit setting of its own.
        gvFrame2TransmissionJournalTeletransmission.OptionsBehavior.Editable = False
        ' Users lose the column filter UI, and the filter panel is also hidden below, so the grid
        ' always shows every row it is given.
        gvFrame2TransmissionJournalTeletransmission.OptionsCustomization.AllowFilter = False
        gvFrame2TransmissionJournalTeletransmission.OptionsLayout.LayoutVersion = "1"
        gvFrame2TransmissionJournalTeletransmission.OptionsSelection.EnableAppearanceFocusedCell = False
        gvFrame2TransmissionJournalTeletransmission.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        gvFrame2TransmissionJournalTeletransmission.OptionsView.ShowGroupPanel = False
        gvFrame2TransmissionJournalTeletransmission.OptionsView.ShowIndicator = False
        gvFrame2TransmissionJournalTeletransmission.PaintStyleName = "Skin"
        ' The initial sort is descending on the date column, so a row stamped 10:30 is listed
        ' above one stamped 09:15 on the same day. Users can still re-sort by clicking headers,
        ' because sorting is not disabled.
        gvFrame2TransmissionJournalTeletransmission.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colTransmissionJournalTeletransmissionFrame2GrilleDATEHEURE, DevExpress.Data.ColumnSortOrder.Descending)})
        gvFrame2TransmissionJournalTeletransmission.ViewCaption = "Journal"

        'colTransmissionJournalTeletransmissionFrame2Grille
        colTransmissionJournalTeletransmissionFrame2GrilleID_LIGNE.Caption = "ID_LIGNE"
        colTransmissionJournalTeletransmissionFrame2GrilleID_LIGNE.FieldName = "ID_LIGNE"
        colTransmissionJournalTeletransmissionFrame2GrilleID_LIGNE.Name = "colTransmissionJournalTeletransmissionFrame2GrilleID_LIGNE"
        ' UnboundType gives the column an Integer value type for sorting and formatting; the
        ' column stays hidden, so it only carries data.
        colTransmissionJournalTeletransmissionFrame2GrilleID_LIGNE.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        'colTransmissionJournalTeletransmissionFrame2Grille
        colTransmissionJournalTeletransmissionFrame2GrilleDATEHEURE.AppearanceCell.Options.UseTextOptions = True
        colTransmissionJournalTeletransmissionFrame2GrilleDATEHEURE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colTransmissionJournalTeletransmissionFrame2GrilleDATEHEURE.Caption = "Date/heure"
        ' "g" is the .NET general short pattern: a short date plus hours and minutes without
        ' seconds, laid out by the current culture. It works because FormatType and UnboundType
        ' below treat the value as a DateTime.
        colTransmissionJournalTeletransmissionFrame2GrilleDATEHEURE.DisplayFormat.FormatString = "g"
        colTransmissionJournalTeletransmissionFrame2GrilleDATEHEURE.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colTransmissionJournalTeletransmissionFrame2GrilleDATEHEURE.FieldName = "DATEHEURE"
        ' MinWidth keeps the user from shrinking the column below 95 pixels while it starts at
        ' 103. The four visible widths add up to 940, so with the view's default automatic column
        ' width they act as proportions of the 1020-pixel-wide grid.
        colTransmissionJournalTeletransmissionFrame2GrilleDATEHEURE.MinWidth = 95
        colTransmissionJournalTeletransmissionFrame2GrilleDATEHEURE.Name = "colTransmissionJournalTeletransmissionFrame2GrilleDATEHEURE"
        colTransmissionJournalTeletransmissionFrame2GrilleDATEHEURE.OptionsColumn.AllowEdit = False
        colTransmissionJournalTeletransmissionFrame2GrilleDATEHEURE.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colTransmissionJournalTeletransmissionFrame2GrilleDATEHEURE.Visible = True
        colTransmissionJournalTeletransmissionFrame2GrilleDATEHEURE.VisibleIndex = 0
        colTransmissionJournalTeletransmissionFrame2GrilleDATEHEURE.Width = 103
        'colTransmissionJournalTeletransmissionFrame2Grille
        colTransmissionJournalTeletransmissionFrame2GrilleNOM_PROFIL.Caption = "Nom du profil"
        colTransmissionJournalTeletransmissionFrame2GrilleNOM_PROFIL.FieldName = "NOM_PROFIL"
        colTransmissionJournalTeletransmissionFrame2GrilleNOM_PROFIL.MinWidth = 65
        colTransmissionJournalTeletransmissionFrame2GrilleNOM_PROFIL.Name = "colTransmissionJournalTeletransmissionFrame2GrilleNOM_PROFIL"
        colTransmissionJournalTeletransmissionFrame2GrilleNOM_PROFIL.OptionsColumn.AllowEdit = False
        colTransmissionJournalTeletransmissionFrame2GrilleNOM_PROFIL.UnboundType = DevExpress.Data.UnboundColumnType.String
        colTransmissionJournalTeletransmissionFrame2GrilleNOM_PROFIL.Visible = True
        colTransmissionJournalTeletransmissionFrame2GrilleNOM_PROFIL.VisibleIndex = 1
        colTransmissionJournalTeletransmissionFrame2GrilleNOM_PROFIL.Width = 270
        'colTransmissionJournalTeletransmissionFrame2Grille
        colTransmissionJournalTeletransmissionFrame2GrilleACTION_EFFECTUEE.Caption = "Action effectuée"
        colTransmissionJournalTeletransmissionFrame2GrilleACTION_EFFECTUEE.FieldName = "ACTION_EFFECTUEE"
        colTransmissionJournalTeletransmissionFrame2GrilleACTION_EFFECTUEE.MinWidth = 110
        colTransmissionJournalTeletransmissionFrame2GrilleACTION_EFFECTUEE.Name = "colTransmissionJournalTeletransmissionFrame2GrilleACTION_EFFECTUEE"
        colTransmissionJournalTeletransmissionFrame2GrilleACTION_EFFECTUEE.OptionsColumn.AllowEdit = False
        colTransmissionJournalTeletransmissionFrame2GrilleACTION_EFFECTUEE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colTransmissionJournalTeletransmissionFrame2GrilleACTION_EFFECTUEE.Visible = True
        colTransmissionJournalTeletransmissionFrame2GrilleACTION_EFFECTUEE.VisibleIndex = 2
        colTransmissionJournalTeletransmissionFrame2GrilleACTION_EFFECTUEE.Width = 418
        'colTransmissionJournalTeletransmissionFrame2Grille
        colTransmissionJournalTeletransmissionFrame2GrilleTYPE_ACTION.Caption = "Type de l'action"
        ' TYPE_ACTION has no UnboundType or MinWidth, so its values are shown as they arrive and
        ' it can be narrowed freely.
        colTransmissionJournalTeletransmissionFrame2GrilleTYPE_ACTION.FieldName = "TYPE_ACTION"
        colTransmissionJournalTeletransmissionFrame2GrilleTYPE_ACTION.Name = "colTransmissionJournalTeletransmissionFrame2GrilleTYPE_ACTION"
        colTransmissionJournalTeletransmissionFrame2GrilleTYPE_ACTION.Visible = True
        colTransmissionJournalTeletransmissionFrame2GrilleTYPE_ACTION.VisibleIndex = 3
        colTransmissionJournalTeletransmissionFrame2GrilleTYPE_ACTION.Width = 149
        'colTransmissionJournalTeletransmissionFrame2Grille
        colTransmissionJournalTeletransmissionFrame2GrillePRIORITAIRE.Caption = "PRIORITAIRE"
        colTransmissionJournalTeletransmissionFrame2GrillePRIORITAIRE.FieldName = "PRIORITAIRE"
        colTransmissionJournalTeletransmissionFrame2GrillePRIORITAIRE.Name = "colTransmissionJournalTeletransmissionFrame2GrillePRIORITAIRE"
        ' A hidden Boolean column; nothing in this sub displays, sorts or formats by it.
        colTransmissionJournalTeletransmissionFrame2GrillePRIORITAIRE.UnboundType = DevExpress.Data.UnboundColumnType.Boolean

        ' The grid is added only after it is fully configured, so the panel never holds a
        ' half-built control.
        gfrmMainForm.kpFrame2_66.Controls.Add(gcFrame2TransmissionJournalTeletransmission)

        ' EndInit calls must pair with the two BeginInit calls above; leaving one out keeps that
        ' object in deferred-initialization mode.
        CType(gcFrame2TransmissionJournalTeletransmission, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2TransmissionJournalTeletransmission, System.ComponentModel.ISupportInitialize).EndInit()

        ' Passing True forces an immediate layout pass, so the docked grid is sized to the panel
        ' as soon as the sub returns.
        gfrmMainForm.kpFrame2_66.ResumeLayout(True)

    End Sub

#End Region

End Module
