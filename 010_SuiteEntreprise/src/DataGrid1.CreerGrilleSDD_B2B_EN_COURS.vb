' Builds at run time a read-only, multi-select DevExpress grid that lists rows by execution date,
' amount in euros, group, recipient code, name and reference, and docks it to fill a panel on the
' main form. The WithEvents fields hold the grid control, its one grid view and seven columns, so
' other code in the module can bind data to them and handle their events. These fields stay
' Nothing until CreerGrilleSDD_B2B_EN_COURS runs, so it must be called before any of them is used.
' The method follows the designer pattern: create the objects, call BeginInit and SuspendLayout,
' set properties, add the grid to the panel, then call EndInit and ResumeLayout.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.Data
Imports System.Data.OleDb
Imports DevExpress.XtraPrinting
Imports System.Drawing.Printing
Imports DevExpress.XtraCharts
Imports ChartDirector
Imports ClassCompteBancaire
Imports Microsoft.Office.Interop
Imports ADODB
Imports System.Net.Mail
Imports Microsoft.Win32
Imports DevExpress.XtraScheduler

Imports Outlook = Microsoft.Office.Interop.Outlook

Imports MarsImports
Imports TOF.Internet.Client
Imports SuiteEntreprise.Outils.Fonctions
Imports db = SuiteEntreprise.DataBase

Imports SuiteEntreprise.Outils

