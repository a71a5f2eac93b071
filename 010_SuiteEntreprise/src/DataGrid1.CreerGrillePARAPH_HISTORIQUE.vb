' Builds the signature-book history grid at runtime in the designer's style and docks it into the
' panel kpFrame2_PARAPH2 of gfrmMainForm. CreerGrillePARAPH_HISTORIQUE creates the grid control,
' its view and five columns, then assigns them to module-level WithEvents fields. It sets their
' properties between BeginInit/SuspendLayout and EndInit/ResumeLayout. Each call creates new
' instances and adds another grid control to the panel. The other fields hold the parts of a
' second grid, for pending files, which this method leaves unassigned.
Partial Module DataGrid1

    ''' <summary>
    ''' WithEvents lets handlers declared with Handles clauses attach to whatever object is assigned
    ''' to these grid, column and repository-item fields; until something assigns them they hold
    ''' Nothing.
    ''' </summary>
    Friend WithEvents gcFrame2ParapheurFichiersEnAttente As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame2ParapheurFichiersEnAttente As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colParapheurFichiersEnAttenteFrame2GrilleID_LIGNE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colParapheurFichiersEnAttenteFrame2GrilleNOM_FICHIER As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colParapheurFichiersEnAttenteFrame2GrilleTYPE_OPERATION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colParapheurFichiersEnAttenteFrame2GrilleBANQUE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colParapheurFichiersEnAttenteFrame2GrilleSOCIETE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colParapheurFichiersEnAttenteFrame2GrilleCOMMENTAIRE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colParapheurFichiersEnAttenteFrame2GrilleLIBELLE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colParapheurFichiersEnAttenteFrame2GrilleSIGNATURE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RIICSignature As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colParapheurFichiersEnAttenteFrame2GrilleFLUX_VALIDE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RIICBFrame2ParapheurFichiersEnAttenteFLUX_VALIDE As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colParapheurFichiersEnAttenteFrame2GrilleMontantTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colParapheurFichiersEnAttenteFrame2GrilleSignatureEffectuee As DevExpress.XtraGrid.Columns.GridColumn

    Friend WithEvents colParapheurFichiersEnAttenteFrame2GrilleDateAnalyse As DevExpress.XtraGrid.Columns.GridColumn

    Friend WithEvents colParapheurFichiersEnAttenteFrame2GrilleDateRemise As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colParapheurFichiersEnAttenteFrame2GrillePIECE_JOINTE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RIICBFrame2ParapheurFichiersEnAttentePIECE_JOINTE As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox

    Public Sub CreerGrillePARAPH_HISTORIQUE()

        ' Assigning a WithEvents field moves any Handles-clause handlers from the previous
        ' instance to the new one, so events keep firing after a rebuild.
        gcFrame2ParapheurHistorique = New DevExpress.XtraGrid.GridControl
        gvFrame2ParapheurHistorique = New DevExpress.XtraGrid.Views.Grid.GridView

        ' The columns must exist before the view's Columns.AddRange below, because only the
        ' instances present at that point are registered in the view.
        colParapheurHistoriqueFrame2GrilleDATEHEURE = New DevExpress.XtraGrid.Columns.GridColumn
        colParapheurHistoriqueFrame2GrilleNOM_PROFIL = New DevExpress.XtraGrid.Columns.GridColumn
        colParapheurHistoriqueFrame2GrilleACTION_EFFECTUEE = New DevExpress.XtraGrid.Columns.GridColumn
        colParapheurHistoriqueFrame2GrilleTYPE_ACTION = New DevExpress.XtraGrid.Columns.GridColumn
        colParapheurHistoriqueFrame2GrilleID_LIGNE = New DevExpress.XtraGrid.Columns.GridColumn

        ' BeginInit defers the grid's internal initialisation until the matching EndInit, and
        ' SuspendLayout holds the panel's layout, so property settings below can come in any
        ' order; both must be paired at the end of the method.
        DirectCast(gcFrame2ParapheurHistorique, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(gvFrame2ParapheurHistorique, System.ComponentModel.ISupportInitialize).BeginInit()
        gfrmMainForm.kpFrame2_PARAPH2.SuspendLayout()

        'gcFrame2ParapheurHistorique
        gcFrame2ParapheurHistorique.Dock = System.Windows.Forms.DockStyle.Fill
        ' With Dock set to Fill, the panel overrides this location and the 840 by 233 size once
        ' the grid is laid out, so these only matter before the first layout pass.
        gcFrame2ParapheurHistorique.Location = New System.Drawing.Point(0, 0)
        ' The view is registered both as MainView and in ViewCollection, and GridControl is set
        ' back on the view further down, so grid and view point at each other.
        gcFrame2ParapheurHistorique.MainView = gvFrame2ParapheurHistorique
        gcFrame2ParapheurHistorique.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2ParapheurHistorique.Name = "gcFrame2ParapheurHistorique"
        gcFrame2ParapheurHistorique.Size = New System.Drawing.Size(840, 233)
        gcFrame2ParapheurHistorique.TabIndex = 6
        gcFrame2ParapheurHistorique.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2ParapheurHistorique})
        'gvFrame2ParapheurHistorique
        gvFrame2ParapheurHistorique.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The order here fixes the collection order only; what is displayed and in what order
        ' comes from each column's Visible and VisibleIndex, and ID_LIGNE gets neither, so it
        ' stays in the view as a hidden column.
        gvFrame2ParapheurHistorique.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colParapheurHistoriqueFrame2GrilleID_LIGNE, colParapheurHistoriqueFrame2GrilleDATEHEURE, colParapheurHistoriqueFrame2GrilleNOM_PROFIL, colParapheurHistoriqueFrame2GrilleACTION_EFFECTUEE, colParapheurHistoriqueFrame2GrilleTYPE_ACTION})
        gvFrame2ParapheurHistorique.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        gvFrame2ParapheurHistorique.GridControl = gcFrame2ParapheurHistorique
        gvFrame2ParapheurHistorique.Name = "gvFrame2ParapheurHistorique"
        ' Unlike the column captions, which are set as literal text, this text goes through
        ' TurboDLL.General.Traduire.
        gvFrame2ParapheurHistorique.NewItemRowText = TurboDLL.General.Traduire("Aucun élément n'est sélectionné")
        gvFrame2ParapheurHistorique.OptionsBehavior.AllowIncrementalSearch = True
        ' With the view not editable, every cell is read-only whatever each column's AllowEdit
        ' says, including TYPE_ACTION, which sets no AllowEdit of its own.
        gvFrame2ParapheurHistorique.OptionsBehavior.Editable = False
        gvFrame2ParapheurHistorique.OptionsCustomization.AllowFilter = False
        ' A saved layout records this version string, so changing it marks previously saved
        ' layouts as belonging to another layout version when they are restored.
        gvFrame2ParapheurHistorique.OptionsLayout.LayoutVersion = "1"
        ' Turning off the focused-cell appearance while focus is drawn per row makes the whole
        ' focused row look uniform, and MultiSelect lets several history rows be selected
        ' together.
        gvFrame2ParapheurHistorique.OptionsSelection.EnableAppearanceFocusedCell = False
        gvFrame2ParapheurHistorique.OptionsSelection.MultiSelect = True
        gvFrame2ParapheurHistorique.OptionsView.ShowGroupPanel = False
        gvFrame2ParapheurHistorique.OptionsView.ShowIndicator = False
        gvFrame2ParapheurHistorique.PaintStyleName = "Skin"
        ' History is shown newest first: an entry stamped 10:05 sorts above one stamped 09:30 on
        ' the same day, and this holds even though AllowFilter is disabled.
        gvFrame2ParapheurHistorique.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colParapheurHistoriqueFrame2GrilleDATEHEURE, DevExpress.Data.ColumnSortOrder.Descending)})
        gvFrame2ParapheurHistorique.ViewCaption = "Portefeuille"
        'colParapheurHistoriqueFrame2GrilleDATEHEURE
        colParapheurHistoriqueFrame2GrilleDATEHEURE.AppearanceCell.Options.UseTextOptions = True
        colParapheurHistoriqueFrame2GrilleDATEHEURE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colParapheurHistoriqueFrame2GrilleDATEHEURE.Caption = "Date/heure"
        ' Format "g" shows the short date followed by the short time without seconds, in the
        ' current culture's pattern.
        colParapheurHistoriqueFrame2GrilleDATEHEURE.DisplayFormat.FormatString = "g"
        colParapheurHistoriqueFrame2GrilleDATEHEURE.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colParapheurHistoriqueFrame2GrilleDATEHEURE.FieldName = "DATEHEURE"
        colParapheurHistoriqueFrame2GrilleDATEHEURE.MinWidth = 95
        colParapheurHistoriqueFrame2GrilleDATEHEURE.Name = "colParapheurHistoriqueFrame2GrilleDATEHEURE"
        colParapheurHistoriqueFrame2GrilleDATEHEURE.OptionsColumn.AllowEdit = False
        ' Declaring the DateTime value type lets the descending sort above compare moments
        ' chronologically rather than as text.
        colParapheurHistoriqueFrame2GrilleDATEHEURE.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colParapheurHistoriqueFrame2GrilleDATEHEURE.Visible = True
        colParapheurHistoriqueFrame2GrilleDATEHEURE.VisibleIndex = 0
        colParapheurHistoriqueFrame2GrilleDATEHEURE.Width = 103
        'colParapheurHistoriqueFrame2GrilleNOM_PROFIL
        colParapheurHistoriqueFrame2GrilleNOM_PROFIL.Caption = "Nom du profil"
        colParapheurHistoriqueFrame2GrilleNOM_PROFIL.FieldName = "NOM_PROFIL"
        colParapheurHistoriqueFrame2GrilleNOM_PROFIL.MinWidth = 65
        colParapheurHistoriqueFrame2GrilleNOM_PROFIL.Name = "colParapheurHistoriqueFrame2GrilleNOM_PROFIL"
        colParapheurHistoriqueFrame2GrilleNOM_PROFIL.OptionsColumn.AllowEdit = False
        colParapheurHistoriqueFrame2GrilleNOM_PROFIL.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colParapheurHistoriqueFrame2GrilleNOM_PROFIL.Visible = True
        colParapheurHistoriqueFrame2GrilleNOM_PROFIL.VisibleIndex = 1
        colParapheurHistoriqueFrame2GrilleNOM_PROFIL.Width = 270
        'colParapheurHistoriqueFrame2GrilleACTION_EFFECTUEE
        colParapheurHistoriqueFrame2GrilleACTION_EFFECTUEE.Caption = "Action effectuée"
        colParapheurHistoriqueFrame2GrilleACTION_EFFECTUEE.FieldName = "ACTION_EFFECTUEE"
        colParapheurHistoriqueFrame2GrilleACTION_EFFECTUEE.MinWidth = 110
        colParapheurHistoriqueFrame2GrilleACTION_EFFECTUEE.Name = "colParapheurHistoriqueFrame2GrilleACTION_EFFECTUEE"
        colParapheurHistoriqueFrame2GrilleACTION_EFFECTUEE.OptionsColumn.AllowEdit = False
        colParapheurHistoriqueFrame2GrilleACTION_EFFECTUEE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colParapheurHistoriqueFrame2GrilleACTION_EFFECTUEE.Visible = True
        colParapheurHistoriqueFrame2GrilleACTION_EFFECTUEE.VisibleIndex = 2
        colParapheurHistoriqueFrame2GrilleACTION_EFFECTUEE.Width = 418
        'colParapheurHistoriqueFrame2GrilleTYPE_ACTION
        colParapheurHistoriqueFrame2GrilleTYPE_ACTION.Caption = "Type de l'action"
        ' This column sets no MinWidth and no UnboundType, so defaults apply; its width of 149
        ' comes after 103, 270 and 418 for a total of 940.
        colParapheurHistoriqueFrame2GrilleTYPE_ACTION.FieldName = "TYPE_ACTION"
        colParapheurHistoriqueFrame2GrilleTYPE_ACTION.Name = "colParapheurHistoriqueFrame2GrilleTYPE_ACTION"
        colParapheurHistoriqueFrame2GrilleTYPE_ACTION.Visible = True
        colParapheurHistoriqueFrame2GrilleTYPE_ACTION.VisibleIndex = 3
        colParapheurHistoriqueFrame2GrilleTYPE_ACTION.Width = 149
        'colParapheurHistoriqueFrame2GrilleID_LIGNE
        colParapheurHistoriqueFrame2GrilleID_LIGNE.Caption = "ID_LIGNE"
        colParapheurHistoriqueFrame2GrilleID_LIGNE.FieldName = "ID_LIGNE"
        colParapheurHistoriqueFrame2GrilleID_LIGNE.Name = "colParapheurHistoriqueFrame2GrilleID_LIGNE"
        colParapheurHistoriqueFrame2GrilleID_LIGNE.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        ' The grid is added to the panel before EndInit, while the panel's layout is still
        ' suspended, so docking takes effect in one pass.
        gfrmMainForm.kpFrame2_PARAPH2.Controls.Add(gcFrame2ParapheurHistorique)

        DirectCast(gcFrame2ParapheurHistorique, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(gvFrame2ParapheurHistorique, System.ComponentModel.ISupportInitialize).EndInit()
        ' Passing True performs the pending layout immediately, which is when the Fill docking
        ' resizes the grid to the panel.
        gfrmMainForm.kpFrame2_PARAPH2.ResumeLayout(True)
    End Sub

    ''' <summary>
    ''' These fields are Nothing until CreerGrillePARAPH_HISTORIQUE runs, so any code touching the
    ''' history grid must run after it.
    ''' </summary>
    Friend WithEvents gcFrame2ParapheurHistorique As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame2ParapheurHistorique As DevExpress.XtraGrid.Views.Grid.GridView

    ''' <summary>
    ''' Because the view sorts on this column, replacing the field after the sort is set does not
    ''' change which column instance the view sorts by.
    ''' </summary>
    Friend WithEvents colParapheurHistoriqueFrame2GrilleDATEHEURE As DevExpress.XtraGrid.Columns.GridColumn

End Module
