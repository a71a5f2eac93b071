' Builds a read-only DevExpress grid that lists a history of euro transfer batches and places it
' on the main form's panel kpFrame2_37. The fields hold the grid control, its single GridView and
' its columns, and the one Sub creates them and sets them up. That Sub must run before any code
' uses these fields, because they stay Nothing until then. Within it, the control and view are put
' in initialization mode, the view is linked to the control, the columns are defined, the grid is
' added to the panel, and initialization and layout are then resumed in reverse order.
Partial Module DataGrid1

    ''' <summary>
    ''' Declared WithEvents so handlers elsewhere can attach with Handles clauses. They are Nothing
    ''' until CreerGrilleVIREUR_HISTORIQUE assigns them.
    ''' </summary>
    Friend WithEvents gcFrame2VirEuroHistorique As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame2VirEuroHistorique As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' Each column's FieldName matches the suffix of its field name, so a column can be found
    ''' either by this field or by its data field name.
    ''' </summary>
    Friend WithEvents colVirEuroHistoriqueFrame2GrilleREV_NUM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroHistoriqueFrame2GrilleREV_CREATION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroHistoriqueFrame2GrilleREV_DATE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroHistoriqueFrame2GrilleVIR_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroHistoriqueFrame2GrilleNB_VIREMENTS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEuroHistoriqueFrame2GrilleREV_BANQUE As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' Creates and configures the grid on every call. A second call replaces all the field
    ''' references with new objects and adds another grid to kpFrame2_37, and nothing here removes
    ''' the earlier grid.
    ''' </summary>
    Public Sub CreerGrilleVIREUR_HISTORIQUE()
        ' All objects are created before any property is set, so the view, the control and the
        ' column list can refer to one another during configuration.
        gcFrame2VirEuroHistorique = New DevExpress.XtraGrid.GridControl()
        gvFrame2VirEuroHistorique = New DevExpress.XtraGrid.Views.Grid.GridView()
        colVirEuroHistoriqueFrame2GrilleREV_NUM = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroHistoriqueFrame2GrilleREV_CREATION = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroHistoriqueFrame2GrilleREV_DATE = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroHistoriqueFrame2GrilleVIR_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroHistoriqueFrame2GrilleNB_VIREMENTS = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroHistoriqueFrame2GrilleREV_BANQUE = New DevExpress.XtraGrid.Columns.GridColumn()
        ' The three columns assigned here are also part of the view's column array below, so they
        ' must be created before the AddRange call.
        colVirEuroHistoriqueFrame2GrilleDOS_INTITULE = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroHistoriqueFrame2GrilleIBAN = New DevExpress.XtraGrid.Columns.GridColumn()
        colVirEuroHistoriqueFrame2GrilleREV_REFERENCE = New DevExpress.XtraGrid.Columns.GridColumn()
        ' BeginInit defers the internal updates of the control and view until the matching EndInit
        ' calls at the end of the Sub. Those calls must stay paired and in reverse order.
        CType(gcFrame2VirEuroHistorique, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2VirEuroHistorique, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Layout of the host panel is suspended so that docking and sizing are not recalculated
        ' for each property change. ResumeLayout(True) at the end applies them once.
        gfrmMainForm.kpFrame2_37.SuspendLayout()
        '
        'gcFrame2VirEuroHistorique
        '
        gcFrame2VirEuroHistorique.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        ' With Fill docking, the grid takes the panel's client area. Location and Size below are
        ' therefore only initial values, and the panel's real size overrides them.
        gcFrame2VirEuroHistorique.Dock = DockStyle.Fill
        gcFrame2VirEuroHistorique.Location = New Point(0, 0)
        ' The view is set as MainView and also registered in ViewCollection. The view's
        ' GridControl property below points back to this control, which completes the two-way
        ' link.
        gcFrame2VirEuroHistorique.MainView = gvFrame2VirEuroHistorique
        gcFrame2VirEuroHistorique.Margin = New Padding(0)
        gcFrame2VirEuroHistorique.Name = "gcFrame2VirEuroHistorique"
        ' The visible column widths add up to 955 (105+85+107+127+119+119+177+116). That fits
        ' inside this initial width of 974 before the panel resizes the grid.
        gcFrame2VirEuroHistorique.Size = New Size(974, 259)
        gcFrame2VirEuroHistorique.TabIndex = 6
        gcFrame2VirEuroHistorique.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2VirEuroHistorique})
        '
        'gvFrame2VirEuroHistorique
        '
        gvFrame2VirEuroHistorique.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The array order sets the order of the column collection, but display order comes from
        ' each column's VisibleIndex. The columns must be in the view before SortInfo refers to
        ' REV_CREATION.
        gvFrame2VirEuroHistorique.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colVirEuroHistoriqueFrame2GrilleREV_NUM, colVirEuroHistoriqueFrame2GrilleREV_CREATION, colVirEuroHistoriqueFrame2GrilleREV_DATE, colVirEuroHistoriqueFrame2GrilleVIR_MONTANT, colVirEuroHistoriqueFrame2GrilleNB_VIREMENTS, colVirEuroHistoriqueFrame2GrilleREV_BANQUE, colVirEuroHistoriqueFrame2GrilleDOS_INTITULE, colVirEuroHistoriqueFrame2GrilleIBAN, colVirEuroHistoriqueFrame2GrilleREV_REFERENCE})
        ' Together with EnableAppearanceFocusedCell = False, the whole row shows as focused rather
        ' than a single cell.
        gvFrame2VirEuroHistorique.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        gvFrame2VirEuroHistorique.GridControl = gcFrame2VirEuroHistorique
        gvFrame2VirEuroHistorique.Name = "gvFrame2VirEuroHistorique"
        ' This text is customized in French, like the captions, so any translation should change
        ' it together with them.
        gvFrame2VirEuroHistorique.NewItemRowText = "Aucun élément n'est sélectionné"
        gvFrame2VirEuroHistorique.OptionsBehavior.AllowIncrementalSearch = True
        ' Editing is turned off for the whole view, and each column also sets AllowEdit = False,
        ' so cells stay read-only even if one of these settings is changed.
        gvFrame2VirEuroHistorique.OptionsBehavior.Editable = False
        ' DevExpress compares this value when a saved layout is restored. Changing it alters how
        ' layouts stored under the old value are treated.
        gvFrame2VirEuroHistorique.OptionsLayout.LayoutVersion = "1"
        gvFrame2VirEuroHistorique.OptionsSelection.EnableAppearanceFocusedCell = False
        ' Several rows can be selected at once, so any code reading the selection must handle more
        ' than one row.
        gvFrame2VirEuroHistorique.OptionsSelection.MultiSelect = True
        gvFrame2VirEuroHistorique.OptionsView.ShowGroupPanel = False
        gvFrame2VirEuroHistorique.OptionsView.ShowIndicator = False
        ' Without a group panel and with filtering off, users can neither group by drag-and-drop
        ' nor open column filters.
        gvFrame2VirEuroHistorique.OptionsCustomization.AllowFilter = False
        gvFrame2VirEuroHistorique.PaintStyleName = "Skin"
        ' Rows are sorted by creation date, newest first. For example, a batch created on the 12th
        ' is listed above one created on the 3rd.
        gvFrame2VirEuroHistorique.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colVirEuroHistoriqueFrame2GrilleREV_CREATION, DevExpress.Data.ColumnSortOrder.Descending)})
        ' The caption is set on the view, but it is only shown if the view is configured to
        ' display it.
        gvFrame2VirEuroHistorique.ViewCaption = "Portefeuille"
        '
        'colVirEuroHistoriqueFrame2GrilleREV_NUM
        '
        colVirEuroHistoriqueFrame2GrilleREV_NUM.Caption = "REV_NUM"
        ' REV_NUM never gets Visible = True or a VisibleIndex, so it stays hidden. Its value
        ' remains in the view's rows but is not displayed.
        colVirEuroHistoriqueFrame2GrilleREV_NUM.FieldName = "REV_NUM"
        colVirEuroHistoriqueFrame2GrilleREV_NUM.Name = "colVirEuroHistoriqueFrame2GrilleREV_NUM"
        colVirEuroHistoriqueFrame2GrilleREV_NUM.OptionsColumn.AllowEdit = False
        colVirEuroHistoriqueFrame2GrilleREV_NUM.OptionsColumn.AllowFocus = False
        colVirEuroHistoriqueFrame2GrilleREV_NUM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirEuroHistoriqueFrame2GrilleREV_NUM.OptionsColumn.AllowIncrementalSearch = False
        colVirEuroHistoriqueFrame2GrilleREV_NUM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirEuroHistoriqueFrame2GrilleREV_NUM.OptionsColumn.AllowMove = False
        colVirEuroHistoriqueFrame2GrilleREV_NUM.OptionsColumn.AllowSize = False
        colVirEuroHistoriqueFrame2GrilleREV_NUM.OptionsColumn.FixedWidth = True
        colVirEuroHistoriqueFrame2GrilleREV_NUM.OptionsColumn.ReadOnly = True
        ' The caption is hidden and the column is left out of the customization form, so users
        ' cannot bring the column back through the grid's own UI.
        colVirEuroHistoriqueFrame2GrilleREV_NUM.OptionsColumn.ShowCaption = False
        colVirEuroHistoriqueFrame2GrilleREV_NUM.OptionsColumn.ShowInCustomizationForm = False
        ' Declares the column's value type as Integer. The other columns declare DateTime, Decimal
        ' or String the same way.
        colVirEuroHistoriqueFrame2GrilleREV_NUM.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        '
        'colVirEuroHistoriqueFrame2GrilleREV_CREATION
        '
        colVirEuroHistoriqueFrame2GrilleREV_CREATION.Caption = "Date de création"
        ' "d" is the .NET short date pattern. The result depends on the current culture, for
        ' example day/month/year in a French culture.
        colVirEuroHistoriqueFrame2GrilleREV_CREATION.DisplayFormat.FormatString = "d"
        colVirEuroHistoriqueFrame2GrilleREV_CREATION.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colVirEuroHistoriqueFrame2GrilleREV_CREATION.FieldName = "REV_CREATION"
        colVirEuroHistoriqueFrame2GrilleREV_CREATION.MinWidth = 105
        colVirEuroHistoriqueFrame2GrilleREV_CREATION.Name = "colVirEuroHistoriqueFrame2GrilleREV_CREATION"
        colVirEuroHistoriqueFrame2GrilleREV_CREATION.OptionsColumn.AllowEdit = False
        colVirEuroHistoriqueFrame2GrilleREV_CREATION.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colVirEuroHistoriqueFrame2GrilleREV_CREATION.Visible = True
        colVirEuroHistoriqueFrame2GrilleREV_CREATION.VisibleIndex = 0
        colVirEuroHistoriqueFrame2GrilleREV_CREATION.Width = 105
        '
        'colVirEuroHistoriqueFrame2GrilleREV_DATE
        '
        colVirEuroHistoriqueFrame2GrilleREV_DATE.AppearanceCell.Options.UseTextOptions = True
        ' Dates are aligned to the near edge, like the text columns. This column sets no MinWidth,
        ' unlike the other visible columns.
        colVirEuroHistoriqueFrame2GrilleREV_DATE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colVirEuroHistoriqueFrame2GrilleREV_DATE.Caption = "Date remise"
        colVirEuroHistoriqueFrame2GrilleREV_DATE.DisplayFormat.FormatString = "d"
        colVirEuroHistoriqueFrame2GrilleREV_DATE.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colVirEuroHistoriqueFrame2GrilleREV_DATE.FieldName = "REV_DATE"
        colVirEuroHistoriqueFrame2GrilleREV_DATE.Name = "colVirEuroHistoriqueFrame2GrilleREV_DATE"
        colVirEuroHistoriqueFrame2GrilleREV_DATE.OptionsColumn.AllowEdit = False
        colVirEuroHistoriqueFrame2GrilleREV_DATE.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colVirEuroHistoriqueFrame2GrilleREV_DATE.Visible = True
        colVirEuroHistoriqueFrame2GrilleREV_DATE.VisibleIndex = 1
        colVirEuroHistoriqueFrame2GrilleREV_DATE.Width = 85
        '
        'colVirEuroHistoriqueFrame2GrilleVIR_MONTANT
        '
        colVirEuroHistoriqueFrame2GrilleVIR_MONTANT.AppearanceCell.Options.UseTextOptions = True
        ' The amount is right-aligned in both the cells and the header, so the caption lines up
        ' with the digits.
        colVirEuroHistoriqueFrame2GrilleVIR_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colVirEuroHistoriqueFrame2GrilleVIR_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        colVirEuroHistoriqueFrame2GrilleVIR_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colVirEuroHistoriqueFrame2GrilleVIR_MONTANT.Caption = "Montant (EUR)"
        ' "n" is the .NET numeric format with group separators and the culture's default decimals.
        ' In a French culture, 1234.5 displays as 1 234,50.
        colVirEuroHistoriqueFrame2GrilleVIR_MONTANT.DisplayFormat.FormatString = "n"
        colVirEuroHistoriqueFrame2GrilleVIR_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colVirEuroHistoriqueFrame2GrilleVIR_MONTANT.FieldName = "VIR_MONTANT"
        colVirEuroHistoriqueFrame2GrilleVIR_MONTANT.MinWidth = 100
        colVirEuroHistoriqueFrame2GrilleVIR_MONTANT.Name = "colVirEuroHistoriqueFrame2GrilleVIR_MONTANT"
        colVirEuroHistoriqueFrame2GrilleVIR_MONTANT.OptionsColumn.AllowEdit = False
        colVirEuroHistoriqueFrame2GrilleVIR_MONTANT.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirEuroHistoriqueFrame2GrilleVIR_MONTANT.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirEuroHistoriqueFrame2GrilleVIR_MONTANT.OptionsColumn.ReadOnly = True
        colVirEuroHistoriqueFrame2GrilleVIR_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        colVirEuroHistoriqueFrame2GrilleVIR_MONTANT.Visible = True
        colVirEuroHistoriqueFrame2GrilleVIR_MONTANT.VisibleIndex = 2
        colVirEuroHistoriqueFrame2GrilleVIR_MONTANT.Width = 107
        '
        'colVirEuroHistoriqueFrame2GrilleNB_VIREMENTS
        '
        colVirEuroHistoriqueFrame2GrilleNB_VIREMENTS.AppearanceCell.Options.UseTextOptions = True
        colVirEuroHistoriqueFrame2GrilleNB_VIREMENTS.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        ' This is a count, so it keeps Near alignment instead of the Far alignment used for the
        ' amount. It has no display format, so it shows as a plain integer.
        colVirEuroHistoriqueFrame2GrilleNB_VIREMENTS.Caption = "Nombre de virements"
        colVirEuroHistoriqueFrame2GrilleNB_VIREMENTS.FieldName = "NB_VIREMENTS"
        colVirEuroHistoriqueFrame2GrilleNB_VIREMENTS.MinWidth = 115
        colVirEuroHistoriqueFrame2GrilleNB_VIREMENTS.Name = "colVirEuroHistoriqueFrame2GrilleNB_VIREMENTS"
        colVirEuroHistoriqueFrame2GrilleNB_VIREMENTS.OptionsColumn.AllowEdit = False
        colVirEuroHistoriqueFrame2GrilleNB_VIREMENTS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirEuroHistoriqueFrame2GrilleNB_VIREMENTS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirEuroHistoriqueFrame2GrilleNB_VIREMENTS.OptionsColumn.ReadOnly = True
        ' When ShowInCustomizationForm is False, a user who hides this column cannot restore it
        ' from the customization form. The same setting applies to the text columns that follow.
        colVirEuroHistoriqueFrame2GrilleNB_VIREMENTS.OptionsColumn.ShowInCustomizationForm = False
        colVirEuroHistoriqueFrame2GrilleNB_VIREMENTS.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        colVirEuroHistoriqueFrame2GrilleNB_VIREMENTS.Visible = True
        colVirEuroHistoriqueFrame2GrilleNB_VIREMENTS.VisibleIndex = 3
        colVirEuroHistoriqueFrame2GrilleNB_VIREMENTS.Width = 127
        '
        'colVirEuroHistoriqueFrame2GrilleREV_BANQUE
        '
        colVirEuroHistoriqueFrame2GrilleREV_BANQUE.Caption = "Banque"
        ' Shown as plain text with no display format, so the value appears exactly as supplied.
        colVirEuroHistoriqueFrame2GrilleREV_BANQUE.FieldName = "REV_BANQUE"
        colVirEuroHistoriqueFrame2GrilleREV_BANQUE.MinWidth = 65
        colVirEuroHistoriqueFrame2GrilleREV_BANQUE.Name = "colVirEuroHistoriqueFrame2GrilleREV_BANQUE"
        colVirEuroHistoriqueFrame2GrilleREV_BANQUE.OptionsColumn.AllowEdit = False
        colVirEuroHistoriqueFrame2GrilleREV_BANQUE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirEuroHistoriqueFrame2GrilleREV_BANQUE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirEuroHistoriqueFrame2GrilleREV_BANQUE.OptionsColumn.ReadOnly = True
        colVirEuroHistoriqueFrame2GrilleREV_BANQUE.OptionsColumn.ShowInCustomizationForm = False
        colVirEuroHistoriqueFrame2GrilleREV_BANQUE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirEuroHistoriqueFrame2GrilleREV_BANQUE.Visible = True
        colVirEuroHistoriqueFrame2GrilleREV_BANQUE.VisibleIndex = 4
        colVirEuroHistoriqueFrame2GrilleREV_BANQUE.Width = 119
        '
        'colVirEuroHistoriqueFrame2GrilleDOS_INTITULE
        '
        colVirEuroHistoriqueFrame2GrilleDOS_INTITULE.Caption = "Compte bancaire"
        colVirEuroHistoriqueFrame2GrilleDOS_INTITULE.FieldName = "DOS_INTITULE"
        colVirEuroHistoriqueFrame2GrilleDOS_INTITULE.MinWidth = 110
        colVirEuroHistoriqueFrame2GrilleDOS_INTITULE.Name = "colVirEuroHistoriqueFrame2GrilleDOS_INTITULE"
        colVirEuroHistoriqueFrame2GrilleDOS_INTITULE.OptionsColumn.AllowEdit = False
        colVirEuroHistoriqueFrame2GrilleDOS_INTITULE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirEuroHistoriqueFrame2GrilleDOS_INTITULE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirEuroHistoriqueFrame2GrilleDOS_INTITULE.OptionsColumn.ReadOnly = True
        colVirEuroHistoriqueFrame2GrilleDOS_INTITULE.OptionsColumn.ShowInCustomizationForm = False
        colVirEuroHistoriqueFrame2GrilleDOS_INTITULE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirEuroHistoriqueFrame2GrilleDOS_INTITULE.Visible = True
        colVirEuroHistoriqueFrame2GrilleDOS_INTITULE.VisibleIndex = 5
        colVirEuroHistoriqueFrame2GrilleDOS_INTITULE.Width = 119
        '
        'colVirEuroHistoriqueFrame2GrilleIBAN
        '
        colVirEuroHistoriqueFrame2GrilleIBAN.Caption = "IBAN"
        ' IBAN is the widest column, at 177, which leaves room for the long account identifier.
        ' MinWidth stops it from shrinking below 50.
        colVirEuroHistoriqueFrame2GrilleIBAN.FieldName = "IBAN"
        colVirEuroHistoriqueFrame2GrilleIBAN.MinWidth = 50
        colVirEuroHistoriqueFrame2GrilleIBAN.Name = "colVirEuroHistoriqueFrame2GrilleIBAN"
        colVirEuroHistoriqueFrame2GrilleIBAN.OptionsColumn.AllowEdit = False
        colVirEuroHistoriqueFrame2GrilleIBAN.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirEuroHistoriqueFrame2GrilleIBAN.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirEuroHistoriqueFrame2GrilleIBAN.OptionsColumn.ReadOnly = True
        colVirEuroHistoriqueFrame2GrilleIBAN.OptionsColumn.ShowInCustomizationForm = False
        colVirEuroHistoriqueFrame2GrilleIBAN.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirEuroHistoriqueFrame2GrilleIBAN.Visible = True
        colVirEuroHistoriqueFrame2GrilleIBAN.VisibleIndex = 6
        colVirEuroHistoriqueFrame2GrilleIBAN.Width = 177
        '
        'colVirEuroHistoriqueFrame2GrilleREV_REFERENCE
        '
        colVirEuroHistoriqueFrame2GrilleREV_REFERENCE.Caption = "Référence remise"
        ' With VisibleIndex 7, this is the last displayed column. The visible indexes run from 0
        ' to 7 with no gaps, matching the eight visible columns.
        colVirEuroHistoriqueFrame2GrilleREV_REFERENCE.FieldName = "REV_REFERENCE"
        colVirEuroHistoriqueFrame2GrilleREV_REFERENCE.MinWidth = 110
        colVirEuroHistoriqueFrame2GrilleREV_REFERENCE.Name = "colVirEuroHistoriqueFrame2GrilleREV_REFERENCE"
        colVirEuroHistoriqueFrame2GrilleREV_REFERENCE.OptionsColumn.AllowEdit = False
        colVirEuroHistoriqueFrame2GrilleREV_REFERENCE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirEuroHistoriqueFrame2GrilleREV_REFERENCE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirEuroHistoriqueFrame2GrilleREV_REFERENCE.OptionsColumn.ReadOnly = True
        colVirEuroHistoriqueFrame2GrilleREV_REFERENCE.OptionsColumn.ShowInCustomizationForm = False
        colVirEuroHistoriqueFrame2GrilleREV_REFERENCE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirEuroHistoriqueFrame2GrilleREV_REFERENCE.Visible = True
        colVirEuroHistoriqueFrame2GrilleREV_REFERENCE.VisibleIndex = 7
        colVirEuroHistoriqueFrame2GrilleREV_REFERENCE.Width = 116
        '
        'kpFrame2_37
        '
        gfrmMainForm.kpFrame2_37.Controls.Add(gcFrame2VirEuroHistorique)
        ' EndInit applies the deferred changes, including the column setup and the descending
        ' sort, in a single pass.
        CType(gcFrame2VirEuroHistorique, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2VirEuroHistorique, System.ComponentModel.ISupportInitialize).EndInit()
        ' Passing True makes the panel lay out its children immediately, which applies the Fill
        ' docking to the new grid.
        gfrmMainForm.kpFrame2_37.ResumeLayout(True)

    End Sub


End Module
