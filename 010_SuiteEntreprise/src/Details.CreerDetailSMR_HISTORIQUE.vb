' Builds the history tab's content at runtime inside the main form's kpFrame3_SMR8 container. The
' content is a borderless panel with two parts: a LayoutControl docked to the top, showing two
' captioned labels, and a read-only, multi-select grid with four columns filling the rest.
' CreerDetailSMR_HISTORIQUE creates every control and brackets the configuration between
' BeginInit/SuspendLayout and the matching EndInit/ResumeLayout calls. It then attaches the panel
' to the container. The controls are held in module-level fields, so other code in the Details
' module can reach the grid and labels once this method has run.
Imports DevExpress.XtraEditors
Imports System.ComponentModel
Imports System.Drawing
Imports DevExpress.XtraCharts
Imports SuiteEntreprise.Datas
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraLayout
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports SuiteEntreprise.UserControls
Imports SuiteEntreprise.General

Partial Module Details


#Region "SMR HISTORIQUE : Frame 3"

#Region "Création des controls : Frame 3 - Historique des SMRs"

    ''' <summary>
    ''' Module-level WithEvents fields stay Nothing until CreerDetailSMR_HISTORIQUE assigns them, so
    ''' any code in the module that touches them must run after that call.
    ''' </summary>
    Friend WithEvents gcFrame3SMRHistorique As GridControl
    Friend WithEvents gvFrame3SMRHistorique As GridView
    ''' <summary>
    ''' Four column objects; the grid reads each one's value through its FieldName, not through the
    ''' variable name.
    ''' </summary>
    Friend WithEvents colSMRHistoriqueFrame3GrilleDRE_RS As GridColumn
    Friend WithEvents colSMRHistoriqueFrame3GrilleDRE_MONTANT As GridColumn
    Friend WithEvents colSMRHistoriqueFrame3GrilleDRE_EXECUTION As GridColumn
    Friend WithEvents colSMRHistoriqueFrame3GrilleDRE_REF_OPE As GridColumn
    ''' <summary>
    ''' Both labels start with the text "N.C" and keep it until other code writes a value into them.
    ''' </summary>
    Friend WithEvents lblFrame3SMRHistoriqueRemiseCreeeLe As LabelControl
    Friend WithEvents lcFrame3SMRHistorique As LayoutControl
    Friend WithEvents lblFrame3SMRHistoriqueNombreSMRs As LabelControl
    Friend WithEvents lcgFrame3SMRHistorique As LayoutControlGroup
    Friend WithEvents lciFrame3SMRHistoriqueNombreSMRs As LayoutControlItem
    Friend WithEvents lciFrame3SMRHistoriqueRemiseCreeeLe As LayoutControlItem
    Friend WithEvents pcFrame3SMRHistorique As PanelControl

    ''' <summary>
    ''' Must run once the main form exists, because it reads gfrmMainForm.kpFrame3_SMR8. Each call
    ''' creates a new set of controls, reassigns every field and adds another panel to that
    ''' container.
    ''' </summary>
    Public Sub CreerDetailSMR_HISTORIQUE()

        'Frame 3 - TAB : SMR HISTORIQUE COMPTABLE
        gcFrame3SMRHistorique = New GridControl
        gvFrame3SMRHistorique = New GridView
        colSMRHistoriqueFrame3GrilleDRE_RS = New GridColumn
        colSMRHistoriqueFrame3GrilleDRE_MONTANT = New GridColumn
        colSMRHistoriqueFrame3GrilleDRE_EXECUTION = New GridColumn
        colSMRHistoriqueFrame3GrilleDRE_REF_OPE = New GridColumn
        lblFrame3SMRHistoriqueRemiseCreeeLe = New LabelControl
        lcFrame3SMRHistorique = New LayoutControl
        lblFrame3SMRHistoriqueNombreSMRs = New LabelControl
        lcgFrame3SMRHistorique = New LayoutControlGroup
        lciFrame3SMRHistoriqueNombreSMRs = New LayoutControlItem
        lciFrame3SMRHistoriqueRemiseCreeeLe = New LayoutControlItem
        pcFrame3SMRHistorique = New PanelControl
        ' Every BeginInit and SuspendLayout opened here is closed further down, so the many
        ' property changes below do not trigger repeated initialisation or layout passes.
        CType(gcFrame3SMRHistorique, ISupportInitialize).BeginInit()
        CType(gvFrame3SMRHistorique, ISupportInitialize).BeginInit()
        CType(lcFrame3SMRHistorique, ISupportInitialize).BeginInit()
        lcFrame3SMRHistorique.SuspendLayout()
        CType(lcgFrame3SMRHistorique, ISupportInitialize).BeginInit()
        CType(lciFrame3SMRHistoriqueNombreSMRs, ISupportInitialize).BeginInit()
        CType(lciFrame3SMRHistoriqueRemiseCreeeLe, ISupportInitialize).BeginInit()
        CType(pcFrame3SMRHistorique, ISupportInitialize).BeginInit()
        pcFrame3SMRHistorique.SuspendLayout()
        ' Also suspends the host container, so adding the panel at the end produces a single
        ' layout pass.
        gfrmMainForm.kpFrame3_SMR8.SuspendLayout()
        '
        'gcFrame3SMRHistorique
        '
        gcFrame3SMRHistorique.Dock = DockStyle.Fill
        gcFrame3SMRHistorique.Location = New Point(0, 57)
        gcFrame3SMRHistorique.MainView = gvFrame3SMRHistorique
        gcFrame3SMRHistorique.Margin = New Padding(0)
        gcFrame3SMRHistorique.Name = "gcFrame3SMRHistorique"
        gcFrame3SMRHistorique.Size = New Size(1029, 296)
        gcFrame3SMRHistorique.TabIndex = 14
        ' Registers the view in the grid's view collection; it is the same view that was set as
        ' MainView just above.
        gcFrame3SMRHistorique.ViewCollection.AddRange(New BaseView() {gvFrame3SMRHistorique})
        '
        'gvFrame3SMRHistorique
        '
        gvFrame3SMRHistorique.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The order in AddRange does not decide the on-screen order; each column's VisibleIndex (0
        ' to 3) does.
        gvFrame3SMRHistorique.Columns.AddRange(New GridColumn() {colSMRHistoriqueFrame3GrilleDRE_RS, colSMRHistoriqueFrame3GrilleDRE_MONTANT, colSMRHistoriqueFrame3GrilleDRE_EXECUTION, colSMRHistoriqueFrame3GrilleDRE_REF_OPE})
        gvFrame3SMRHistorique.FocusRectStyle = DrawFocusRectStyle.RowFocus
        gvFrame3SMRHistorique.GridControl = gcFrame3SMRHistorique
        gvFrame3SMRHistorique.Name = "gvFrame3SMRHistorique"
        gvFrame3SMRHistorique.NewItemRowText = "Aucun élément n'est sélectionné"
        gvFrame3SMRHistorique.OptionsBehavior.AllowIncrementalSearch = True
        ' Editing is switched off both here and on each column through AllowEdit, so cells can
        ' never enter edit mode. MultiSelect still lets the user select several rows at once.
        gvFrame3SMRHistorique.OptionsBehavior.Editable = False
        gvFrame3SMRHistorique.OptionsLayout.LayoutVersion = "1"
        ' Turning off focused-cell highlighting, together with RowFocus, makes the whole focused
        ' row look selected rather than a single cell.
        gvFrame3SMRHistorique.OptionsSelection.EnableAppearanceFocusedCell = False
        gvFrame3SMRHistorique.OptionsSelection.MultiSelect = True
        ' The group panel, the row indicator and the filter UI are all hidden, so users cannot
        ' regroup or filter the list from the grid itself.
        gvFrame3SMRHistorique.OptionsView.ShowGroupPanel = False
        gvFrame3SMRHistorique.OptionsView.ShowIndicator = False
        gvFrame3SMRHistorique.OptionsCustomization.AllowFilter = False
        gvFrame3SMRHistorique.PaintStyleName = "Skin"
        gvFrame3SMRHistorique.ViewCaption = "Portefeuille"
        '
        'colSMRHistoriqueFrame3GrilleDRE_RS
        '
        colSMRHistoriqueFrame3GrilleDRE_RS.Caption = "Nom ou raison sociale"
        colSMRHistoriqueFrame3GrilleDRE_RS.FieldName = "DRE_RS"
        colSMRHistoriqueFrame3GrilleDRE_RS.MinWidth = 130
        colSMRHistoriqueFrame3GrilleDRE_RS.Name = "colSMRHistoriqueFrame3GrilleDRE_RS"
        colSMRHistoriqueFrame3GrilleDRE_RS.OptionsColumn.AllowEdit = False
        ' UnboundType gives the grid a value type for this column: String here, Decimal for the
        ' amount and DateTime for the execution date. Sorting and formatting follow that type.
        colSMRHistoriqueFrame3GrilleDRE_RS.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSMRHistoriqueFrame3GrilleDRE_RS.Visible = True
        colSMRHistoriqueFrame3GrilleDRE_RS.VisibleIndex = 0
        colSMRHistoriqueFrame3GrilleDRE_RS.Width = 259
        '
        'colSMRHistoriqueFrame3GrilleDRE_MONTANT
        '
        colSMRHistoriqueFrame3GrilleDRE_MONTANT.AppearanceCell.Options.UseTextOptions = True
        ' Both cell and header are right-aligned, so the decimal points of amounts line up under
        ' the caption.
        colSMRHistoriqueFrame3GrilleDRE_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colSMRHistoriqueFrame3GrilleDRE_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        colSMRHistoriqueFrame3GrilleDRE_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colSMRHistoriqueFrame3GrilleDRE_MONTANT.Caption = "Montant (EUR)"
        ' With the custom numeric format "#.00", 1234.5 is shown as "1234.50". Because "#" drops a
        ' leading zero, 0.5 is shown as ".50" and 0 as ".00".
        colSMRHistoriqueFrame3GrilleDRE_MONTANT.DisplayFormat.FormatString = "#.00"
        colSMRHistoriqueFrame3GrilleDRE_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colSMRHistoriqueFrame3GrilleDRE_MONTANT.FieldName = "DRE_MONTANT"
        colSMRHistoriqueFrame3GrilleDRE_MONTANT.MinWidth = 100
        colSMRHistoriqueFrame3GrilleDRE_MONTANT.Name = "colSMRHistoriqueFrame3GrilleDRE_MONTANT"
        colSMRHistoriqueFrame3GrilleDRE_MONTANT.OptionsColumn.AllowEdit = False
        colSMRHistoriqueFrame3GrilleDRE_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        colSMRHistoriqueFrame3GrilleDRE_MONTANT.Visible = True
        colSMRHistoriqueFrame3GrilleDRE_MONTANT.VisibleIndex = 1
        colSMRHistoriqueFrame3GrilleDRE_MONTANT.Width = 191
        '
        'colSMRHistoriqueFrame3GrilleDRE_EXECUTION
        '
        colSMRHistoriqueFrame3GrilleDRE_EXECUTION.AppearanceCell.Options.UseTextOptions = True
        ' Dates are left-aligned, unlike the amount column.
        colSMRHistoriqueFrame3GrilleDRE_EXECUTION.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colSMRHistoriqueFrame3GrilleDRE_EXECUTION.Caption = "Date d'execution"
        colSMRHistoriqueFrame3GrilleDRE_EXECUTION.FieldName = "DRE_EXECUTION"
        colSMRHistoriqueFrame3GrilleDRE_EXECUTION.MinWidth = 110
        colSMRHistoriqueFrame3GrilleDRE_EXECUTION.Name = "colSMRHistoriqueFrame3GrilleDRE_EXECUTION"
        colSMRHistoriqueFrame3GrilleDRE_EXECUTION.OptionsColumn.AllowEdit = False
        colSMRHistoriqueFrame3GrilleDRE_EXECUTION.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colSMRHistoriqueFrame3GrilleDRE_EXECUTION.Visible = True
        colSMRHistoriqueFrame3GrilleDRE_EXECUTION.VisibleIndex = 2
        colSMRHistoriqueFrame3GrilleDRE_EXECUTION.Width = 283
        '
        'colSMRHistoriqueFrame3GrilleDRE_REF_OPE
        '
        colSMRHistoriqueFrame3GrilleDRE_REF_OPE.Caption = "Référence"
        ' The reference column reads the DRE_REF_ID field.
        colSMRHistoriqueFrame3GrilleDRE_REF_OPE.FieldName = "DRE_REF_ID"
        colSMRHistoriqueFrame3GrilleDRE_REF_OPE.MinWidth = 75
        colSMRHistoriqueFrame3GrilleDRE_REF_OPE.Name = "colSMRHistoriqueFrame3GrilleDRE_REF_OPE"
        colSMRHistoriqueFrame3GrilleDRE_REF_OPE.OptionsColumn.AllowEdit = False
        ' AllowSize False keeps this column at its 274-pixel width.
        colSMRHistoriqueFrame3GrilleDRE_REF_OPE.OptionsColumn.AllowSize = False
        ' With SortMode Custom, the grid raises its custom sort event for this column, so the sort
        ' order comes from whatever handler answers that event rather than from plain value
        ' comparison.
        colSMRHistoriqueFrame3GrilleDRE_REF_OPE.SortMode = DevExpress.XtraGrid.ColumnSortMode.Custom
        colSMRHistoriqueFrame3GrilleDRE_REF_OPE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSMRHistoriqueFrame3GrilleDRE_REF_OPE.Visible = True
        colSMRHistoriqueFrame3GrilleDRE_REF_OPE.VisibleIndex = 3
        colSMRHistoriqueFrame3GrilleDRE_REF_OPE.Width = 274
        '
        'lblFrame3SMRHistoriqueRemiseCreeeLe
        '
        lblFrame3SMRHistoriqueRemiseCreeeLe.Location = New Point(166, 2)
        lblFrame3SMRHistoriqueRemiseCreeeLe.Name = "lblFrame3SMRHistoriqueRemiseCreeeLe"
        lblFrame3SMRHistoriqueRemiseCreeeLe.Size = New Size(861, 24)
        lblFrame3SMRHistoriqueRemiseCreeeLe.StyleController = lcFrame3SMRHistorique
        lblFrame3SMRHistoriqueRemiseCreeeLe.TabIndex = 8
        lblFrame3SMRHistoriqueRemiseCreeeLe.Text = "N.C"
        '
        'lcFrame3SMRHistorique
        '
        lcFrame3SMRHistorique.AllowCustomizationMenu = False
        ' Each label must be both in the layout control's Controls and bound to a layout item
        ' through its Control property; otherwise it is not positioned.
        lcFrame3SMRHistorique.Controls.Add(lblFrame3SMRHistoriqueRemiseCreeeLe)
        lcFrame3SMRHistorique.Controls.Add(lblFrame3SMRHistoriqueNombreSMRs)
        ' Docked to the top with a height of 57. That is the sum of the two item heights, 28 + 29.
        lcFrame3SMRHistorique.Dock = DockStyle.Top
        lcFrame3SMRHistorique.Location = New Point(0, 0)
        lcFrame3SMRHistorique.Name = "lcFrame3SMRHistorique"
        ' The root group holds the two items; the group title and borders are hidden below, so
        ' only the captions and labels show.
        lcFrame3SMRHistorique.Root = lcgFrame3SMRHistorique
        lcFrame3SMRHistorique.Size = New Size(1029, 57)
        lcFrame3SMRHistorique.TabIndex = 13
        lcFrame3SMRHistorique.Text = "lcFrame2DemarrageSauvegarde"
        '
        'lblFrame3SMRHistoriqueNombreSMRs
        '
        lblFrame3SMRHistoriqueNombreSMRs.Location = New Point(166, 30)
        lblFrame3SMRHistoriqueNombreSMRs.Name = "lblFrame3SMRHistoriqueNombreSMRs"
        lblFrame3SMRHistoriqueNombreSMRs.Size = New Size(858, 25)
        lblFrame3SMRHistoriqueNombreSMRs.StyleController = lcFrame3SMRHistorique
        lblFrame3SMRHistoriqueNombreSMRs.TabIndex = 7
        lblFrame3SMRHistoriqueNombreSMRs.Text = "N.C"
        '
        'lcgFrame3SMRHistorique
        '
        lcgFrame3SMRHistorique.CustomizationFormText = "Root"
        ' With borders hidden and spacing at zero, the two items can use the full 1029 by 57 area.
        lcgFrame3SMRHistorique.GroupBordersVisible = False
        lcgFrame3SMRHistorique.Items.AddRange(New BaseLayoutItem() {lciFrame3SMRHistoriqueNombreSMRs, lciFrame3SMRHistoriqueRemiseCreeeLe})
        lcgFrame3SMRHistorique.Location = New Point(0, 0)
        lcgFrame3SMRHistorique.Name = "lcgFrame3SMRHistorique"
        lcgFrame3SMRHistorique.Size = New Size(1029, 57)
        lcgFrame3SMRHistorique.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3SMRHistorique.Text = "lcgFrame3SMRHistorique"
        lcgFrame3SMRHistorique.TextVisible = False
        '
        'lciFrame3SMRHistoriqueNombreSMRs
        '
        lciFrame3SMRHistoriqueNombreSMRs.AppearanceItemCaption.Font = New Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SMRHistoriqueNombreSMRs.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SMRHistoriqueNombreSMRs.Control = lblFrame3SMRHistoriqueNombreSMRs
        lciFrame3SMRHistoriqueNombreSMRs.CustomizationFormText = "LayoutControlItem1"
        ' Placed at y 28, directly under the item above, which is 28 pixels high.
        lciFrame3SMRHistoriqueNombreSMRs.Location = New Point(0, 28)
        lciFrame3SMRHistoriqueNombreSMRs.MinSize = New Size(471, 24)
        lciFrame3SMRHistoriqueNombreSMRs.Name = "lciFrame3SMRHistoriqueNombreSMRs"
        lciFrame3SMRHistoriqueNombreSMRs.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        lciFrame3SMRHistoriqueNombreSMRs.Size = New Size(1029, 29)
        ' SizeConstraintsType Custom makes the layout respect the MinSize given here, 471 by 24.
        lciFrame3SMRHistoriqueNombreSMRs.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SMRHistoriqueNombreSMRs.Text = "Nombre de demande(s) de règlement :"
        lciFrame3SMRHistoriqueNombreSMRs.TextSize = New Size(157, 13)
        '
        'lciFrame3SMRHistoriqueRemiseCreeeLe
        '
        lciFrame3SMRHistoriqueRemiseCreeeLe.AppearanceItemCaption.Font = New Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SMRHistoriqueRemiseCreeeLe.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SMRHistoriqueRemiseCreeeLe.Control = lblFrame3SMRHistoriqueRemiseCreeeLe
        lciFrame3SMRHistoriqueRemiseCreeeLe.CustomizationFormText = "Remise créée le :"
        lciFrame3SMRHistoriqueRemiseCreeeLe.Location = New Point(0, 0)
        lciFrame3SMRHistoriqueRemiseCreeeLe.MinSize = New Size(77, 24)
        lciFrame3SMRHistoriqueRemiseCreeeLe.Name = "lciFrame3SMRHistoriqueRemiseCreeeLe"
        lciFrame3SMRHistoriqueRemiseCreeeLe.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lciFrame3SMRHistoriqueRemiseCreeeLe.Size = New Size(1029, 28)
        lciFrame3SMRHistoriqueRemiseCreeeLe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SMRHistoriqueRemiseCreeeLe.Text = "Remise créée le :"
        lciFrame3SMRHistoriqueRemiseCreeeLe.TextSize = New Size(157, 13)
        '
        'pcFrame3SMRHistorique
        '
        pcFrame3SMRHistorique.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The grid is added before the layout control on purpose. WinForms docks the last-added
        ' control first, so the top-docked header takes its 57 pixels and the filling grid gets
        ' the rest. Swapping the two lines would let the grid claim the whole panel.
        pcFrame3SMRHistorique.Controls.Add(gcFrame3SMRHistorique)
        pcFrame3SMRHistorique.Controls.Add(lcFrame3SMRHistorique)
        pcFrame3SMRHistorique.Dock = DockStyle.Fill
        pcFrame3SMRHistorique.Location = New Point(0, 0)
        pcFrame3SMRHistorique.Name = "pcFrame3SMRHistorique"
        pcFrame3SMRHistorique.Size = New Size(1029, 353)
        pcFrame3SMRHistorique.TabIndex = 15
        ' Attaches the finished panel to the host container; nothing built above is shown until
        ' this line runs.
        gfrmMainForm.kpFrame3_SMR8.Controls.Add(pcFrame3SMRHistorique)
        ' Closes the initialisation blocks opened at the start, in the same order.
        CType(gcFrame3SMRHistorique, ISupportInitialize).EndInit()
        CType(gvFrame3SMRHistorique, ISupportInitialize).EndInit()
        CType(lcFrame3SMRHistorique, ISupportInitialize).EndInit()
        ' ResumeLayout(False) skips an immediate layout here, because the ResumeLayout(True) calls
        ' on the panel and the host just below perform it.
        lcFrame3SMRHistorique.ResumeLayout(False)
        CType(lcgFrame3SMRHistorique, ISupportInitialize).EndInit()
        CType(lciFrame3SMRHistoriqueNombreSMRs, ISupportInitialize).EndInit()
        CType(lciFrame3SMRHistoriqueRemiseCreeeLe, ISupportInitialize).EndInit()
        CType(pcFrame3SMRHistorique, ISupportInitialize).EndInit()
        pcFrame3SMRHistorique.ResumeLayout(True)
        gfrmMainForm.kpFrame3_SMR8.ResumeLayout(True)

    End Sub

#End Region


#End Region

End Module
