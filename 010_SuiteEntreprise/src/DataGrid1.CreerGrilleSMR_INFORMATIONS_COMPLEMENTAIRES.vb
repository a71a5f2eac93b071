' Builds, at runtime, a read-only DevExpress grid that lists imported files with their bank, type,
' retrieval date, integration flag and comments, and places it inside the main form's panel
' kpFrame2_SMR9. The single routine creates a GridControl and its GridView, wires them to each
' other, defines ten columns and then attaches the control to the panel. Control and view live in
' module-level WithEvents fields, so other code that reads rows or handles grid events depends on
' this routine having run first. Column setup happens between BeginInit/EndInit and
' SuspendLayout/ResumeLayout, which keeps the grid from laying itself out repeatedly while it is
' being configured.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports DevExpress.XtraNavBar
Imports System.Reflection
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports DevExpress.Data
Imports DevExpress.XtraEditors.Container
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.Utils.ToolTipController
Imports DevExpress.XtraBars
Imports DevExpress.Skins
Imports System.Collections.Generic

Partial Module DataGrid1

    'Table des virements

    '-----Nouvelle grille pour afficher les informations complementaires
    Public Sub CreerGrilleSMR_INFORMATIONS_COMPLEMENTAIRES()

        ' Each call makes new control, view and column objects and points the shared module fields
        ' at them, so anything holding the previous instances no longer sees the grid shown
        ' afterwards.
        gcFrame2SMRInfoCompl = New GridControl()
        gvFrame2SMRInfoCompl = New GridView()
        colSMRInfoComplFrame2GrilleID_INFO = New GridColumn()
        colSMRInfoComplFrame2GrilleNOM_FICHIER = New GridColumn()
        colSMRInfoComplFrame2GrilleNB_INFO = New GridColumn()
        colSMRInfoComplFrame2GrilleDOS_BANQUE = New GridColumn()
        colSMRInfoComplFrame2GrilleDATE_RECUP = New GridColumn()
        colSMRInfoComplFrame2GrilleCOMMENTAIRES = New GridColumn()
        colSMRInfoComplFrame2GrilleNB_ECRITURES = New GridColumn()
        colSMRInfoComplFrame2GrilleDEJA_INTEGRE = New GridColumn()
        colSMRInfoComplFrame2GrilleTYPE_INFO = New GridColumn()
        colSMRInfoComplFrame2GrilleCODE_OPERATION = New GridColumn()

        ' Begin and End calls must stay paired: BeginInit defers the grid's internal
        ' initialisation until EndInit, so property assignments in between take effect together
        ' instead of one by one.
        DirectCast(gcFrame2SMRInfoCompl, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(gvFrame2SMRInfoCompl, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Layout of the host panel is suspended until ResumeLayout at the end of the routine, so
        ' docking is computed once after the grid is added.
        gfrmMainForm.kpFrame2_SMR9.SuspendLayout()

        ' gcFrame2SMRInfoCompl
        gcFrame2SMRInfoCompl.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        ' Dock Fill makes the grid take the panel's full client area, so the Location and Size set
        ' next only matter until the panel lays out.
        gcFrame2SMRInfoCompl.Dock = DockStyle.Fill
        gcFrame2SMRInfoCompl.Location = New System.Drawing.Point(0, 0)
        gcFrame2SMRInfoCompl.MainView = gvFrame2SMRInfoCompl
        gcFrame2SMRInfoCompl.Margin = New Padding(0)
        gcFrame2SMRInfoCompl.Name = "gcFrame2SMRInfoCompl"
        gcFrame2SMRInfoCompl.Size = New Size(973, 341)
        gcFrame2SMRInfoCompl.TabIndex = 4
        ' The view must be both MainView and part of ViewCollection for the control to display and
        ' own it.
        gcFrame2SMRInfoCompl.ViewCollection.AddRange(New BaseView() {gvFrame2SMRInfoCompl})

        ' gvFrame2SMRInfoCompl
        gvFrame2SMRInfoCompl.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' Columns are registered in this declaration order, but on-screen order comes from each
        ' VisibleIndex below; columns never given Visible = True stay in the collection, so their
        ' values can still be read by field name.
        gvFrame2SMRInfoCompl.Columns.AddRange(New GridColumn() {colSMRInfoComplFrame2GrilleID_INFO, colSMRInfoComplFrame2GrilleNOM_FICHIER, colSMRInfoComplFrame2GrilleNB_INFO, colSMRInfoComplFrame2GrilleDOS_BANQUE, colSMRInfoComplFrame2GrilleDATE_RECUP, colSMRInfoComplFrame2GrilleCOMMENTAIRES, colSMRInfoComplFrame2GrilleNB_ECRITURES, colSMRInfoComplFrame2GrilleDEJA_INTEGRE, colSMRInfoComplFrame2GrilleTYPE_INFO, colSMRInfoComplFrame2GrilleCODE_OPERATION})

        ' Combined with disabling the focused-cell appearance, the focus is drawn around the whole
        ' row rather than around a single cell.
        gvFrame2SMRInfoCompl.FocusRectStyle = DrawFocusRectStyle.RowFocus
        gvFrame2SMRInfoCompl.GridControl = gcFrame2SMRInfoCompl
        gvFrame2SMRInfoCompl.Name = "gvFrame2SMRInfoCompl"
        gvFrame2SMRInfoCompl.NewItemRowText = "Aucun élément n'est sélectionné"
        ' Incremental search lets the user type to jump to a matching row; it is turned off per
        ' column for the hidden ID_INFO and NB_ECRITURES columns.
        gvFrame2SMRInfoCompl.OptionsBehavior.AllowIncrementalSearch = True
        ' With the view not editable, no cell can be edited, including DEJA_INTEGRE and TYPE_INFO,
        ' which do not set AllowEdit themselves.
        gvFrame2SMRInfoCompl.OptionsBehavior.Editable = False
        ' When a saved layout is restored, DevExpress compares this version string with the stored
        ' one; raising it signals that older saved layouts differ from this column set.
        gvFrame2SMRInfoCompl.OptionsLayout.LayoutVersion = "1"
        gvFrame2SMRInfoCompl.OptionsSelection.EnableAppearanceFocusedCell = False
        ' Several rows can be selected at once, so code using this grid must handle a selection of
        ' more than one row.
        gvFrame2SMRInfoCompl.OptionsSelection.MultiSelect = True
        gvFrame2SMRInfoCompl.OptionsView.ShowGroupPanel = False
        gvFrame2SMRInfoCompl.OptionsView.ShowIndicator = False
        ' Filtering is turned off in the UI and the group panel is hidden, leaving the user with
        ' sorting and searching only.
        gvFrame2SMRInfoCompl.OptionsCustomization.AllowFilter = False
        gvFrame2SMRInfoCompl.PaintStyleName = "Skin"
        ' Rows are shown newest first: the default sort is DATE_RECUP descending, and because that
        ' column's type is DateTime the order is chronological rather than by text.
        gvFrame2SMRInfoCompl.SortInfo.AddRange(New GridColumnSortInfo() {New GridColumnSortInfo(colSMRInfoComplFrame2GrilleDATE_RECUP, ColumnSortOrder.Descending)})
        gvFrame2SMRInfoCompl.ViewCaption = "Portefeuille"
        ' ID_INFO is never made visible, and it is fixed, unmovable, unsizable and absent from the
        ' customization form, so the user cannot bring it back.
        colSMRInfoComplFrame2GrilleID_INFO.Caption = "ID_INFO"
        colSMRInfoComplFrame2GrilleID_INFO.FieldName = "ID_INFO"
        colSMRInfoComplFrame2GrilleID_INFO.Name = "colSMRInfoComplFrame2GrilleID_INFO"
        colSMRInfoComplFrame2GrilleID_INFO.OptionsColumn.AllowEdit = False
        colSMRInfoComplFrame2GrilleID_INFO.OptionsColumn.AllowFocus = False
        colSMRInfoComplFrame2GrilleID_INFO.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSMRInfoComplFrame2GrilleID_INFO.OptionsColumn.AllowIncrementalSearch = False
        colSMRInfoComplFrame2GrilleID_INFO.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSMRInfoComplFrame2GrilleID_INFO.OptionsColumn.AllowMove = False
        colSMRInfoComplFrame2GrilleID_INFO.OptionsColumn.AllowSize = False
        colSMRInfoComplFrame2GrilleID_INFO.OptionsColumn.FixedWidth = True
        colSMRInfoComplFrame2GrilleID_INFO.OptionsColumn.ReadOnly = True
        colSMRInfoComplFrame2GrilleID_INFO.OptionsColumn.ShowCaption = False
        colSMRInfoComplFrame2GrilleID_INFO.OptionsColumn.ShowInCustomizationForm = False
        colSMRInfoComplFrame2GrilleID_INFO.UnboundType = UnboundColumnType.String
        colSMRInfoComplFrame2GrilleNOM_FICHIER.AppearanceCell.Options.UseTextOptions = True
        colSMRInfoComplFrame2GrilleNOM_FICHIER.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Near
        colSMRInfoComplFrame2GrilleNOM_FICHIER.Caption = "Nom du fichier"
        colSMRInfoComplFrame2GrilleNOM_FICHIER.FieldName = "NOM_FICHIER"
        ' MinWidth keeps the column readable when the grid narrows; Width 298 is the starting
        ' width.
        colSMRInfoComplFrame2GrilleNOM_FICHIER.MinWidth = 95
        colSMRInfoComplFrame2GrilleNOM_FICHIER.Name = "colSMRInfoComplFrame2GrilleNOM_FICHIER"
        colSMRInfoComplFrame2GrilleNOM_FICHIER.OptionsColumn.AllowEdit = False
        colSMRInfoComplFrame2GrilleNOM_FICHIER.UnboundType = UnboundColumnType.String
        colSMRInfoComplFrame2GrilleNOM_FICHIER.Visible = True
        colSMRInfoComplFrame2GrilleNOM_FICHIER.VisibleIndex = 0
        colSMRInfoComplFrame2GrilleNOM_FICHIER.Width = 298
        colSMRInfoComplFrame2GrilleNB_INFO.Caption = "Nombre d'informations"
        colSMRInfoComplFrame2GrilleNB_INFO.FieldName = "NB_INFO"
        colSMRInfoComplFrame2GrilleNB_INFO.MinWidth = 135
        colSMRInfoComplFrame2GrilleNB_INFO.Name = "colSMRInfoComplFrame2GrilleNB_INFO"
        colSMRInfoComplFrame2GrilleNB_INFO.OptionsColumn.AllowEdit = False
        colSMRInfoComplFrame2GrilleNB_INFO.UnboundType = UnboundColumnType.String
        colSMRInfoComplFrame2GrilleNB_INFO.Visible = True
        colSMRInfoComplFrame2GrilleNB_INFO.VisibleIndex = 1
        colSMRInfoComplFrame2GrilleNB_INFO.Width = 135
        colSMRInfoComplFrame2GrilleDOS_BANQUE.Caption = "Banque"
        colSMRInfoComplFrame2GrilleDOS_BANQUE.FieldName = "DOS_BANQUE"
        colSMRInfoComplFrame2GrilleDOS_BANQUE.MinWidth = 65
        colSMRInfoComplFrame2GrilleDOS_BANQUE.Name = "colSMRInfoComplFrame2GrilleDOS_BANQUE"
        colSMRInfoComplFrame2GrilleDOS_BANQUE.OptionsColumn.AllowEdit = False
        colSMRInfoComplFrame2GrilleDOS_BANQUE.UnboundType = UnboundColumnType.String
        colSMRInfoComplFrame2GrilleDOS_BANQUE.Visible = True
        colSMRInfoComplFrame2GrilleDOS_BANQUE.VisibleIndex = 2
        colSMRInfoComplFrame2GrilleDOS_BANQUE.Width = 65
        colSMRInfoComplFrame2GrilleDATE_RECUP.Caption = "Date de récupération"
        ' Format string "d" with FormatType DateTime renders the short date pattern of the current
        ' culture, so the time part is not displayed.
        colSMRInfoComplFrame2GrilleDATE_RECUP.DisplayFormat.FormatString = "d"
        colSMRInfoComplFrame2GrilleDATE_RECUP.DisplayFormat.FormatType = FormatType.DateTime
        colSMRInfoComplFrame2GrilleDATE_RECUP.FieldName = "DATE_RECUP"
        colSMRInfoComplFrame2GrilleDATE_RECUP.MinWidth = 135
        colSMRInfoComplFrame2GrilleDATE_RECUP.Name = "colSMRInfoComplFrame2GrilleDATE_RECUP"
        colSMRInfoComplFrame2GrilleDATE_RECUP.OptionsColumn.AllowEdit = False
        colSMRInfoComplFrame2GrilleDATE_RECUP.UnboundType = UnboundColumnType.DateTime
        colSMRInfoComplFrame2GrilleDATE_RECUP.Visible = True
        ' Visible indexes run without gaps from 0 to 6 across seven columns: file name 0, count 1,
        ' bank 2, type 3, date 4, integrated 5, comments 6.
        colSMRInfoComplFrame2GrilleDATE_RECUP.VisibleIndex = 4
        colSMRInfoComplFrame2GrilleDATE_RECUP.Width = 135
        colSMRInfoComplFrame2GrilleCOMMENTAIRES.Caption = "Commentaires"
        ' FieldName is mixed case here while every other column uses upper case; the name must
        ' match the data member exactly as the data source spells it.
        colSMRInfoComplFrame2GrilleCOMMENTAIRES.FieldName = "Commentaires"
        colSMRInfoComplFrame2GrilleCOMMENTAIRES.MinWidth = 90
        colSMRInfoComplFrame2GrilleCOMMENTAIRES.Name = "colSMRInfoComplFrame2GrilleCOMMENTAIRES"
        colSMRInfoComplFrame2GrilleCOMMENTAIRES.OptionsColumn.AllowEdit = False
        colSMRInfoComplFrame2GrilleCOMMENTAIRES.UnboundType = UnboundColumnType.String
        colSMRInfoComplFrame2GrilleCOMMENTAIRES.Visible = True
        colSMRInfoComplFrame2GrilleCOMMENTAIRES.VisibleIndex = 6
        colSMRInfoComplFrame2GrilleCOMMENTAIRES.Width = 343
        ' NB_ECRITURES is set up like ID_INFO: integer-typed, hidden, and excluded from the
        ' customization form, so it holds data without being displayed.
        colSMRInfoComplFrame2GrilleNB_ECRITURES.Caption = "NB_ECRITURES"
        colSMRInfoComplFrame2GrilleNB_ECRITURES.FieldName = "NB_ECRITURES"
        colSMRInfoComplFrame2GrilleNB_ECRITURES.Name = "colSMRInfoComplFrame2GrilleNB_ECRITURES"
        colSMRInfoComplFrame2GrilleNB_ECRITURES.OptionsColumn.AllowEdit = False
        colSMRInfoComplFrame2GrilleNB_ECRITURES.OptionsColumn.AllowFocus = False
        colSMRInfoComplFrame2GrilleNB_ECRITURES.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colSMRInfoComplFrame2GrilleNB_ECRITURES.OptionsColumn.AllowIncrementalSearch = False
        colSMRInfoComplFrame2GrilleNB_ECRITURES.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colSMRInfoComplFrame2GrilleNB_ECRITURES.OptionsColumn.AllowMove = False
        colSMRInfoComplFrame2GrilleNB_ECRITURES.OptionsColumn.AllowSize = False
        colSMRInfoComplFrame2GrilleNB_ECRITURES.OptionsColumn.FixedWidth = True
        colSMRInfoComplFrame2GrilleNB_ECRITURES.OptionsColumn.ReadOnly = True
        colSMRInfoComplFrame2GrilleNB_ECRITURES.OptionsColumn.ShowCaption = False
        colSMRInfoComplFrame2GrilleNB_ECRITURES.OptionsColumn.ShowInCustomizationForm = False
        colSMRInfoComplFrame2GrilleNB_ECRITURES.UnboundType = UnboundColumnType.Integer
        colSMRInfoComplFrame2GrilleNB_ECRITURES.Width = 173
        ' DEJA_INTEGRE and TYPE_INFO set no MinWidth and no column-level AllowEdit, so they keep
        ' the view defaults for both.
        colSMRInfoComplFrame2GrilleDEJA_INTEGRE.Caption = "Intégré"
        colSMRInfoComplFrame2GrilleDEJA_INTEGRE.FieldName = "DEJA_INTEGRE"
        colSMRInfoComplFrame2GrilleDEJA_INTEGRE.Name = "colSMRInfoComplFrame2GrilleDEJA_INTEGRE"
        colSMRInfoComplFrame2GrilleDEJA_INTEGRE.Visible = True
        colSMRInfoComplFrame2GrilleDEJA_INTEGRE.VisibleIndex = 5
        colSMRInfoComplFrame2GrilleDEJA_INTEGRE.Width = 60
        colSMRInfoComplFrame2GrilleTYPE_INFO.Caption = "Type"
        colSMRInfoComplFrame2GrilleTYPE_INFO.FieldName = "TYPE_INFO"
        colSMRInfoComplFrame2GrilleTYPE_INFO.Name = "colSMRInfoComplFrame2GrilleTYPE_INFO"
        colSMRInfoComplFrame2GrilleTYPE_INFO.Visible = True
        colSMRInfoComplFrame2GrilleTYPE_INFO.VisibleIndex = 3
        colSMRInfoComplFrame2GrilleTYPE_INFO.Width = 108
        ' colSMRInfoComplFrame2GrilleCODE_OPERATION
        colSMRInfoComplFrame2GrilleCODE_OPERATION.Caption = "CODE_OPERATION"
        ' CODE_OPERATION is hidden but, unlike ID_INFO and NB_ECRITURES, it is not excluded from
        ' the customization form, so it would still be listed there.
        colSMRInfoComplFrame2GrilleCODE_OPERATION.FieldName = "CODE_OPERATION"
        colSMRInfoComplFrame2GrilleCODE_OPERATION.Name = "colSMRInfoComplFrame2GrilleCODE_OPERATION"

        ' The grid is added to the panel before EndInit, so it initialises with its final parent
        ' already in place.
        gfrmMainForm.kpFrame2_SMR9.Controls.Add(gcFrame2SMRInfoCompl)
        CType(gcFrame2SMRInfoCompl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2SMRInfoCompl, System.ComponentModel.ISupportInitialize).EndInit()
        ' Passing True makes the panel perform its pending layout at once, which applies the Fill
        ' docking immediately.
        gfrmMainForm.kpFrame2_SMR9.ResumeLayout(True)

    End Sub

    ''' <summary>
    ''' WithEvents lets event handlers declared with Handles on these fields stay attached when the
    ''' routine assigns new instances to them.
    ''' </summary>
    Friend WithEvents gcFrame2SMRInfoCompl As GridControl
    Friend WithEvents gvFrame2SMRInfoCompl As GridView

End Module
