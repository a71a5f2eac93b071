' Builds at run time the read-only grid whose column captions describe SEPA direct-debit
' remittances, and places it in the panel kpFrame2_SDD8 of gfrmMainForm. The module-level
' WithEvents fields hold the grid, its view and its columns, so event handlers and other code in
' the partial module can reach them. CreerGrilleSDD_HISTORIQUE creates every object and holds
' initialization and layout open while it configures the view and each column. It then adds the
' grid to the panel and releases the pending work. The fields stay Nothing until it has run; a
' second call adds another grid and repoints the fields at the newest objects.
Imports System
Imports System.Math
Imports System.Drawing
Imports Newtonsoft.Json
Imports System.Drawing.Printing
Imports Microsoft.Win32.TaskScheduler
Imports DevExpress.XtraEditors
Imports System.Collections.Generic
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Partial Module DataGrid1

#Region "Variables Frame 2 Factures"

#Region "Grid Factures"

    ' Déclaration Grid Parent
    Friend WithEvents gcFrame2SDDHistorique As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' The grid shows its data through this view, which is linked to the grid both as its MainView
    ''' and through its ViewCollection.
    ''' </summary>
    Friend WithEvents gvFrame2SDDHistorique As DevExpress.XtraGrid.Views.Grid.GridView

    Friend WithEvents colSDDHistoriqueFrame2GrilleREDD_NUM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDHistoriqueFrame2GrilleREDD_CREATION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDHistoriqueFrame2GrilleREDD_DATE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDHistoriqueFrame2GrilleDD_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDHistoriqueFrame2GrilleNB_SDD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDHistoriqueFrame2GrilleREDD_BANQUE As DevExpress.XtraGrid.Columns.GridColumn

#End Region
#End Region

