' Builds a read-only, multi-select DevExpress grid in code and docks it inside
' gfrmMainForm.kpFrame2_85, where it lists beneficiary rows by code, name, country code, bank,
' amount, account label and reference. The single sub creates a GridControl, its GridView and
' fifteen GridColumn objects, and stores each one in a module variable. Seven columns are shown in
' a fixed left-to-right order. The other eight (ID_LIGNE, DOB_IBAN, ID_BENEF, DOB_CODE,
' VIR_REPERE, VIR_DEVISE, VIR_NBDECIMALE, ID_BANQUE) stay hidden but remain in the view, so their
' values still travel with each row. All properties are set between BeginInit/SuspendLayout and
' EndInit/ResumeLayout, so the control is laid out once, after it is fully configured.
Imports TurboDLL
Imports DevExpress.Utils
Imports DevExpress.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Columns

Partial Module DataGrid1

    ''' <summary>
    ''' Call this only after the main form and its panel kpFrame2_85 exist, because both the grid's
    ''' parent and its context menu come from gfrmMainForm. Each call creates a new grid and adds it
    ''' to the panel's Controls. The module variables then refer to the newest grid and columns.
    ''' </summary>
    Public Sub CreerGrilleVIRINT_GROUPE_BENEF()

        ' The grid and view are created before any property is set because the blocks below link
        ' them in both directions. The control's MainView is the view, the view's GridControl is
        ' the control, and the view's column list receives all fifteen columns at once.
        gcFrame2VirIntGroupeDeBenef = New DevExpress.XtraGrid.GridControl
        gvFrame2VirIntGroupeDeBenef = New DevExpress.XtraGrid.Views.Grid.GridView
        ' There is one column object per field the view carries. Each is configured in its own
        ' block below and then handed to the view by Columns.AddRange.
        colVirIntGroupeDeBenefFrame2GrilleID_LIGNE = New GridColumn
        colVirIntGroupeDeBenefFrame2GrilleBENEF_CODE = New GridColumn
        colVirIntGroupeDeBenefFrame2GrilleVIR_RS = New GridColumn
        colVirIntGroupeDeBenefFrame2GrilleBENEF_CODEPAYS = New GridColumn
        colVirIntGroupeDeBenefFrame2GrilleBQE_NOM = New GridColumn
        colVirIntGroupeDeBenefFrame2GrilleVIR_MONTANT = New GridColumn
        colVirIntGroupeDeBenefFrame2GrilleVIR_AGENCE = New GridColumn
        colVirIntGroupeDeBenefFrame2GrilleDOB_IBAN = New GridColumn
        colVirIntGroupeDeBenefFrame2GrilleBENEF_REF_OPE = New GridColumn
        colVirIntGroupeDeBenefFrame2GrilleID_BENEF = New GridColumn
        colVirIntGroupeDeBenefFrame2GrilleDOB_CODE = New GridColumn
        colVirIntGroupeDeBenefFrame2GrilleVIR_REPERE = New GridColumn
        colVirIntGroupeDeBenefFrame2GrilleVIR_DEVISE = New GridColumn
        colVirIntGroupeDeBenefFrame2GrilleVIR_NBDECIMALE = New GridColumn
        colVirIntGroupeDeBenefFrame2GrilleID_BANQUE = New GridColumn

        ' BeginInit tells both DevExpress objects to defer interdependent settings until EndInit.
        ' This means the order of assignments below does not matter, and the view is not rebuilt
        ' after every property. Each BeginInit must be matched by the EndInit at the end of the
        ' sub.
        CType(gcFrame2VirIntGroupeDeBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2VirIntGroupeDeBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The parent panel's layout is suspended so that adding the docked grid does not start a
        ' layout pass before the grid is fully configured. The ResumeLayout(True) at the end
        ' carries out that pending pass.
        gfrmMainForm.kpFrame2_85.SuspendLayout()
        '
        'gcFrame2VirIntGroupeDeBenef
        '
        gcFrame2VirIntGroupeDeBenef.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        ' With Dock set to Fill, the parent panel decides the grid's bounds. The Location and Size
        ' below are therefore only starting values, which the layout pass after ResumeLayout
        ' replaces with the panel's client area. The shared cmsGCFrame2 menu assigned above opens
        ' on a right-click anywhere in the grid.
        gcFrame2VirIntGroupeDeBenef.Dock = System.Windows.Forms.DockStyle.Fill
        gcFrame2VirIntGroupeDeBenef.Location = New System.Drawing.Point(0, 0)
        ' MainView decides which view the control paints. The same view is also added to
        ' ViewCollection below and points back to this control through its own GridControl
        ' property, so the pairing is consistent from both sides.
        gcFrame2VirIntGroupeDeBenef.MainView = gvFrame2VirIntGroupeDeBenef
        gcFrame2VirIntGroupeDeBenef.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2VirIntGroupeDeBenef.Name = "gcFrame2VirIntGroupeDeBenef"
        ' The starting width of 1047 is close to the sum of the seven visible column widths:
        ' 192+174+79+123+132+209+134 = 1043. At this size the designed column widths fit with
        ' almost no stretching.
        gcFrame2VirIntGroupeDeBenef.Size = New System.Drawing.Size(1047, 346)
        gcFrame2VirIntGroupeDeBenef.TabIndex = 6
        gcFrame2VirIntGroupeDeBenef.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2VirIntGroupeDeBenef})

        '
        'gvFrame2VirIntGroupeDeBenef
        '
        gvFrame2VirIntGroupeDeBenef.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The order of this array is the order of the Columns collection, not the on-screen order.
        ' Only columns with Visible = True appear, sorted by VisibleIndex 0 through 6. Hidden
        ' columns keep their cell values, which can still be read by field name for the focused or
        ' selected rows.
        gvFrame2VirIntGroupeDeBenef.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colVirIntGroupeDeBenefFrame2GrilleID_LIGNE, colVirIntGroupeDeBenefFrame2GrilleBENEF_CODE, colVirIntGroupeDeBenefFrame2GrilleVIR_RS, colVirIntGroupeDeBenefFrame2GrilleBENEF_CODEPAYS, colVirIntGroupeDeBenefFrame2GrilleBQE_NOM, colVirIntGroupeDeBenefFrame2GrilleVIR_MONTANT, colVirIntGroupeDeBenefFrame2GrilleVIR_AGENCE, colVirIntGroupeDeBenefFrame2GrilleDOB_IBAN, colVirIntGroupeDeBenefFrame2GrilleBENEF_REF_OPE, colVirIntGroupeDeBenefFrame2GrilleID_BENEF, colVirIntGroupeDeBenefFrame2GrilleDOB_CODE, colVirIntGroupeDeBenefFrame2GrilleVIR_REPERE, colVirIntGroupeDeBenefFrame2GrilleVIR_DEVISE, colVirIntGroupeDeBenefFrame2GrilleVIR_NBDECIMALE, colVirIntGroupeDeBenefFrame2GrilleID_BANQUE})
        ' RowFocus draws the focus rectangle around the whole row. With
        ' EnableAppearanceFocusedCell turned off two lines below, the focused row is highlighted
        ' as one unit instead of picking out a single cell.
        gvFrame2VirIntGroupeDeBenef.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        gvFrame2VirIntGroupeDeBenef.GridControl = gcFrame2VirIntGroupeDeBenef
        gvFrame2VirIntGroupeDeBenef.Name = "gvFrame2VirIntGroupeDeBenef"
        gvFrame2VirIntGroupeDeBenef.NewItemRowText = "Aucun élément n'est sélectionné"
        ' Incremental search lets a user type to jump to a matching row in the focused column. The
        ' hidden columns switch it off individually, and because they also refuse focus, search
        ' runs on the visible columns.
        gvFrame2VirIntGroupeDeBenef.OptionsBehavior.AllowIncrementalSearch = True
        ' Editable = False makes the whole view read-only. The per-column AllowEdit = False and
        ' ReadOnly = True flags keep each column uneditable even if this view-level switch is
        ' turned on later.
        gvFrame2VirIntGroupeDeBenef.OptionsBehavior.Editable = False
        ' Saved layouts carry this version string. When a layout saved under a different version
        ' is restored, the view raises its LayoutUpgrade event, so the value matters whenever the
        ' column set changes.
        gvFrame2VirIntGroupeDeBenef.OptionsLayout.LayoutVersion = "1"
        gvFrame2VirIntGroupeDeBenef.OptionsSelection.EnableAppearanceFocusedCell = False
        ' MultiSelect lets the user select several rows with Ctrl or Shift. Code acting on the
        ' user's choice has to look at the selected row handles, not just the focused row.
        gvFrame2VirIntGroupeDeBenef.OptionsSelection.MultiSelect = True
        ' The group panel and the row indicator are hidden, and header filtering is turned off two
        ' lines below. The grid therefore shows only column headers and data rows, while
        ' header-click sorting stays at its default.
        gvFrame2VirIntGroupeDeBenef.OptionsView.ShowGroupPanel = False
        gvFrame2VirIntGroupeDeBenef.OptionsView.ShowIndicator = False
        gvFrame2VirIntGroupeDeBenef.OptionsCustomization.AllowFilter = False
        ' The Skin paint style makes the view draw itself with the application's active DevExpress
        ' skin.
        gvFrame2VirIntGroupeDeBenef.PaintStyleName = "Skin"
        gvFrame2VirIntGroupeDeBenef.ViewCaption = "Portefeuille"
        '
        'colVirIntGroupeDeBenefFrame2GrilleID_LIGNE
        '
        colVirIntGroupeDeBenefFrame2GrilleID_LIGNE.Caption = "ID_LIGNE"
        ' ID_LIGNE is never given Visible = True, and a column created in code starts hidden, so
        ' it does not appear. With AllowFocus, AllowMove, AllowSize, ShowCaption and
        ' ShowInCustomizationForm all off, the user cannot navigate to it, resize it or restore it
        ' from the column chooser. The other hidden columns repeat this same pattern.
        colVirIntGroupeDeBenefFrame2GrilleID_LIGNE.FieldName = "ID_LIGNE"
        colVirIntGroupeDeBenefFrame2GrilleID_LIGNE.Name = "colVirIntGroupeDeBenefFrame2GrilleID_LIGNE"
        colVirIntGroupeDeBenefFrame2GrilleID_LIGNE.OptionsColumn.AllowEdit = False
        colVirIntGroupeDeBenefFrame2GrilleID_LIGNE.OptionsColumn.AllowFocus = False
        colVirIntGroupeDeBenefFrame2GrilleID_LIGNE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntGroupeDeBenefFrame2GrilleID_LIGNE.OptionsColumn.AllowIncrementalSearch = False
        colVirIntGroupeDeBenefFrame2GrilleID_LIGNE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntGroupeDeBenefFrame2GrilleID_LIGNE.OptionsColumn.AllowMove = False
        colVirIntGroupeDeBenefFrame2GrilleID_LIGNE.OptionsColumn.AllowSize = False
        colVirIntGroupeDeBenefFrame2GrilleID_LIGNE.OptionsColumn.FixedWidth = True
        colVirIntGroupeDeBenefFrame2GrilleID_LIGNE.OptionsColumn.ReadOnly = True
        colVirIntGroupeDeBenefFrame2GrilleID_LIGNE.OptionsColumn.ShowCaption = False
        colVirIntGroupeDeBenefFrame2GrilleID_LIGNE.OptionsColumn.ShowInCustomizationForm = False
        colVirIntGroupeDeBenefFrame2GrilleID_LIGNE.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        '
        'colVirIntGroupeDeBenefFrame2GrilleBENEF_CODE
        '
        colVirIntGroupeDeBenefFrame2GrilleBENEF_CODE.AppearanceCell.Options.UseTextOptions = True
        ' UseTextOptions on the previous line must be True for this HAlignment to take effect.
        ' Without it, the text options of the cell appearance are ignored.
        colVirIntGroupeDeBenefFrame2GrilleBENEF_CODE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colVirIntGroupeDeBenefFrame2GrilleBENEF_CODE.Caption = "Code bénéficiaire"
        colVirIntGroupeDeBenefFrame2GrilleBENEF_CODE.FieldName = "BENEF_CODE"
        ' MinWidth 110 is the smallest size this column can be shrunk to, by the user or by
        ' automatic column sizing, while Width 192 is its designed size. Across the seven visible
        ' columns the minimums add up to 110+130+75+65+100+140+75 = 695 pixels.
        colVirIntGroupeDeBenefFrame2GrilleBENEF_CODE.MinWidth = 110
        colVirIntGroupeDeBenefFrame2GrilleBENEF_CODE.Name = "colVirIntGroupeDeBenefFrame2GrilleBENEF_CODE"
        colVirIntGroupeDeBenefFrame2GrilleBENEF_CODE.OptionsColumn.AllowEdit = False
        colVirIntGroupeDeBenefFrame2GrilleBENEF_CODE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        ' Visible with VisibleIndex 0 makes this the leftmost column. The visible columns use
        ' indexes 0 to 6 with no gaps, and this is the on-screen order.
        colVirIntGroupeDeBenefFrame2GrilleBENEF_CODE.Visible = True
        colVirIntGroupeDeBenefFrame2GrilleBENEF_CODE.VisibleIndex = 0
        colVirIntGroupeDeBenefFrame2GrilleBENEF_CODE.Width = 192
        '
        'colVirIntGroupeDeBenefFrame2GrilleVIR_RS
        '
        colVirIntGroupeDeBenefFrame2GrilleVIR_RS.Caption = "Nom ou raison sociale"
        ' No alignment override is set here, unlike BENEF_CODE, so the name cells use the view's
        ' default text alignment.
        colVirIntGroupeDeBenefFrame2GrilleVIR_RS.FieldName = "VIR_RS"
        colVirIntGroupeDeBenefFrame2GrilleVIR_RS.MinWidth = 130
        colVirIntGroupeDeBenefFrame2GrilleVIR_RS.Name = "colVirIntGroupeDeBenefFrame2GrilleVIR_RS"
        colVirIntGroupeDeBenefFrame2GrilleVIR_RS.OptionsColumn.AllowEdit = False
        colVirIntGroupeDeBenefFrame2GrilleVIR_RS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirIntGroupeDeBenefFrame2GrilleVIR_RS.Visible = True
        colVirIntGroupeDeBenefFrame2GrilleVIR_RS.VisibleIndex = 1
        colVirIntGroupeDeBenefFrame2GrilleVIR_RS.Width = 174
        '
        'colVirIntGroupeDeBenefFrame2GrilleBENEF_CODEPAYS
        '
        colVirIntGroupeDeBenefFrame2GrilleBENEF_CODEPAYS.Caption = "Code pays"
        ' Grouping and cell merging are disabled for this column. Rows with the same country code
        ' therefore never collapse into a group row or a merged cell, even if merging is enabled
        ' on the view later.
        colVirIntGroupeDeBenefFrame2GrilleBENEF_CODEPAYS.FieldName = "BENEF_CODEPAYS"
        colVirIntGroupeDeBenefFrame2GrilleBENEF_CODEPAYS.MinWidth = 75
        colVirIntGroupeDeBenefFrame2GrilleBENEF_CODEPAYS.Name = "colVirIntGroupeDeBenefFrame2GrilleBENEF_CODEPAYS"
        colVirIntGroupeDeBenefFrame2GrilleBENEF_CODEPAYS.OptionsColumn.AllowEdit = False
        colVirIntGroupeDeBenefFrame2GrilleBENEF_CODEPAYS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntGroupeDeBenefFrame2GrilleBENEF_CODEPAYS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntGroupeDeBenefFrame2GrilleBENEF_CODEPAYS.OptionsColumn.ReadOnly = True
        colVirIntGroupeDeBenefFrame2GrilleBENEF_CODEPAYS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirIntGroupeDeBenefFrame2GrilleBENEF_CODEPAYS.Visible = True
        colVirIntGroupeDeBenefFrame2GrilleBENEF_CODEPAYS.VisibleIndex = 2
        colVirIntGroupeDeBenefFrame2GrilleBENEF_CODEPAYS.Width = 79
        '
        'colVirIntGroupeDeBenefFrame2GrilleBQE_NOM
        '
        colVirIntGroupeDeBenefFrame2GrilleBQE_NOM.Caption = "Banque"
        ' This column uses the same read-only, no-group, no-merge setup as the country column. Its
        ' MinWidth of 65 is the smallest minimum among the visible columns.
        colVirIntGroupeDeBenefFrame2GrilleBQE_NOM.FieldName = "BQE_NOM"
        colVirIntGroupeDeBenefFrame2GrilleBQE_NOM.MinWidth = 65
        colVirIntGroupeDeBenefFrame2GrilleBQE_NOM.Name = "colVirIntGroupeDeBenefFrame2GrilleBQE_NOM"
        colVirIntGroupeDeBenefFrame2GrilleBQE_NOM.OptionsColumn.AllowEdit = False
        colVirIntGroupeDeBenefFrame2GrilleBQE_NOM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntGroupeDeBenefFrame2GrilleBQE_NOM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntGroupeDeBenefFrame2GrilleBQE_NOM.OptionsColumn.ReadOnly = True
        colVirIntGroupeDeBenefFrame2GrilleBQE_NOM.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirIntGroupeDeBenefFrame2GrilleBQE_NOM.Visible = True
        colVirIntGroupeDeBenefFrame2GrilleBQE_NOM.VisibleIndex = 3
        colVirIntGroupeDeBenefFrame2GrilleBQE_NOM.Width = 123
        '
        'colVirIntGroupeDeBenefFrame2GrilleVIR_MONTANT
        '
        colVirIntGroupeDeBenefFrame2GrilleVIR_MONTANT.AppearanceCell.Options.UseTextOptions = True
        ' Both the cell and the header are right-aligned so the caption sits over the digits. Each
        ' alignment needs its own UseTextOptions flag, set on the line just before it.
        colVirIntGroupeDeBenefFrame2GrilleVIR_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colVirIntGroupeDeBenefFrame2GrilleVIR_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        colVirIntGroupeDeBenefFrame2GrilleVIR_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colVirIntGroupeDeBenefFrame2GrilleVIR_MONTANT.Caption = "Montant"
        ' The format string n with FormatType Numeric shows the value with group separators and
        ' the culture's default number of decimals. For example, 1234.5 shows as 1,234.50 under an
        ' English culture and as 1 234,50 under a French one.
        colVirIntGroupeDeBenefFrame2GrilleVIR_MONTANT.DisplayFormat.FormatString = "n"
        colVirIntGroupeDeBenefFrame2GrilleVIR_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colVirIntGroupeDeBenefFrame2GrilleVIR_MONTANT.FieldName = "VIR_MONTANT"
        colVirIntGroupeDeBenefFrame2GrilleVIR_MONTANT.MinWidth = 100
        colVirIntGroupeDeBenefFrame2GrilleVIR_MONTANT.Name = "colVirIntGroupeDeBenefFrame2GrilleVIR_MONTANT"
        colVirIntGroupeDeBenefFrame2GrilleVIR_MONTANT.OptionsColumn.AllowEdit = False
        colVirIntGroupeDeBenefFrame2GrilleVIR_MONTANT.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        ' AllowMove = False stops users from dragging the amount column's header to another
        ' position in the header order.
        colVirIntGroupeDeBenefFrame2GrilleVIR_MONTANT.OptionsColumn.AllowMove = False
        colVirIntGroupeDeBenefFrame2GrilleVIR_MONTANT.OptionsColumn.ReadOnly = True
        colVirIntGroupeDeBenefFrame2GrilleVIR_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        colVirIntGroupeDeBenefFrame2GrilleVIR_MONTANT.Visible = True
        colVirIntGroupeDeBenefFrame2GrilleVIR_MONTANT.VisibleIndex = 4
        colVirIntGroupeDeBenefFrame2GrilleVIR_MONTANT.Width = 132
        '
        'colVirIntGroupeDeBenefFrame2GrilleVIR_AGENCE
        '
        colVirIntGroupeDeBenefFrame2GrilleVIR_AGENCE.Caption = "Libellé compte bancaire"
        ' The caption and the field name differ here: the header reads as a bank account label
        ' while the cells show VIR_AGENCE. Because ShowInCustomizationForm is False, if this
        ' visible column ever gets hidden, it cannot be brought back through the column chooser.
        colVirIntGroupeDeBenefFrame2GrilleVIR_AGENCE.FieldName = "VIR_AGENCE"
        colVirIntGroupeDeBenefFrame2GrilleVIR_AGENCE.MinWidth = 140
        colVirIntGroupeDeBenefFrame2GrilleVIR_AGENCE.Name = "colVirIntGroupeDeBenefFrame2GrilleVIR_AGENCE"
        colVirIntGroupeDeBenefFrame2GrilleVIR_AGENCE.OptionsColumn.AllowEdit = False
        colVirIntGroupeDeBenefFrame2GrilleVIR_AGENCE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntGroupeDeBenefFrame2GrilleVIR_AGENCE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntGroupeDeBenefFrame2GrilleVIR_AGENCE.OptionsColumn.ReadOnly = True
        colVirIntGroupeDeBenefFrame2GrilleVIR_AGENCE.OptionsColumn.ShowInCustomizationForm = False
        colVirIntGroupeDeBenefFrame2GrilleVIR_AGENCE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirIntGroupeDeBenefFrame2GrilleVIR_AGENCE.Visible = True
        colVirIntGroupeDeBenefFrame2GrilleVIR_AGENCE.VisibleIndex = 5
        colVirIntGroupeDeBenefFrame2GrilleVIR_AGENCE.Width = 209
        '
        'colVirIntGroupeDeBenefFrame2GrilleDOB_IBAN
        '
        colVirIntGroupeDeBenefFrame2GrilleDOB_IBAN.Caption = "IBAN"
        ' A caption and a 219-pixel width are set, but DOB_IBAN never receives Visible = True. It
        ' therefore stays hidden like the identifier columns, and those display settings do not
        ' show on screen.
        colVirIntGroupeDeBenefFrame2GrilleDOB_IBAN.FieldName = "DOB_IBAN"
        colVirIntGroupeDeBenefFrame2GrilleDOB_IBAN.Name = "colVirIntGroupeDeBenefFrame2GrilleDOB_IBAN"
        colVirIntGroupeDeBenefFrame2GrilleDOB_IBAN.OptionsColumn.AllowEdit = False
        colVirIntGroupeDeBenefFrame2GrilleDOB_IBAN.OptionsColumn.AllowFocus = False
        colVirIntGroupeDeBenefFrame2GrilleDOB_IBAN.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntGroupeDeBenefFrame2GrilleDOB_IBAN.OptionsColumn.AllowIncrementalSearch = False
        colVirIntGroupeDeBenefFrame2GrilleDOB_IBAN.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntGroupeDeBenefFrame2GrilleDOB_IBAN.OptionsColumn.AllowMove = False
        colVirIntGroupeDeBenefFrame2GrilleDOB_IBAN.OptionsColumn.AllowSize = False
        colVirIntGroupeDeBenefFrame2GrilleDOB_IBAN.OptionsColumn.FixedWidth = True
        colVirIntGroupeDeBenefFrame2GrilleDOB_IBAN.OptionsColumn.ReadOnly = True
        colVirIntGroupeDeBenefFrame2GrilleDOB_IBAN.OptionsColumn.ShowCaption = False
        colVirIntGroupeDeBenefFrame2GrilleDOB_IBAN.OptionsColumn.ShowInCustomizationForm = False
        colVirIntGroupeDeBenefFrame2GrilleDOB_IBAN.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirIntGroupeDeBenefFrame2GrilleDOB_IBAN.Width = 219
        '
        'colVirIntGroupeDeBenefFrame2GrilleBENEF_REF_OPE
        '
        colVirIntGroupeDeBenefFrame2GrilleBENEF_REF_OPE.Caption = "Référence"
        colVirIntGroupeDeBenefFrame2GrilleBENEF_REF_OPE.FieldName = "BENEF_REF_OPE"
        colVirIntGroupeDeBenefFrame2GrilleBENEF_REF_OPE.MinWidth = 75
        colVirIntGroupeDeBenefFrame2GrilleBENEF_REF_OPE.Name = "colVirIntGroupeDeBenefFrame2GrilleBENEF_REF_OPE"
        colVirIntGroupeDeBenefFrame2GrilleBENEF_REF_OPE.OptionsColumn.AllowEdit = False
        colVirIntGroupeDeBenefFrame2GrilleBENEF_REF_OPE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntGroupeDeBenefFrame2GrilleBENEF_REF_OPE.OptionsColumn.ReadOnly = True
        colVirIntGroupeDeBenefFrame2GrilleBENEF_REF_OPE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirIntGroupeDeBenefFrame2GrilleBENEF_REF_OPE.Visible = True
        colVirIntGroupeDeBenefFrame2GrilleBENEF_REF_OPE.VisibleIndex = 6
        colVirIntGroupeDeBenefFrame2GrilleBENEF_REF_OPE.Width = 134
        '
        'colVirIntGroupeDeBenefFrame2GrilleID_BENEF
        '
        colVirIntGroupeDeBenefFrame2GrilleID_BENEF.Caption = "ID_BENEF"
        ' Unlike ID_LIGNE, this column gets no UnboundType, and neither do DOB_CODE, VIR_REPERE
        ' and ID_BANQUE. Their value type is left to the data they are bound to.
        colVirIntGroupeDeBenefFrame2GrilleID_BENEF.FieldName = "ID_BENEF"
        colVirIntGroupeDeBenefFrame2GrilleID_BENEF.Name = "colVirIntGroupeDeBenefFrame2GrilleID_BENEF"
        colVirIntGroupeDeBenefFrame2GrilleID_BENEF.OptionsColumn.AllowEdit = False
        colVirIntGroupeDeBenefFrame2GrilleID_BENEF.OptionsColumn.AllowFocus = False
        colVirIntGroupeDeBenefFrame2GrilleID_BENEF.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntGroupeDeBenefFrame2GrilleID_BENEF.OptionsColumn.AllowIncrementalSearch = False
        colVirIntGroupeDeBenefFrame2GrilleID_BENEF.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntGroupeDeBenefFrame2GrilleID_BENEF.OptionsColumn.AllowMove = False
        colVirIntGroupeDeBenefFrame2GrilleID_BENEF.OptionsColumn.AllowSize = False
        colVirIntGroupeDeBenefFrame2GrilleID_BENEF.OptionsColumn.FixedWidth = True
        colVirIntGroupeDeBenefFrame2GrilleID_BENEF.OptionsColumn.ReadOnly = True
        colVirIntGroupeDeBenefFrame2GrilleID_BENEF.OptionsColumn.ShowCaption = False
        colVirIntGroupeDeBenefFrame2GrilleID_BENEF.OptionsColumn.ShowInCustomizationForm = False
        '
        'colVirIntGroupeDeBenefFrame2GrilleDOB_CODE
        '
        colVirIntGroupeDeBenefFrame2GrilleDOB_CODE.Caption = "DOB_CODE"
        colVirIntGroupeDeBenefFrame2GrilleDOB_CODE.FieldName = "DOB_CODE"
        colVirIntGroupeDeBenefFrame2GrilleDOB_CODE.Name = "colVirIntGroupeDeBenefFrame2GrilleDOB_CODE"
        colVirIntGroupeDeBenefFrame2GrilleDOB_CODE.OptionsColumn.AllowEdit = False
        colVirIntGroupeDeBenefFrame2GrilleDOB_CODE.OptionsColumn.AllowFocus = False
        colVirIntGroupeDeBenefFrame2GrilleDOB_CODE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntGroupeDeBenefFrame2GrilleDOB_CODE.OptionsColumn.AllowIncrementalSearch = False
        colVirIntGroupeDeBenefFrame2GrilleDOB_CODE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntGroupeDeBenefFrame2GrilleDOB_CODE.OptionsColumn.AllowMove = False
        colVirIntGroupeDeBenefFrame2GrilleDOB_CODE.OptionsColumn.AllowSize = False
        colVirIntGroupeDeBenefFrame2GrilleDOB_CODE.OptionsColumn.FixedWidth = True
        colVirIntGroupeDeBenefFrame2GrilleDOB_CODE.OptionsColumn.ReadOnly = True
        colVirIntGroupeDeBenefFrame2GrilleDOB_CODE.OptionsColumn.ShowCaption = False
        colVirIntGroupeDeBenefFrame2GrilleDOB_CODE.OptionsColumn.ShowInCustomizationForm = False
        '
        'colVirIntGroupeDeBenefFrame2GrilleVIR_REPERE
        '
        colVirIntGroupeDeBenefFrame2GrilleVIR_REPERE.Caption = "VIR_REPERE"
        colVirIntGroupeDeBenefFrame2GrilleVIR_REPERE.FieldName = "VIR_REPERE"
        colVirIntGroupeDeBenefFrame2GrilleVIR_REPERE.Name = "colVirIntGroupeDeBenefFrame2GrilleVIR_REPERE"
        colVirIntGroupeDeBenefFrame2GrilleVIR_REPERE.OptionsColumn.AllowEdit = False
        colVirIntGroupeDeBenefFrame2GrilleVIR_REPERE.OptionsColumn.AllowFocus = False
        colVirIntGroupeDeBenefFrame2GrilleVIR_REPERE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntGroupeDeBenefFrame2GrilleVIR_REPERE.OptionsColumn.AllowIncrementalSearch = False
        colVirIntGroupeDeBenefFrame2GrilleVIR_REPERE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntGroupeDeBenefFrame2GrilleVIR_REPERE.OptionsColumn.AllowMove = False
        colVirIntGroupeDeBenefFrame2GrilleVIR_REPERE.OptionsColumn.AllowSize = False
        colVirIntGroupeDeBenefFrame2GrilleVIR_REPERE.OptionsColumn.FixedWidth = True
        colVirIntGroupeDeBenefFrame2GrilleVIR_REPERE.OptionsColumn.ReadOnly = True
        colVirIntGroupeDeBenefFrame2GrilleVIR_REPERE.OptionsColumn.ShowCaption = False
        colVirIntGroupeDeBenefFrame2GrilleVIR_REPERE.OptionsColumn.ShowInCustomizationForm = False
        '
        'colVirIntGroupeDeBenefFrame2GrilleVIR_DEVISE
        '
        colVirIntGroupeDeBenefFrame2GrilleVIR_DEVISE.Caption = "VIR_DEVISE"
        ' This column is hidden, cannot take focus and is absent from the column chooser, like the
        ' identifier columns. It declares a String value type, and its cell values can still be
        ' read per row by field name.
        colVirIntGroupeDeBenefFrame2GrilleVIR_DEVISE.FieldName = "VIR_DEVISE"
        colVirIntGroupeDeBenefFrame2GrilleVIR_DEVISE.Name = "colVirIntGroupeDeBenefFrame2GrilleVIR_DEVISE"
        colVirIntGroupeDeBenefFrame2GrilleVIR_DEVISE.OptionsColumn.AllowEdit = False
        colVirIntGroupeDeBenefFrame2GrilleVIR_DEVISE.OptionsColumn.AllowFocus = False
        colVirIntGroupeDeBenefFrame2GrilleVIR_DEVISE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntGroupeDeBenefFrame2GrilleVIR_DEVISE.OptionsColumn.AllowIncrementalSearch = False
        colVirIntGroupeDeBenefFrame2GrilleVIR_DEVISE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntGroupeDeBenefFrame2GrilleVIR_DEVISE.OptionsColumn.AllowMove = False
        colVirIntGroupeDeBenefFrame2GrilleVIR_DEVISE.OptionsColumn.AllowSize = False
        colVirIntGroupeDeBenefFrame2GrilleVIR_DEVISE.OptionsColumn.FixedWidth = True
        colVirIntGroupeDeBenefFrame2GrilleVIR_DEVISE.OptionsColumn.ReadOnly = True
        colVirIntGroupeDeBenefFrame2GrilleVIR_DEVISE.OptionsColumn.ShowCaption = False
        colVirIntGroupeDeBenefFrame2GrilleVIR_DEVISE.OptionsColumn.ShowInCustomizationForm = False
        colVirIntGroupeDeBenefFrame2GrilleVIR_DEVISE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirIntGroupeDeBenefFrame2GrilleVIR_NBDECIMALE
        '
        colVirIntGroupeDeBenefFrame2GrilleVIR_NBDECIMALE.Caption = "VIR_NBDECIMALE"
        ' This column is declared as Integer. It stays in the view but is never shown, with the
        ' same locked-down options as the other hidden columns.
        colVirIntGroupeDeBenefFrame2GrilleVIR_NBDECIMALE.FieldName = "VIR_NBDECIMALE"
        colVirIntGroupeDeBenefFrame2GrilleVIR_NBDECIMALE.Name = "colVirIntGroupeDeBenefFrame2GrilleVIR_NBDECIMALE"
        colVirIntGroupeDeBenefFrame2GrilleVIR_NBDECIMALE.OptionsColumn.AllowEdit = False
        colVirIntGroupeDeBenefFrame2GrilleVIR_NBDECIMALE.OptionsColumn.AllowFocus = False
        colVirIntGroupeDeBenefFrame2GrilleVIR_NBDECIMALE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntGroupeDeBenefFrame2GrilleVIR_NBDECIMALE.OptionsColumn.AllowIncrementalSearch = False
        colVirIntGroupeDeBenefFrame2GrilleVIR_NBDECIMALE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntGroupeDeBenefFrame2GrilleVIR_NBDECIMALE.OptionsColumn.AllowMove = False
        colVirIntGroupeDeBenefFrame2GrilleVIR_NBDECIMALE.OptionsColumn.AllowSize = False
        colVirIntGroupeDeBenefFrame2GrilleVIR_NBDECIMALE.OptionsColumn.FixedWidth = True
        colVirIntGroupeDeBenefFrame2GrilleVIR_NBDECIMALE.OptionsColumn.ReadOnly = True
        colVirIntGroupeDeBenefFrame2GrilleVIR_NBDECIMALE.OptionsColumn.ShowCaption = False
        colVirIntGroupeDeBenefFrame2GrilleVIR_NBDECIMALE.OptionsColumn.ShowInCustomizationForm = False
        colVirIntGroupeDeBenefFrame2GrilleVIR_NBDECIMALE.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        '
        'colVirIntGroupeDeBenefFrame2GrilleID_BANQUE
        '
        colVirIntGroupeDeBenefFrame2GrilleID_BANQUE.Caption = "ID_BANQUE"
        ' This is the last of the hidden columns and the last entry in the fifteen-entry array
        ' passed to Columns.AddRange. Adding a new column here also means creating it at the top
        ' and adding it to that array.
        colVirIntGroupeDeBenefFrame2GrilleID_BANQUE.FieldName = "ID_BANQUE"
        colVirIntGroupeDeBenefFrame2GrilleID_BANQUE.Name = "colVirIntGroupeDeBenefFrame2GrilleID_BANQUE"
        colVirIntGroupeDeBenefFrame2GrilleID_BANQUE.OptionsColumn.AllowEdit = False
        colVirIntGroupeDeBenefFrame2GrilleID_BANQUE.OptionsColumn.AllowFocus = False
        colVirIntGroupeDeBenefFrame2GrilleID_BANQUE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntGroupeDeBenefFrame2GrilleID_BANQUE.OptionsColumn.AllowIncrementalSearch = False
        colVirIntGroupeDeBenefFrame2GrilleID_BANQUE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntGroupeDeBenefFrame2GrilleID_BANQUE.OptionsColumn.AllowMove = False
        colVirIntGroupeDeBenefFrame2GrilleID_BANQUE.OptionsColumn.AllowSize = False
        colVirIntGroupeDeBenefFrame2GrilleID_BANQUE.OptionsColumn.FixedWidth = True
        colVirIntGroupeDeBenefFrame2GrilleID_BANQUE.OptionsColumn.ReadOnly = True
        colVirIntGroupeDeBenefFrame2GrilleID_BANQUE.OptionsColumn.ShowCaption = False
        colVirIntGroupeDeBenefFrame2GrilleID_BANQUE.OptionsColumn.ShowInCustomizationForm = False
        '
        'gfrmMainForm.kpFrame2_85
        '
        gfrmMainForm.kpFrame2_85.Controls.Add(gcFrame2VirIntGroupeDeBenef)

        ' EndInit is called on the control and then on the view after the grid is already in the
        ' panel's Controls, so the deferred settings are applied once, with the parent known. Each
        ' call closes the BeginInit issued at the start of the sub.
        CType(gcFrame2VirIntGroupeDeBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2VirIntGroupeDeBenef, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) resumes the panel's layout and performs it at once. This is the point
        ' where Fill docking replaces the grid's 1047 by 346 starting size with the panel's client
        ' area.
        gfrmMainForm.kpFrame2_85.ResumeLayout(True)
    End Sub

End Module
