' Builds in code the history view for SDD_B2B remittances on the main form's kpFrame3_B2B8
' container. The view is a borderless panel with two caption/value header lines above a read-only
' four-column grid. CreerDetailSDD_B2B_HISTORIQUE creates every control and configures it between
' BeginInit/SuspendLayout and EndInit/ResumeLayout, so the whole tree is laid out once at the end.
' It then docks the panel into the container. The procedure leaves the grid without rows and both
' header values at "N.C"; anything that reads or fills these Friend fields has to run after it.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.OleDb
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Skins
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports System.ComponentModel

Partial Module Details
    'SDD_B2BHISTORIQUE
    Friend WithEvents gcFrame3SDD_B2BHistorique As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' Module-level Friend WithEvents fields keep the created controls reachable once the procedure
    ''' returns. Each call to CreerDetailSDD_B2B_HISTORIQUE assigns fresh instances and adds one
    ''' more panel to the container. Handles clauses bound to these fields move to the newest
    ''' instances, because WithEvents rewires them on assignment.
    ''' </summary>
    Friend WithEvents gvFrame3SDD_B2BHistorique As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colSDD_B2BHistoriqueFrame3GrilleDD_RS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BHistoriqueFrame3GrilleDD_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BHistoriqueFrame3GrilleDD_EXECUTION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSDD_B2BHistoriqueFrame3GrilleDD_REF_OPE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lcFrame3SDD_B2BHistorique As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lblFrame3SDD_B2BHistoriqueRemiseCreeeLe As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SDD_B2BHistoriqueNombreEuroPrel_B2Bevement As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcgFrame3SDD_B2BHistorique As DevExpress.XtraLayout.LayoutControlGroup

    ''' <summary>
    ''' Builds and wires every control of the view, then attaches the result to
    ''' gfrmMainForm.kpFrame3_B2B8. gfrmMainForm must already exist, because its container is
    ''' suspended at the start and resumed at the end.
    ''' </summary>
    Public Sub CreerDetailSDD_B2B_HISTORIQUE()
        gcFrame3SDD_B2BHistorique = New DevExpress.XtraGrid.GridControl
        gvFrame3SDD_B2BHistorique = New DevExpress.XtraGrid.Views.Grid.GridView
        colSDD_B2BHistoriqueFrame3GrilleDD_RS = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BHistoriqueFrame3GrilleDD_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BHistoriqueFrame3GrilleDD_EXECUTION = New DevExpress.XtraGrid.Columns.GridColumn
        colSDD_B2BHistoriqueFrame3GrilleDD_REF_OPE = New DevExpress.XtraGrid.Columns.GridColumn
        lcFrame3SDD_B2BHistorique = New DevExpress.XtraLayout.LayoutControl()
        lblFrame3SDD_B2BHistoriqueRemiseCreeeLe = New DevExpress.XtraEditors.LabelControl()
        lblFrame3SDD_B2BHistoriqueNombreEuroPrel_B2Bevement = New DevExpress.XtraEditors.LabelControl()
        lcgFrame3SDD_B2BHistorique = New DevExpress.XtraLayout.LayoutControlGroup()
        lciFrame3SDD_B2BHistoriqueNombreEuroPrel_B2Bevement = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3SDD_B2BHistoriqueRemiseCreeeLe = New DevExpress.XtraLayout.LayoutControlItem()
        pcFrame3SDD_B2BHistorique = New DevExpress.XtraEditors.PanelControl()
        ' BeginInit on each ISupportInitialize component defers internal recalculation while many
        ' properties change. Each one is matched by an EndInit near the end, and a missing match
        ' would leave that component in its initializing state.
        CType(gcFrame3SDD_B2BHistorique, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame3SDD_B2BHistorique, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcFrame3SDD_B2BHistorique, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The layout control is suspended so that adding the labels and items below does not
        ' trigger one layout pass per change.
        lcFrame3SDD_B2BHistorique.SuspendLayout()
        CType(lcgFrame3SDD_B2BHistorique, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BHistoriqueNombreEuroPrel_B2Bevement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3SDD_B2BHistoriqueRemiseCreeeLe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcFrame3SDD_B2BHistorique, System.ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3SDD_B2BHistorique.SuspendLayout()

        ' The destination container is suspended too, so docking the new panel into it is resolved
        ' only by the ResumeLayout(True) on the last line.
        gfrmMainForm.kpFrame3_B2B8.SuspendLayout()
        '
        'gcFrame3SDD_B2BHistorique
        '
        gcFrame3SDD_B2BHistorique.Dock = System.Windows.Forms.DockStyle.Fill
        ' With Dock set to Fill, the docking engine overrides this location. Its top of 57 matches
        ' the height of the header docked above the grid.
        gcFrame3SDD_B2BHistorique.Location = New System.Drawing.Point(0, 57)
        ' The view must be both the MainView and a member of ViewCollection, as the next lines
        ' arrange, for the grid to display it.
        gcFrame3SDD_B2BHistorique.MainView = gvFrame3SDD_B2BHistorique
        gcFrame3SDD_B2BHistorique.Margin = New System.Windows.Forms.Padding(0)
        gcFrame3SDD_B2BHistorique.Name = "gcFrame3SDD_B2BHistorique"
        gcFrame3SDD_B2BHistorique.Size = New System.Drawing.Size(1007, 278)
        gcFrame3SDD_B2BHistorique.TabIndex = 16
        gcFrame3SDD_B2BHistorique.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame3SDD_B2BHistorique})
        '
        'gvFrame3SDD_B2BHistorique
        '
        gvFrame3SDD_B2BHistorique.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The order of this array only fixes membership; each column's VisibleIndex (0 to 3)
        ' decides the displayed left-to-right order.
        gvFrame3SDD_B2BHistorique.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colSDD_B2BHistoriqueFrame3GrilleDD_RS, colSDD_B2BHistoriqueFrame3GrilleDD_MONTANT, colSDD_B2BHistoriqueFrame3GrilleDD_EXECUTION, colSDD_B2BHistoriqueFrame3GrilleDD_REF_OPE})
        ' Focus is drawn around the whole row, and the focused-cell appearance is disabled below,
        ' so selection reads as row-based.
        gvFrame3SDD_B2BHistorique.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        gvFrame3SDD_B2BHistorique.GridControl = gcFrame3SDD_B2BHistorique
        gvFrame3SDD_B2BHistorique.Name = "gvFrame3SDD_B2BHistorique"
        gvFrame3SDD_B2BHistorique.NewItemRowText = "Aucun élément n'est sélectionné"
        ' Typing while the grid has focus jumps to the next row whose value in the focused column
        ' starts with the typed text.
        gvFrame3SDD_B2BHistorique.OptionsBehavior.AllowIncrementalSearch = True
        ' Editing is off at the view level, and every column also sets AllowEdit to False, so no
        ' cell can enter edit mode through either setting.
        gvFrame3SDD_B2BHistorique.OptionsBehavior.Editable = False
        ' This version string is the one DevExpress compares when a saved layout is restored.
        ' Changing it alters how older saved layouts are handled.
        gvFrame3SDD_B2BHistorique.OptionsLayout.LayoutVersion = "1"
        gvFrame3SDD_B2BHistorique.OptionsSelection.EnableAppearanceFocusedCell = False
        ' Several rows can be selected at once, with Ctrl or Shift, even though nothing can be
        ' edited.
        gvFrame3SDD_B2BHistorique.OptionsSelection.MultiSelect = True
        ' The group panel, row indicator and column filter buttons are all hidden, which leaves a
        ' plain list with header sorting only.
        gvFrame3SDD_B2BHistorique.OptionsView.ShowGroupPanel = False
        gvFrame3SDD_B2BHistorique.OptionsView.ShowIndicator = False
        gvFrame3SDD_B2BHistorique.OptionsCustomization.AllowFilter = False
        gvFrame3SDD_B2BHistorique.PaintStyleName = "Skin"
        gvFrame3SDD_B2BHistorique.ViewCaption = "Portefeuille"
        '
        'colSDD_B2BHistoriqueFrame3GrilleDD_RS
        '
        colSDD_B2BHistoriqueFrame3GrilleDD_RS.Caption = "Nom ou raison sociale"
        ' FieldName is the key the grid uses to look up this column's value in each row of its
        ' data, so it must match the field names of whatever is bound later.
        colSDD_B2BHistoriqueFrame3GrilleDD_RS.FieldName = "DD_RS"
        ' The user can shrink the column from 259 pixels down to 130 but no further; the other
        ' columns follow the same MinWidth/Width pattern.
        colSDD_B2BHistoriqueFrame3GrilleDD_RS.MinWidth = 130
        colSDD_B2BHistoriqueFrame3GrilleDD_RS.Name = "colSDD_B2BHistoriqueFrame3GrilleDD_RS"
        colSDD_B2BHistoriqueFrame3GrilleDD_RS.OptionsColumn.AllowEdit = False
        colSDD_B2BHistoriqueFrame3GrilleDD_RS.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSDD_B2BHistoriqueFrame3GrilleDD_RS.Visible = True
        colSDD_B2BHistoriqueFrame3GrilleDD_RS.VisibleIndex = 0
        colSDD_B2BHistoriqueFrame3GrilleDD_RS.Width = 259
        '
        'colSDD_B2BHistoriqueFrame3GrilleDD_MONTANT
        '
        colSDD_B2BHistoriqueFrame3GrilleDD_MONTANT.AppearanceCell.Options.UseTextOptions = True
        ' The HAlignment values for cell and header only take effect because UseTextOptions is
        ' True on the line before each of them. Without it, the skin's default alignment wins.
        colSDD_B2BHistoriqueFrame3GrilleDD_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colSDD_B2BHistoriqueFrame3GrilleDD_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        colSDD_B2BHistoriqueFrame3GrilleDD_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colSDD_B2BHistoriqueFrame3GrilleDD_MONTANT.Caption = "Montant (EUR)"
        ' This is a .NET custom numeric format with two forced decimals and no forced integer
        ' digit. For example, 1234.5 displays as "1234.50", and 0.5 displays as ".50" because the
        ' "#" drops a zero integer part.
        colSDD_B2BHistoriqueFrame3GrilleDD_MONTANT.DisplayFormat.FormatString = "#.00"
        colSDD_B2BHistoriqueFrame3GrilleDD_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colSDD_B2BHistoriqueFrame3GrilleDD_MONTANT.FieldName = "DD_MONTANT"
        colSDD_B2BHistoriqueFrame3GrilleDD_MONTANT.MinWidth = 100
        colSDD_B2BHistoriqueFrame3GrilleDD_MONTANT.Name = "colSDD_B2BHistoriqueFrame3GrilleDD_MONTANT"
        colSDD_B2BHistoriqueFrame3GrilleDD_MONTANT.OptionsColumn.AllowEdit = False
        colSDD_B2BHistoriqueFrame3GrilleDD_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        colSDD_B2BHistoriqueFrame3GrilleDD_MONTANT.Visible = True
        colSDD_B2BHistoriqueFrame3GrilleDD_MONTANT.VisibleIndex = 1
        colSDD_B2BHistoriqueFrame3GrilleDD_MONTANT.Width = 191
        '
        'colSDD_B2BHistoriqueFrame3GrilleDD_EXECUTION
        '
        colSDD_B2BHistoriqueFrame3GrilleDD_EXECUTION.AppearanceCell.Options.UseTextOptions = True
        ' Dates are left-aligned, unlike amounts, which are right-aligned so that their decimals
        ' line up.
        colSDD_B2BHistoriqueFrame3GrilleDD_EXECUTION.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colSDD_B2BHistoriqueFrame3GrilleDD_EXECUTION.Caption = "Date d'execution"
        colSDD_B2BHistoriqueFrame3GrilleDD_EXECUTION.FieldName = "DD_EXECUTION"
        colSDD_B2BHistoriqueFrame3GrilleDD_EXECUTION.MinWidth = 110
        colSDD_B2BHistoriqueFrame3GrilleDD_EXECUTION.Name = "colSDD_B2BHistoriqueFrame3GrilleDD_EXECUTION"
        colSDD_B2BHistoriqueFrame3GrilleDD_EXECUTION.OptionsColumn.AllowEdit = False
        colSDD_B2BHistoriqueFrame3GrilleDD_EXECUTION.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colSDD_B2BHistoriqueFrame3GrilleDD_EXECUTION.Visible = True
        colSDD_B2BHistoriqueFrame3GrilleDD_EXECUTION.VisibleIndex = 2
        colSDD_B2BHistoriqueFrame3GrilleDD_EXECUTION.Width = 283
        '
        'colSDD_B2BHistoriqueFrame3GrilleDD_REF_OPE
        '
        colSDD_B2BHistoriqueFrame3GrilleDD_REF_OPE.Caption = "Référence"
        colSDD_B2BHistoriqueFrame3GrilleDD_REF_OPE.FieldName = "DD_REF_OPE"
        colSDD_B2BHistoriqueFrame3GrilleDD_REF_OPE.MinWidth = 75
        colSDD_B2BHistoriqueFrame3GrilleDD_REF_OPE.Name = "colSDD_B2BHistoriqueFrame3GrilleDD_REF_OPE"
        colSDD_B2BHistoriqueFrame3GrilleDD_REF_OPE.OptionsColumn.AllowEdit = False
        ' The user cannot resize the reference column; it keeps its 274-pixel width.
        colSDD_B2BHistoriqueFrame3GrilleDD_REF_OPE.OptionsColumn.AllowSize = False
        ' Custom sort mode routes comparisons for this column through the view's CustomColumnSort
        ' event instead of comparing the displayed values directly.
        colSDD_B2BHistoriqueFrame3GrilleDD_REF_OPE.SortMode = DevExpress.XtraGrid.ColumnSortMode.Custom
        colSDD_B2BHistoriqueFrame3GrilleDD_REF_OPE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSDD_B2BHistoriqueFrame3GrilleDD_REF_OPE.Visible = True
        colSDD_B2BHistoriqueFrame3GrilleDD_REF_OPE.VisibleIndex = 3
        colSDD_B2BHistoriqueFrame3GrilleDD_REF_OPE.Width = 274
        '
        'lcFrame3SDD_B2BHistorique
        '
        lcFrame3SDD_B2BHistorique.AllowCustomizationMenu = False
        ' The two labels become children of the layout control, and their positions come from the
        ' layout items linked to them through each item's Control property. Their own Location
        ' values are then only initial values.
        lcFrame3SDD_B2BHistorique.Controls.Add(lblFrame3SDD_B2BHistoriqueRemiseCreeeLe)
        lcFrame3SDD_B2BHistorique.Controls.Add(lblFrame3SDD_B2BHistoriqueNombreEuroPrel_B2Bevement)
        ' Docked to the top with a height of 57, the header holds its two items, stacked at y 0
        ' (height 26) and y 26 (height 27), inside the root group's 1-pixel padding.
        lcFrame3SDD_B2BHistorique.Dock = System.Windows.Forms.DockStyle.Top
        lcFrame3SDD_B2BHistorique.Location = New System.Drawing.Point(0, 0)
        lcFrame3SDD_B2BHistorique.Name = "lcFrame3SDD_B2BHistorique"
        ' The root group owns the layout items; the layout control arranges only the controls
        ' those items reference.
        lcFrame3SDD_B2BHistorique.Root = lcgFrame3SDD_B2BHistorique
        lcFrame3SDD_B2BHistorique.Size = New System.Drawing.Size(1007, 57)
        lcFrame3SDD_B2BHistorique.TabIndex = 15
        lcFrame3SDD_B2BHistorique.Text = "lcFrame2DemarrageSauvegarde"
        '
        'lblFrame3SDD_B2BHistoriqueRemiseCreeeLe
        '
        lblFrame3SDD_B2BHistoriqueRemiseCreeeLe.Location = New System.Drawing.Point(186, 4)
        lblFrame3SDD_B2BHistoriqueRemiseCreeeLe.Name = "lblFrame3SDD_B2BHistoriqueRemiseCreeeLe"
        lblFrame3SDD_B2BHistoriqueRemiseCreeeLe.Size = New System.Drawing.Size(817, 22)
        ' Using the layout control as StyleController makes the labels take their appearance from
        ' it rather than from their own defaults.
        lblFrame3SDD_B2BHistoriqueRemiseCreeeLe.StyleController = lcFrame3SDD_B2BHistorique
        lblFrame3SDD_B2BHistoriqueRemiseCreeeLe.TabIndex = 8
        ' "N.C" is the visible value until another assignment replaces it.
        lblFrame3SDD_B2BHistoriqueRemiseCreeeLe.Text = "N.C"
        '
        'lblFrame3SDD_B2BHistoriqueNombreEuroPrel_B2Bevement
        '
        lblFrame3SDD_B2BHistoriqueNombreEuroPrel_B2Bevement.Location = New System.Drawing.Point(189, 30)
        lblFrame3SDD_B2BHistoriqueNombreEuroPrel_B2Bevement.Name = "lblFrame3SDD_B2BHistoriqueNombreEuroPrel_B2Bevement"
        lblFrame3SDD_B2BHistoriqueNombreEuroPrel_B2Bevement.Size = New System.Drawing.Size(811, 23)
        lblFrame3SDD_B2BHistoriqueNombreEuroPrel_B2Bevement.StyleController = lcFrame3SDD_B2BHistorique
        lblFrame3SDD_B2BHistoriqueNombreEuroPrel_B2Bevement.TabIndex = 7
        lblFrame3SDD_B2BHistoriqueNombreEuroPrel_B2Bevement.Text = "N.C"
        '
        'lcgFrame3SDD_B2BHistorique
        '
        lcgFrame3SDD_B2BHistorique.CustomizationFormText = "Root"
        ' Both items belong to the root group, and their Location values, not this array order,
        ' place them one above the other.
        lcgFrame3SDD_B2BHistorique.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3SDD_B2BHistoriqueNombreEuroPrel_B2Bevement, lciFrame3SDD_B2BHistoriqueRemiseCreeeLe})
        lcgFrame3SDD_B2BHistorique.Location = New System.Drawing.Point(0, 0)
        lcgFrame3SDD_B2BHistorique.Name = "lcgFrame3SDD_B2BHistorique"
        ' A 1-pixel padding on every side keeps the items close to the header edges.
        lcgFrame3SDD_B2BHistorique.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        lcgFrame3SDD_B2BHistorique.Size = New System.Drawing.Size(1007, 57)
        lcgFrame3SDD_B2BHistorique.Text = "lcgFrame3SDD_B2BHistorique"
        ' The root group's caption is hidden, so only the two item captions show.
        lcgFrame3SDD_B2BHistorique.TextVisible = False
        '
        'lciFrame3SDD_B2BHistoriqueNombreEuroPrel_B2Bevement
        '
        lciFrame3SDD_B2BHistoriqueNombreEuroPrel_B2Bevement.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDD_B2BHistoriqueNombreEuroPrel_B2Bevement.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDD_B2BHistoriqueNombreEuroPrel_B2Bevement.Control = lblFrame3SDD_B2BHistoriqueNombreEuroPrel_B2Bevement
        lciFrame3SDD_B2BHistoriqueNombreEuroPrel_B2Bevement.CustomizationFormText = "LayoutControlItem1"
        ' Placed at y 26, directly under the "Remise créée le :" item, which is 26 pixels tall.
        lciFrame3SDD_B2BHistoriqueNombreEuroPrel_B2Bevement.Location = New System.Drawing.Point(0, 26)
        ' Custom size constraints make the layout respect this MinSize, so the item never shrinks
        ' below 471 by 24 pixels.
        lciFrame3SDD_B2BHistoriqueNombreEuroPrel_B2Bevement.MinSize = New System.Drawing.Size(471, 24)
        lciFrame3SDD_B2BHistoriqueNombreEuroPrel_B2Bevement.Name = "lciFrame3SDD_B2BHistoriqueNombreEuroPrel_B2Bevement"
        lciFrame3SDD_B2BHistoriqueNombreEuroPrel_B2Bevement.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        lciFrame3SDD_B2BHistoriqueNombreEuroPrel_B2Bevement.Size = New System.Drawing.Size(1003, 27)
        lciFrame3SDD_B2BHistoriqueNombreEuroPrel_B2Bevement.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDD_B2BHistoriqueNombreEuroPrel_B2Bevement.Text = "Nombre d'EuroPrel_B2Bevement(s) :"
        ' Both items reserve the same 178-pixel caption width, so their value labels start at the
        ' same horizontal position.
        lciFrame3SDD_B2BHistoriqueNombreEuroPrel_B2Bevement.TextSize = New System.Drawing.Size(178, 13)
        '
        'lciFrame3SDD_B2BHistoriqueRemiseCreeeLe
        '
        lciFrame3SDD_B2BHistoriqueRemiseCreeeLe.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3SDD_B2BHistoriqueRemiseCreeeLe.AppearanceItemCaption.Options.UseFont = True
        lciFrame3SDD_B2BHistoriqueRemiseCreeeLe.Control = lblFrame3SDD_B2BHistoriqueRemiseCreeeLe
        lciFrame3SDD_B2BHistoriqueRemiseCreeeLe.CustomizationFormText = "Remise créée le :"
        lciFrame3SDD_B2BHistoriqueRemiseCreeeLe.Location = New System.Drawing.Point(0, 0)
        ' This item's minimum of 77 by 24 pixels is much smaller than the other's; Custom
        ' constraints below make it enforced.
        lciFrame3SDD_B2BHistoriqueRemiseCreeeLe.MinSize = New System.Drawing.Size(77, 24)
        lciFrame3SDD_B2BHistoriqueRemiseCreeeLe.Name = "lciFrame3SDD_B2BHistoriqueRemiseCreeeLe"
        lciFrame3SDD_B2BHistoriqueRemiseCreeeLe.Size = New System.Drawing.Size(1003, 26)
        lciFrame3SDD_B2BHistoriqueRemiseCreeeLe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3SDD_B2BHistoriqueRemiseCreeeLe.Text = "Remise créée le :"
        lciFrame3SDD_B2BHistoriqueRemiseCreeeLe.TextSize = New System.Drawing.Size(178, 13)
        '
        'pcFrame3SDD_B2BHistorique
        '
        pcFrame3SDD_B2BHistorique.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The grid is added before the header because WinForms docks controls in reverse order of
        ' the Controls collection. The top-docked header claims its 57 pixels first, then the
        ' fill-docked grid takes the remaining height (335 - 57 = 278, matching the grid's size).
        pcFrame3SDD_B2BHistorique.Controls.Add(gcFrame3SDD_B2BHistorique)
        pcFrame3SDD_B2BHistorique.Controls.Add(lcFrame3SDD_B2BHistorique)
        pcFrame3SDD_B2BHistorique.Dock = System.Windows.Forms.DockStyle.Fill
        pcFrame3SDD_B2BHistorique.Location = New System.Drawing.Point(0, 0)
        pcFrame3SDD_B2BHistorique.Name = "pcFrame3SDD_B2BHistorique"
        pcFrame3SDD_B2BHistorique.Size = New System.Drawing.Size(1007, 335)
        pcFrame3SDD_B2BHistorique.TabIndex = 17
        ' Attaching the panel is the step that makes the view visible on the main form. Everything
        ' above only configures detached controls.
        gfrmMainForm.kpFrame3_B2B8.Controls.Add(pcFrame3SDD_B2BHistorique)

        ' EndInit runs in the same order as BeginInit, so each component finishes initializing
        ' only after all its properties and children are in place.
        CType(gcFrame3SDD_B2BHistorique, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame3SDD_B2BHistorique, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcFrame3SDD_B2BHistorique, System.ComponentModel.ISupportInitialize).EndInit()
        ' False skips an immediate layout pass for the header; the outer ResumeLayout(True) calls
        ' lay out the whole tree once.
        lcFrame3SDD_B2BHistorique.ResumeLayout(False)
        CType(lcgFrame3SDD_B2BHistorique, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BHistoriqueNombreEuroPrel_B2Bevement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3SDD_B2BHistoriqueRemiseCreeeLe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcFrame3SDD_B2BHistorique, System.ComponentModel.ISupportInitialize).EndInit()
        ' The panel and then the container resume with a forced layout, which applies the docking
        ' of the header, grid and panel in a single pass from the inside out.
        pcFrame3SDD_B2BHistorique.ResumeLayout(True)
        gfrmMainForm.kpFrame3_B2B8.ResumeLayout(True)
    End Sub

End Module
