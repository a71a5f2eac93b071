' Builds at run time a read-only DevExpress grid listing past remittances and docks it in the
' kpFrame2_SCT7 panel of the main form. CreerGrilleSCT_HISTORIQUE creates one GridControl, its
' single GridView and twelve columns. It configures them between BeginInit/EndInit and
' SuspendLayout/ResumeLayout, so the grid and panel take on their final settings in one pass. The
' grid, view and columns are module-level WithEvents fields, so this routine has to run before
' anything binds data to them or reads their selection. Each call creates new instances and adds
' another control to the panel.
Imports SuiteEntreprise.General
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils

Partial Module DataGrid1

    ''' <summary>
    ''' Grid control that hosts the history view; it is replaced by a new instance each time
    ''' CreerGrilleSCT_HISTORIQUE runs.
    ''' </summary>
    Friend WithEvents gcFrame2SCTHistorique As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' The grid's only view; it holds the sort, selection and read-only options set below.
    ''' </summary>
    Friend WithEvents gvFrame2SCTHistorique As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' Column for the RECT_NUM field; it is configured below with no caption and no Visible or
    ''' VisibleIndex setting, and the user can neither move, resize nor pick it from the
    ''' customization form.
    ''' </summary>
    Friend WithEvents colSCTHistoriqueFrame2GrilleRECT_NUM As GridColumn
    Friend WithEvents colSCTHistoriqueFrame2GrilleRECT_CREATION As GridColumn
    Friend WithEvents colSCTHistoriqueFrame2GrilleRECT_DATE As GridColumn
    ''' <summary>
    ''' The name says VIR_MONTANT, but the column is bound to the CT_MONTANT field further down.
    ''' </summary>
    Friend WithEvents colSCTHistoriqueFrame2GrilleVIR_MONTANT As GridColumn

    ''' <summary>
    ''' Creates the grid, view and columns, sets every property, and only then adds the grid to the
    ''' panel and ends initialization; moving Controls.Add or EndInit earlier would let the control
    ''' lay out with partial settings.
    ''' </summary>
    Sub CreerGrilleSCT_HISTORIQUE()

        ' New objects are created on every call; the earlier grid, if any, is not removed from the
        ' panel by this routine.
        gcFrame2SCTHistorique = New DevExpress.XtraGrid.GridControl
        gvFrame2SCTHistorique = New DevExpress.XtraGrid.Views.Grid.GridView
        colSCTHistoriqueFrame2GrilleRECT_NUM = New GridColumn 'Numéro de la remise
        colSCTHistoriqueFrame2GrilleRECT_CREATION = New GridColumn 'date de création
        colSCTHistoriqueFrame2GrilleRECT_DATE = New GridColumn 'date de remise
        colSCTHistoriqueFrame2GrilleVIR_MONTANT = New GridColumn 'Montant
        colSCTHistoriqueFrame2GrilleNB_SCT = New GridColumn 'Nombre de Sct dans la remise
        colSCTHistoriqueFrame2GrilleRECT_BANQUE = New GridColumn 'Banque
        colSCTHistoriqueFrame2GrilleDOS_INTITULE = New GridColumn 'Compte bancaire
        colSCTHistoriqueFrame2GrilleIBAN = New GridColumn
        colSCTHistoriqueFrame2GrilleRECT_REFERENCE = New GridColumn
        colSCTHistoriqueFrame2GrilleCODE_OPE = New GridColumn
        colSCTHistoriqueFrame2GrilleCATEGORY_PURPOSE = New GridColumn
        colSCTHistoriqueFrame2GrilleHIGH_PRIORITY = New GridColumn

        ' BeginInit on both grid and view defers their internal refresh until the matching EndInit
        ' calls at the end, so the many property assignments below do not each trigger a repaint.
        CType(gcFrame2SCTHistorique, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2SCTHistorique, System.ComponentModel.ISupportInitialize).BeginInit()

        ' Layout of the host panel is suspended until ResumeLayout(True), so docking and sizing
        ' are computed once the grid is in place.
        General.gfrmMainForm.kpFrame2_SCT7.SuspendLayout()


        '
        'gcFrame2SCTHistorique
        '
        gcFrame2SCTHistorique.ContextMenuStrip = General.gfrmMainForm.cmsGCFrame2
        ' Dock Fill makes the panel's client area decide the grid's bounds, so the Location and
        ' Size values that follow only matter before the grid is docked.
        gcFrame2SCTHistorique.Dock = System.Windows.Forms.DockStyle.Fill
        gcFrame2SCTHistorique.Location = New System.Drawing.Point(0, 0)
        ' The MainView must also be registered in ViewCollection, which happens a few lines below.
        gcFrame2SCTHistorique.MainView = gvFrame2SCTHistorique
        gcFrame2SCTHistorique.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2SCTHistorique.Name = "gcFrame2SCTHistorique"
        gcFrame2SCTHistorique.Size = New System.Drawing.Size(992, 319)
        gcFrame2SCTHistorique.TabIndex = 7

        ' Registers the view with the grid; together with MainView and the view's GridControl
        ' property this ties grid and view both ways.
        gcFrame2SCTHistorique.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2SCTHistorique})
        '
        'gvFrame2SCTHistorique
        '
        gvFrame2SCTHistorique.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The order of this array only fixes the Columns collection order; on-screen order comes
        ' from each column's VisibleIndex, so CODE_OPE, second here, is shown first with
        ' VisibleIndex 0.
        gvFrame2SCTHistorique.Columns.AddRange(New GridColumn() {colSCTHistoriqueFrame2GrilleRECT_NUM, _
                                                                    colSCTHistoriqueFrame2GrilleCODE_OPE, _
                                                                    colSCTHistoriqueFrame2GrilleRECT_CREATION, _
                                                                    colSCTHistoriqueFrame2GrilleRECT_DATE, _
                                                               colSCTHistoriqueFrame2GrilleVIR_MONTANT, _
                                                               colSCTHistoriqueFrame2GrilleNB_SCT, _
                                                                colSCTHistoriqueFrame2GrilleRECT_BANQUE, _
                                                                colSCTHistoriqueFrame2GrilleDOS_INTITULE, _
                                                                colSCTHistoriqueFrame2GrilleIBAN, _
                                                                colSCTHistoriqueFrame2GrilleRECT_REFERENCE, _
                                                                colSCTHistoriqueFrame2GrilleCATEGORY_PURPOSE, _
                                                                colSCTHistoriqueFrame2GrilleHIGH_PRIORITY})
        ' The whole focused row is outlined instead of a single cell, which matches
        ' EnableAppearanceFocusedCell = False below.
        gvFrame2SCTHistorique.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        gvFrame2SCTHistorique.GridControl = gcFrame2SCTHistorique
        gvFrame2SCTHistorique.Name = "gvFrame2SCTHistorique"
        gvFrame2SCTHistorique.NewItemRowText = "Aucun élément n'est sélectionné"
        ' Lets the user type to jump to a matching value in the focused column; the RECT_NUM
        ' column switches this off for itself.
        gvFrame2SCTHistorique.OptionsBehavior.AllowIncrementalSearch = True
        ' The whole view is read-only; the per-column AllowEdit and ReadOnly flags below repeat
        ' this at column level.
        gvFrame2SCTHistorique.OptionsBehavior.Editable = False
        ' Users cannot open filter menus on column headers.
        gvFrame2SCTHistorique.OptionsCustomization.AllowFilter = False
        ' When a saved layout with a different LayoutVersion is restored, DevExpress raises its
        ' layout-upgrade event, so this value must change whenever the column set changes.
        gvFrame2SCTHistorique.OptionsLayout.LayoutVersion = "1"
        gvFrame2SCTHistorique.OptionsSelection.EnableAppearanceFocusedCell = False
        ' Several remittance rows can be selected at once, so code reading the selection must
        ' handle more than one row.
        gvFrame2SCTHistorique.OptionsSelection.MultiSelect = True
        gvFrame2SCTHistorique.OptionsView.ShowGroupPanel = False
        gvFrame2SCTHistorique.OptionsView.ShowIndicator = False
        gvFrame2SCTHistorique.PaintStyleName = "Skin"
        ' Rows are sorted by creation date, newest first: a remittance created on the 10th appears
        ' above one created on the 3rd, whatever order the data source supplies.
        gvFrame2SCTHistorique.SortInfo.AddRange(New GridColumnSortInfo() {New GridColumnSortInfo(colSCTHistoriqueFrame2GrilleRECT_CREATION, DevExpress.Data.ColumnSortOrder.Descending)})

        gvFrame2SCTHistorique.ViewCaption = "Portefeuille"
        '
        'colSCTHistoriqueFrame2GrilleRECT_NUM
        '
        colSCTHistoriqueFrame2GrilleRECT_NUM.Caption = "RECT_NUM"
        ' FieldName must match a column name in the bound data source exactly, or the cells stay
        ' empty.
        colSCTHistoriqueFrame2GrilleRECT_NUM.FieldName = "RECT_NUM"
        colSCTHistoriqueFrame2GrilleRECT_NUM.Name = "colSCTHistoriqueFrame2GrilleRECT_NUM"
        colSCTHistoriqueFrame2GrilleRECT_NUM.OptionsColumn.AllowEdit = False
        colSCTHistoriqueFrame2GrilleRECT_NUM.OptionsColumn.AllowFocus = False
        colSCTHistoriqueFrame2GrilleRECT_NUM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSCTHistoriqueFrame2GrilleRECT_NUM.OptionsColumn.AllowIncrementalSearch = False
        colSCTHistoriqueFrame2GrilleRECT_NUM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSCTHistoriqueFrame2GrilleRECT_NUM.OptionsColumn.AllowMove = False
        colSCTHistoriqueFrame2GrilleRECT_NUM.OptionsColumn.AllowSize = False
        colSCTHistoriqueFrame2GrilleRECT_NUM.OptionsColumn.FixedWidth = True
        colSCTHistoriqueFrame2GrilleRECT_NUM.OptionsColumn.ReadOnly = True
        ' ShowCaption False together with no Visible setting keeps this column out of the user's
        ' view and header area.
        colSCTHistoriqueFrame2GrilleRECT_NUM.OptionsColumn.ShowCaption = False
        colSCTHistoriqueFrame2GrilleRECT_NUM.OptionsColumn.ShowInCustomizationForm = False
        ' UnboundType states the value type the column works with; Integer here, DateTime, Decimal
        ' and String on the other columns.
        colSCTHistoriqueFrame2GrilleRECT_NUM.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]

        '
        'colSCTHistoriqueFrame2GrilleRECT_CREATION
        '
        colSCTHistoriqueFrame2GrilleRECT_CREATION.Caption = "Date de création"
        ' "d" is the short date pattern of the current culture, so a value of the 5th of March
        ' shows as 05/03/yyyy under a French culture, with no time part.
        colSCTHistoriqueFrame2GrilleRECT_CREATION.DisplayFormat.FormatString = "d"
        colSCTHistoriqueFrame2GrilleRECT_CREATION.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colSCTHistoriqueFrame2GrilleRECT_CREATION.FieldName = "RECT_CREATION"
        colSCTHistoriqueFrame2GrilleRECT_CREATION.Name = "colSCTHistoriqueFrame2GrilleRECT_CREATION"
        colSCTHistoriqueFrame2GrilleRECT_CREATION.OptionsColumn.AllowEdit = False
        colSCTHistoriqueFrame2GrilleRECT_CREATION.UnboundType = DevExpress.Data.UnboundColumnType.DateTime

        colSCTHistoriqueFrame2GrilleRECT_CREATION.Visible = True
        ' Second visible column, after the Type column at index 0.
        colSCTHistoriqueFrame2GrilleRECT_CREATION.VisibleIndex = 1
        colSCTHistoriqueFrame2GrilleRECT_CREATION.Width = 106
        '
        'colSCTHistoriqueFrame2GrilleRECT_DATE
        '
        colSCTHistoriqueFrame2GrilleRECT_DATE.AppearanceCell.Options.UseTextOptions = True
        ' Cell text is left-aligned, unlike the amount column, which is right-aligned.
        colSCTHistoriqueFrame2GrilleRECT_DATE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colSCTHistoriqueFrame2GrilleRECT_DATE.Caption = "Date remise"
        colSCTHistoriqueFrame2GrilleRECT_DATE.DisplayFormat.FormatString = "d"
        colSCTHistoriqueFrame2GrilleRECT_DATE.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colSCTHistoriqueFrame2GrilleRECT_DATE.FieldName = "RECT_DATE"
        colSCTHistoriqueFrame2GrilleRECT_DATE.Name = "colSCTHistoriqueFrame2GrilleRECT_DATE"
        colSCTHistoriqueFrame2GrilleRECT_DATE.OptionsColumn.AllowEdit = False
        colSCTHistoriqueFrame2GrilleRECT_DATE.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colSCTHistoriqueFrame2GrilleRECT_DATE.Visible = True
        colSCTHistoriqueFrame2GrilleRECT_DATE.VisibleIndex = 2
        colSCTHistoriqueFrame2GrilleRECT_DATE.Width = 76
        '
        'colSCTHistoriqueFrame2GrilleVIR_MONTANT
        '
        colSCTHistoriqueFrame2GrilleVIR_MONTANT.AppearanceCell.Options.UseTextOptions = True
        ' The amount is right-aligned in both cell and header, so digits and header line up on the
        ' right edge.
        colSCTHistoriqueFrame2GrilleVIR_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colSCTHistoriqueFrame2GrilleVIR_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        colSCTHistoriqueFrame2GrilleVIR_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colSCTHistoriqueFrame2GrilleVIR_MONTANT.Caption = "Montant (EUR)"
        ' "n" is the culture's number format with group separators and two decimals, so 1234.5
        ' shows as 1 234,50 under a French culture.
        colSCTHistoriqueFrame2GrilleVIR_MONTANT.DisplayFormat.FormatString = "n"
        colSCTHistoriqueFrame2GrilleVIR_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        ' Bound to CT_MONTANT, not VIR_MONTANT; the data source must supply this name.
        colSCTHistoriqueFrame2GrilleVIR_MONTANT.FieldName = "CT_MONTANT"
        colSCTHistoriqueFrame2GrilleVIR_MONTANT.Name = "colSCTHistoriqueFrame2GrilleVIR_MONTANT"
        colSCTHistoriqueFrame2GrilleVIR_MONTANT.OptionsColumn.AllowEdit = False
        colSCTHistoriqueFrame2GrilleVIR_MONTANT.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSCTHistoriqueFrame2GrilleVIR_MONTANT.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSCTHistoriqueFrame2GrilleVIR_MONTANT.OptionsColumn.ReadOnly = True
        colSCTHistoriqueFrame2GrilleVIR_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        colSCTHistoriqueFrame2GrilleVIR_MONTANT.Visible = True
        colSCTHistoriqueFrame2GrilleVIR_MONTANT.VisibleIndex = 3
        colSCTHistoriqueFrame2GrilleVIR_MONTANT.Width = 127
        '
        'colSCTHistoriqueFrame2GrilleNB_SCT
        '
        colSCTHistoriqueFrame2GrilleNB_SCT.AppearanceCell.Options.UseTextOptions = True
        colSCTHistoriqueFrame2GrilleNB_SCT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        ' Shows the count from the NB_SCT field, typed as Integer below.
        colSCTHistoriqueFrame2GrilleNB_SCT.Caption = "Nombre d'eurovir."
        colSCTHistoriqueFrame2GrilleNB_SCT.FieldName = "NB_SCT"
        colSCTHistoriqueFrame2GrilleNB_SCT.Name = "colSCTHistoriqueFrame2GrilleNB_SCT"
        colSCTHistoriqueFrame2GrilleNB_SCT.OptionsColumn.AllowEdit = False
        colSCTHistoriqueFrame2GrilleNB_SCT.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSCTHistoriqueFrame2GrilleNB_SCT.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSCTHistoriqueFrame2GrilleNB_SCT.OptionsColumn.ReadOnly = True
        ' Hidden from the customization form, so the user cannot remove this column by dragging it
        ' there or restore it from there.
        colSCTHistoriqueFrame2GrilleNB_SCT.OptionsColumn.ShowInCustomizationForm = False
        colSCTHistoriqueFrame2GrilleNB_SCT.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        colSCTHistoriqueFrame2GrilleNB_SCT.Visible = True
        colSCTHistoriqueFrame2GrilleNB_SCT.VisibleIndex = 4
        colSCTHistoriqueFrame2GrilleNB_SCT.Width = 115
        '
        'colSCTHistoriqueFrame2GrilleRECT_BANQUE
        '
        colSCTHistoriqueFrame2GrilleRECT_BANQUE.Caption = "Banque"
        colSCTHistoriqueFrame2GrilleRECT_BANQUE.FieldName = "RECT_BANQUE"
        colSCTHistoriqueFrame2GrilleRECT_BANQUE.Name = "colSCTHistoriqueFrame2GrilleRECT_BANQUE"
        colSCTHistoriqueFrame2GrilleRECT_BANQUE.OptionsColumn.AllowEdit = False
        colSCTHistoriqueFrame2GrilleRECT_BANQUE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSCTHistoriqueFrame2GrilleRECT_BANQUE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSCTHistoriqueFrame2GrilleRECT_BANQUE.OptionsColumn.ReadOnly = True
        colSCTHistoriqueFrame2GrilleRECT_BANQUE.OptionsColumn.ShowInCustomizationForm = False
        colSCTHistoriqueFrame2GrilleRECT_BANQUE.UnboundType = DevExpress.Data.UnboundColumnType.String
        ' The bank column starts hidden with VisibleIndex -1, and since it is also kept out of the
        ' customization form, the user has no built-in way to show it.
        colSCTHistoriqueFrame2GrilleRECT_BANQUE.Visible = False
        colSCTHistoriqueFrame2GrilleRECT_BANQUE.VisibleIndex = -1
        colSCTHistoriqueFrame2GrilleRECT_BANQUE.Width = 124
        '
        'colSCTHistoriqueFrame2GrilleDOS_INTITULE
        '
        colSCTHistoriqueFrame2GrilleDOS_INTITULE.Caption = "Compte bancaire"
        colSCTHistoriqueFrame2GrilleDOS_INTITULE.FieldName = "DOS_INTITULE"
        colSCTHistoriqueFrame2GrilleDOS_INTITULE.Name = "colSCTHistoriqueFrame2GrilleDOS_INTITULE"
        colSCTHistoriqueFrame2GrilleDOS_INTITULE.OptionsColumn.AllowEdit = False
        colSCTHistoriqueFrame2GrilleDOS_INTITULE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSCTHistoriqueFrame2GrilleDOS_INTITULE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSCTHistoriqueFrame2GrilleDOS_INTITULE.OptionsColumn.ReadOnly = True
        colSCTHistoriqueFrame2GrilleDOS_INTITULE.OptionsColumn.ShowInCustomizationForm = False
        colSCTHistoriqueFrame2GrilleDOS_INTITULE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSCTHistoriqueFrame2GrilleDOS_INTITULE.Visible = True
        ' VisibleIndex 5 is not used by any column here; visible columns are still drawn in
        ' ascending order of their indexes.
        colSCTHistoriqueFrame2GrilleDOS_INTITULE.VisibleIndex = 6
        colSCTHistoriqueFrame2GrilleDOS_INTITULE.Width = 124
        '
        'colSCTHistoriqueFrame2GrilleIBAN
        '
        colSCTHistoriqueFrame2GrilleIBAN.Caption = "IBAN"
        ' The IBAN column reads the CT_IBAN field.
        colSCTHistoriqueFrame2GrilleIBAN.FieldName = "CT_IBAN"
        colSCTHistoriqueFrame2GrilleIBAN.Name = "colSCTHistoriqueFrame2GrilleIBAN"
        colSCTHistoriqueFrame2GrilleIBAN.OptionsColumn.AllowEdit = False
        colSCTHistoriqueFrame2GrilleIBAN.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSCTHistoriqueFrame2GrilleIBAN.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSCTHistoriqueFrame2GrilleIBAN.OptionsColumn.ReadOnly = True
        colSCTHistoriqueFrame2GrilleIBAN.OptionsColumn.ShowInCustomizationForm = False
        colSCTHistoriqueFrame2GrilleIBAN.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSCTHistoriqueFrame2GrilleIBAN.Visible = True
        colSCTHistoriqueFrame2GrilleIBAN.VisibleIndex = 7
        colSCTHistoriqueFrame2GrilleIBAN.Width = 150
        '
        'colSCTHistoriqueFrame2GrilleRECT_REFERENCE
        '
        colSCTHistoriqueFrame2GrilleRECT_REFERENCE.Caption = "Référence remise"
        ' The remittance reference comes from the RECT_REF_ID field, not a field named
        ' RECT_REFERENCE.
        colSCTHistoriqueFrame2GrilleRECT_REFERENCE.FieldName = "RECT_REF_ID"
        colSCTHistoriqueFrame2GrilleRECT_REFERENCE.Name = "colSCTHistoriqueFrame2GrilleRECT_REFERENCE"
        colSCTHistoriqueFrame2GrilleRECT_REFERENCE.OptionsColumn.AllowEdit = False
        colSCTHistoriqueFrame2GrilleRECT_REFERENCE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colSCTHistoriqueFrame2GrilleRECT_REFERENCE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colSCTHistoriqueFrame2GrilleRECT_REFERENCE.OptionsColumn.ReadOnly = True
        colSCTHistoriqueFrame2GrilleRECT_REFERENCE.OptionsColumn.ShowInCustomizationForm = False
        colSCTHistoriqueFrame2GrilleRECT_REFERENCE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSCTHistoriqueFrame2GrilleRECT_REFERENCE.Visible = True
        colSCTHistoriqueFrame2GrilleRECT_REFERENCE.VisibleIndex = 8
        colSCTHistoriqueFrame2GrilleRECT_REFERENCE.Width = 170
        '
        'colSCTHistoriqueFrame2GrilleCODE_OPE
        '
        colSCTHistoriqueFrame2GrilleCODE_OPE.Caption = "Type"
        ' No Width or UnboundType is set for this column, so it keeps the grid's defaults, unlike
        ' the other visible columns.
        colSCTHistoriqueFrame2GrilleCODE_OPE.Name = "colSCTHistoriqueFrame2GrilleCODE_OPE"
        colSCTHistoriqueFrame2GrilleCODE_OPE.OptionsColumn.AllowEdit = False
        colSCTHistoriqueFrame2GrilleCODE_OPE.Visible = True
        colSCTHistoriqueFrame2GrilleCODE_OPE.VisibleIndex = 0
        ' FieldName is assigned after Visible here, which works because the binding is resolved
        ' when the view refreshes at EndInit.
        colSCTHistoriqueFrame2GrilleCODE_OPE.FieldName = "CODE_OPE"

        '
        'colSCTHistoriqueFrame2GrilleCATEGORY_PURPOSE
        '
        colSCTHistoriqueFrame2GrilleCATEGORY_PURPOSE.Caption = "Type de Service"
        colSCTHistoriqueFrame2GrilleCATEGORY_PURPOSE.Name = "colSCTHistoriqueFrame2GrilleCATEGORY_PURPOSE"
        colSCTHistoriqueFrame2GrilleCATEGORY_PURPOSE.OptionsColumn.AllowEdit = False
        colSCTHistoriqueFrame2GrilleCATEGORY_PURPOSE.Visible = True
        ' The last three columns take VisibleIndex 9 and 10 and width 170, placing them after the
        ' reference column at the right end of the grid.
        colSCTHistoriqueFrame2GrilleCATEGORY_PURPOSE.VisibleIndex = 9
        colSCTHistoriqueFrame2GrilleCATEGORY_PURPOSE.Width = 170
        colSCTHistoriqueFrame2GrilleCATEGORY_PURPOSE.FieldName = "CATEGORY_PURPOSE"
        '
        'colSCTHistoriqueFrame2GrilleHIGH_PRIORITY
        '
        colSCTHistoriqueFrame2GrilleHIGH_PRIORITY.Caption = "Priorité"
        colSCTHistoriqueFrame2GrilleHIGH_PRIORITY.Name = "colSCTHistoriqueFrame2GrilleHIGH_PRIORITY"
        colSCTHistoriqueFrame2GrilleHIGH_PRIORITY.OptionsColumn.AllowEdit = False
        colSCTHistoriqueFrame2GrilleHIGH_PRIORITY.Visible = True
        colSCTHistoriqueFrame2GrilleHIGH_PRIORITY.VisibleIndex = 10
        colSCTHistoriqueFrame2GrilleHIGH_PRIORITY.Width = 170
        ' Bound to the HIGH_PRIORITY field and shown under the caption "Priorité".
        colSCTHistoriqueFrame2GrilleHIGH_PRIORITY.FieldName = "HIGH_PRIORITY"


        ' The grid joins the panel only after every setting is in place; since Dock is Fill, it
        ' takes the panel's whole client area.
        General.gfrmMainForm.kpFrame2_SCT7.Controls.Add(gcFrame2SCTHistorique)
        ' EndInit on the grid and then the view applies the deferred settings; each must pair with
        ' the BeginInit above, or the control stays in initialization mode.
        CType(gcFrame2SCTHistorique, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2SCTHistorique, System.ComponentModel.ISupportInitialize).EndInit()

        ' ResumeLayout(True) resumes layout and forces it at once, so the docked grid is sized to
        ' the panel immediately.
        General.gfrmMainForm.kpFrame2_SCT7.ResumeLayout(True)
    End Sub
End Module
