Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraLayout

Partial Module DataGrid1

    ''' <summary>
    ''' Grid control hosting the history view; being WithEvents, each reassignment in
    ''' CreerGrilleMT101_HISTORIQUE moves any Handles-clause handlers from the old instance to the
    ''' new one.
    ''' </summary>
    Friend WithEvents gcFrame2MT101Historique As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' The only view of the grid, used both as MainView and as the sole entry of its
    ''' ViewCollection.
    ''' </summary>
    Friend WithEvents gvFrame2MT101Historique As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' Column that is never made Visible and is excluded from the customization form, so its value
    ''' stays in the row while the user cannot display it.
    ''' </summary>
    Friend WithEvents colMT101HistoriqueFrame2GrilleREV_NUM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101HistoriqueFrame2GrilleREV_CREATION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101HistoriqueFrame2GrilleREV_DATE As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Amount column, right-aligned and shown with the numeric "n" format.
    ''' </summary>
    Friend WithEvents colMT101HistoriqueFrame2GrilleVIR_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101HistoriqueFrame2GrilleNB_VIREMENTS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101HistoriqueFrame2GrilleREV_BANQUE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101HistoriqueFrame2GrilleDOS_INTITULE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101HistoriqueFrame2GrilleIBAN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101HistoriqueFrame2GrilleREV_REFERENCE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101HistoriqueFrame2GrilleVIR_DEVISE As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Second hidden, locked column, configured like the REV_NUM column.
    ''' </summary>
    Friend WithEvents colMT101HistoriqueFrame2GrilleVIR_NBDECIMALE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMT101HistoriqueFrame2GrilleTYPE_VIREMENT As DevExpress.XtraGrid.Columns.GridColumn

#Region "Création grille MT1OI HISTORIQUE (Module REMISES)"
    ''' <summary>
    ''' Dereferences gfrmMainform.kpFrame2_RFT8 and gfrmMainform.cmsGCFrame2 directly, so the main
    ''' form and both members must already exist. Each call builds fresh instances and adds another
    ''' grid control to the panel.
    ''' </summary>
    Sub CreerGrilleMT101_HISTORIQUE()

        ' All objects are instantiated before any BeginInit so the column array passed to the view
        ' below contains no Nothing entries.
        gcFrame2MT101Historique = New DevExpress.XtraGrid.GridControl
        gvFrame2MT101Historique = New DevExpress.XtraGrid.Views.Grid.GridView
        colMT101HistoriqueFrame2GrilleREV_NUM = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101HistoriqueFrame2GrilleREV_CREATION = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101HistoriqueFrame2GrilleREV_DATE = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101HistoriqueFrame2GrilleVIR_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101HistoriqueFrame2GrilleNB_VIREMENTS = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101HistoriqueFrame2GrilleREV_BANQUE = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101HistoriqueFrame2GrilleDOS_INTITULE = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101HistoriqueFrame2GrilleIBAN = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101HistoriqueFrame2GrilleREV_REFERENCE = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101HistoriqueFrame2GrilleVIR_DEVISE = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101HistoriqueFrame2GrilleVIR_NBDECIMALE = New DevExpress.XtraGrid.Columns.GridColumn
        colMT101HistoriqueFrame2GrilleTYPE_VIREMENT = New DevExpress.XtraGrid.Columns.GridColumn

        ' BeginInit on the grid and then the view defers applying the settings below until the
        ' matching EndInit calls, so columns, sort and view links are resolved once rather than
        ' after each assignment.
        DirectCast(gcFrame2MT101Historique, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(gvFrame2MT101Historique, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Suspending the host panel's layout keeps the docking of the new grid from triggering a
        ' relayout before ResumeLayout at the end.
        gfrmMainform.kpFrame2_RFT8.SuspendLayout()
        ' 
        ' gcFrame2MT101Historique
        ' 
        gcFrame2MT101Historique.ContextMenuStrip = gfrmMainform.cmsGCFrame2
        ' With DockStyle.Fill the panel dictates the final bounds, so the Location and Size set
        ' next are only starting values that the panel's client area overrides.
        gcFrame2MT101Historique.Dock = System.Windows.Forms.DockStyle.Fill
        gcFrame2MT101Historique.Location = New System.Drawing.Point(0, 0)
        ' MainView, the ViewCollection entry below and the view's GridControl property must all
        ' point at the same pair of objects to link grid and view both ways.
        gcFrame2MT101Historique.MainView = gvFrame2MT101Historique
        gcFrame2MT101Historique.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2MT101Historique.Name = "gcFrame2MT101Historique"
        gcFrame2MT101Historique.Size = New System.Drawing.Size(1014, 251)
        gcFrame2MT101Historique.TabIndex = 7
        gcFrame2MT101Historique.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2MT101Historique})
        ' 
        ' gvFrame2MT101Historique
        ' 
        gvFrame2MT101Historique.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The order of this array is only the collection order. The display order comes from
        ' VisibleIndex: Date de création 0, Date remise 1, Montant 2, Devise 3, Nombre de
        ' virements 4, Banque 5, Compte bancaire 6, IBAN 7, Référence remise 8, Type 9. So
        ' VIR_DEVISE, added tenth, appears fourth. REV_NUM and VIR_NBDECIMALE get no VisibleIndex
        ' and stay hidden.
        gvFrame2MT101Historique.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colMT101HistoriqueFrame2GrilleREV_NUM, colMT101HistoriqueFrame2GrilleREV_CREATION, colMT101HistoriqueFrame2GrilleREV_DATE, colMT101HistoriqueFrame2GrilleVIR_MONTANT, colMT101HistoriqueFrame2GrilleNB_VIREMENTS, colMT101HistoriqueFrame2GrilleREV_BANQUE, colMT101HistoriqueFrame2GrilleDOS_INTITULE, colMT101HistoriqueFrame2GrilleIBAN, colMT101HistoriqueFrame2GrilleREV_REFERENCE, colMT101HistoriqueFrame2GrilleVIR_DEVISE, colMT101HistoriqueFrame2GrilleVIR_NBDECIMALE, colMT101HistoriqueFrame2GrilleTYPE_VIREMENT})
        ' RowFocus draws the focus frame around the whole row, which matches turning off the
        ' focused-cell appearance below.
        gvFrame2MT101Historique.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        gvFrame2MT101Historique.GridControl = gcFrame2MT101Historique
        gvFrame2MT101Historique.Name = "gvFrame2MT101Historique"
        gvFrame2MT101Historique.NewItemRowText = "Aucun élément n'est sélectionné"
        ' Incremental search still works on a non-editable view: typing moves focus to a row whose
        ' focused-column text starts with the typed characters. The two hidden columns opt out of
        ' it individually.
        gvFrame2MT101Historique.OptionsBehavior.AllowIncrementalSearch = True
        gvFrame2MT101Historique.OptionsBehavior.Editable = False
        ' Version tag stored with saved layouts. A restored layout carrying a different version is
        ' handled as an older layout by the grid.
        gvFrame2MT101Historique.OptionsLayout.LayoutVersion = "1"
        gvFrame2MT101Historique.OptionsSelection.EnableAppearanceFocusedCell = False
        ' MultiSelect lets the user select several rows at once, for example with Ctrl or Shift
        ' clicks.
        gvFrame2MT101Historique.OptionsSelection.MultiSelect = True
        gvFrame2MT101Historique.OptionsView.ShowGroupPanel = False
        gvFrame2MT101Historique.OptionsView.ShowIndicator = False
        ' AllowFilter False removes the header filter buttons, so the user cannot filter rows from
        ' the column headers.
        gvFrame2MT101Historique.OptionsCustomization.AllowFilter = False
        gvFrame2MT101Historique.PaintStyleName = "Skin"
        ' Default sort is REV_CREATION descending, so a batch created later is listed above one
        ' created earlier.
        gvFrame2MT101Historique.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colMT101HistoriqueFrame2GrilleREV_CREATION, DevExpress.Data.ColumnSortOrder.Descending)})
        gvFrame2MT101Historique.ViewCaption = "Portefeuille"
        ' 
        ' colMT101HistoriqueFrame2GrilleREV_NUM
        ' 
        colMT101HistoriqueFrame2GrilleREV_NUM.Caption = "REV_NUM"
        ' Binds the column to the data-source field of the same name; the caption is never shown
        ' because ShowCaption is False and the column is not visible.
        colMT101HistoriqueFrame2GrilleREV_NUM.FieldName = "REV_NUM"
        colMT101HistoriqueFrame2GrilleREV_NUM.Name = "colMT101HistoriqueFrame2GrilleREV_NUM"
        colMT101HistoriqueFrame2GrilleREV_NUM.OptionsColumn.AllowEdit = False
        ' Focus, moving, resizing, incremental search and customization are all switched off, so
        ' the user has no way to reach or reveal this column.
        colMT101HistoriqueFrame2GrilleREV_NUM.OptionsColumn.AllowFocus = False
        colMT101HistoriqueFrame2GrilleREV_NUM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101HistoriqueFrame2GrilleREV_NUM.OptionsColumn.AllowIncrementalSearch = False
        colMT101HistoriqueFrame2GrilleREV_NUM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101HistoriqueFrame2GrilleREV_NUM.OptionsColumn.AllowMove = False
        colMT101HistoriqueFrame2GrilleREV_NUM.OptionsColumn.AllowSize = False
        colMT101HistoriqueFrame2GrilleREV_NUM.OptionsColumn.FixedWidth = True
        colMT101HistoriqueFrame2GrilleREV_NUM.OptionsColumn.ReadOnly = True
        colMT101HistoriqueFrame2GrilleREV_NUM.OptionsColumn.ShowCaption = False
        colMT101HistoriqueFrame2GrilleREV_NUM.OptionsColumn.ShowInCustomizationForm = False
        colMT101HistoriqueFrame2GrilleREV_NUM.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        ' 
        ' colMT101HistoriqueFrame2GrilleREV_CREATION
        ' 
        colMT101HistoriqueFrame2GrilleREV_CREATION.Caption = "Date de création"
        ' "d" is the short date pattern of the current culture, so the time portion of the value
        ' is dropped from the display.
        colMT101HistoriqueFrame2GrilleREV_CREATION.DisplayFormat.FormatString = "d"
        colMT101HistoriqueFrame2GrilleREV_CREATION.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colMT101HistoriqueFrame2GrilleREV_CREATION.FieldName = "REV_CREATION"
        ' MinWidth equal to Width (105) means the user can widen this column but never narrow it
        ' below its initial width.
        colMT101HistoriqueFrame2GrilleREV_CREATION.MinWidth = 105
        colMT101HistoriqueFrame2GrilleREV_CREATION.Name = "colMT101HistoriqueFrame2GrilleREV_CREATION"
        colMT101HistoriqueFrame2GrilleREV_CREATION.OptionsColumn.AllowEdit = False
        colMT101HistoriqueFrame2GrilleREV_CREATION.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colMT101HistoriqueFrame2GrilleREV_CREATION.Visible = True
        colMT101HistoriqueFrame2GrilleREV_CREATION.VisibleIndex = 0
        colMT101HistoriqueFrame2GrilleREV_CREATION.Width = 105
        ' 
        ' colMT101HistoriqueFrame2GrilleREV_DATE
        ' 
        colMT101HistoriqueFrame2GrilleREV_DATE.AppearanceCell.Options.UseTextOptions = True
        ' UseTextOptions must be True for the HAlignment on the next line to take effect; Near
        ' left-aligns the dates.
        colMT101HistoriqueFrame2GrilleREV_DATE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colMT101HistoriqueFrame2GrilleREV_DATE.Caption = "Date remise"
        colMT101HistoriqueFrame2GrilleREV_DATE.DisplayFormat.FormatString = "d"
        colMT101HistoriqueFrame2GrilleREV_DATE.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colMT101HistoriqueFrame2GrilleREV_DATE.FieldName = "REV_DATE"
        colMT101HistoriqueFrame2GrilleREV_DATE.MinWidth = 85
        colMT101HistoriqueFrame2GrilleREV_DATE.Name = "colMT101HistoriqueFrame2GrilleREV_DATE"
        colMT101HistoriqueFrame2GrilleREV_DATE.OptionsColumn.AllowEdit = False
        colMT101HistoriqueFrame2GrilleREV_DATE.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colMT101HistoriqueFrame2GrilleREV_DATE.Visible = True
        colMT101HistoriqueFrame2GrilleREV_DATE.VisibleIndex = 1
        colMT101HistoriqueFrame2GrilleREV_DATE.Width = 85
        ' 
        ' colMT101HistoriqueFrame2GrilleVIR_MONTANT
        ' 
        colMT101HistoriqueFrame2GrilleVIR_MONTANT.AppearanceCell.Options.UseTextOptions = True
        ' The cell and header are both set to Far, so the header caption lines up with the
        ' right-aligned amounts.
        colMT101HistoriqueFrame2GrilleVIR_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colMT101HistoriqueFrame2GrilleVIR_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        colMT101HistoriqueFrame2GrilleVIR_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colMT101HistoriqueFrame2GrilleVIR_MONTANT.Caption = "Montant"
        ' "n" formats with group separators and the culture's default number of decimals, for
        ' example 1234.5 becomes 1,234.50 under en-US. The display does not take its precision
        ' from the hidden VIR_NBDECIMALE column.
        colMT101HistoriqueFrame2GrilleVIR_MONTANT.DisplayFormat.FormatString = "n"
        colMT101HistoriqueFrame2GrilleVIR_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colMT101HistoriqueFrame2GrilleVIR_MONTANT.FieldName = "VIR_MONTANT"
        colMT101HistoriqueFrame2GrilleVIR_MONTANT.MinWidth = 100
        colMT101HistoriqueFrame2GrilleVIR_MONTANT.Name = "colMT101HistoriqueFrame2GrilleVIR_MONTANT"
        colMT101HistoriqueFrame2GrilleVIR_MONTANT.OptionsColumn.AllowEdit = False
        colMT101HistoriqueFrame2GrilleVIR_MONTANT.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101HistoriqueFrame2GrilleVIR_MONTANT.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101HistoriqueFrame2GrilleVIR_MONTANT.OptionsColumn.ReadOnly = True
        colMT101HistoriqueFrame2GrilleVIR_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        colMT101HistoriqueFrame2GrilleVIR_MONTANT.Visible = True
        colMT101HistoriqueFrame2GrilleVIR_MONTANT.VisibleIndex = 2
        ' Width 110 against MinWidth 100 leaves the user 10 pixels of room to narrow this column.
        colMT101HistoriqueFrame2GrilleVIR_MONTANT.Width = 110
        ' 
        ' colMT101HistoriqueFrame2GrilleNB_VIREMENTS
        ' 
        colMT101HistoriqueFrame2GrilleNB_VIREMENTS.AppearanceCell.Options.UseTextOptions = True
        ' The count is left-aligned through Near rather than right-aligned like the amount.
        colMT101HistoriqueFrame2GrilleNB_VIREMENTS.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colMT101HistoriqueFrame2GrilleNB_VIREMENTS.Caption = "Nombre de virements"
        colMT101HistoriqueFrame2GrilleNB_VIREMENTS.FieldName = "NB_VIREMENTS"
        colMT101HistoriqueFrame2GrilleNB_VIREMENTS.MinWidth = 115
        colMT101HistoriqueFrame2GrilleNB_VIREMENTS.Name = "colMT101HistoriqueFrame2GrilleNB_VIREMENTS"
        colMT101HistoriqueFrame2GrilleNB_VIREMENTS.OptionsColumn.AllowEdit = False
        colMT101HistoriqueFrame2GrilleNB_VIREMENTS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101HistoriqueFrame2GrilleNB_VIREMENTS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101HistoriqueFrame2GrilleNB_VIREMENTS.OptionsColumn.ReadOnly = True
        ' Excluded from the customization form, so if the user hides this column it cannot be
        ' brought back from that form.
        colMT101HistoriqueFrame2GrilleNB_VIREMENTS.OptionsColumn.ShowInCustomizationForm = False
        colMT101HistoriqueFrame2GrilleNB_VIREMENTS.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        colMT101HistoriqueFrame2GrilleNB_VIREMENTS.Visible = True
        ' Index 4 places the count after Devise (3), not directly after Montant (2).
        colMT101HistoriqueFrame2GrilleNB_VIREMENTS.VisibleIndex = 4
        colMT101HistoriqueFrame2GrilleNB_VIREMENTS.Width = 115
        ' 
        ' colMT101HistoriqueFrame2GrilleREV_BANQUE
        ' 
        colMT101HistoriqueFrame2GrilleREV_BANQUE.Caption = "Banque"
        ' Bank column, left at default alignment, read-only and not groupable.
        colMT101HistoriqueFrame2GrilleREV_BANQUE.FieldName = "REV_BANQUE"
        colMT101HistoriqueFrame2GrilleREV_BANQUE.MinWidth = 65
        colMT101HistoriqueFrame2GrilleREV_BANQUE.Name = "colMT101HistoriqueFrame2GrilleREV_BANQUE"
        colMT101HistoriqueFrame2GrilleREV_BANQUE.OptionsColumn.AllowEdit = False
        colMT101HistoriqueFrame2GrilleREV_BANQUE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101HistoriqueFrame2GrilleREV_BANQUE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101HistoriqueFrame2GrilleREV_BANQUE.OptionsColumn.ReadOnly = True
        colMT101HistoriqueFrame2GrilleREV_BANQUE.OptionsColumn.ShowInCustomizationForm = False
        colMT101HistoriqueFrame2GrilleREV_BANQUE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colMT101HistoriqueFrame2GrilleREV_BANQUE.Visible = True
        colMT101HistoriqueFrame2GrilleREV_BANQUE.VisibleIndex = 5
        colMT101HistoriqueFrame2GrilleREV_BANQUE.Width = 105
        ' 
        ' colMT101HistoriqueFrame2GrilleDOS_INTITULE
        ' 
        colMT101HistoriqueFrame2GrilleDOS_INTITULE.Caption = "Compte bancaire"
        ' The caption reads Compte bancaire while the data field is DOS_INTITULE, so the data
        ' source must expose DOS_INTITULE.
        colMT101HistoriqueFrame2GrilleDOS_INTITULE.FieldName = "DOS_INTITULE"
        colMT101HistoriqueFrame2GrilleDOS_INTITULE.MinWidth = 110
        colMT101HistoriqueFrame2GrilleDOS_INTITULE.Name = "colMT101HistoriqueFrame2GrilleDOS_INTITULE"
        colMT101HistoriqueFrame2GrilleDOS_INTITULE.OptionsColumn.AllowEdit = False
        colMT101HistoriqueFrame2GrilleDOS_INTITULE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101HistoriqueFrame2GrilleDOS_INTITULE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101HistoriqueFrame2GrilleDOS_INTITULE.OptionsColumn.ReadOnly = True
        colMT101HistoriqueFrame2GrilleDOS_INTITULE.OptionsColumn.ShowInCustomizationForm = False
        colMT101HistoriqueFrame2GrilleDOS_INTITULE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colMT101HistoriqueFrame2GrilleDOS_INTITULE.Visible = True
        colMT101HistoriqueFrame2GrilleDOS_INTITULE.VisibleIndex = 6
        colMT101HistoriqueFrame2GrilleDOS_INTITULE.Width = 110
        ' 
        ' colMT101HistoriqueFrame2GrilleIBAN
        ' 
        colMT101HistoriqueFrame2GrilleIBAN.Caption = "IBAN"
        ' The field name is VIR_IBAN, not IBAN as the column name suggests. Renaming the
        ' data-source field breaks the binding silently, leaving the column empty.
        colMT101HistoriqueFrame2GrilleIBAN.FieldName = "VIR_IBAN"
        colMT101HistoriqueFrame2GrilleIBAN.MinWidth = 50
        colMT101HistoriqueFrame2GrilleIBAN.Name = "colMT101HistoriqueFrame2GrilleIBAN"
        colMT101HistoriqueFrame2GrilleIBAN.OptionsColumn.AllowEdit = False
        colMT101HistoriqueFrame2GrilleIBAN.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101HistoriqueFrame2GrilleIBAN.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101HistoriqueFrame2GrilleIBAN.OptionsColumn.ReadOnly = True
        colMT101HistoriqueFrame2GrilleIBAN.OptionsColumn.ShowInCustomizationForm = False
        colMT101HistoriqueFrame2GrilleIBAN.UnboundType = DevExpress.Data.UnboundColumnType.String
        colMT101HistoriqueFrame2GrilleIBAN.Visible = True
        colMT101HistoriqueFrame2GrilleIBAN.VisibleIndex = 7
        ' At 126 pixels this is the widest of the visible columns.
        colMT101HistoriqueFrame2GrilleIBAN.Width = 126
        ' 
        ' colMT101HistoriqueFrame2GrilleREV_REFERENCE
        ' 
        colMT101HistoriqueFrame2GrilleREV_REFERENCE.Caption = "Référence remise"
        ' Reference column, following the same read-only, non-groupable, hidden-from-customization
        ' pattern as the bank and account columns.
        colMT101HistoriqueFrame2GrilleREV_REFERENCE.FieldName = "REV_REFERENCE"
        colMT101HistoriqueFrame2GrilleREV_REFERENCE.MinWidth = 110
        colMT101HistoriqueFrame2GrilleREV_REFERENCE.Name = "colMT101HistoriqueFrame2GrilleREV_REFERENCE"
        colMT101HistoriqueFrame2GrilleREV_REFERENCE.OptionsColumn.AllowEdit = False
        colMT101HistoriqueFrame2GrilleREV_REFERENCE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101HistoriqueFrame2GrilleREV_REFERENCE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101HistoriqueFrame2GrilleREV_REFERENCE.OptionsColumn.ReadOnly = True
        colMT101HistoriqueFrame2GrilleREV_REFERENCE.OptionsColumn.ShowInCustomizationForm = False
        colMT101HistoriqueFrame2GrilleREV_REFERENCE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colMT101HistoriqueFrame2GrilleREV_REFERENCE.Visible = True
        colMT101HistoriqueFrame2GrilleREV_REFERENCE.VisibleIndex = 8
        colMT101HistoriqueFrame2GrilleREV_REFERENCE.Width = 110
        ' 
        ' colMT101HistoriqueFrame2GrilleVIR_DEVISE
        ' 
        colMT101HistoriqueFrame2GrilleVIR_DEVISE.Caption = "Devise"
        colMT101HistoriqueFrame2GrilleVIR_DEVISE.FieldName = "VIR_DEVISE"
        ' MinWidth 60 and Width 61 leave this column practically fixed at its initial width.
        colMT101HistoriqueFrame2GrilleVIR_DEVISE.MinWidth = 60
        colMT101HistoriqueFrame2GrilleVIR_DEVISE.Name = "colMT101HistoriqueFrame2GrilleVIR_DEVISE"
        colMT101HistoriqueFrame2GrilleVIR_DEVISE.OptionsColumn.AllowEdit = False
        ' Unlike most columns, AllowGroup and ReadOnly are left at their defaults here and
        ' ShowInCustomizationForm is not turned off.
        colMT101HistoriqueFrame2GrilleVIR_DEVISE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101HistoriqueFrame2GrilleVIR_DEVISE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colMT101HistoriqueFrame2GrilleVIR_DEVISE.Visible = True
        ' Index 3 places the currency directly after the amount, although this column is added
        ' near the end of the collection.
        colMT101HistoriqueFrame2GrilleVIR_DEVISE.VisibleIndex = 3
        colMT101HistoriqueFrame2GrilleVIR_DEVISE.Width = 61
        ' 
        ' colMT101HistoriqueFrame2GrilleVIR_NBDECIMALE
        ' 
        colMT101HistoriqueFrame2GrilleVIR_NBDECIMALE.Caption = "VIR_NBDECIMALE"
        ' No MinWidth or Width is set; as the column is never made Visible, its size never matters
        ' on screen.
        colMT101HistoriqueFrame2GrilleVIR_NBDECIMALE.FieldName = "VIR_NBDECIMALE"
        colMT101HistoriqueFrame2GrilleVIR_NBDECIMALE.Name = "colMT101HistoriqueFrame2GrilleVIR_NBDECIMALE"
        colMT101HistoriqueFrame2GrilleVIR_NBDECIMALE.OptionsColumn.AllowEdit = False
        ' Locked down the same way as REV_NUM: no focus, move, resize, search, caption or
        ' customization entry.
        colMT101HistoriqueFrame2GrilleVIR_NBDECIMALE.OptionsColumn.AllowFocus = False
        colMT101HistoriqueFrame2GrilleVIR_NBDECIMALE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101HistoriqueFrame2GrilleVIR_NBDECIMALE.OptionsColumn.AllowIncrementalSearch = False
        colMT101HistoriqueFrame2GrilleVIR_NBDECIMALE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101HistoriqueFrame2GrilleVIR_NBDECIMALE.OptionsColumn.AllowMove = False
        colMT101HistoriqueFrame2GrilleVIR_NBDECIMALE.OptionsColumn.AllowSize = False
        colMT101HistoriqueFrame2GrilleVIR_NBDECIMALE.OptionsColumn.FixedWidth = True
        colMT101HistoriqueFrame2GrilleVIR_NBDECIMALE.OptionsColumn.ReadOnly = True
        colMT101HistoriqueFrame2GrilleVIR_NBDECIMALE.OptionsColumn.ShowCaption = False
        colMT101HistoriqueFrame2GrilleVIR_NBDECIMALE.OptionsColumn.ShowInCustomizationForm = False
        colMT101HistoriqueFrame2GrilleVIR_NBDECIMALE.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        ' 
        ' colMT101HistoriqueFrame2GrilleTYPE_VIREMENT
        ' 
        colMT101HistoriqueFrame2GrilleTYPE_VIREMENT.Caption = "Type"
        colMT101HistoriqueFrame2GrilleTYPE_VIREMENT.FieldName = "TYPE_VIREMENT"
        colMT101HistoriqueFrame2GrilleTYPE_VIREMENT.MinWidth = 50
        colMT101HistoriqueFrame2GrilleTYPE_VIREMENT.Name = "colMT101HistoriqueFrame2GrilleTYPE_VIREMENT"
        colMT101HistoriqueFrame2GrilleTYPE_VIREMENT.OptionsColumn.AllowEdit = False
        colMT101HistoriqueFrame2GrilleTYPE_VIREMENT.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101HistoriqueFrame2GrilleTYPE_VIREMENT.UnboundType = DevExpress.Data.UnboundColumnType.String
        colMT101HistoriqueFrame2GrilleTYPE_VIREMENT.Visible = True
        ' Index 9 makes this the last visible column.
        colMT101HistoriqueFrame2GrilleTYPE_VIREMENT.VisibleIndex = 9
        colMT101HistoriqueFrame2GrilleTYPE_VIREMENT.Width = 87

        ' Adding the grid to the panel's Controls is what makes DockStyle.Fill take effect, with
        ' the panel as the container.
        gfrmMainform.kpFrame2_RFT8.Controls.Add(gcFrame2MT101Historique)

        ' EndInit is called in the same order as BeginInit, grid first and then view, which
        ' applies the deferred settings.
        DirectCast(gcFrame2MT101Historique, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(gvFrame2MT101Historique, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) performs the pending layout at once, so the grid fills the panel
        ' without waiting for the next layout pass.
        gfrmMainform.kpFrame2_RFT8.ResumeLayout(True)
    End Sub
#End Region

End Module