Partial Module DataGrid1

    ''' <summary>
    ''' Host control for the grid. Because the field is WithEvents, Handles clauses elsewhere attach
    ''' to whichever instance it holds when it is assigned.
    ''' </summary>
    Friend WithEvents gcFrame2SDD_B2BEncours As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' The single view shown by the grid control. Row selection and sorting are read from this
    ''' object, not from the control.
    ''' </summary>
    Friend WithEvents gvFrame2SDD_B2BEncours As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' Column for DD_NUM. It is never made visible, so it is not displayed, but code can still read
    ''' its value through the view.
    ''' </summary>
    Friend WithEvents colSDD_B2BEncoursFrame2GrilleDD_NUM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BEncoursFrame2GrilleDD_EXECUTION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BEncoursFrame2GrilleDD_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BEncoursFrame2GrilleDD_REPERE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BEncoursFrame2GrilleDEST_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BEncoursFrame2GrilleDD_RS As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' The variable name says REF_OPE, but the column is bound to DD_REF_ID and named with REF_ID.
    ''' </summary>
    Friend WithEvents colSDD_B2BEncoursFrame2GrilleDD_REF_OPE As DevExpress.XtraGrid.Columns.GridColumn


    ''' <summary>
    ''' Each call creates new instances in every field and adds one more grid control to the panel.
    ''' Earlier instances are not removed by this code.
    ''' </summary>
    Public Sub CreerGrilleSDD_B2B_EN_COURS()
        gcFrame2SDD_B2BEncours = New DevExpress.XtraGrid.GridControl()
        gvFrame2SDD_B2BEncours = New DevExpress.XtraGrid.Views.Grid.GridView()
        colSDD_B2BEncoursFrame2GrilleDD_NUM = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BEncoursFrame2GrilleDD_EXECUTION = New DevExpress.XtraGrid.Columns.GridColumn()
        colSDD_B2BEncoursFrame2GrilleDD_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn()
        colSDD_B2BEncoursFrame2GrilleDD_REPERE = New DevExpress.XtraGrid.Columns.GridColumn()
        colSDD_B2BEncoursFrame2GrilleDEST_CODE = New DevExpress.XtraGrid.Columns.GridColumn()
        colSDD_B2BEncoursFrame2GrilleDD_RS = New DevExpress.XtraGrid.Columns.GridColumn()
        colSDD_B2BEncoursFrame2GrilleDD_REF_OPE = New DevExpress.XtraGrid.Columns.GridColumn()

        ' BeginInit on both the control and the view holds back their processing of property
        ' changes until the matching EndInit calls near the end.
        CType(gcFrame2SDD_B2BEncours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2SDD_B2BEncours, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Suspends the host panel's layout so that adding the docked grid triggers a single layout
        ' pass at ResumeLayout.
        General.gfrmMainForm.kpFrame2_B2B7.SuspendLayout()
        ' 
        ' gcFrame2SDD_B2BEncours
        ' 
        gcFrame2SDD_B2BEncours.Dock = System.Windows.Forms.DockStyle.Fill
        ' Location and Size are only starting values. Once the grid is parented, Dock Fill sizes
        ' it to the panel's client area.
        gcFrame2SDD_B2BEncours.Location = New System.Drawing.Point(0, 0)
        ' MainView sets which view is displayed. The same view is also registered in
        ' ViewCollection below, so the control owns it.
        gcFrame2SDD_B2BEncours.MainView = gvFrame2SDD_B2BEncours
        gcFrame2SDD_B2BEncours.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2SDD_B2BEncours.Name = "gcFrame2SDD_B2BEncours"
        gcFrame2SDD_B2BEncours.Size = New System.Drawing.Size(947, 314)
        gcFrame2SDD_B2BEncours.TabIndex = 6
        gcFrame2SDD_B2BEncours.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2SDD_B2BEncours})
        gcFrame2SDD_B2BEncours.AllowDrop = True
        ' 
        ' gvFrame2SDD_B2BEncours
        ' 
        gvFrame2SDD_B2BEncours.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The order in this array does not set the on-screen order. That comes from each column's
        ' VisibleIndex, from 0 to 5.
        gvFrame2SDD_B2BEncours.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colSDD_B2BEncoursFrame2GrilleDD_NUM, colSDD_B2BEncoursFrame2GrilleDD_EXECUTION, colSDD_B2BEncoursFrame2GrilleDD_MONTANT, colSDD_B2BEncoursFrame2GrilleDD_REPERE, colSDD_B2BEncoursFrame2GrilleDEST_CODE, colSDD_B2BEncoursFrame2GrilleDD_RS, colSDD_B2BEncoursFrame2GrilleDD_REF_OPE})
        gvFrame2SDD_B2BEncours.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        gvFrame2SDD_B2BEncours.GridControl = gcFrame2SDD_B2BEncours
        gvFrame2SDD_B2BEncours.Name = "gvFrame2SDD_B2BEncours"
        ' Text for the view's new-item row.
        gvFrame2SDD_B2BEncours.NewItemRowText = "Aucun élément n'est sélectionné"
        gvFrame2SDD_B2BEncours.OptionsBehavior.AllowIncrementalSearch = True
        ' Editing is turned off for the whole view, and each column also sets AllowEdit False, so
        ' users cannot change any cell.
        gvFrame2SDD_B2BEncours.OptionsBehavior.Editable = False
        gvFrame2SDD_B2BEncours.OptionsLayout.LayoutVersion = "1"
        gvFrame2SDD_B2BEncours.OptionsSelection.EnableAppearanceFocusedCell = False
        ' With MultiSelect on, users can select several rows. Code reading the selection has to
        ' handle more than one row handle.
        gvFrame2SDD_B2BEncours.OptionsSelection.MultiSelect = True
        gvFrame2SDD_B2BEncours.OptionsView.ShowGroupPanel = False
        gvFrame2SDD_B2BEncours.OptionsView.ShowIndicator = False
        ' Users cannot filter. Together with the hidden group panel, this leaves sorting as the
        ' only customization shown here.
        gvFrame2SDD_B2BEncours.OptionsCustomization.AllowFilter = False
        gvFrame2SDD_B2BEncours.PaintStyleName = "Skin"
        ' The default sort is by execution date, ascending, so the earliest execution appears in
        ' the first row.
        gvFrame2SDD_B2BEncours.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colSDD_B2BEncoursFrame2GrilleDD_EXECUTION, DevExpress.Data.ColumnSortOrder.Ascending)})
        gvFrame2SDD_B2BEncours.ViewCaption = "Portefeuille"
        ' 
        ' colSDD_B2BEncoursFrame2GrilleDD_NUM
        ' 
        colSDD_B2BEncoursFrame2GrilleDD_NUM.Caption = "DD_NUM"
        ' Caption is hidden and the column is absent from the customization form, so users have no
        ' way to show it.
        colSDD_B2BEncoursFrame2GrilleDD_NUM.FieldName = "DD_NUM"
        colSDD_B2BEncoursFrame2GrilleDD_NUM.Name = "colSDD_B2BEncoursFrame2GrilleDD_NUM"
        colSDD_B2BEncoursFrame2GrilleDD_NUM.OptionsColumn.AllowEdit = False
        colSDD_B2BEncoursFrame2GrilleDD_NUM.OptionsColumn.AllowFocus = False
        colSDD_B2BEncoursFrame2GrilleDD_NUM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BEncoursFrame2GrilleDD_NUM.OptionsColumn.AllowIncrementalSearch = False
        colSDD_B2BEncoursFrame2GrilleDD_NUM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDD_B2BEncoursFrame2GrilleDD_NUM.OptionsColumn.AllowMove = False
        colSDD_B2BEncoursFrame2GrilleDD_NUM.OptionsColumn.AllowSize = False
        colSDD_B2BEncoursFrame2GrilleDD_NUM.OptionsColumn.FixedWidth = True
        colSDD_B2BEncoursFrame2GrilleDD_NUM.OptionsColumn.ReadOnly = True
        colSDD_B2BEncoursFrame2GrilleDD_NUM.OptionsColumn.ShowCaption = False
        colSDD_B2BEncoursFrame2GrilleDD_NUM.OptionsColumn.ShowInCustomizationForm = False
        ' Integer type is declared for this column's values.
        colSDD_B2BEncoursFrame2GrilleDD_NUM.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        ' 
        ' colSDD_B2BEncoursFrame2GrilleDD_EXECUTION
        ' 
        colSDD_B2BEncoursFrame2GrilleDD_EXECUTION.Caption = "Exécution"
        ' The "d" format is the short-date pattern of the current culture, for example
        ' day/month/year under a French culture.
        colSDD_B2BEncoursFrame2GrilleDD_EXECUTION.DisplayFormat.FormatString = "d"
        colSDD_B2BEncoursFrame2GrilleDD_EXECUTION.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colSDD_B2BEncoursFrame2GrilleDD_EXECUTION.FieldName = "DD_EXECUTION"
        ' MinWidth stops the user from shrinking the date column below 75 pixels. Width sets its
        ' starting size of 96.
        colSDD_B2BEncoursFrame2GrilleDD_EXECUTION.MinWidth = 75
        colSDD_B2BEncoursFrame2GrilleDD_EXECUTION.Name = "colSDD_B2BEncoursFrame2GrilleDD_EXECUTION"
        colSDD_B2BEncoursFrame2GrilleDD_EXECUTION.OptionsColumn.AllowEdit = False
        colSDD_B2BEncoursFrame2GrilleDD_EXECUTION.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colSDD_B2BEncoursFrame2GrilleDD_EXECUTION.Visible = True
        colSDD_B2BEncoursFrame2GrilleDD_EXECUTION.VisibleIndex = 0
        colSDD_B2BEncoursFrame2GrilleDD_EXECUTION.Width = 96
        ' 
        ' colSDD_B2BEncoursFrame2GrilleDD_MONTANT
        ' 
        colSDD_B2BEncoursFrame2GrilleDD_MONTANT.AppearanceCell.Options.UseTextOptions = True
        ' UseTextOptions must be True or the Far (right) alignment is ignored. Right-aligning both
        ' cell and header lines up digits and decimal separators.
        colSDD_B2BEncoursFrame2GrilleDD_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colSDD_B2BEncoursFrame2GrilleDD_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        colSDD_B2BEncoursFrame2GrilleDD_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colSDD_B2BEncoursFrame2GrilleDD_MONTANT.Caption = "Montant (EUR)"
        ' The "n" format adds group separators and the culture's default two decimals. For
        ' example, 1234.5 shows as 1 234,50 under a French culture.
        colSDD_B2BEncoursFrame2GrilleDD_MONTANT.DisplayFormat.FormatString = "n"
        colSDD_B2BEncoursFrame2GrilleDD_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colSDD_B2BEncoursFrame2GrilleDD_MONTANT.FieldName = "DD_MONTANT"
        colSDD_B2BEncoursFrame2GrilleDD_MONTANT.MinWidth = 100
        colSDD_B2BEncoursFrame2GrilleDD_MONTANT.Name = "colSDD_B2BEncoursFrame2GrilleDD_MONTANT"
        colSDD_B2BEncoursFrame2GrilleDD_MONTANT.OptionsColumn.AllowEdit = False
        ' The Decimal type keeps amounts free of floating-point rounding when the grid sorts or
        ' totals them.
        colSDD_B2BEncoursFrame2GrilleDD_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        colSDD_B2BEncoursFrame2GrilleDD_MONTANT.Visible = True
        colSDD_B2BEncoursFrame2GrilleDD_MONTANT.VisibleIndex = 1
        colSDD_B2BEncoursFrame2GrilleDD_MONTANT.Width = 130
        ' 
        ' colSDD_B2BEncoursFrame2GrilleDD_REPERE
        ' 
        colSDD_B2BEncoursFrame2GrilleDD_REPERE.Caption = "Groupe"
        ' The "Groupe" caption shows the DD_REPERE field, so searching the data by caption will
        ' not find it.
        colSDD_B2BEncoursFrame2GrilleDD_REPERE.FieldName = "DD_REPERE"
        colSDD_B2BEncoursFrame2GrilleDD_REPERE.MinWidth = 60
        colSDD_B2BEncoursFrame2GrilleDD_REPERE.Name = "colSDD_B2BEncoursFrame2GrilleDD_REPERE"
        colSDD_B2BEncoursFrame2GrilleDD_REPERE.OptionsColumn.AllowEdit = False
        colSDD_B2BEncoursFrame2GrilleDD_REPERE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDD_B2BEncoursFrame2GrilleDD_REPERE.Visible = True
        colSDD_B2BEncoursFrame2GrilleDD_REPERE.VisibleIndex = 2
        colSDD_B2BEncoursFrame2GrilleDD_REPERE.Width = 180
        ' 
        ' colSDD_B2BEncoursFrame2GrilleDEST_CODE
        ' 
        colSDD_B2BEncoursFrame2GrilleDEST_CODE.AppearanceCell.Options.UseTextOptions = True
        ' Near alignment left-aligns recipient codes, even if they look numeric.
        colSDD_B2BEncoursFrame2GrilleDEST_CODE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colSDD_B2BEncoursFrame2GrilleDEST_CODE.Caption = "Code destinataire"
        colSDD_B2BEncoursFrame2GrilleDEST_CODE.FieldName = "DEST_CODE"
        colSDD_B2BEncoursFrame2GrilleDEST_CODE.MinWidth = 110
        colSDD_B2BEncoursFrame2GrilleDEST_CODE.Name = "colSDD_B2BEncoursFrame2GrilleDEST_CODE"
        colSDD_B2BEncoursFrame2GrilleDEST_CODE.OptionsColumn.AllowEdit = False
        colSDD_B2BEncoursFrame2GrilleDEST_CODE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDD_B2BEncoursFrame2GrilleDEST_CODE.Visible = True
        colSDD_B2BEncoursFrame2GrilleDEST_CODE.VisibleIndex = 3
        colSDD_B2BEncoursFrame2GrilleDEST_CODE.Width = 158
        ' 
        ' colSDD_B2BEncoursFrame2GrilleDD_RS
        ' 
        colSDD_B2BEncoursFrame2GrilleDD_RS.Caption = "Nom ou raison sociale"
        ' DD_RS is the widest column at 224 pixels, with a 130-pixel minimum, to fit long names.
        colSDD_B2BEncoursFrame2GrilleDD_RS.FieldName = "DD_RS"
        colSDD_B2BEncoursFrame2GrilleDD_RS.MinWidth = 130
        colSDD_B2BEncoursFrame2GrilleDD_RS.Name = "colSDD_B2BEncoursFrame2GrilleDD_RS"
        colSDD_B2BEncoursFrame2GrilleDD_RS.OptionsColumn.AllowEdit = False
        colSDD_B2BEncoursFrame2GrilleDD_RS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDD_B2BEncoursFrame2GrilleDD_RS.Visible = True
        colSDD_B2BEncoursFrame2GrilleDD_RS.VisibleIndex = 4
        colSDD_B2BEncoursFrame2GrilleDD_RS.Width = 224
        ' 
        ' colSDD_B2BEncoursFrame2GrilleDD_REF_OPE
        ' 
        colSDD_B2BEncoursFrame2GrilleDD_REF_OPE.Caption = "Référence"
        ' The data source must supply a DD_REF_ID field. Otherwise this column stays empty.
        colSDD_B2BEncoursFrame2GrilleDD_REF_OPE.FieldName = "DD_REF_ID"
        colSDD_B2BEncoursFrame2GrilleDD_REF_OPE.MinWidth = 75
        ' The column's Name differs from its variable name. Lookups by name and saved layouts use
        ' this value.
        colSDD_B2BEncoursFrame2GrilleDD_REF_OPE.Name = "colSDD_B2BEncoursFrame2GrilleDD_REF_ID"
        colSDD_B2BEncoursFrame2GrilleDD_REF_OPE.OptionsColumn.AllowEdit = False
        colSDD_B2BEncoursFrame2GrilleDD_REF_OPE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSDD_B2BEncoursFrame2GrilleDD_REF_OPE.Visible = True
        colSDD_B2BEncoursFrame2GrilleDD_REF_OPE.VisibleIndex = 5
        colSDD_B2BEncoursFrame2GrilleDD_REF_OPE.Width = 129
        ' 
        ' kpFrame2_B2B7
        ' 
        General.gfrmMainForm.kpFrame2_B2B7.Controls.Add(gcFrame2SDD_B2BEncours)
        ' EndInit must come after all properties are set and after parenting, so the grid applies
        ' them in one step.
        CType(gcFrame2SDD_B2BEncours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2SDD_B2BEncours, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) runs the layout that was deferred by SuspendLayout, sizing the docked
        ' grid immediately.
        General.gfrmMainForm.kpFrame2_B2B7.ResumeLayout(True)
    End Sub

End Module
