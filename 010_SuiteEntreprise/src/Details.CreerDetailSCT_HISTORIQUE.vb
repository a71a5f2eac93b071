' Builds in code the history view of a SEPA credit transfer screen and attaches it to
' gfrmMainForm.kpFrame3_SCT7. The view is a borderless panel with a 57-pixel header docked at the
' top and a read-only grid filling the rest. The header is a layout control with two captioned
' labels, one for the creation date and one for the transfer count. The routine creates every
' control first, then suspends initialisation and layout, sets properties and links, and finally
' ends initialisation and resumes layout. Each call creates new controls, reassigns the module
' fields and adds another panel to the host.
Imports System.Windows.Forms
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraCharts
Imports DevExpress.XtraCharts.Native
Imports DevExpress.Skins
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraLayout
Imports DevExpress.XtraReports.UI
Imports System.Drawing

Partial Module Details
    ''' <summary>
    ''' Takes no arguments and returns nothing; its only outside dependency is gfrmMainForm, whose
    ''' kpFrame3_SCT7 must already exist, otherwise the SuspendLayout call on it throws a
    ''' NullReferenceException before anything is attached.
    ''' </summary>
    Sub CreerDetailSCT_HISTORIQUE()

        'gcFrame3SCTHistorique 
        'gvFrame3SCTHistorique 
        'colSCTHistoriqueFrame3GrilleCT_RS 
        'colSCTHistoriqueFrame3GrilleCT_MONTANT 
        'colSCTHistoriqueFrame3GrilleCT_EXECUTION 
        'colSCTHistoriqueFrame3GrilleCT_REF_OPE 
        'lblFrame3SCTHistoriqueRemiseCreeeLe 
        'lcFrame3SCTHistorique 
        'lblFrame3SCTHistoriqueNombreEurovirements 
        'lcgFrame3SCTHistorique 
        'lciFrame3SCTHistoriqueNombreEurovirements 
        'lciFrame3SCTHistoriqueRemiseCreeeLe 
        'pcFrame3SCTHistorique 
        gcFrame3SCTHistorique = New DevExpress.XtraGrid.GridControl
        ' Every object is constructed before any property is set because later steps point them at
        ' each other: MainView and GridControl, StyleController, Root and Control all need the
        ' target instance to exist.
        gvFrame3SCTHistorique = New DevExpress.XtraGrid.Views.Grid.GridView
        colSCTHistoriqueFrame3GrilleCT_RS = New DevExpress.XtraGrid.Columns.GridColumn
        colSCTHistoriqueFrame3GrilleCT_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn
        colSCTHistoriqueFrame3GrilleCT_EXECUTION = New DevExpress.XtraGrid.Columns.GridColumn
        colSCTHistoriqueFrame3GrilleCT_REF_OPE = New DevExpress.XtraGrid.Columns.GridColumn
        lblFrame3SCTHistoriqueRemiseCreeeLe = New DevExpress.XtraEditors.LabelControl
        lcFrame3SCTHistorique = New DevExpress.XtraLayout.LayoutControl
        lblFrame3SCTHistoriqueNombreEurovirements = New DevExpress.XtraEditors.LabelControl
        lcgFrame3SCTHistorique = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3SCTHistoriqueNombreEurovirements = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SCTHistoriqueRemiseCreeeLe = New DevExpress.XtraLayout.LayoutControlItem
        pcFrame3SCTHistorique = New DevExpress.XtraEditors.PanelControl
        ' BeginInit defers each component's internal setup until the matching EndInit, so
        ' properties can be set in any order and are applied together; SuspendLayout likewise
        ' stops layout passes while children are added and sized.
        CType(gcFrame3SCTHistorique, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame3SCTHistorique, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcFrame3SCTHistorique, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3SCTHistorique.SuspendLayout()
        CType(lcgFrame3SCTHistorique, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SCTHistoriqueNombreEurovirements, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SCTHistoriqueRemiseCreeeLe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcFrame3SCTHistorique, System.ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3SCTHistorique.SuspendLayout()
        ' The host is suspended too, so adding the panel near the end does not trigger a layout of
        ' the host before everything is configured.
        gfrmMainForm.kpFrame3_SCT7.SuspendLayout()

        'gcFrame3SCTHistorique 
        gcFrame3SCTHistorique.Dock = System.Windows.Forms.DockStyle.Fill
        ' With Dock set to Fill, docking overrides Location and Size; the values match the area
        ' left below the header, since 353 panel height minus 57 header height gives 296.
        gcFrame3SCTHistorique.Location = New System.Drawing.Point(0, 57)
        ' The view is registered both as MainView and in ViewCollection, and it points back
        ' through its GridControl property, so the grid and view reference each other.
        gcFrame3SCTHistorique.MainView = gvFrame3SCTHistorique
        gcFrame3SCTHistorique.Margin = New System.Windows.Forms.Padding(0)
        gcFrame3SCTHistorique.Name = "gcFrame3SCTHistorique"
        gcFrame3SCTHistorique.Size = New System.Drawing.Size(1029, 296)
        gcFrame3SCTHistorique.TabIndex = 14
        gcFrame3SCTHistorique.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame3SCTHistorique})

        'gvFrame3SCTHistorique 
        gvFrame3SCTHistorique.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The order in this array does not decide display order; the VisibleIndex values 0 to 3
        ' set on each column do.
        gvFrame3SCTHistorique.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colSCTHistoriqueFrame3GrilleCT_RS, colSCTHistoriqueFrame3GrilleCT_MONTANT, colSCTHistoriqueFrame3GrilleCT_EXECUTION, colSCTHistoriqueFrame3GrilleCT_REF_OPE})
        gvFrame3SCTHistorique.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        gvFrame3SCTHistorique.GridControl = gcFrame3SCTHistorique
        gvFrame3SCTHistorique.Name = "gvFrame3SCTHistorique"
        ' This text only appears where the view shows its new-item row, and no option set here
        ' turns that row on.
        gvFrame3SCTHistorique.NewItemRowText = "Aucun élément n'est sélectionné"
        gvFrame3SCTHistorique.OptionsBehavior.AllowIncrementalSearch = True
        ' Editable set to False, together with AllowEdit set to False on every column, makes the
        ' grid display-only. MultiSelect still lets the user select several rows, and incremental
        ' search lets typing jump to a matching cell in the focused column.
        gvFrame3SCTHistorique.OptionsBehavior.Editable = False
        ' The grid compares this version string when a saved layout is restored, so a changed
        ' value makes it treat layouts saved under "1" as coming from another version.
        gvFrame3SCTHistorique.OptionsLayout.LayoutVersion = "1"
        gvFrame3SCTHistorique.OptionsSelection.EnableAppearanceFocusedCell = False
        gvFrame3SCTHistorique.OptionsSelection.MultiSelect = True
        gvFrame3SCTHistorique.OptionsView.ShowGroupPanel = False
        gvFrame3SCTHistorique.OptionsView.ShowIndicator = False
        ' Turning off AllowFilter removes the column filter buttons. Together with the hidden
        ' group panel and row indicator, this leaves only sorting and selection to the user.
        gvFrame3SCTHistorique.OptionsCustomization.AllowFilter = False
        gvFrame3SCTHistorique.PaintStyleName = "Skin"
        gvFrame3SCTHistorique.ViewCaption = "Portefeuille"

        'colSCTHistoriqueFrame3GrilleCT_RS 
        colSCTHistoriqueFrame3GrilleCT_RS.Caption = "Nom ou raison sociale"
        ' FieldName is the link to the data source member CT_RS. Renaming either side leaves the
        ' column empty without raising an error.
        colSCTHistoriqueFrame3GrilleCT_RS.FieldName = "CT_RS"
        colSCTHistoriqueFrame3GrilleCT_RS.MinWidth = 130
        colSCTHistoriqueFrame3GrilleCT_RS.Name = "colSCTHistoriqueFrame3GrilleCT_RS"
        colSCTHistoriqueFrame3GrilleCT_RS.OptionsColumn.AllowEdit = False
        colSCTHistoriqueFrame3GrilleCT_RS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSCTHistoriqueFrame3GrilleCT_RS.Visible = True
        colSCTHistoriqueFrame3GrilleCT_RS.VisibleIndex = 0
        colSCTHistoriqueFrame3GrilleCT_RS.Width = 259

        'colSCTHistoriqueFrame3GrilleCT_MONTANT 
        colSCTHistoriqueFrame3GrilleCT_MONTANT.AppearanceCell.Options.UseTextOptions = True
        ' Cells and header are both right-aligned so amounts with the fixed two decimals line up
        ' on the decimal point under their caption.
        colSCTHistoriqueFrame3GrilleCT_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colSCTHistoriqueFrame3GrilleCT_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        colSCTHistoriqueFrame3GrilleCT_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colSCTHistoriqueFrame3GrilleCT_MONTANT.Caption = "Montant (EUR)"
        ' Custom numeric format: 1234.5 shows as "1234.50" and 0.5 as ".50", because "#" drops a
        ' zero integer digit. No thousands separator is added, and the decimal mark follows the
        ' current culture.
        colSCTHistoriqueFrame3GrilleCT_MONTANT.DisplayFormat.FormatString = "#.00"
        colSCTHistoriqueFrame3GrilleCT_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colSCTHistoriqueFrame3GrilleCT_MONTANT.FieldName = "CT_MONTANT"
        colSCTHistoriqueFrame3GrilleCT_MONTANT.MinWidth = 100
        colSCTHistoriqueFrame3GrilleCT_MONTANT.Name = "colSCTHistoriqueFrame3GrilleCT_MONTANT"
        colSCTHistoriqueFrame3GrilleCT_MONTANT.OptionsColumn.AllowEdit = False
        colSCTHistoriqueFrame3GrilleCT_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        colSCTHistoriqueFrame3GrilleCT_MONTANT.Visible = True
        colSCTHistoriqueFrame3GrilleCT_MONTANT.VisibleIndex = 1
        colSCTHistoriqueFrame3GrilleCT_MONTANT.Width = 191

        'colSCTHistoriqueFrame3GrilleCT_EXECUTION 
        colSCTHistoriqueFrame3GrilleCT_EXECUTION.AppearanceCell.Options.UseTextOptions = True
        ' No DisplayFormat is set for this DateTime column, so its text depends on the grid's
        ' default formatting for dates.
        colSCTHistoriqueFrame3GrilleCT_EXECUTION.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colSCTHistoriqueFrame3GrilleCT_EXECUTION.Caption = "Date d'execution"
        colSCTHistoriqueFrame3GrilleCT_EXECUTION.FieldName = "CT_EXECUTION"
        colSCTHistoriqueFrame3GrilleCT_EXECUTION.MinWidth = 110
        colSCTHistoriqueFrame3GrilleCT_EXECUTION.Name = "colSCTHistoriqueFrame3GrilleCT_EXECUTION"
        colSCTHistoriqueFrame3GrilleCT_EXECUTION.OptionsColumn.AllowEdit = False
        colSCTHistoriqueFrame3GrilleCT_EXECUTION.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colSCTHistoriqueFrame3GrilleCT_EXECUTION.Visible = True
        colSCTHistoriqueFrame3GrilleCT_EXECUTION.VisibleIndex = 2
        colSCTHistoriqueFrame3GrilleCT_EXECUTION.Width = 283

        'colSCTHistoriqueFrame3GrilleCT_REF_OPE 
        colSCTHistoriqueFrame3GrilleCT_REF_OPE.Caption = "Référence"
        ' The column's name says REF_OPE, but it binds the field CT_REF_ID. Code that finds this
        ' column by field name must use CT_REF_ID.
        colSCTHistoriqueFrame3GrilleCT_REF_OPE.FieldName = "CT_REF_ID"
        colSCTHistoriqueFrame3GrilleCT_REF_OPE.MinWidth = 75
        colSCTHistoriqueFrame3GrilleCT_REF_OPE.Name = "colSCTHistoriqueFrame3GrilleCT_REF_OPE"
        colSCTHistoriqueFrame3GrilleCT_REF_OPE.OptionsColumn.AllowEdit = False
        ' With sizing disabled, the user cannot change this column's width of 274 by dragging.
        colSCTHistoriqueFrame3GrilleCT_REF_OPE.OptionsColumn.AllowSize = False
        ' Custom sort mode makes the grid raise its CustomColumnSort event when this column is
        ' sorted, so its ordering can come from a handler rather than a plain string comparison.
        colSCTHistoriqueFrame3GrilleCT_REF_OPE.SortMode = DevExpress.XtraGrid.ColumnSortMode.Custom
        colSCTHistoriqueFrame3GrilleCT_REF_OPE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colSCTHistoriqueFrame3GrilleCT_REF_OPE.Visible = True
        colSCTHistoriqueFrame3GrilleCT_REF_OPE.VisibleIndex = 3
        colSCTHistoriqueFrame3GrilleCT_REF_OPE.Width = 274

        'lblFrame3SCTHistoriqueRemiseCreeeLe 
        lblFrame3SCTHistoriqueRemiseCreeeLe.Location = New System.Drawing.Point(166, 2)
        lblFrame3SCTHistoriqueRemiseCreeeLe.Name = "lblFrame3SCTHistoriqueRemiseCreeeLe"
        lblFrame3SCTHistoriqueRemiseCreeeLe.Size = New System.Drawing.Size(861, 24)
        ' Using the layout control as StyleController gives this label the layout control's
        ' appearance settings.
        lblFrame3SCTHistoriqueRemiseCreeeLe.StyleController = lcFrame3SCTHistorique
        lblFrame3SCTHistoriqueRemiseCreeeLe.TabIndex = 8
        ' "N.C" is the placeholder shown until the label's Text is replaced.
        lblFrame3SCTHistoriqueRemiseCreeeLe.Text = "N.C"
        'lcFrame3SCTHistorique 
        lcFrame3SCTHistorique.AllowCustomizationMenu = False
        lcFrame3SCTHistorique.Controls.Add(lblFrame3SCTHistoriqueRemiseCreeeLe)
        lcFrame3SCTHistorique.Controls.Add(lblFrame3SCTHistoriqueNombreEurovirements)
        ' Docked to the top with a height of 57, which is exactly the two items' heights of 28 and
        ' 29 with zero group spacing.
        lcFrame3SCTHistorique.Dock = System.Windows.Forms.DockStyle.Top
        lcFrame3SCTHistorique.Location = New System.Drawing.Point(0, 0)
        lcFrame3SCTHistorique.Name = "lcFrame3SCTHistorique"
        lcFrame3SCTHistorique.Root = lcgFrame3SCTHistorique
        lcFrame3SCTHistorique.Size = New System.Drawing.Size(1029, 57)
        lcFrame3SCTHistorique.TabIndex = 13
        ' This Text is not displayed anywhere in the header; only the items' captions and the
        ' labels show.
        lcFrame3SCTHistorique.Text = "lcFrame2DemarrageSauvegarde"
        'lblFrame3SCTHistoriqueNombreEurovirements 
        lblFrame3SCTHistoriqueNombreEurovirements.Location = New System.Drawing.Point(166, 30)
        lblFrame3SCTHistoriqueNombreEurovirements.Name = "lblFrame3SCTHistoriqueNombreEurovirements"
        lblFrame3SCTHistoriqueNombreEurovirements.Size = New System.Drawing.Size(858, 25)
        lblFrame3SCTHistoriqueNombreEurovirements.StyleController = lcFrame3SCTHistorique
        lblFrame3SCTHistoriqueNombreEurovirements.TabIndex = 7
        lblFrame3SCTHistoriqueNombreEurovirements.Text = "N.C"
        'lcgFrame3SCTHistorique 
        lcgFrame3SCTHistorique.CustomizationFormText = "Root"
        lcgFrame3SCTHistorique.GroupBordersVisible = False
        ' The root group holds only these two items, stacked vertically by their Location values,
        ' with no borders or caption drawn.
        lcgFrame3SCTHistorique.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3SCTHistoriqueNombreEurovirements, lciFrame3SCTHistoriqueRemiseCreeeLe})
        lcgFrame3SCTHistorique.Location = New System.Drawing.Point(0, 0)
        lcgFrame3SCTHistorique.Name = "lcgFrame3SCTHistorique"
        lcgFrame3SCTHistorique.Size = New System.Drawing.Size(1029, 57)
        lcgFrame3SCTHistorique.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3SCTHistorique.Text = "lcgFrame3SCTHistorique"
        lcgFrame3SCTHistorique.TextVisible = False
        'lciFrame3SCTHistoriqueNombreEurovirements 
        lciFrame3SCTHistoriqueNombreEurovirements.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SCTHistoriqueNombreEurovirements.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SCTHistoriqueNombreEurovirements.Control = lblFrame3SCTHistoriqueNombreEurovirements
        lciFrame3SCTHistoriqueNombreEurovirements.CustomizationFormText = "LayoutControlItem1"
        ' Placed at y 28, directly under the 28-pixel date item, so the two rows fill the group's
        ' 57 pixels with no gap.
        lciFrame3SCTHistoriqueNombreEurovirements.Location = New System.Drawing.Point(0, 28)
        ' SizeConstraintsType Custom makes the layout enforce this MinSize. The item will not
        ' shrink below 471 pixels wide, even though its label is set at 858.
        lciFrame3SCTHistoriqueNombreEurovirements.MinSize = New System.Drawing.Size(471, 24)
        lciFrame3SCTHistoriqueNombreEurovirements.Name = "lciFrame3SCTHistoriqueNombreEurovirements"
        lciFrame3SCTHistoriqueNombreEurovirements.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        lciFrame3SCTHistoriqueNombreEurovirements.Size = New System.Drawing.Size(1029, 29)
        lciFrame3SCTHistoriqueNombreEurovirements.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SCTHistoriqueNombreEurovirements.Text = "Nombre de virement(s) SEPA :"
        ' Both items use the same 157-pixel caption width, so the two labels start at the same x
        ' position and their values align.
        lciFrame3SCTHistoriqueNombreEurovirements.TextSize = New System.Drawing.Size(157, 13)
        'lciFrame3SCTHistoriqueRemiseCreeeLe 
        lciFrame3SCTHistoriqueRemiseCreeeLe.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SCTHistoriqueRemiseCreeeLe.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SCTHistoriqueRemiseCreeeLe.Control = lblFrame3SCTHistoriqueRemiseCreeeLe
        lciFrame3SCTHistoriqueRemiseCreeeLe.CustomizationFormText = "Remise créée le :"
        lciFrame3SCTHistoriqueRemiseCreeeLe.Location = New System.Drawing.Point(0, 0)
        lciFrame3SCTHistoriqueRemiseCreeeLe.MinSize = New System.Drawing.Size(77, 24)
        lciFrame3SCTHistoriqueRemiseCreeeLe.Name = "lciFrame3SCTHistoriqueRemiseCreeeLe"
        ' Right padding is 2 here against 5 on the count item, which is why this label is 861 wide
        ' while the other is 858.
        lciFrame3SCTHistoriqueRemiseCreeeLe.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lciFrame3SCTHistoriqueRemiseCreeeLe.Size = New System.Drawing.Size(1029, 28)
        lciFrame3SCTHistoriqueRemiseCreeeLe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SCTHistoriqueRemiseCreeeLe.Text = "Remise créée le :"
        lciFrame3SCTHistoriqueRemiseCreeeLe.TextSize = New System.Drawing.Size(157, 13)
        'pcFrame3SCTHistorique 
        pcFrame3SCTHistorique.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The grid is added before the header on purpose. WinForms docks controls from the highest
        ' index down, so the header claims the top 57 pixels first and the grid fills only what
        ' remains.
        pcFrame3SCTHistorique.Controls.Add(gcFrame3SCTHistorique)
        pcFrame3SCTHistorique.Controls.Add(lcFrame3SCTHistorique)
        pcFrame3SCTHistorique.Dock = System.Windows.Forms.DockStyle.Fill
        pcFrame3SCTHistorique.Location = New System.Drawing.Point(0, 0)
        pcFrame3SCTHistorique.Name = "pcFrame3SCTHistorique"
        pcFrame3SCTHistorique.Size = New System.Drawing.Size(1029, 353)
        pcFrame3SCTHistorique.TabIndex = 15
        'gfrmMainForm.kpFrame3_SCT7 
        gfrmMainForm.kpFrame3_SCT7.Controls.Add(pcFrame3SCTHistorique)
        ' EndInit is called for every component that had BeginInit, in the same order, so each
        ' applies its deferred setup once all links are in place.
        CType(gcFrame3SCTHistorique, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame3SCTHistorique, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcFrame3SCTHistorique, System.ComponentModel.ISupportInitialize).EndInit()
        ' The layout control resumes without an immediate layout pass; the forced passes come from
        ' the panel and the host just below.
        lcFrame3SCTHistorique.ResumeLayout(False)
        CType(lcgFrame3SCTHistorique, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SCTHistoriqueNombreEurovirements, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SCTHistoriqueRemiseCreeeLe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcFrame3SCTHistorique, System.ComponentModel.ISupportInitialize).EndInit()
        pcFrame3SCTHistorique.ResumeLayout(True)
        ' Resuming the host last with True performs a single layout of the whole view at its final
        ' docked size.
        gfrmMainForm.kpFrame3_SCT7.ResumeLayout(True)
    End Sub

    ''' <summary>
    ''' WithEvents fields let Handles clauses in the module attach to these controls. Reassigning a
    ''' field moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents gcFrame3SCTHistorique As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame3SCTHistorique As DevExpress.XtraGrid.Views.Grid.GridView 'GridView: DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colSCTHistoriqueFrame3GrilleCT_RS As DevExpress.XtraGrid.Columns.GridColumn 'GridColumn: DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTHistoriqueFrame3GrilleCT_MONTANT As DevExpress.XtraGrid.Columns.GridColumn 'GridColumn: DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTHistoriqueFrame3GrilleCT_EXECUTION As DevExpress.XtraGrid.Columns.GridColumn 'GridColumn: DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCTHistoriqueFrame3GrilleCT_REF_OPE As DevExpress.XtraGrid.Columns.GridColumn 'GridColumn: DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblFrame3SCTHistoriqueRemiseCreeeLe As DevExpress.XtraEditors.LabelControl 'LabelControl: DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcFrame3SCTHistorique As DevExpress.XtraLayout.LayoutControl 'LayoutControl: DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lblFrame3SCTHistoriqueNombreEurovirements As DevExpress.XtraEditors.LabelControl 'LabelControl: DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcgFrame3SCTHistorique As DevExpress.XtraLayout.LayoutControlGroup 'LayoutControlGroup: DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3SCTHistoriqueNombreEurovirements As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SCTHistoriqueRemiseCreeeLe As DevExpress.XtraLayout.LayoutControlItem
End Module
