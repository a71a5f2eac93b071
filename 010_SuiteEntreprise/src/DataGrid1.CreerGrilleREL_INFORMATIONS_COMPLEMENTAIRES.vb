' Builds a read-only DevExpress grid at runtime that lists complementary information records, and
' docks it into the panel kpFrame2_56 of gfrmMainForm. The module-level fields hold the control,
' its single GridView and ten columns, and they stay Nothing until
' CreerGrilleREL_INFORMATIONS_COMPLEMENTAIRES runs. That method creates every object first, wraps
' all property assignments between BeginInit/SuspendLayout and EndInit/ResumeLayout, then adds the
' control to the panel. Each call replaces the fields with new instances and adds one more control
' to the panel.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid

Partial Module DataGrid1

#Region "Declaration des grilles"

#Region "Grille des informations complémentaires des releves"
    ''' <summary>
    ''' Host control for the view below. Being Friend WithEvents, other code in the assembly can
    ''' attach handlers to it with Handles clauses, but those handlers only see events once this
    ''' field has been assigned.
    ''' </summary>
    Friend WithEvents gcFrame2ReleveInfoCompl As GridControl
    ''' <summary>
    ''' The view that carries the columns, the sort order and the selection options; it is set as
    ''' the control's MainView.
    ''' </summary>
    Friend WithEvents gvFrame2ReleveInfoCompl As GridView

    ''' <summary>
    ''' Each column binds by FieldName to a data source column of the same name. ID_INFO,
    ''' NB_ECRITURES and CODE_OPERATION never get Visible set, so they stay hidden, but their row
    ''' values can still be read through the view.
    ''' </summary>
    Friend WithEvents colReleveInfoComplFrame2GrilleID_INFO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveInfoComplFrame2GrilleNOM_FICHIER As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveInfoComplFrame2GrilleNB_INFO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveInfoComplFrame2GrilleDOS_BANQUE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveInfoComplFrame2GrilleDATE_RECUP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveInfoComplFrame2GrilleCOMMENTAIRES As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveInfoComplFrame2GrilleNB_ECRITURES As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveInfoComplFrame2GrilleDEJA_INTEGRE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveInfoComplFrame2GrilleTYPE_INFO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveInfoComplFrame2GrilleCODE_OPERATION As DevExpress.XtraGrid.Columns.GridColumn
#End Region

#End Region

