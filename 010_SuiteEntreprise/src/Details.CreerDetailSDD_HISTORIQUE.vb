' Builds, at run time, a read-only history panel and places it inside the main form's
' kpFrame3_SDD8 container. The panel has a two-row header of captioned labels above a four-column
' grid. CreerDetailSDD_HISTORIQUE creates new instances for the module fields declared at the
' bottom. It configures them while their initialization and layout are suspended, nests them in a
' panel, and then ends initialization and resumes layout. The grid gets no rows here and the
' labels hold only "N.C", so other code fills them; any code that reads these fields needs this
' routine to have run first. Because the fields belong to a module, every caller in the program
' sees the same instances.
Imports System.Windows.Forms
Imports System.Collections.Generic
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraTabbedMdi
Imports System.Drawing.Printing
Imports DevExpress.XtraBars
Imports DevExpress.XtraPrinting
Imports ComponentFactory.Krypton.Toolkit
Imports DevExpress.Utils

Partial Module Details

    ''' <summary>
    ''' Each call replaces the object in every field it assigns and adds one more panel to
    ''' kpFrame3_SDD8. Handlers bound through Handles clauses follow the new instances because the
    ''' fields are WithEvents.
    ''' </summary>
    Public Sub CreerDetailSDD_HISTORIQUE()
        gcFrame3SDDHistorique = New DevExpress.XtraGrid.GridControl
        gvFrame3SDDHistorique = New DevExpress.XtraGrid.Views.Grid.GridView
        colSDDHistoriqueFrame3GrilleDD_RS = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDHistoriqueFrame3GrilleDD_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDHistoriqueFrame3GrilleDD_EXECUTION = New DevExpress.XtraGrid.Columns.GridColumn
        colSDDHistoriqueFrame3GrilleDD_REF_OPE = New DevExpress.XtraGrid.Columns.GridColumn
        lcFrame3SDDHistorique = New DevExpress.XtraLayout.LayoutControl
        lblFrame3SDDHistoriqueRemiseCreeeLe = New DevExpress.XtraEditors.LabelControl
        lblFrame3SDDHistoriqueNombreEuroprelevement = New DevExpress.XtraEditors.LabelControl
        lcgFrame3SDDHistorique = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3SDDHistoriqueNombreEuroprelevement = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3SDDHistoriqueRemiseCreeeLe = New DevExpress.XtraLayout.LayoutControlItem
        pcFrame3SDDHistorique = New DevExpress.XtraEditors.PanelControl
        ' BeginInit defers each component's initialization until the matching EndInit below, and
        ' SuspendLayout stops docking from running after every property set. Both must stay paired
        ' with the calls at the end, or the controls are left part-initialized or without layout.
        CType(gcFrame3SDDHistorique, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame3SDDHistorique, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcFrame3SDDHistorique, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3SDDHistorique.SuspendLayout()
        CType(lcgFrame3SDDHistorique, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDHistoriqueNombreEuroprelevement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDDHistoriqueRemiseCreeeLe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcFrame3SDDHistorique, System.ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3SDDHistorique.SuspendLayout()
        ' The target container is suspended too, so adding the panel does not start a layout pass
        ' before all the children are configured.
        gfrmMainForm.kpFrame3_SDD8.SuspendLayout()
        '
        'gcFrame3SDDHistorique
        '
        gcFrame3SDDHistorique.Dock = System.Windows.Forms.DockStyle.Fill
        ' With Dock set to Fill, docking overrides this Location and Size, and they match what
        ' docking produces. The panel's 335-pixel height minus the 57 pixels of header leaves 278,
        ' starting at y = 57.
        gcFrame3SDDHistorique.Location = New System.Drawing.Point(0, 57)
        gcFrame3SDDHistorique.MainView = gvFrame3SDDHistorique
        gcFrame3SDDHistorique.Margin = New System.Windows.Forms.Padding(0)
        gcFrame3SDDHistorique.Name = "gcFrame3SDDHistorique"
        gcFrame3SDDHistorique.Size = New System.Drawing.Size(1007, 278)
        gcFrame3SDDHistorique.TabIndex = 16
        gcFrame3SDDHistorique.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame3SDDHistorique})
        '
        'gvFrame3SDDHistorique
        '
        gvFrame3SDDHistorique.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The order of this array does not set the display order. Each column's VisibleIndex does,
        ' from 0 to 3, left to right.
        gvFrame3SDDHistorique.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colSDDHistoriqueFrame3GrilleDD_RS, colSDDHistoriqueFrame3GrilleDD_MONTANT, colSDDHistoriqueFrame3GrilleDD_EXECUTION, colSDDHistoriqueFrame3GrilleDD_REF_OPE})
        gvFrame3SDDHistorique.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        gvFrame3SDDHistorique.GridControl = gcFrame3SDDHistorique
        gvFrame3SDDHistorique.Name = "gvFrame3SDDHistorique"
        gvFrame3SDDHistorique.NewItemRowText = "Aucun élément n'est sélectionné"
        gvFrame3SDDHistorique.OptionsBehavior.AllowIncrementalSearch = True
        ' The grid is read-only at two levels: Editable is False here and AllowEdit is False on
        ' each column. Allowing edits again means changing both.
        gvFrame3SDDHistorique.OptionsBehavior.Editable = False
        gvFrame3SDDHistorique.OptionsLayout.LayoutVersion = "1"
        gvFrame3SDDHistorique.OptionsSelection.EnableAppearanceFocusedCell = False
        ' MultiSelect lets several history rows be selected at once. With
        ' EnableAppearanceFocusedCell False, the focused cell gets no separate highlight, while
        ' CellFocus still draws its focus rectangle.
        gvFrame3SDDHistorique.OptionsSelection.MultiSelect = True
        gvFrame3SDDHistorique.OptionsView.ShowGroupPanel = False
        gvFrame3SDDHistorique.OptionsView.ShowIndicator = False
        ' With filtering disabled, users cannot filter the history from the column headers.
        gvFrame3SDDHistorique.OptionsCustomization.AllowFilter = False
        gvFrame3SDDHistorique.PaintStyleName = "Skin"
        gvFrame3SDDHistorique.ViewCaption = "Portefeuille"
        '
        'colSDDHistoriqueFrame3GrilleDD_RS
        '
        colSDDHistoriqueFrame3GrilleDD_RS.Caption = "Nom ou raison sociale"
        colSDDHistoriqueFrame3GrilleDD_RS.FieldName = "DD_RS"
        colSDDHistoriqueFrame3GrilleDD_RS.MinWidth = 130
        colSDDHistoriqueFrame3GrilleDD_RS.Name = "colSDDHistoriqueFrame3GrilleDD_RS"
        colSDDHistoriqueFrame3GrilleDD_RS.OptionsColumn.AllowEdit = False
        ' Setting an UnboundType makes the grid treat the column as unbound of that type, so its
        ' values do not come from a data source field. The type also governs how the column sorts
        ' and formats.
        colSDDHistoriqueFrame3GrilleDD_RS.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSDDHistoriqueFrame3GrilleDD_RS.Visible = True
        colSDDHistoriqueFrame3GrilleDD_RS.VisibleIndex = 0
        colSDDHistoriqueFrame3GrilleDD_RS.Width = 259
        '
        'colSDDHistoriqueFrame3GrilleDD_MONTANT
        '
        colSDDHistoriqueFrame3GrilleDD_MONTANT.AppearanceCell.Options.UseTextOptions = True
        ' UseTextOptions must be True for the alignment beside it to apply. Amounts and their
        ' header are both right-aligned so the decimals line up.
        colSDDHistoriqueFrame3GrilleDD_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colSDDHistoriqueFrame3GrilleDD_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        colSDDHistoriqueFrame3GrilleDD_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colSDDHistoriqueFrame3GrilleDD_MONTANT.Caption = "Montant (EUR)"
        ' The format "#.00" always shows two decimals and no thousands separator, so 1234.5 shows
        ' as 1234.50. Because the integer part uses #, 0.5 shows as .50 and zero shows as .00.
        colSDDHistoriqueFrame3GrilleDD_MONTANT.DisplayFormat.FormatString = "#.00"
        colSDDHistoriqueFrame3GrilleDD_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colSDDHistoriqueFrame3GrilleDD_MONTANT.FieldName = "DD_MONTANT"
        colSDDHistoriqueFrame3GrilleDD_MONTANT.MinWidth = 100
        colSDDHistoriqueFrame3GrilleDD_MONTANT.Name = "colSDDHistoriqueFrame3GrilleDD_MONTANT"
        colSDDHistoriqueFrame3GrilleDD_MONTANT.OptionsColumn.AllowEdit = False
        colSDDHistoriqueFrame3GrilleDD_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        colSDDHistoriqueFrame3GrilleDD_MONTANT.Visible = True
        colSDDHistoriqueFrame3GrilleDD_MONTANT.VisibleIndex = 1
        colSDDHistoriqueFrame3GrilleDD_MONTANT.Width = 191
        '
        'colSDDHistoriqueFrame3GrilleDD_EXECUTION
        '
        colSDDHistoriqueFrame3GrilleDD_EXECUTION.AppearanceCell.Options.UseTextOptions = True
        ' Dates are left-aligned, unlike the amounts in the column before.
        colSDDHistoriqueFrame3GrilleDD_EXECUTION.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colSDDHistoriqueFrame3GrilleDD_EXECUTION.Caption = "Date d'execution"
        colSDDHistoriqueFrame3GrilleDD_EXECUTION.FieldName = "DD_EXECUTION"
        colSDDHistoriqueFrame3GrilleDD_EXECUTION.MinWidth = 110
        colSDDHistoriqueFrame3GrilleDD_EXECUTION.Name = "colSDDHistoriqueFrame3GrilleDD_EXECUTION"
        colSDDHistoriqueFrame3GrilleDD_EXECUTION.OptionsColumn.AllowEdit = False
        colSDDHistoriqueFrame3GrilleDD_EXECUTION.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colSDDHistoriqueFrame3GrilleDD_EXECUTION.Visible = True
        colSDDHistoriqueFrame3GrilleDD_EXECUTION.VisibleIndex = 2
        colSDDHistoriqueFrame3GrilleDD_EXECUTION.Width = 283
        '
        'colSDDHistoriqueFrame3GrilleDD_REF_OPE
        '
        colSDDHistoriqueFrame3GrilleDD_REF_OPE.Caption = "Référence"
        colSDDHistoriqueFrame3GrilleDD_REF_OPE.FieldName = "DD_REF_OPE"
        colSDDHistoriqueFrame3GrilleDD_REF_OPE.MinWidth = 75
        colSDDHistoriqueFrame3GrilleDD_REF_OPE.Name = "colSDDHistoriqueFrame3GrilleDD_REF_OPE"
        colSDDHistoriqueFrame3GrilleDD_REF_OPE.OptionsColumn.AllowEdit = False
        ' With AllowSize False, users cannot resize this column from its width of 274.
        colSDDHistoriqueFrame3GrilleDD_REF_OPE.OptionsColumn.AllowSize = False
        ' Custom sort mode makes the grid raise CustomColumnSort when this column is sorted, so
        ' the order depends on that event's handling rather than a plain string comparison.
        colSDDHistoriqueFrame3GrilleDD_REF_OPE.SortMode = DevExpress.XtraGrid.ColumnSortMode.Custom
        colSDDHistoriqueFrame3GrilleDD_REF_OPE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSDDHistoriqueFrame3GrilleDD_REF_OPE.Visible = True
        colSDDHistoriqueFrame3GrilleDD_REF_OPE.VisibleIndex = 3
        colSDDHistoriqueFrame3GrilleDD_REF_OPE.Width = 274
        '
        'lcFrame3SDDHistorique
        '
        lcFrame3SDDHistorique.AllowCustomizationMenu = False
        lcFrame3SDDHistorique.Controls.Add(lblFrame3SDDHistoriqueRemiseCreeeLe)
        lcFrame3SDDHistorique.Controls.Add(lblFrame3SDDHistoriqueNombreEuroprelevement)
        ' This layout control is docked to Top at a fixed height of 57 pixels and holds the two
        ' label rows. The Controls.Add order on the panel below decides that it sits above the
        ' grid.
        lcFrame3SDDHistorique.Dock = System.Windows.Forms.DockStyle.Top
        lcFrame3SDDHistorique.Location = New System.Drawing.Point(0, 0)
        lcFrame3SDDHistorique.Name = "lcFrame3SDDHistorique"
        lcFrame3SDDHistorique.Root = lcgFrame3SDDHistorique
        lcFrame3SDDHistorique.Size = New System.Drawing.Size(1007, 57)
        lcFrame3SDDHistorique.TabIndex = 15
        lcFrame3SDDHistorique.Text = "lcFrame2DemarrageSauvegarde"
        '
        'lblFrame3SDDHistoriqueRemiseCreeeLe
        '
        lblFrame3SDDHistoriqueRemiseCreeeLe.Location = New System.Drawing.Point(186, 4)
        lblFrame3SDDHistoriqueRemiseCreeeLe.Name = "lblFrame3SDDHistoriqueRemiseCreeeLe"
        lblFrame3SDDHistoriqueRemiseCreeeLe.Size = New System.Drawing.Size(817, 22)
        lblFrame3SDDHistoriqueRemiseCreeeLe.StyleController = lcFrame3SDDHistorique
        lblFrame3SDDHistoriqueRemiseCreeeLe.TabIndex = 8
        ' "N.C" is only the initial text, and both labels keep it until other code assigns a
        ' value.
        lblFrame3SDDHistoriqueRemiseCreeeLe.Text = "N.C"
        '
        'lblFrame3SDDHistoriqueNombreEuroprelevement
        '
        lblFrame3SDDHistoriqueNombreEuroprelevement.Location = New System.Drawing.Point(189, 30)
        lblFrame3SDDHistoriqueNombreEuroprelevement.Name = "lblFrame3SDDHistoriqueNombreEuroprelevement"
        lblFrame3SDDHistoriqueNombreEuroprelevement.Size = New System.Drawing.Size(811, 23)
        lblFrame3SDDHistoriqueNombreEuroprelevement.StyleController = lcFrame3SDDHistorique
        lblFrame3SDDHistoriqueNombreEuroprelevement.TabIndex = 7
        lblFrame3SDDHistoriqueNombreEuroprelevement.Text = "N.C"
        '
        'lcgFrame3SDDHistorique
        '
        lcgFrame3SDDHistorique.CustomizationFormText = "Root"
        ' The layout items, not the labels' own Location values, decide where the labels sit. The
        ' remise row is at y 0 with height 26, and the count row is at y 26 with height 27.
        lcgFrame3SDDHistorique.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3SDDHistoriqueNombreEuroprelevement, lciFrame3SDDHistoriqueRemiseCreeeLe})
        lcgFrame3SDDHistorique.Location = New System.Drawing.Point(0, 0)
        lcgFrame3SDDHistorique.Name = "lcgFrame3SDDHistorique"
        lcgFrame3SDDHistorique.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        lcgFrame3SDDHistorique.Size = New System.Drawing.Size(1007, 57)
        lcgFrame3SDDHistorique.Text = "lcgFrame3SDDHistorique"
        ' The root group's caption is hidden, so the header shows only the two captioned rows.
        lcgFrame3SDDHistorique.TextVisible = False
        '
        'lciFrame3SDDHistoriqueNombreEuroprelevement
        '
        lciFrame3SDDHistoriqueNombreEuroprelevement.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDDHistoriqueNombreEuroprelevement.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDDHistoriqueNombreEuroprelevement.Control = lblFrame3SDDHistoriqueNombreEuroprelevement
        lciFrame3SDDHistoriqueNombreEuroprelevement.CustomizationFormText = "LayoutControlItem1"
        lciFrame3SDDHistoriqueNombreEuroprelevement.Location = New System.Drawing.Point(0, 26)
        ' Custom size constraints make MinSize binding, so this row cannot shrink below 471 by 24
        ' pixels. The first row can shrink to 77 by 24.
        lciFrame3SDDHistoriqueNombreEuroprelevement.MinSize = New System.Drawing.Size(471, 24)
        lciFrame3SDDHistoriqueNombreEuroprelevement.Name = "lciFrame3SDDHistoriqueNombreEuroprelevement"
        lciFrame3SDDHistoriqueNombreEuroprelevement.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        lciFrame3SDDHistoriqueNombreEuroprelevement.Size = New System.Drawing.Size(1003, 27)
        lciFrame3SDDHistoriqueNombreEuroprelevement.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDDHistoriqueNombreEuroprelevement.Text = "Nombre d'europrelevement(s) :"
        ' Both captions get the same 178-pixel text width, so the two label values start at the
        ' same horizontal position.
        lciFrame3SDDHistoriqueNombreEuroprelevement.TextSize = New System.Drawing.Size(178, 13)
        '
        'lciFrame3SDDHistoriqueRemiseCreeeLe
        '
        lciFrame3SDDHistoriqueRemiseCreeeLe.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDDHistoriqueRemiseCreeeLe.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDDHistoriqueRemiseCreeeLe.Control = lblFrame3SDDHistoriqueRemiseCreeeLe
        lciFrame3SDDHistoriqueRemiseCreeeLe.CustomizationFormText = "Remise créée le :"
        lciFrame3SDDHistoriqueRemiseCreeeLe.Location = New System.Drawing.Point(0, 0)
        lciFrame3SDDHistoriqueRemiseCreeeLe.MinSize = New System.Drawing.Size(77, 24)
        lciFrame3SDDHistoriqueRemiseCreeeLe.Name = "lciFrame3SDDHistoriqueRemiseCreeeLe"
        lciFrame3SDDHistoriqueRemiseCreeeLe.Size = New System.Drawing.Size(1003, 26)
        lciFrame3SDDHistoriqueRemiseCreeeLe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDDHistoriqueRemiseCreeeLe.Text = "Remise créée le :"
        lciFrame3SDDHistoriqueRemiseCreeeLe.TextSize = New System.Drawing.Size(178, 13)
        '
        'pcFrame3SDDHistorique
        '
        pcFrame3SDDHistorique.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' WinForms docks controls in reverse order of the Controls collection. The header, added
        ' second, takes its 57 Top pixels first, and the grid then fills the remaining 278 of 335.
        ' Swapping these two Add calls would let the grid claim the whole panel before the header
        ' is placed.
        pcFrame3SDDHistorique.Controls.Add(gcFrame3SDDHistorique)
        pcFrame3SDDHistorique.Controls.Add(lcFrame3SDDHistorique)
        pcFrame3SDDHistorique.Dock = System.Windows.Forms.DockStyle.Fill
        pcFrame3SDDHistorique.Location = New System.Drawing.Point(0, 0)
        pcFrame3SDDHistorique.Name = "pcFrame3SDDHistorique"
        pcFrame3SDDHistorique.Size = New System.Drawing.Size(1007, 335)
        pcFrame3SDDHistorique.TabIndex = 17
        '
        'gfrmMainForm.kpFrame3_SDD8
        '
        gfrmMainForm.kpFrame3_SDD8.Controls.Add(pcFrame3SDDHistorique)
        ' The EndInit calls run in the same order as the BeginInit calls. The layout control
        ' resumes with False, so it forces no immediate pass, while the panel and the container
        ' resume with True and lay out at once.
        CType(gcFrame3SDDHistorique, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame3SDDHistorique, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcFrame3SDDHistorique, System.ComponentModel.ISupportInitialize).EndInit()
        lcFrame3SDDHistorique.ResumeLayout(False)
        CType(lcgFrame3SDDHistorique, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDHistoriqueNombreEuroprelevement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDDHistoriqueRemiseCreeeLe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcFrame3SDDHistorique, System.ComponentModel.ISupportInitialize).EndInit()
        pcFrame3SDDHistorique.ResumeLayout(True)
        gfrmMainForm.kpFrame3_SDD8.ResumeLayout(True)
    End Sub

#Region "DEVEXPRESS - DETAIL (Types de variables)"
    ''' <summary>
    ''' Module fields are shared by the whole program and stay Nothing until
    ''' CreerDetailSDD_HISTORIQUE assigns them. WithEvents lets methods with Handles clauses bind to
    ''' their events.
    ''' </summary>
    Friend WithEvents gcFrame3SDDHistorique As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame3SDDHistorique As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colSDDHistoriqueFrame3GrilleDD_RS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDHistoriqueFrame3GrilleDD_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDHistoriqueFrame3GrilleDD_EXECUTION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDDHistoriqueFrame3GrilleDD_REF_OPE As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' These fields are the header controls. The two labels show the values, their layout items
    ''' supply the bold captions, and the group places the items in two rows.
    ''' </summary>
    Friend WithEvents lcFrame3SDDHistorique As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lblFrame3SDDHistoriqueRemiseCreeeLe As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SDDHistoriqueNombreEuroprelevement As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcgFrame3SDDHistorique As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3SDDHistoriqueNombreEuroprelevement As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SDDHistoriqueRemiseCreeeLe As DevExpress.XtraLayout.LayoutControlItem
#End Region

End Module
