' Builds, in code, a read-only DevExpress grid of eight columns and docks it inside the main
' form's kpFrame2_SMR6 panel. Control, view and columns are stored in module-level fields, so
' other parts of DataGrid1 can bind data to them, read selections or handle their events.
' CreerGrilleSMR_EN_COURS must run before any of those fields is used, because they stay Nothing
' until then. The method keeps a fixed order: create objects, suspend initialization and layout,
' set properties, add the control to the panel, then end initialization and resume layout.
Imports ClassImpression
Imports System.Windows.Forms
Imports TurboDll.Conversion
Imports TurboDll.Chaines
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils

Partial Module DataGrid1

#Region "Déclaration Variables Globales"

    ''' <summary>
    ''' Declared WithEvents so that Handles clauses elsewhere in the module can attach to these
    ''' objects; each assignment in CreerGrilleSMR_EN_COURS rebinds those handlers to the new
    ''' instance.
    ''' </summary>
    Friend WithEvents gcFrame2SMREncours As GridControl
    Friend WithEvents gvFrame2SMREncours As GridView
    ''' <summary>
    ''' One field per grid column; the FieldName set on each, not the variable name, decides which
    ''' data field it shows.
    ''' </summary>
    Friend WithEvents colSMREncoursFrame2GrilleDRE_NUM As GridColumn
    Friend WithEvents colSMREncoursFrame2GrilleDRE_EXECUTION As GridColumn
    Friend WithEvents colSMREncoursFrame2GrilleDRE_MONTANT As GridColumn
    Friend WithEvents colSMREncoursFrame2GrilleDRE_REPERE As GridColumn
    Friend WithEvents colSMREncoursFrame2GrilleDEST_CODE As GridColumn
    Friend WithEvents colSMREncoursFrame2GrilleDRE_RS As GridColumn
    Friend WithEvents colSMREncoursFrame2GrilleDRE_REF_OPE As GridColumn
    Friend WithEvents colSMREncoursFrame2GrilleDRE_RI As GridColumn

#End Region

#Region "Grille SMR_EN_COURS"

    Public Sub CreerGrilleSMR_EN_COURS()
        gcFrame2SMREncours = New GridControl
        gvFrame2SMREncours = New GridView
        colSMREncoursFrame2GrilleDRE_NUM = New GridColumn
        colSMREncoursFrame2GrilleDRE_EXECUTION = New GridColumn
        colSMREncoursFrame2GrilleDRE_MONTANT = New GridColumn
        colSMREncoursFrame2GrilleDRE_REPERE = New GridColumn
        colSMREncoursFrame2GrilleDEST_CODE = New GridColumn
        colSMREncoursFrame2GrilleDRE_RS = New GridColumn
        colSMREncoursFrame2GrilleDRE_REF_OPE = New GridColumn
        colSMREncoursFrame2GrilleDRE_RI = New GridColumn

        ' BeginInit on both the control and the view makes them defer property processing until
        ' EndInit. Without it, each assignment below could trigger a separate refresh.
        CType(gcFrame2SMREncours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2SMREncours, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Layout of the host panel is suspended so that docking and adding the grid are laid out
        ' once, when ResumeLayout runs at the end.
        gfrmMainForm.kpFrame2_SMR6.SuspendLayout()

        ' Dock Fill makes the grid take the whole panel, so the Location and Size below are only
        ' initial values that the panel's layout replaces.
        gcFrame2SMREncours.Dock = System.Windows.Forms.DockStyle.Fill
        gcFrame2SMREncours.Location = New System.Drawing.Point(0, 0)
        gcFrame2SMREncours.MainView = gvFrame2SMREncours
        gcFrame2SMREncours.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2SMREncours.Name = "gcFrame2SMREncours"
        gcFrame2SMREncours.Size = New System.Drawing.Size(1027, 296)
        gcFrame2SMREncours.TabIndex = 6
        ' The view must be both the MainView and part of ViewCollection to be shown and kept with
        ' the control.
        gcFrame2SMREncours.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2SMREncours})

        gvFrame2SMREncours.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The order here is the view's column collection order. On-screen order comes from each
        ' column's VisibleIndex, set further down.
        gvFrame2SMREncours.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colSMREncoursFrame2GrilleDRE_NUM, colSMREncoursFrame2GrilleDRE_EXECUTION, colSMREncoursFrame2GrilleDRE_MONTANT, colSMREncoursFrame2GrilleDRE_REPERE, colSMREncoursFrame2GrilleDEST_CODE, colSMREncoursFrame2GrilleDRE_RS, colSMREncoursFrame2GrilleDRE_REF_OPE, colSMREncoursFrame2GrilleDRE_RI})
        gvFrame2SMREncours.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        gvFrame2SMREncours.GridControl = gcFrame2SMREncours
        gvFrame2SMREncours.Name = "gvFrame2SMREncours"
        gvFrame2SMREncours.NewItemRowText = "Aucun élément n'est sélectionné"
        gvFrame2SMREncours.OptionsBehavior.AllowIncrementalSearch = True
        ' With Editable False and every column's AllowEdit False, the grid is display-only, and no
        ' cell editor opens.
        gvFrame2SMREncours.OptionsBehavior.Editable = False
        gvFrame2SMREncours.OptionsLayout.LayoutVersion = "1"
        ' Focused-cell highlighting is turned off while MultiSelect is on, so several whole rows
        ' can show as selected without one cell standing out.
        gvFrame2SMREncours.OptionsSelection.EnableAppearanceFocusedCell = False
        gvFrame2SMREncours.OptionsSelection.MultiSelect = True
        gvFrame2SMREncours.OptionsView.ShowGroupPanel = False
        gvFrame2SMREncours.OptionsView.ShowIndicator = False
        ' Users can neither filter nor group. That stops them from hiding rows, so the grid always
        ' lists every row of its data source.
        gvFrame2SMREncours.OptionsCustomization.AllowFilter = False
        gvFrame2SMREncours.PaintStyleName = "Skin"
        ' Rows are sorted by execution date, earliest first. A user click on another column header
        ' can replace this default sort.
        gvFrame2SMREncours.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colSMREncoursFrame2GrilleDRE_EXECUTION, DevExpress.Data.ColumnSortOrder.Ascending)})
        gvFrame2SMREncours.ViewCaption = "SEPAmail RUBIS"

        ' DRE_NUM gets no Visible or VisibleIndex setting, unlike the other seven columns, and it
        ' cannot be focused, moved, resized or searched. Its value remains in the row data, where
        ' code can still read it.
        colSMREncoursFrame2GrilleDRE_NUM.Caption = "DRE_NUM"
        colSMREncoursFrame2GrilleDRE_NUM.FieldName = "DRE_NUM"
        colSMREncoursFrame2GrilleDRE_NUM.Name = "colSMREncoursFrame2GrilleDRE_NUM"
        colSMREncoursFrame2GrilleDRE_NUM.OptionsColumn.AllowEdit = False
        colSMREncoursFrame2GrilleDRE_NUM.OptionsColumn.AllowFocus = False
        colSMREncoursFrame2GrilleDRE_NUM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSMREncoursFrame2GrilleDRE_NUM.OptionsColumn.AllowIncrementalSearch = False
        colSMREncoursFrame2GrilleDRE_NUM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSMREncoursFrame2GrilleDRE_NUM.OptionsColumn.AllowMove = False
        colSMREncoursFrame2GrilleDRE_NUM.OptionsColumn.AllowSize = False
        colSMREncoursFrame2GrilleDRE_NUM.OptionsColumn.FixedWidth = True
        colSMREncoursFrame2GrilleDRE_NUM.OptionsColumn.ReadOnly = True
        colSMREncoursFrame2GrilleDRE_NUM.OptionsColumn.ShowCaption = False
        colSMREncoursFrame2GrilleDRE_NUM.OptionsColumn.ShowInCustomizationForm = False
        colSMREncoursFrame2GrilleDRE_NUM.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        ' Format "d" shows the date in the current culture's short pattern. For example, under a
        ' French culture, 5 March 2024 is shown as 05/03/2024.
        colSMREncoursFrame2GrilleDRE_EXECUTION.Caption = "Exécution"
        colSMREncoursFrame2GrilleDRE_EXECUTION.DisplayFormat.FormatString = "d"
        colSMREncoursFrame2GrilleDRE_EXECUTION.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colSMREncoursFrame2GrilleDRE_EXECUTION.FieldName = "DRE_EXECUTION"
        colSMREncoursFrame2GrilleDRE_EXECUTION.MinWidth = 75
        colSMREncoursFrame2GrilleDRE_EXECUTION.Name = "colSMREncoursFrame2GrilleDRE_EXECUTION"
        colSMREncoursFrame2GrilleDRE_EXECUTION.OptionsColumn.AllowEdit = False
        colSMREncoursFrame2GrilleDRE_EXECUTION.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colSMREncoursFrame2GrilleDRE_EXECUTION.Visible = True
        colSMREncoursFrame2GrilleDRE_EXECUTION.VisibleIndex = 0
        ' The seven visible widths add up to 1046 pixels (96+130+180+158+224+129+129), a little
        ' more than the 1027-pixel initial control width. MinWidth sets the lowest width each
        ' column can shrink to.
        colSMREncoursFrame2GrilleDRE_EXECUTION.Width = 96
        colSMREncoursFrame2GrilleDRE_MONTANT.AppearanceCell.Options.UseTextOptions = True ' positionnement aligné à droite
        colSMREncoursFrame2GrilleDRE_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far ' positionnement aligné à droite
        colSMREncoursFrame2GrilleDRE_MONTANT.AppearanceHeader.Options.UseTextOptions = True ' positionnement du titre de la colonne aligné à droite
        colSMREncoursFrame2GrilleDRE_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far ' positionnement du titre de la colonne aligné à droite
        colSMREncoursFrame2GrilleDRE_MONTANT.Caption = "Montant (EUR)"
        ' Format "n" gives a number with group separators and the culture's default decimals. For
        ' example, 1234.5 becomes "1 234,50" under a French culture.
        colSMREncoursFrame2GrilleDRE_MONTANT.DisplayFormat.FormatString = "n"
        colSMREncoursFrame2GrilleDRE_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colSMREncoursFrame2GrilleDRE_MONTANT.FieldName = "DRE_MONTANT"
        colSMREncoursFrame2GrilleDRE_MONTANT.MinWidth = 100
        colSMREncoursFrame2GrilleDRE_MONTANT.Name = "colSMREncoursFrame2GrilleDRE_MONTANT"
        colSMREncoursFrame2GrilleDRE_MONTANT.OptionsColumn.AllowEdit = False
        colSMREncoursFrame2GrilleDRE_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        colSMREncoursFrame2GrilleDRE_MONTANT.Visible = True
        colSMREncoursFrame2GrilleDRE_MONTANT.VisibleIndex = 1
        colSMREncoursFrame2GrilleDRE_MONTANT.Width = 130
        colSMREncoursFrame2GrilleDRE_REPERE.Caption = "Groupe"
        colSMREncoursFrame2GrilleDRE_REPERE.FieldName = "DRE_REPERE"
        colSMREncoursFrame2GrilleDRE_REPERE.MinWidth = 60
        colSMREncoursFrame2GrilleDRE_REPERE.Name = "colSMREncoursFrame2GrilleDRE_REPERE"
        colSMREncoursFrame2GrilleDRE_REPERE.OptionsColumn.AllowEdit = False
        colSMREncoursFrame2GrilleDRE_REPERE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSMREncoursFrame2GrilleDRE_REPERE.Visible = True
        colSMREncoursFrame2GrilleDRE_REPERE.VisibleIndex = 2
        colSMREncoursFrame2GrilleDRE_REPERE.Width = 180
        ' The destination code is forced to left alignment, so codes line up on their first
        ' character whatever their length.
        colSMREncoursFrame2GrilleDEST_CODE.AppearanceCell.Options.UseTextOptions = True
        colSMREncoursFrame2GrilleDEST_CODE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colSMREncoursFrame2GrilleDEST_CODE.Caption = "Code destinataire"
        colSMREncoursFrame2GrilleDEST_CODE.FieldName = "DEST_CODE"
        colSMREncoursFrame2GrilleDEST_CODE.MinWidth = 110
        colSMREncoursFrame2GrilleDEST_CODE.Name = "colSMREncoursFrame2GrilleDEST_CODE"
        colSMREncoursFrame2GrilleDEST_CODE.OptionsColumn.AllowEdit = False
        colSMREncoursFrame2GrilleDEST_CODE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSMREncoursFrame2GrilleDEST_CODE.Visible = True
        colSMREncoursFrame2GrilleDEST_CODE.VisibleIndex = 3
        colSMREncoursFrame2GrilleDEST_CODE.Width = 158
        colSMREncoursFrame2GrilleDRE_RS.Caption = "Nom ou raison sociale"
        colSMREncoursFrame2GrilleDRE_RS.FieldName = "DRE_RS"
        colSMREncoursFrame2GrilleDRE_RS.MinWidth = 130
        colSMREncoursFrame2GrilleDRE_RS.Name = "colSMREncoursFrame2GrilleDRE_RS"
        colSMREncoursFrame2GrilleDRE_RS.OptionsColumn.AllowEdit = False
        colSMREncoursFrame2GrilleDRE_RS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSMREncoursFrame2GrilleDRE_RS.Visible = True
        colSMREncoursFrame2GrilleDRE_RS.VisibleIndex = 4
        colSMREncoursFrame2GrilleDRE_RS.Width = 224
        ' This column is bound to the DRE_REF_ID field and named
        ' colSMREncoursFrame2GrilleDRE_REF_ID. Code that finds it by field name or by Name must
        ' use DRE_REF_ID, not the REF_OPE in its variable name.
        colSMREncoursFrame2GrilleDRE_REF_OPE.Caption = "Référence"
        colSMREncoursFrame2GrilleDRE_REF_OPE.FieldName = "DRE_REF_ID"
        colSMREncoursFrame2GrilleDRE_REF_OPE.MinWidth = 75
        colSMREncoursFrame2GrilleDRE_REF_OPE.Name = "colSMREncoursFrame2GrilleDRE_REF_ID"
        colSMREncoursFrame2GrilleDRE_REF_OPE.OptionsColumn.AllowEdit = False
        colSMREncoursFrame2GrilleDRE_REF_OPE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSMREncoursFrame2GrilleDRE_REF_OPE.Visible = True
        colSMREncoursFrame2GrilleDRE_REF_OPE.VisibleIndex = 5
        colSMREncoursFrame2GrilleDRE_REF_OPE.Width = 129
        ' The last visible column, at index 6, shows DRE_RI with the caption Motif.
        colSMREncoursFrame2GrilleDRE_RI.Caption = "Motif"
        colSMREncoursFrame2GrilleDRE_RI.FieldName = "DRE_RI"
        colSMREncoursFrame2GrilleDRE_RI.MinWidth = 75
        colSMREncoursFrame2GrilleDRE_RI.Name = "colSMREncoursFrame2GrilleDRE_RI"
        colSMREncoursFrame2GrilleDRE_RI.OptionsColumn.AllowEdit = False
        colSMREncoursFrame2GrilleDRE_RI.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSMREncoursFrame2GrilleDRE_RI.Visible = True
        colSMREncoursFrame2GrilleDRE_RI.VisibleIndex = 6
        colSMREncoursFrame2GrilleDRE_RI.Width = 129

        ' The grid is added to the panel before EndInit, so it finishes initializing with its
        ' parent already known.
        gfrmMainForm.kpFrame2_SMR6.Controls.Add(gcFrame2SMREncours)

        ' EndInit on the control and view applies all deferred settings at once, including
        ' columns, sort and formats. It must come after every property assignment above.
        CType(gcFrame2SMREncours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2SMREncours, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) runs the pending layout at once, so the docked grid is sized to fill
        ' the panel before it is next painted.
        gfrmMainForm.kpFrame2_SMR6.ResumeLayout(True)

    End Sub

#End Region

End Module