#Region "Prodécures des grids Frame 2"

    ''' <summary>
    ''' Every step works on the module fields and on gfrmMainForm, so that form and its panel
    ''' kpFrame2_SDD8 must already exist when this runs. The order is create, BeginInit and
    ''' SuspendLayout, configure, add to panel, then EndInit and ResumeLayout.
    ''' </summary>
    Public Sub CreerGrilleSDD_HISTORIQUE()
        gcFrame2SDDHistorique = New DevExpress.XtraGrid.GridControl()
        gvFrame2SDDHistorique = New DevExpress.XtraGrid.Views.Grid.GridView()
        colSDDHistoriqueFrame2GrilleREDD_NUM = New DevExpress.XtraGrid.Columns.GridColumn()
        colSDDHistoriqueFrame2GrilleREDD_CREATION = New DevExpress.XtraGrid.Columns.GridColumn()
        colSDDHistoriqueFrame2GrilleREDD_DATE = New DevExpress.XtraGrid.Columns.GridColumn()
        colSDDHistoriqueFrame2GrilleDD_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn()
        colSDDHistoriqueFrame2GrilleNB_SDD = New DevExpress.XtraGrid.Columns.GridColumn()
        colSDDHistoriqueFrame2GrilleREDD_BANQUE = New DevExpress.XtraGrid.Columns.GridColumn()
        ' All ten column objects must be created before Columns.AddRange below, because that array
        ' is built from the fields as they stand at that moment.
        colSDDHistoriqueFrame2GrilleDOS_INTITULE = New DevExpress.XtraGrid.Columns.GridColumn()
        colSDDHistoriqueFrame2GrilleDD_IBAN = New DevExpress.XtraGrid.Columns.GridColumn()
        colSDDHistoriqueFrame2GrilleREDD_REF_ID = New DevExpress.XtraGrid.Columns.GridColumn()
        colSDDHistoriqueFrame2GrilleTYP_CODE = New DevExpress.XtraGrid.Columns.GridColumn()

        ' BeginInit makes the grid and view defer rebuilding until EndInit, so the many property
        ' settings below take effect once. SuspendLayout keeps the panel from relaying out its
        ' children while the grid is added.
        CType(gcFrame2SDDHistorique, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2SDDHistorique, System.ComponentModel.ISupportInitialize).BeginInit()
        gfrmMainForm.kpFrame2_SDD8.SuspendLayout()

        '
        ' gcFrame2SDDHistorique
        '
        gcFrame2SDDHistorique.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        ' With Dock set to Fill, the grid tracks the panel's client area, so the Location and Size
        ' below are only starting values.
        gcFrame2SDDHistorique.Dock = System.Windows.Forms.DockStyle.Fill
        gcFrame2SDDHistorique.Location = New System.Drawing.Point(0, 0)
        ' A grid displays only its MainView. The same view is also registered in ViewCollection so
        ' the grid owns it.
        gcFrame2SDDHistorique.MainView = gvFrame2SDDHistorique
        gcFrame2SDDHistorique.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2SDDHistorique.Name = "gcFrame2SDDHistorique"
        gcFrame2SDDHistorique.Size = New System.Drawing.Size(1017, 378)
        gcFrame2SDDHistorique.TabIndex = 8
        gcFrame2SDDHistorique.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2SDDHistorique})
        '
        ' gvFrame2SDDHistorique
        '
        gvFrame2SDDHistorique.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The order of this array sets the order of the Columns collection only. On-screen order
        ' comes from each column's VisibleIndex, which is why TYP_CODE, added last, appears fifth.
        gvFrame2SDDHistorique.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colSDDHistoriqueFrame2GrilleREDD_NUM, colSDDHistoriqueFrame2GrilleREDD_CREATION, colSDDHistoriqueFrame2GrilleREDD_DATE, colSDDHistoriqueFrame2GrilleDD_MONTANT, colSDDHistoriqueFrame2GrilleNB_SDD, colSDDHistoriqueFrame2GrilleREDD_BANQUE, colSDDHistoriqueFrame2GrilleDOS_INTITULE, colSDDHistoriqueFrame2GrilleDD_IBAN, colSDDHistoriqueFrame2GrilleREDD_REF_ID, colSDDHistoriqueFrame2GrilleTYP_CODE})
        gvFrame2SDDHistorique.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        gvFrame2SDDHistorique.GridControl = gcFrame2SDDHistorique
        gvFrame2SDDHistorique.Name = "gvFrame2SDDHistorique"
        gvFrame2SDDHistorique.NewItemRowText = "Aucun élément n'est sélectionné"
        gvFrame2SDDHistorique.OptionsBehavior.AllowIncrementalSearch = True
        ' Editable False makes the whole view read-only, whatever any single column allows. The
        ' per-column AllowEdit False settings below repeat that at column level.
        gvFrame2SDDHistorique.OptionsBehavior.Editable = False
        gvFrame2SDDHistorique.OptionsCustomization.AllowFilter = False
        ' When a saved layout is restored and its LayoutVersion differs from this value,
        ' DevExpress raises the view's LayoutUpgrade event. Changing this string is how a changed
        ' column set is told apart from older saved layouts.
        gvFrame2SDDHistorique.OptionsLayout.LayoutVersion = "1"
        gvFrame2SDDHistorique.OptionsSelection.EnableAppearanceFocusedCell = False
        ' MultiSelect lets the user select several rows at once. With row focus styling and no
        ' focused-cell appearance, the whole row is highlighted rather than a single cell.
        gvFrame2SDDHistorique.OptionsSelection.MultiSelect = True
        gvFrame2SDDHistorique.OptionsView.ShowGroupPanel = False
        gvFrame2SDDHistorique.OptionsView.ShowIndicator = False
        gvFrame2SDDHistorique.PaintStyleName = "Skin"
        ' The default order is by creation date, descending, so newer remittances come first. For
        ' example, a row created in March lists above one created in February; clicking another
        ' header replaces this sort.
        gvFrame2SDDHistorique.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colSDDHistoriqueFrame2GrilleREDD_CREATION, DevExpress.Data.ColumnSortOrder.Descending)})
        gvFrame2SDDHistorique.ViewCaption = "Portefeuille"

        ' REDD_NUM is never made Visible, shows no caption, takes no focus and is kept out of the
        ' customization form. The user therefore cannot bring it on screen, while its value stays
        ' in each row for code that reads it.
        colSDDHistoriqueFrame2GrilleREDD_NUM.Caption = "REDD_NUM"
        colSDDHistoriqueFrame2GrilleREDD_NUM.FieldName = "REDD_NUM"
        colSDDHistoriqueFrame2GrilleREDD_NUM.Name = "colSDDHistoriqueFrame2GrilleREDD_NUM"
        colSDDHistoriqueFrame2GrilleREDD_NUM.OptionsColumn.AllowEdit = False
        colSDDHistoriqueFrame2GrilleREDD_NUM.OptionsColumn.AllowFocus = False
        colSDDHistoriqueFrame2GrilleREDD_NUM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDDHistoriqueFrame2GrilleREDD_NUM.OptionsColumn.AllowIncrementalSearch = False
        colSDDHistoriqueFrame2GrilleREDD_NUM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDDHistoriqueFrame2GrilleREDD_NUM.OptionsColumn.AllowMove = False
        colSDDHistoriqueFrame2GrilleREDD_NUM.OptionsColumn.AllowSize = False
        colSDDHistoriqueFrame2GrilleREDD_NUM.OptionsColumn.FixedWidth = True
        colSDDHistoriqueFrame2GrilleREDD_NUM.OptionsColumn.ReadOnly = True
        colSDDHistoriqueFrame2GrilleREDD_NUM.OptionsColumn.ShowCaption = False
        colSDDHistoriqueFrame2GrilleREDD_NUM.OptionsColumn.ShowInCustomizationForm = False
        colSDDHistoriqueFrame2GrilleREDD_NUM.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]

        colSDDHistoriqueFrame2GrilleREDD_CREATION.Caption = "Date de création"
        ' The "d" format with FormatType DateTime shows only the culture's short date, such as
        ' dd/MM/yyyy under fr-FR. Any time-of-day part is dropped from the display but kept in the
        ' value and in the sort.
        colSDDHistoriqueFrame2GrilleREDD_CREATION.DisplayFormat.FormatString = "d"
        colSDDHistoriqueFrame2GrilleREDD_CREATION.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colSDDHistoriqueFrame2GrilleREDD_CREATION.FieldName = "REDD_CREATION"
        colSDDHistoriqueFrame2GrilleREDD_CREATION.MinWidth = 105
        colSDDHistoriqueFrame2GrilleREDD_CREATION.Name = "colSDDHistoriqueFrame2GrilleREDD_CREATION"
        colSDDHistoriqueFrame2GrilleREDD_CREATION.OptionsColumn.AllowEdit = False
        colSDDHistoriqueFrame2GrilleREDD_CREATION.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colSDDHistoriqueFrame2GrilleREDD_CREATION.Visible = True
        ' The shown columns use visible indexes 0 to 8, and hidden columns use -1. Keep the
        ' indexes unique when adding or moving columns.
        colSDDHistoriqueFrame2GrilleREDD_CREATION.VisibleIndex = 0
        ' Width equals MinWidth, so the user can widen this column but never make it narrower than
        ' its starting size.
        colSDDHistoriqueFrame2GrilleREDD_CREATION.Width = 105

        ' This overrides the cell's default alignment and pins the remittance date to the left,
        ' matching the creation-date column beside it.
        colSDDHistoriqueFrame2GrilleREDD_DATE.AppearanceCell.Options.UseTextOptions = True
        colSDDHistoriqueFrame2GrilleREDD_DATE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colSDDHistoriqueFrame2GrilleREDD_DATE.Caption = "Date remise"
        colSDDHistoriqueFrame2GrilleREDD_DATE.DisplayFormat.FormatString = "d"
        colSDDHistoriqueFrame2GrilleREDD_DATE.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colSDDHistoriqueFrame2GrilleREDD_DATE.FieldName = "REDD_DATE"
        colSDDHistoriqueFrame2GrilleREDD_DATE.MinWidth = 85
        colSDDHistoriqueFrame2GrilleREDD_DATE.Name = "colSDDHistoriqueFrame2GrilleREDD_DATE"
        colSDDHistoriqueFrame2GrilleREDD_DATE.OptionsColumn.AllowEdit = False
        colSDDHistoriqueFrame2GrilleREDD_DATE.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colSDDHistoriqueFrame2GrilleREDD_DATE.Visible = True
        colSDDHistoriqueFrame2GrilleREDD_DATE.VisibleIndex = 1
        colSDDHistoriqueFrame2GrilleREDD_DATE.Width = 85

        ' The amount is right-aligned in both cell and header, so the caption lines up with the
        ' digits. UseTextOptions must be True, or the HAlignment below is ignored.
        colSDDHistoriqueFrame2GrilleDD_MONTANT.AppearanceCell.Options.UseTextOptions = True
        colSDDHistoriqueFrame2GrilleDD_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colSDDHistoriqueFrame2GrilleDD_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        colSDDHistoriqueFrame2GrilleDD_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colSDDHistoriqueFrame2GrilleDD_MONTANT.Caption = "Montant (EUR)"
        ' Format "n" adds group separators and the culture's default decimals. For example, 1234.5
        ' shows as 1 234,50 under fr-FR.
        colSDDHistoriqueFrame2GrilleDD_MONTANT.DisplayFormat.FormatString = "n"
        colSDDHistoriqueFrame2GrilleDD_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colSDDHistoriqueFrame2GrilleDD_MONTANT.FieldName = "DD_MONTANT"
        colSDDHistoriqueFrame2GrilleDD_MONTANT.MinWidth = 100
        colSDDHistoriqueFrame2GrilleDD_MONTANT.Name = "colSDDHistoriqueFrame2GrilleDD_MONTANT"
        colSDDHistoriqueFrame2GrilleDD_MONTANT.OptionsColumn.AllowEdit = False
        colSDDHistoriqueFrame2GrilleDD_MONTANT.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDDHistoriqueFrame2GrilleDD_MONTANT.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDDHistoriqueFrame2GrilleDD_MONTANT.OptionsColumn.ReadOnly = True
        colSDDHistoriqueFrame2GrilleDD_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        colSDDHistoriqueFrame2GrilleDD_MONTANT.Visible = True
        colSDDHistoriqueFrame2GrilleDD_MONTANT.VisibleIndex = 2
        colSDDHistoriqueFrame2GrilleDD_MONTANT.Width = 122

        ' Integer cells would otherwise take the grid's default numeric alignment. Near forces the
        ' count to the left, unlike the amount column next to it.
        colSDDHistoriqueFrame2GrilleNB_SDD.AppearanceCell.Options.UseTextOptions = True
        colSDDHistoriqueFrame2GrilleNB_SDD.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colSDDHistoriqueFrame2GrilleNB_SDD.Caption = "Nombre de prel. SEPA"
        colSDDHistoriqueFrame2GrilleNB_SDD.FieldName = "NB_SDD"
        colSDDHistoriqueFrame2GrilleNB_SDD.MinWidth = 115
        colSDDHistoriqueFrame2GrilleNB_SDD.Name = "colSDDHistoriqueFrame2GrilleNB_SDD"
        colSDDHistoriqueFrame2GrilleNB_SDD.OptionsColumn.AllowEdit = False
        colSDDHistoriqueFrame2GrilleNB_SDD.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDDHistoriqueFrame2GrilleNB_SDD.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDDHistoriqueFrame2GrilleNB_SDD.OptionsColumn.ReadOnly = True
        colSDDHistoriqueFrame2GrilleNB_SDD.OptionsColumn.ShowInCustomizationForm = False
        colSDDHistoriqueFrame2GrilleNB_SDD.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        colSDDHistoriqueFrame2GrilleNB_SDD.Visible = True
        colSDDHistoriqueFrame2GrilleNB_SDD.VisibleIndex = 3
        colSDDHistoriqueFrame2GrilleNB_SDD.Width = 115

        ' REDD_BANQUE is hidden with VisibleIndex -1 and is also absent from the customization
        ' form, so the user cannot show it. Its value remains in the row data.
        colSDDHistoriqueFrame2GrilleREDD_BANQUE.Caption = "Banque"
        colSDDHistoriqueFrame2GrilleREDD_BANQUE.FieldName = "REDD_BANQUE"
        colSDDHistoriqueFrame2GrilleREDD_BANQUE.MinWidth = 65
        colSDDHistoriqueFrame2GrilleREDD_BANQUE.Name = "colSDDHistoriqueFrame2GrilleREDD_BANQUE"
        colSDDHistoriqueFrame2GrilleREDD_BANQUE.OptionsColumn.AllowEdit = False
        colSDDHistoriqueFrame2GrilleREDD_BANQUE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDDHistoriqueFrame2GrilleREDD_BANQUE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDDHistoriqueFrame2GrilleREDD_BANQUE.OptionsColumn.ReadOnly = True
        colSDDHistoriqueFrame2GrilleREDD_BANQUE.OptionsColumn.ShowInCustomizationForm = False
        colSDDHistoriqueFrame2GrilleREDD_BANQUE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSDDHistoriqueFrame2GrilleREDD_BANQUE.Visible = False
        colSDDHistoriqueFrame2GrilleREDD_BANQUE.VisibleIndex = -1
        colSDDHistoriqueFrame2GrilleREDD_BANQUE.Width = 113

        ' The account caption sits at visible index 6, so the account, IBAN and reference columns
        ' sit after the type column at index 4.
        colSDDHistoriqueFrame2GrilleDOS_INTITULE.Caption = "Compte bancaire"
        colSDDHistoriqueFrame2GrilleDOS_INTITULE.FieldName = "DOS_INTITULE"
        colSDDHistoriqueFrame2GrilleDOS_INTITULE.MinWidth = 110
        colSDDHistoriqueFrame2GrilleDOS_INTITULE.Name = "colSDDHistoriqueFrame2GrilleDOS_INTITULE"
        colSDDHistoriqueFrame2GrilleDOS_INTITULE.OptionsColumn.AllowEdit = False
        colSDDHistoriqueFrame2GrilleDOS_INTITULE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDDHistoriqueFrame2GrilleDOS_INTITULE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDDHistoriqueFrame2GrilleDOS_INTITULE.OptionsColumn.ReadOnly = True
        colSDDHistoriqueFrame2GrilleDOS_INTITULE.OptionsColumn.ShowInCustomizationForm = False
        colSDDHistoriqueFrame2GrilleDOS_INTITULE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSDDHistoriqueFrame2GrilleDOS_INTITULE.Visible = True
        colSDDHistoriqueFrame2GrilleDOS_INTITULE.VisibleIndex = 6
        colSDDHistoriqueFrame2GrilleDOS_INTITULE.Width = 113

        ' The IBAN column is wider than its MinWidth of 50, so it starts at 136 pixels but may be
        ' shrunk to 50 by the user.
        colSDDHistoriqueFrame2GrilleDD_IBAN.Caption = "IBAN"
        colSDDHistoriqueFrame2GrilleDD_IBAN.FieldName = "DD_IBAN"
        colSDDHistoriqueFrame2GrilleDD_IBAN.MinWidth = 50
        colSDDHistoriqueFrame2GrilleDD_IBAN.Name = "colSDDHistoriqueFrame2GrilleDD_IBAN"
        colSDDHistoriqueFrame2GrilleDD_IBAN.OptionsColumn.AllowEdit = False
        colSDDHistoriqueFrame2GrilleDD_IBAN.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDDHistoriqueFrame2GrilleDD_IBAN.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDDHistoriqueFrame2GrilleDD_IBAN.OptionsColumn.ReadOnly = True
        colSDDHistoriqueFrame2GrilleDD_IBAN.OptionsColumn.ShowInCustomizationForm = False
        colSDDHistoriqueFrame2GrilleDD_IBAN.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSDDHistoriqueFrame2GrilleDD_IBAN.Visible = True
        colSDDHistoriqueFrame2GrilleDD_IBAN.VisibleIndex = 7
        colSDDHistoriqueFrame2GrilleDD_IBAN.Width = 136

        ' The remittance reference sits at visible index 8, the largest index in this grid, so it
        ' is the rightmost column. At 153 pixels it is also the widest.
        colSDDHistoriqueFrame2GrilleREDD_REF_ID.Caption = "Référence remise"
        colSDDHistoriqueFrame2GrilleREDD_REF_ID.FieldName = "REDD_REF_ID"
        colSDDHistoriqueFrame2GrilleREDD_REF_ID.MinWidth = 110
        colSDDHistoriqueFrame2GrilleREDD_REF_ID.Name = "colSDDHistoriqueFrame2GrilleREDD_REF_ID"
        colSDDHistoriqueFrame2GrilleREDD_REF_ID.OptionsColumn.AllowEdit = False
        colSDDHistoriqueFrame2GrilleREDD_REF_ID.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSDDHistoriqueFrame2GrilleREDD_REF_ID.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSDDHistoriqueFrame2GrilleREDD_REF_ID.OptionsColumn.ReadOnly = True
        colSDDHistoriqueFrame2GrilleREDD_REF_ID.OptionsColumn.ShowInCustomizationForm = False
        colSDDHistoriqueFrame2GrilleREDD_REF_ID.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSDDHistoriqueFrame2GrilleREDD_REF_ID.Visible = True
        colSDDHistoriqueFrame2GrilleREDD_REF_ID.VisibleIndex = 8
        colSDDHistoriqueFrame2GrilleREDD_REF_ID.Width = 153

        ' Unlike most shown columns, TYP_CODE leaves AllowGroup, AllowMerge, ReadOnly and
        ' ShowInCustomizationForm at their defaults, as the two date columns do. It can therefore
        ' be grouped from its header menu even though the group panel is hidden.
        colSDDHistoriqueFrame2GrilleTYP_CODE.Caption = "Type de prel. SEPA"
        colSDDHistoriqueFrame2GrilleTYP_CODE.FieldName = "TYP_CODE"
        colSDDHistoriqueFrame2GrilleTYP_CODE.MinWidth = 105
        colSDDHistoriqueFrame2GrilleTYP_CODE.Name = "colSDDHistoriqueFrame2GrilleTYP_CODE"
        colSDDHistoriqueFrame2GrilleTYP_CODE.OptionsColumn.AllowEdit = False
        colSDDHistoriqueFrame2GrilleTYP_CODE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSDDHistoriqueFrame2GrilleTYP_CODE.Visible = True
        colSDDHistoriqueFrame2GrilleTYP_CODE.VisibleIndex = 4
        colSDDHistoriqueFrame2GrilleTYP_CODE.Width = 105

        ' The grid joins the panel only after the view and all columns are configured, while the
        ' panel's layout is still suspended, so it is first laid out in its final state.
        gfrmMainForm.kpFrame2_SDD8.Controls.Add(gcFrame2SDDHistorique)

        ' EndInit is called on the grid first and then on the view, the reverse of BeginInit.
        ' ResumeLayout(True) then runs the pending layout at once, so Dock Fill sizes the grid to
        ' the panel immediately.
        CType(gcFrame2SDDHistorique, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2SDDHistorique, System.ComponentModel.ISupportInitialize).EndInit()
        gfrmMainForm.kpFrame2_SDD8.ResumeLayout(True)

    End Sub

#End Region

End Module