#Region "Création des grilles"
#Region "Grille des informations complémentaires des releves"

    ''' <summary>
    ''' Creates and configures the grid. The order is instantiate, BeginInit, suspend layout, set
    ''' properties, add to panel, EndInit, then resume layout; the fields must not be used before
    ''' this has run.
    ''' </summary>
    Public Sub CreerGrilleREL_INFORMATIONS_COMPLEMENTAIRES()

        'Instanciation de la grille contrôle
        gcFrame2ReleveInfoCompl = New GridControl
        ' All objects are created before any configuration because the Columns.AddRange and
        ' SortInfo calls below take these column instances; creating them later would pass
        ' Nothing.
        gvFrame2ReleveInfoCompl = New GridView
        colReleveInfoComplFrame2GrilleID_INFO = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveInfoComplFrame2GrilleNOM_FICHIER = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveInfoComplFrame2GrilleNB_INFO = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveInfoComplFrame2GrilleDOS_BANQUE = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveInfoComplFrame2GrilleDATE_RECUP = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveInfoComplFrame2GrilleCOMMENTAIRES = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveInfoComplFrame2GrilleNB_ECRITURES = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveInfoComplFrame2GrilleDEJA_INTEGRE = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveInfoComplFrame2GrilleTYPE_INFO = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveInfoComplFrame2GrilleCODE_OPERATION = New DevExpress.XtraGrid.Columns.GridColumn

        ' BeginInit on both control and view defers their internal updates, so the view, columns
        ' and sort can be wired in any order and are applied together at EndInit.
        CType(gcFrame2ReleveInfoCompl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2ReleveInfoCompl, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Suspending the host panel's layout avoids relayout while the grid is being built;
        ' ResumeLayout at the end pairs with it.
        gfrmMainForm.kpFrame2_56.SuspendLayout()

        ' Reuses the context menu held by the main form rather than creating one for this grid.
        gcFrame2ReleveInfoCompl.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        ' With Dock set to Fill, the Location and Size below are only initial values; once the
        ' grid is added to the panel it takes the panel's client area.
        gcFrame2ReleveInfoCompl.Dock = System.Windows.Forms.DockStyle.Fill
        gcFrame2ReleveInfoCompl.Location = New System.Drawing.Point(0, 0)
        gcFrame2ReleveInfoCompl.MainView = gvFrame2ReleveInfoCompl
        gcFrame2ReleveInfoCompl.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2ReleveInfoCompl.Name = "gcFrame2ReleveInfoCompl"
        gcFrame2ReleveInfoCompl.Size = New System.Drawing.Size(973, 341)
        gcFrame2ReleveInfoCompl.TabIndex = 4
        ' Registers the view in the control's view collection as well as making it MainView.
        gcFrame2ReleveInfoCompl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2ReleveInfoCompl})

        'Propriétés de la grille
        gvFrame2ReleveInfoCompl.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The array order sets the Columns collection order only; on screen the order comes from
        ' each column's VisibleIndex.
        gvFrame2ReleveInfoCompl.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colReleveInfoComplFrame2GrilleID_INFO, colReleveInfoComplFrame2GrilleNOM_FICHIER, colReleveInfoComplFrame2GrilleNB_INFO, colReleveInfoComplFrame2GrilleDOS_BANQUE, colReleveInfoComplFrame2GrilleDATE_RECUP, colReleveInfoComplFrame2GrilleCOMMENTAIRES, colReleveInfoComplFrame2GrilleNB_ECRITURES, colReleveInfoComplFrame2GrilleDEJA_INTEGRE, colReleveInfoComplFrame2GrilleTYPE_INFO, colReleveInfoComplFrame2GrilleCODE_OPERATION})
        gvFrame2ReleveInfoCompl.FocusRectStyle = DrawFocusRectStyle.CellFocus
        gvFrame2ReleveInfoCompl.GridControl = gcFrame2ReleveInfoCompl
        gvFrame2ReleveInfoCompl.Name = "gvFrame2ReleveInfoCompl"
        gvFrame2ReleveInfoCompl.NewItemRowText = "Aucun élément n'est sélectionné"
        gvFrame2ReleveInfoCompl.OptionsBehavior.AllowIncrementalSearch = True
        ' Makes the whole view read-only. The per-column AllowEdit False settings below repeat
        ' this, and DEJA_INTEGRE and TYPE_INFO rely on it alone.
        gvFrame2ReleveInfoCompl.OptionsBehavior.Editable = False
        gvFrame2ReleveInfoCompl.OptionsLayout.LayoutVersion = "1"
        gvFrame2ReleveInfoCompl.OptionsSelection.EnableAppearanceFocusedCell = False
        ' Several rows can be selected at once, so code reading the selection must expect more
        ' than one row.
        gvFrame2ReleveInfoCompl.OptionsSelection.MultiSelect = True
        gvFrame2ReleveInfoCompl.OptionsView.ShowGroupPanel = False
        gvFrame2ReleveInfoCompl.OptionsView.ShowIndicator = False
        gvFrame2ReleveInfoCompl.OptionsCustomization.AllowFilter = False
        gvFrame2ReleveInfoCompl.PaintStyleName = "Skin"
        ' Initial sort on DATE_RECUP descending puts the newest retrieval first; a row retrieved
        ' on day 3 shows above one retrieved on day 1.
        gvFrame2ReleveInfoCompl.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colReleveInfoComplFrame2GrilleDATE_RECUP, DevExpress.Data.ColumnSortOrder.Descending)})
        gvFrame2ReleveInfoCompl.ViewCaption = "Portefeuille"

        'colReleveInfoComplFrame2GrilleID_INFO
        colReleveInfoComplFrame2GrilleID_INFO.Caption = "ID_INFO"
        ' ID_INFO is hidden and locked against focus, grouping, moving, sizing and search.
        ' ShowInCustomizationForm False also keeps the user from bringing it back through the
        ' column chooser.
        colReleveInfoComplFrame2GrilleID_INFO.FieldName = "ID_INFO"
        colReleveInfoComplFrame2GrilleID_INFO.Name = "colReleveInfoComplFrame2GrilleID_INFO"
        colReleveInfoComplFrame2GrilleID_INFO.OptionsColumn.AllowEdit = False
        colReleveInfoComplFrame2GrilleID_INFO.OptionsColumn.AllowFocus = False
        colReleveInfoComplFrame2GrilleID_INFO.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colReleveInfoComplFrame2GrilleID_INFO.OptionsColumn.AllowIncrementalSearch = False
        colReleveInfoComplFrame2GrilleID_INFO.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colReleveInfoComplFrame2GrilleID_INFO.OptionsColumn.AllowMove = False
        colReleveInfoComplFrame2GrilleID_INFO.OptionsColumn.AllowSize = False
        colReleveInfoComplFrame2GrilleID_INFO.OptionsColumn.FixedWidth = True
        colReleveInfoComplFrame2GrilleID_INFO.OptionsColumn.ReadOnly = True
        colReleveInfoComplFrame2GrilleID_INFO.OptionsColumn.ShowCaption = False
        colReleveInfoComplFrame2GrilleID_INFO.OptionsColumn.ShowInCustomizationForm = False
        colReleveInfoComplFrame2GrilleID_INFO.UnboundType = DevExpress.Data.UnboundColumnType.String

        'colReleveInfoComplFrame2GrilleNOM_FICHIER
        colReleveInfoComplFrame2GrilleNOM_FICHIER.AppearanceCell.Options.UseTextOptions = True
        ' UseTextOptions must be True for the HAlignment setting to take effect; the file name is
        ' left-aligned.
        colReleveInfoComplFrame2GrilleNOM_FICHIER.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colReleveInfoComplFrame2GrilleNOM_FICHIER.Caption = "Nom du fichier"
        colReleveInfoComplFrame2GrilleNOM_FICHIER.FieldName = "NOM_FICHIER"
        colReleveInfoComplFrame2GrilleNOM_FICHIER.MinWidth = 95
        colReleveInfoComplFrame2GrilleNOM_FICHIER.Name = "colReleveInfoComplFrame2GrilleNOM_FICHIER"
        colReleveInfoComplFrame2GrilleNOM_FICHIER.OptionsColumn.AllowEdit = False
        colReleveInfoComplFrame2GrilleNOM_FICHIER.UnboundType = DevExpress.Data.UnboundColumnType.String
        colReleveInfoComplFrame2GrilleNOM_FICHIER.Visible = True
        ' Visible order is NOM_FICHIER 0, NB_INFO 1, DOS_BANQUE 2, TYPE_INFO 3, DATE_RECUP 4,
        ' DEJA_INTEGRE 5, COMMENTAIRES 6, which differs from the AddRange order.
        colReleveInfoComplFrame2GrilleNOM_FICHIER.VisibleIndex = 0
        colReleveInfoComplFrame2GrilleNOM_FICHIER.Width = 298

        'colReleveInfoComplFrame2GrilleNB_INFO
        colReleveInfoComplFrame2GrilleNB_INFO.Caption = "Nombre d'informations"
        colReleveInfoComplFrame2GrilleNB_INFO.FieldName = "NB_INFO"
        colReleveInfoComplFrame2GrilleNB_INFO.MinWidth = 135
        colReleveInfoComplFrame2GrilleNB_INFO.Name = "colReleveInfoComplFrame2GrilleNB_INFO"
        colReleveInfoComplFrame2GrilleNB_INFO.OptionsColumn.AllowEdit = False
        colReleveInfoComplFrame2GrilleNB_INFO.UnboundType = DevExpress.Data.UnboundColumnType.String
        colReleveInfoComplFrame2GrilleNB_INFO.Visible = True
        colReleveInfoComplFrame2GrilleNB_INFO.VisibleIndex = 1
        colReleveInfoComplFrame2GrilleNB_INFO.Width = 135

        'colReleveInfoComplFrame2GrilleDOS_BANQUE
        colReleveInfoComplFrame2GrilleDOS_BANQUE.Caption = "Banque"
        colReleveInfoComplFrame2GrilleDOS_BANQUE.FieldName = "DOS_BANQUE"
        colReleveInfoComplFrame2GrilleDOS_BANQUE.MinWidth = 65
        colReleveInfoComplFrame2GrilleDOS_BANQUE.Name = "colReleveInfoComplFrame2GrilleDOS_BANQUE"
        colReleveInfoComplFrame2GrilleDOS_BANQUE.OptionsColumn.AllowEdit = False
        colReleveInfoComplFrame2GrilleDOS_BANQUE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colReleveInfoComplFrame2GrilleDOS_BANQUE.Visible = True
        colReleveInfoComplFrame2GrilleDOS_BANQUE.VisibleIndex = 2
        colReleveInfoComplFrame2GrilleDOS_BANQUE.Width = 65

        'colReleveInfoComplFrame2GrilleDATE_RECUP
        colReleveInfoComplFrame2GrilleDATE_RECUP.Caption = "Date de récupération"
        ' Format "d" shows the short date pattern of the current culture, without the time part.
        colReleveInfoComplFrame2GrilleDATE_RECUP.DisplayFormat.FormatString = "d"
        colReleveInfoComplFrame2GrilleDATE_RECUP.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colReleveInfoComplFrame2GrilleDATE_RECUP.FieldName = "DATE_RECUP"
        colReleveInfoComplFrame2GrilleDATE_RECUP.MinWidth = 135
        colReleveInfoComplFrame2GrilleDATE_RECUP.Name = "colReleveInfoComplFrame2GrilleDATE_RECUP"
        colReleveInfoComplFrame2GrilleDATE_RECUP.OptionsColumn.AllowEdit = False
        colReleveInfoComplFrame2GrilleDATE_RECUP.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colReleveInfoComplFrame2GrilleDATE_RECUP.Visible = True
        colReleveInfoComplFrame2GrilleDATE_RECUP.VisibleIndex = 4
        colReleveInfoComplFrame2GrilleDATE_RECUP.Width = 135

        colReleveInfoComplFrame2GrilleCOMMENTAIRES.Caption = "Commentaires"
        ' The FieldName is written in mixed case, unlike the other uppercase field names; it must
        ' correspond to the data source's column for values to appear.
        colReleveInfoComplFrame2GrilleCOMMENTAIRES.FieldName = "Commentaires"
        colReleveInfoComplFrame2GrilleCOMMENTAIRES.MinWidth = 90
        colReleveInfoComplFrame2GrilleCOMMENTAIRES.Name = "colReleveInfoComplFrame2GrilleCOMMENTAIRES"
        colReleveInfoComplFrame2GrilleCOMMENTAIRES.OptionsColumn.AllowEdit = False
        colReleveInfoComplFrame2GrilleCOMMENTAIRES.UnboundType = DevExpress.Data.UnboundColumnType.String
        colReleveInfoComplFrame2GrilleCOMMENTAIRES.Visible = True
        ' Placed last on screen and widest of the visible columns, at 343 pixels.
        colReleveInfoComplFrame2GrilleCOMMENTAIRES.VisibleIndex = 6
        colReleveInfoComplFrame2GrilleCOMMENTAIRES.Width = 343

        'colReleveInfoComplFrame2GrilleNB_ECRITURES
        colReleveInfoComplFrame2GrilleNB_ECRITURES.Caption = "NB_ECRITURES"
        colReleveInfoComplFrame2GrilleNB_ECRITURES.FieldName = "NB_ECRITURES"
        colReleveInfoComplFrame2GrilleNB_ECRITURES.Name = "colReleveInfoComplFrame2GrilleNB_ECRITURES"
        colReleveInfoComplFrame2GrilleNB_ECRITURES.OptionsColumn.AllowEdit = False
        colReleveInfoComplFrame2GrilleNB_ECRITURES.OptionsColumn.AllowFocus = False
        colReleveInfoComplFrame2GrilleNB_ECRITURES.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colReleveInfoComplFrame2GrilleNB_ECRITURES.OptionsColumn.AllowIncrementalSearch = False
        colReleveInfoComplFrame2GrilleNB_ECRITURES.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colReleveInfoComplFrame2GrilleNB_ECRITURES.OptionsColumn.AllowMove = False
        colReleveInfoComplFrame2GrilleNB_ECRITURES.OptionsColumn.AllowSize = False
        colReleveInfoComplFrame2GrilleNB_ECRITURES.OptionsColumn.FixedWidth = True
        colReleveInfoComplFrame2GrilleNB_ECRITURES.OptionsColumn.ReadOnly = True
        colReleveInfoComplFrame2GrilleNB_ECRITURES.OptionsColumn.ShowCaption = False
        colReleveInfoComplFrame2GrilleNB_ECRITURES.OptionsColumn.ShowInCustomizationForm = False
        ' NB_ECRITURES is configured like ID_INFO: hidden, locked and kept out of the
        ' customization form, but it holds an integer value. Its width only applies if it is ever
        ' shown.
        colReleveInfoComplFrame2GrilleNB_ECRITURES.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        colReleveInfoComplFrame2GrilleNB_ECRITURES.Width = 173

        'colReleveInfoComplFrame2GrilleDEJA_INTEGRE
        colReleveInfoComplFrame2GrilleDEJA_INTEGRE.Caption = "Intégré"
        ' No column-level AllowEdit is set here; the view's Editable False alone keeps this column
        ' read-only.
        colReleveInfoComplFrame2GrilleDEJA_INTEGRE.FieldName = "DEJA_INTEGRE"
        colReleveInfoComplFrame2GrilleDEJA_INTEGRE.Name = "colReleveInfoComplFrame2GrilleDEJA_INTEGRE"
        colReleveInfoComplFrame2GrilleDEJA_INTEGRE.Visible = True
        colReleveInfoComplFrame2GrilleDEJA_INTEGRE.VisibleIndex = 5
        colReleveInfoComplFrame2GrilleDEJA_INTEGRE.Width = 60

        'colReleveInfoComplFrame2GrilleTYPE_INFO
        colReleveInfoComplFrame2GrilleTYPE_INFO.Caption = "Type"
        colReleveInfoComplFrame2GrilleTYPE_INFO.FieldName = "TYPE_INFO"
        colReleveInfoComplFrame2GrilleTYPE_INFO.Name = "colReleveInfoComplFrame2GrilleTYPE_INFO"
        colReleveInfoComplFrame2GrilleTYPE_INFO.Visible = True
        colReleveInfoComplFrame2GrilleTYPE_INFO.VisibleIndex = 3
        colReleveInfoComplFrame2GrilleTYPE_INFO.Width = 108

        'colReleveInfoComplFrame2GrilleCODE_OPERATION
        colReleveInfoComplFrame2GrilleCODE_OPERATION.Caption = "CODE_OPERATION"
        colReleveInfoComplFrame2GrilleCODE_OPERATION.FieldName = "CODE_OPERATION"
        ' CODE_OPERATION is only named and bound, so it stays hidden. Unlike ID_INFO and
        ' NB_ECRITURES, it is still listed in the customization form, where the user can choose to
        ' show it.
        colReleveInfoComplFrame2GrilleCODE_OPERATION.Name = "colReleveInfoComplFrame2GrilleCODE_OPERATION"

        ' Adding the grid to the panel is what makes Dock Fill size it to the panel.
        gfrmMainForm.kpFrame2_56.Controls.Add(gcFrame2ReleveInfoCompl)

        ' Each EndInit pairs with a BeginInit above and applies the deferred settings, first for
        ' the control, then for the view.
        CType(gcFrame2ReleveInfoCompl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2ReleveInfoCompl, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) forces an immediate layout pass, so the grid fills the panel without
        ' waiting for another layout event.
        gfrmMainForm.kpFrame2_56.ResumeLayout(True)
    End Sub

#End Region
#End Region

End Module
