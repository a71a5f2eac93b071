' Builds a read-only DevExpress grid that lists beneficiaries with their transfer amounts, and
' docks it into the main form's kpFrame2_RFT5 panel. Each call creates a new GridControl, a new
' GridView and fifteen new GridColumn objects, and stores them in shared variables, so later code
' that uses those variables sees the grid from the latest call. All setup runs between
' BeginInit/SuspendLayout and EndInit/ResumeLayout, so the control and the panel process the
' property changes once at the end rather than after each assignment. Seven columns are shown to
' the user, and eight hidden columns only carry row values that can be read by field name.
Imports Newtonsoft.Json.Linq
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Partial Module DataGrid1

    ''' <summary>
    ''' This sub dereferences gfrmMainForm, its kpFrame2_RFT5 panel and its cmsGCFrame2 menu without
    ''' checking them, so the main form must already be built. If any of them is Nothing, a
    ''' NullReferenceException is raised partway through the setup.
    ''' </summary>
    Public Sub CreerGrilleMT101_GROUPE_BENEF()
        ' The new grid and view replace whatever objects these variables held before. The view is
        ' linked to the grid further down in three ways: through MainView, through ViewCollection
        ' and through its own GridControl property.
        gcFrame2MT101GroupeDeBenef = New DevExpress.XtraGrid.GridControl()
        gvFrame2MT101GroupeDeBenef = New DevExpress.XtraGrid.Views.Grid.GridView()
        ' The columns are all created before any property is set so that the Columns.AddRange call
        ' below can list them together. Creation order has no effect on display order, which comes
        ' only from each VisibleIndex.
        colMT101GroupeDeBenefFrame2GrilleID_LIGNE = New DevExpress.XtraGrid.Columns.GridColumn()
        colMT101GroupeDeBenefFrame2GrilleBENEF_CODE = New DevExpress.XtraGrid.Columns.GridColumn()
        colMT101GroupeDeBenefFrame2GrilleVIR_RS = New DevExpress.XtraGrid.Columns.GridColumn()
        colMT101GroupeDeBenefFrame2GrilleBENEF_CODEPAYS = New DevExpress.XtraGrid.Columns.GridColumn()
        colMT101GroupeDeBenefFrame2GrilleBQE_NOM = New DevExpress.XtraGrid.Columns.GridColumn()
        colMT101GroupeDeBenefFrame2GrilleVIR_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn()
        colMT101GroupeDeBenefFrame2GrilleVIR_AGENCE = New DevExpress.XtraGrid.Columns.GridColumn()
        colMT101GroupeDeBenefFrame2GrilleDOB_IBAN = New DevExpress.XtraGrid.Columns.GridColumn()
        colMT101GroupeDeBenefFrame2GrilleBENEF_REF_OPE = New DevExpress.XtraGrid.Columns.GridColumn()
        colMT101GroupeDeBenefFrame2GrilleID_BENEF = New DevExpress.XtraGrid.Columns.GridColumn()
        colMT101GroupeDeBenefFrame2GrilleDOB_CODE = New DevExpress.XtraGrid.Columns.GridColumn()
        colMT101GroupeDeBenefFrame2GrilleVIR_REPERE = New DevExpress.XtraGrid.Columns.GridColumn()
        colMT101GroupeDeBenefFrame2GrilleVIR_DEVISE = New DevExpress.XtraGrid.Columns.GridColumn()
        colMT101GroupeDeBenefFrame2GrilleVIR_NBDECIMALE = New DevExpress.XtraGrid.Columns.GridColumn()
        colMT101GroupeDeBenefFrame2GrilleID_BANQUE = New DevExpress.XtraGrid.Columns.GridColumn()

        ' BeginInit on both the grid and the view defers their internal updates until the matching
        ' EndInit calls at the end. Without it, each assignment below could trigger a refresh of a
        ' view that is only half configured.
        DirectCast(gcFrame2MT101GroupeDeBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(gvFrame2MT101GroupeDeBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Suspending the panel's layout stops it from rearranging its children when the docked
        ' grid is added. The ResumeLayout call at the end then applies a single layout pass.
        gfrmMainForm.kpFrame2_RFT5.SuspendLayout()

        ' Right-clicking anywhere on the grid opens the main form's cmsGCFrame2 context menu.
        gcFrame2MT101GroupeDeBenef.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        ' With Dock set to Fill, the panel sizes the grid to its own client area. The Location and
        ' Size assigned next therefore only hold until the panel performs its layout.
        gcFrame2MT101GroupeDeBenef.Dock = DockStyle.Fill
        gcFrame2MT101GroupeDeBenef.Location = New System.Drawing.Point(0, 0)
        gcFrame2MT101GroupeDeBenef.MainView = gvFrame2MT101GroupeDeBenef
        gcFrame2MT101GroupeDeBenef.Margin = New System.Windows.Forms.Padding(0)
        ' Giving the grid a Name lets it be found by that key in the panel's Controls collection
        ' once it has been added.
        gcFrame2MT101GroupeDeBenef.Name = "gcFrame2MT101GroupeDeBenef"
        gcFrame2MT101GroupeDeBenef.Size = New System.Drawing.Size(1047, 346)
        gcFrame2MT101GroupeDeBenef.TabIndex = 6
        ' ViewCollection registers the view with the grid, while MainView, set above, chooses
        ' which registered view is actually displayed.
        gcFrame2MT101GroupeDeBenef.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2MT101GroupeDeBenef})
        gvFrame2MT101GroupeDeBenef.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' This AddRange order only fixes the order of the view's Columns collection. Columns that
        ' are never marked Visible remain in the collection, so their values can still be read per
        ' row by field name even though no cell shows them.
        gvFrame2MT101GroupeDeBenef.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colMT101GroupeDeBenefFrame2GrilleID_LIGNE, colMT101GroupeDeBenefFrame2GrilleBENEF_CODE, colMT101GroupeDeBenefFrame2GrilleVIR_RS, colMT101GroupeDeBenefFrame2GrilleBENEF_CODEPAYS, colMT101GroupeDeBenefFrame2GrilleBQE_NOM, colMT101GroupeDeBenefFrame2GrilleVIR_MONTANT, colMT101GroupeDeBenefFrame2GrilleVIR_AGENCE, colMT101GroupeDeBenefFrame2GrilleDOB_IBAN, colMT101GroupeDeBenefFrame2GrilleBENEF_REF_OPE, colMT101GroupeDeBenefFrame2GrilleID_BENEF, colMT101GroupeDeBenefFrame2GrilleDOB_CODE, colMT101GroupeDeBenefFrame2GrilleVIR_REPERE, colMT101GroupeDeBenefFrame2GrilleVIR_DEVISE, colMT101GroupeDeBenefFrame2GrilleVIR_NBDECIMALE, colMT101GroupeDeBenefFrame2GrilleID_BANQUE})
        gvFrame2MT101GroupeDeBenef.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        gvFrame2MT101GroupeDeBenef.GridControl = gcFrame2MT101GroupeDeBenef
        gvFrame2MT101GroupeDeBenef.Name = "gvFrame2MT101GroupeDeBenef"
        ' This text is drawn in the new-item row whenever that row is displayed. It has no effect
        ' on ordinary data rows.
        gvFrame2MT101GroupeDeBenef.NewItemRowText = "Aucun élément n'est sélectionné"
        ' Incremental search lets the user type to jump to the first row whose text in the focused
        ' column starts with the typed characters. The hidden columns turn this option off for
        ' themselves below.
        gvFrame2MT101GroupeDeBenef.OptionsBehavior.AllowIncrementalSearch = True
        ' Setting Editable to False at view level blocks in-place editing of every cell. This
        ' applies on top of the AllowEdit and ReadOnly settings on each column.
        gvFrame2MT101GroupeDeBenef.OptionsBehavior.Editable = False
        ' Saved layouts record this version string. When a stored layout with a different version
        ' is restored, DevExpress raises its layout-upgrade event, so changing this value marks
        ' previously saved layouts as outdated.
        gvFrame2MT101GroupeDeBenef.OptionsLayout.LayoutVersion = "1"
        ' With the focused-cell appearance turned off, the focused row is highlighted as a whole.
        ' The CellFocus rectangle set above still outlines the current cell.
        gvFrame2MT101GroupeDeBenef.OptionsSelection.EnableAppearanceFocusedCell = False
        ' MultiSelect lets Ctrl and Shift clicks select several rows at once, and the view's
        ' GetSelectedRows then returns all of their handles.
        gvFrame2MT101GroupeDeBenef.OptionsSelection.MultiSelect = True
        ' Hiding the group panel removes the area where headers are dragged to group rows. The
        ' AllowGroup settings on individual columns also keep several columns out of grouping.
        gvFrame2MT101GroupeDeBenef.OptionsView.ShowGroupPanel = False
        ' ShowIndicator set to False removes the narrow row-indicator strip at the left edge of
        ' the grid.
        gvFrame2MT101GroupeDeBenef.OptionsView.ShowIndicator = False
        ' AllowFilter set to False removes the filter buttons from the column headers, so users
        ' cannot narrow down the listed rows.
        gvFrame2MT101GroupeDeBenef.OptionsCustomization.AllowFilter = False
        ' The "Skin" paint style draws the view with the application's currently active skin.
        gvFrame2MT101GroupeDeBenef.PaintStyleName = "Skin"
        ' This caption appears only if the view's caption bar is shown, and this sub does not turn
        ' that bar on.
        gvFrame2MT101GroupeDeBenef.ViewCaption = "Portefeuille"
        ' ID_LIGNE is a hidden column that is fully locked down. It is never set Visible, cannot
        ' be focused, moved, resized or searched, and is excluded from the customization form, so
        ' the user has no way to display it.
        colMT101GroupeDeBenefFrame2GrilleID_LIGNE.Caption = "ID_LIGNE"
        ' FieldName is the key that links this column to a row value. It is also the name used to
        ' read that value per row.
        colMT101GroupeDeBenefFrame2GrilleID_LIGNE.FieldName = "ID_LIGNE"
        colMT101GroupeDeBenefFrame2GrilleID_LIGNE.Name = "colMT101GroupeDeBenefFrame2GrilleID_LIGNE"
        colMT101GroupeDeBenefFrame2GrilleID_LIGNE.OptionsColumn.AllowEdit = False
        colMT101GroupeDeBenefFrame2GrilleID_LIGNE.OptionsColumn.AllowFocus = False
        colMT101GroupeDeBenefFrame2GrilleID_LIGNE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colMT101GroupeDeBenefFrame2GrilleID_LIGNE.OptionsColumn.AllowIncrementalSearch = False
        colMT101GroupeDeBenefFrame2GrilleID_LIGNE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colMT101GroupeDeBenefFrame2GrilleID_LIGNE.OptionsColumn.AllowMove = False
        colMT101GroupeDeBenefFrame2GrilleID_LIGNE.OptionsColumn.AllowSize = False
        colMT101GroupeDeBenefFrame2GrilleID_LIGNE.OptionsColumn.FixedWidth = True
        colMT101GroupeDeBenefFrame2GrilleID_LIGNE.OptionsColumn.ReadOnly = True
        colMT101GroupeDeBenefFrame2GrilleID_LIGNE.OptionsColumn.ShowCaption = False
        colMT101GroupeDeBenefFrame2GrilleID_LIGNE.OptionsColumn.ShowInCustomizationForm = False
        ' UnboundType sets the value type the column declares, which is Integer here.
        colMT101GroupeDeBenefFrame2GrilleID_LIGNE.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        ' UseTextOptions must be True for the HAlignment on the next line to take effect. Near
        ' aligns the beneficiary code to the left edge in a left-to-right layout.
        colMT101GroupeDeBenefFrame2GrilleBENEF_CODE.AppearanceCell.Options.UseTextOptions = True
        colMT101GroupeDeBenefFrame2GrilleBENEF_CODE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colMT101GroupeDeBenefFrame2GrilleBENEF_CODE.Caption = "Code bénéficiaire"
        colMT101GroupeDeBenefFrame2GrilleBENEF_CODE.FieldName = "BENEF_CODE"
        ' The seven visible widths (192, 174, 79, 123, 132, 209 and 134) add up to 1043 px, just
        ' under the grid's initial width of 1047 px. Because the view keeps its default automatic
        ' column width, these widths act as proportions: if the panel makes the grid 2094 px wide,
        ' each column grows to about twice its width. When the grid shrinks, each column stops at
        ' its MinWidth, which is 110 px here.
        colMT101GroupeDeBenefFrame2GrilleBENEF_CODE.MinWidth = 110
        colMT101GroupeDeBenefFrame2GrilleBENEF_CODE.Name = "colMT101GroupeDeBenefFrame2GrilleBENEF_CODE"
        colMT101GroupeDeBenefFrame2GrilleBENEF_CODE.OptionsColumn.AllowEdit = False
        colMT101GroupeDeBenefFrame2GrilleBENEF_CODE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colMT101GroupeDeBenefFrame2GrilleBENEF_CODE.Visible = True
        ' The VisibleIndex values from 0 to 6 set the left-to-right order of the shown columns:
        ' code, name, country, bank, amount, account label and reference.
        colMT101GroupeDeBenefFrame2GrilleBENEF_CODE.VisibleIndex = 0
        colMT101GroupeDeBenefFrame2GrilleBENEF_CODE.Width = 192
        colMT101GroupeDeBenefFrame2GrilleVIR_RS.Caption = "Nom ou raison sociale"
        colMT101GroupeDeBenefFrame2GrilleVIR_RS.FieldName = "VIR_RS"
        colMT101GroupeDeBenefFrame2GrilleVIR_RS.MinWidth = 130
        colMT101GroupeDeBenefFrame2GrilleVIR_RS.Name = "colMT101GroupeDeBenefFrame2GrilleVIR_RS"
        colMT101GroupeDeBenefFrame2GrilleVIR_RS.OptionsColumn.AllowEdit = False
        colMT101GroupeDeBenefFrame2GrilleVIR_RS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colMT101GroupeDeBenefFrame2GrilleVIR_RS.Visible = True
        colMT101GroupeDeBenefFrame2GrilleVIR_RS.VisibleIndex = 1
        colMT101GroupeDeBenefFrame2GrilleVIR_RS.Width = 174
        colMT101GroupeDeBenefFrame2GrilleBENEF_CODEPAYS.Caption = "Code pays"
        colMT101GroupeDeBenefFrame2GrilleBENEF_CODEPAYS.FieldName = "BENEF_CODEPAYS"
        colMT101GroupeDeBenefFrame2GrilleBENEF_CODEPAYS.MinWidth = 75
        colMT101GroupeDeBenefFrame2GrilleBENEF_CODEPAYS.Name = "colMT101GroupeDeBenefFrame2GrilleBENEF_CODEPAYS"
        colMT101GroupeDeBenefFrame2GrilleBENEF_CODEPAYS.OptionsColumn.AllowEdit = False
        ' AllowGroup set to False keeps the country code out of grouping. AllowMerge set to False
        ' opts the column out of cell merging.
        colMT101GroupeDeBenefFrame2GrilleBENEF_CODEPAYS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colMT101GroupeDeBenefFrame2GrilleBENEF_CODEPAYS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        ' With ReadOnly set to True and AllowEdit set to False, a cell can still take focus and be
        ' copied, but its value cannot be changed.
        colMT101GroupeDeBenefFrame2GrilleBENEF_CODEPAYS.OptionsColumn.ReadOnly = True
        colMT101GroupeDeBenefFrame2GrilleBENEF_CODEPAYS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colMT101GroupeDeBenefFrame2GrilleBENEF_CODEPAYS.Visible = True
        colMT101GroupeDeBenefFrame2GrilleBENEF_CODEPAYS.VisibleIndex = 2
        colMT101GroupeDeBenefFrame2GrilleBENEF_CODEPAYS.Width = 79
        colMT101GroupeDeBenefFrame2GrilleBQE_NOM.Caption = "Banque"
        colMT101GroupeDeBenefFrame2GrilleBQE_NOM.FieldName = "BQE_NOM"
        colMT101GroupeDeBenefFrame2GrilleBQE_NOM.MinWidth = 65
        colMT101GroupeDeBenefFrame2GrilleBQE_NOM.Name = "colMT101GroupeDeBenefFrame2GrilleBQE_NOM"
        colMT101GroupeDeBenefFrame2GrilleBQE_NOM.OptionsColumn.AllowEdit = False
        colMT101GroupeDeBenefFrame2GrilleBQE_NOM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colMT101GroupeDeBenefFrame2GrilleBQE_NOM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colMT101GroupeDeBenefFrame2GrilleBQE_NOM.OptionsColumn.ReadOnly = True
        colMT101GroupeDeBenefFrame2GrilleBQE_NOM.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colMT101GroupeDeBenefFrame2GrilleBQE_NOM.Visible = True
        colMT101GroupeDeBenefFrame2GrilleBQE_NOM.VisibleIndex = 3
        colMT101GroupeDeBenefFrame2GrilleBQE_NOM.Width = 123
        ' Both the cell and the header are right-aligned so that the "Montant" caption sits above
        ' the digits. Each alignment needs its own UseTextOptions set to True to take effect.
        colMT101GroupeDeBenefFrame2GrilleVIR_MONTANT.AppearanceCell.Options.UseTextOptions = True
        colMT101GroupeDeBenefFrame2GrilleVIR_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Far]
        colMT101GroupeDeBenefFrame2GrilleVIR_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        colMT101GroupeDeBenefFrame2GrilleVIR_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Far]
        colMT101GroupeDeBenefFrame2GrilleVIR_MONTANT.Caption = "Montant"
        ' "n" is the .NET numeric format with group separators and the current culture's default
        ' number of decimals. For example, 1234567.5 displays as 1,234,567.50 under en-US and as 1
        ' 234 567,50 under fr-FR.
        colMT101GroupeDeBenefFrame2GrilleVIR_MONTANT.DisplayFormat.FormatString = "n"
        colMT101GroupeDeBenefFrame2GrilleVIR_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colMT101GroupeDeBenefFrame2GrilleVIR_MONTANT.FieldName = "VIR_MONTANT"
        colMT101GroupeDeBenefFrame2GrilleVIR_MONTANT.MinWidth = 100
        colMT101GroupeDeBenefFrame2GrilleVIR_MONTANT.Name = "colMT101GroupeDeBenefFrame2GrilleVIR_MONTANT"
        colMT101GroupeDeBenefFrame2GrilleVIR_MONTANT.OptionsColumn.AllowEdit = False
        colMT101GroupeDeBenefFrame2GrilleVIR_MONTANT.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        ' AllowMove set to False stops the user from dragging the amount column to another
        ' position or dragging it off the header row to hide it.
        colMT101GroupeDeBenefFrame2GrilleVIR_MONTANT.OptionsColumn.AllowMove = False
        colMT101GroupeDeBenefFrame2GrilleVIR_MONTANT.OptionsColumn.ReadOnly = True
        ' A Decimal value type lets the "n" format above treat amounts as numbers rather than
        ' text.
        colMT101GroupeDeBenefFrame2GrilleVIR_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        colMT101GroupeDeBenefFrame2GrilleVIR_MONTANT.Visible = True
        colMT101GroupeDeBenefFrame2GrilleVIR_MONTANT.VisibleIndex = 4
        colMT101GroupeDeBenefFrame2GrilleVIR_MONTANT.Width = 132
        colMT101GroupeDeBenefFrame2GrilleVIR_AGENCE.Caption = "Libellé compte bancaire"
        colMT101GroupeDeBenefFrame2GrilleVIR_AGENCE.FieldName = "VIR_AGENCE"
        colMT101GroupeDeBenefFrame2GrilleVIR_AGENCE.MinWidth = 140
        colMT101GroupeDeBenefFrame2GrilleVIR_AGENCE.Name = "colMT101GroupeDeBenefFrame2GrilleVIR_AGENCE"
        colMT101GroupeDeBenefFrame2GrilleVIR_AGENCE.OptionsColumn.AllowEdit = False
        colMT101GroupeDeBenefFrame2GrilleVIR_AGENCE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colMT101GroupeDeBenefFrame2GrilleVIR_AGENCE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colMT101GroupeDeBenefFrame2GrilleVIR_AGENCE.OptionsColumn.ReadOnly = True
        ' ShowInCustomizationForm set to False keeps this column out of the column chooser, even
        ' though the column is visible.
        colMT101GroupeDeBenefFrame2GrilleVIR_AGENCE.OptionsColumn.ShowInCustomizationForm = False
        colMT101GroupeDeBenefFrame2GrilleVIR_AGENCE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colMT101GroupeDeBenefFrame2GrilleVIR_AGENCE.Visible = True
        colMT101GroupeDeBenefFrame2GrilleVIR_AGENCE.VisibleIndex = 5
        colMT101GroupeDeBenefFrame2GrilleVIR_AGENCE.Width = 209
        ' DOB_IBAN is given a Width but is never set Visible, so it stays hidden like the other
        ' internal columns. The width only matters if the column is ever displayed.
        colMT101GroupeDeBenefFrame2GrilleDOB_IBAN.Caption = "IBAN"
        colMT101GroupeDeBenefFrame2GrilleDOB_IBAN.FieldName = "DOB_IBAN"
        colMT101GroupeDeBenefFrame2GrilleDOB_IBAN.Name = "colMT101GroupeDeBenefFrame2GrilleDOB_IBAN"
        colMT101GroupeDeBenefFrame2GrilleDOB_IBAN.OptionsColumn.AllowEdit = False
        ' AllowFocus set to False makes keyboard navigation skip this column.
        colMT101GroupeDeBenefFrame2GrilleDOB_IBAN.OptionsColumn.AllowFocus = False
        colMT101GroupeDeBenefFrame2GrilleDOB_IBAN.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colMT101GroupeDeBenefFrame2GrilleDOB_IBAN.OptionsColumn.AllowIncrementalSearch = False
        colMT101GroupeDeBenefFrame2GrilleDOB_IBAN.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colMT101GroupeDeBenefFrame2GrilleDOB_IBAN.OptionsColumn.AllowMove = False
        colMT101GroupeDeBenefFrame2GrilleDOB_IBAN.OptionsColumn.AllowSize = False
        colMT101GroupeDeBenefFrame2GrilleDOB_IBAN.OptionsColumn.FixedWidth = True
        colMT101GroupeDeBenefFrame2GrilleDOB_IBAN.OptionsColumn.ReadOnly = True
        colMT101GroupeDeBenefFrame2GrilleDOB_IBAN.OptionsColumn.ShowCaption = False
        colMT101GroupeDeBenefFrame2GrilleDOB_IBAN.OptionsColumn.ShowInCustomizationForm = False
        colMT101GroupeDeBenefFrame2GrilleDOB_IBAN.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colMT101GroupeDeBenefFrame2GrilleDOB_IBAN.Width = 219
        ' BENEF_REF_OPE is the last visible column, at index 6. Like the other shown columns, it
        ' is read-only and excluded from cell merging.
        colMT101GroupeDeBenefFrame2GrilleBENEF_REF_OPE.Caption = "Référence"
        colMT101GroupeDeBenefFrame2GrilleBENEF_REF_OPE.FieldName = "BENEF_REF_OPE"
        colMT101GroupeDeBenefFrame2GrilleBENEF_REF_OPE.MinWidth = 75
        colMT101GroupeDeBenefFrame2GrilleBENEF_REF_OPE.Name = "colMT101GroupeDeBenefFrame2GrilleBENEF_REF_OPE"
        colMT101GroupeDeBenefFrame2GrilleBENEF_REF_OPE.OptionsColumn.AllowEdit = False
        colMT101GroupeDeBenefFrame2GrilleBENEF_REF_OPE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colMT101GroupeDeBenefFrame2GrilleBENEF_REF_OPE.OptionsColumn.ReadOnly = True
        colMT101GroupeDeBenefFrame2GrilleBENEF_REF_OPE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colMT101GroupeDeBenefFrame2GrilleBENEF_REF_OPE.Visible = True
        colMT101GroupeDeBenefFrame2GrilleBENEF_REF_OPE.VisibleIndex = 6
        colMT101GroupeDeBenefFrame2GrilleBENEF_REF_OPE.Width = 134
        ' ID_BENEF is hidden and locked down in the same way as ID_LIGNE. It cannot be focused,
        ' moved, resized, searched or chosen from the customization form.
        colMT101GroupeDeBenefFrame2GrilleID_BENEF.Caption = "ID_BENEF"
        colMT101GroupeDeBenefFrame2GrilleID_BENEF.FieldName = "ID_BENEF"
        colMT101GroupeDeBenefFrame2GrilleID_BENEF.Name = "colMT101GroupeDeBenefFrame2GrilleID_BENEF"
        colMT101GroupeDeBenefFrame2GrilleID_BENEF.OptionsColumn.AllowEdit = False
        colMT101GroupeDeBenefFrame2GrilleID_BENEF.OptionsColumn.AllowFocus = False
        colMT101GroupeDeBenefFrame2GrilleID_BENEF.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colMT101GroupeDeBenefFrame2GrilleID_BENEF.OptionsColumn.AllowIncrementalSearch = False
        colMT101GroupeDeBenefFrame2GrilleID_BENEF.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colMT101GroupeDeBenefFrame2GrilleID_BENEF.OptionsColumn.AllowMove = False
        colMT101GroupeDeBenefFrame2GrilleID_BENEF.OptionsColumn.AllowSize = False
        colMT101GroupeDeBenefFrame2GrilleID_BENEF.OptionsColumn.FixedWidth = True
        colMT101GroupeDeBenefFrame2GrilleID_BENEF.OptionsColumn.ReadOnly = True
        colMT101GroupeDeBenefFrame2GrilleID_BENEF.OptionsColumn.ShowCaption = False
        colMT101GroupeDeBenefFrame2GrilleID_BENEF.OptionsColumn.ShowInCustomizationForm = False
        ' DOB_CODE follows the same hidden, locked-down pattern. Its value can only be reached
        ' through its field name.
        colMT101GroupeDeBenefFrame2GrilleDOB_CODE.Caption = "DOB_CODE"
        colMT101GroupeDeBenefFrame2GrilleDOB_CODE.FieldName = "DOB_CODE"
        colMT101GroupeDeBenefFrame2GrilleDOB_CODE.Name = "colMT101GroupeDeBenefFrame2GrilleDOB_CODE"
        colMT101GroupeDeBenefFrame2GrilleDOB_CODE.OptionsColumn.AllowEdit = False
        colMT101GroupeDeBenefFrame2GrilleDOB_CODE.OptionsColumn.AllowFocus = False
        colMT101GroupeDeBenefFrame2GrilleDOB_CODE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colMT101GroupeDeBenefFrame2GrilleDOB_CODE.OptionsColumn.AllowIncrementalSearch = False
        colMT101GroupeDeBenefFrame2GrilleDOB_CODE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colMT101GroupeDeBenefFrame2GrilleDOB_CODE.OptionsColumn.AllowMove = False
        colMT101GroupeDeBenefFrame2GrilleDOB_CODE.OptionsColumn.AllowSize = False
        colMT101GroupeDeBenefFrame2GrilleDOB_CODE.OptionsColumn.FixedWidth = True
        colMT101GroupeDeBenefFrame2GrilleDOB_CODE.OptionsColumn.ReadOnly = True
        colMT101GroupeDeBenefFrame2GrilleDOB_CODE.OptionsColumn.ShowCaption = False
        colMT101GroupeDeBenefFrame2GrilleDOB_CODE.OptionsColumn.ShowInCustomizationForm = False
        ' VIR_REPERE is another hidden column that cannot be focused. It stays available per row
        ' only through its field name.
        colMT101GroupeDeBenefFrame2GrilleVIR_REPERE.Caption = "VIR_REPERE"
        colMT101GroupeDeBenefFrame2GrilleVIR_REPERE.FieldName = "VIR_REPERE"
        colMT101GroupeDeBenefFrame2GrilleVIR_REPERE.Name = "colMT101GroupeDeBenefFrame2GrilleVIR_REPERE"
        colMT101GroupeDeBenefFrame2GrilleVIR_REPERE.OptionsColumn.AllowEdit = False
        colMT101GroupeDeBenefFrame2GrilleVIR_REPERE.OptionsColumn.AllowFocus = False
        colMT101GroupeDeBenefFrame2GrilleVIR_REPERE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colMT101GroupeDeBenefFrame2GrilleVIR_REPERE.OptionsColumn.AllowIncrementalSearch = False
        colMT101GroupeDeBenefFrame2GrilleVIR_REPERE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colMT101GroupeDeBenefFrame2GrilleVIR_REPERE.OptionsColumn.AllowMove = False
        colMT101GroupeDeBenefFrame2GrilleVIR_REPERE.OptionsColumn.AllowSize = False
        colMT101GroupeDeBenefFrame2GrilleVIR_REPERE.OptionsColumn.FixedWidth = True
        colMT101GroupeDeBenefFrame2GrilleVIR_REPERE.OptionsColumn.ReadOnly = True
        colMT101GroupeDeBenefFrame2GrilleVIR_REPERE.OptionsColumn.ShowCaption = False
        colMT101GroupeDeBenefFrame2GrilleVIR_REPERE.OptionsColumn.ShowInCustomizationForm = False
        ' VIR_DEVISE is hidden and declares a String value type. Its value is reachable by field
        ' name but is never displayed.
        colMT101GroupeDeBenefFrame2GrilleVIR_DEVISE.Caption = "VIR_DEVISE"
        colMT101GroupeDeBenefFrame2GrilleVIR_DEVISE.FieldName = "VIR_DEVISE"
        colMT101GroupeDeBenefFrame2GrilleVIR_DEVISE.Name = "colMT101GroupeDeBenefFrame2GrilleVIR_DEVISE"
        colMT101GroupeDeBenefFrame2GrilleVIR_DEVISE.OptionsColumn.AllowEdit = False
        colMT101GroupeDeBenefFrame2GrilleVIR_DEVISE.OptionsColumn.AllowFocus = False
        colMT101GroupeDeBenefFrame2GrilleVIR_DEVISE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colMT101GroupeDeBenefFrame2GrilleVIR_DEVISE.OptionsColumn.AllowIncrementalSearch = False
        colMT101GroupeDeBenefFrame2GrilleVIR_DEVISE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colMT101GroupeDeBenefFrame2GrilleVIR_DEVISE.OptionsColumn.AllowMove = False
        colMT101GroupeDeBenefFrame2GrilleVIR_DEVISE.OptionsColumn.AllowSize = False
        colMT101GroupeDeBenefFrame2GrilleVIR_DEVISE.OptionsColumn.FixedWidth = True
        colMT101GroupeDeBenefFrame2GrilleVIR_DEVISE.OptionsColumn.ReadOnly = True
        colMT101GroupeDeBenefFrame2GrilleVIR_DEVISE.OptionsColumn.ShowCaption = False
        colMT101GroupeDeBenefFrame2GrilleVIR_DEVISE.OptionsColumn.ShowInCustomizationForm = False
        colMT101GroupeDeBenefFrame2GrilleVIR_DEVISE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        ' VIR_NBDECIMALE is hidden and declares an Integer value type. The amount column's "n"
        ' format does not read it.
        colMT101GroupeDeBenefFrame2GrilleVIR_NBDECIMALE.Caption = "VIR_NBDECIMALE"
        colMT101GroupeDeBenefFrame2GrilleVIR_NBDECIMALE.FieldName = "VIR_NBDECIMALE"
        colMT101GroupeDeBenefFrame2GrilleVIR_NBDECIMALE.Name = "colMT101GroupeDeBenefFrame2GrilleVIR_NBDECIMALE"
        colMT101GroupeDeBenefFrame2GrilleVIR_NBDECIMALE.OptionsColumn.AllowEdit = False
        colMT101GroupeDeBenefFrame2GrilleVIR_NBDECIMALE.OptionsColumn.AllowFocus = False
        colMT101GroupeDeBenefFrame2GrilleVIR_NBDECIMALE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colMT101GroupeDeBenefFrame2GrilleVIR_NBDECIMALE.OptionsColumn.AllowIncrementalSearch = False
        colMT101GroupeDeBenefFrame2GrilleVIR_NBDECIMALE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colMT101GroupeDeBenefFrame2GrilleVIR_NBDECIMALE.OptionsColumn.AllowMove = False
        colMT101GroupeDeBenefFrame2GrilleVIR_NBDECIMALE.OptionsColumn.AllowSize = False
        colMT101GroupeDeBenefFrame2GrilleVIR_NBDECIMALE.OptionsColumn.FixedWidth = True
        colMT101GroupeDeBenefFrame2GrilleVIR_NBDECIMALE.OptionsColumn.ReadOnly = True
        colMT101GroupeDeBenefFrame2GrilleVIR_NBDECIMALE.OptionsColumn.ShowCaption = False
        colMT101GroupeDeBenefFrame2GrilleVIR_NBDECIMALE.OptionsColumn.ShowInCustomizationForm = False
        colMT101GroupeDeBenefFrame2GrilleVIR_NBDECIMALE.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        ' ID_BANQUE is the last hidden column and has the same restrictions as the other internal
        ' ones.
        colMT101GroupeDeBenefFrame2GrilleID_BANQUE.Caption = "ID_BANQUE"
        colMT101GroupeDeBenefFrame2GrilleID_BANQUE.FieldName = "ID_BANQUE"
        colMT101GroupeDeBenefFrame2GrilleID_BANQUE.Name = "colMT101GroupeDeBenefFrame2GrilleID_BANQUE"
        colMT101GroupeDeBenefFrame2GrilleID_BANQUE.OptionsColumn.AllowEdit = False
        colMT101GroupeDeBenefFrame2GrilleID_BANQUE.OptionsColumn.AllowFocus = False
        colMT101GroupeDeBenefFrame2GrilleID_BANQUE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colMT101GroupeDeBenefFrame2GrilleID_BANQUE.OptionsColumn.AllowIncrementalSearch = False
        colMT101GroupeDeBenefFrame2GrilleID_BANQUE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colMT101GroupeDeBenefFrame2GrilleID_BANQUE.OptionsColumn.AllowMove = False
        colMT101GroupeDeBenefFrame2GrilleID_BANQUE.OptionsColumn.AllowSize = False
        colMT101GroupeDeBenefFrame2GrilleID_BANQUE.OptionsColumn.FixedWidth = True
        colMT101GroupeDeBenefFrame2GrilleID_BANQUE.OptionsColumn.ReadOnly = True
        colMT101GroupeDeBenefFrame2GrilleID_BANQUE.OptionsColumn.ShowCaption = False
        colMT101GroupeDeBenefFrame2GrilleID_BANQUE.OptionsColumn.ShowInCustomizationForm = False
        ' Adding the grid to the panel while layout is suspended lets Dock Fill take effect in the
        ' single layout pass at the end. From this point the panel holds the grid as a child
        ' control, so disposing the panel also disposes the grid.
        gfrmMainForm.kpFrame2_RFT5.Controls.Add(gcFrame2MT101GroupeDeBenef)


        ' These EndInit calls close the deferred initialisation opened by the two BeginInit calls
        ' near the top. The grid and view then apply their columns and options all at once.
        DirectCast(gcFrame2MT101GroupeDeBenef, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(gvFrame2MT101GroupeDeBenef, System.ComponentModel.ISupportInitialize).EndInit()
        ' Passing True to ResumeLayout lifts the suspension and performs the pending layout
        ' immediately. This sizes the new grid to fill the panel right away.
        gfrmMainForm.kpFrame2_RFT5.ResumeLayout(True)

    End Sub

End Module
