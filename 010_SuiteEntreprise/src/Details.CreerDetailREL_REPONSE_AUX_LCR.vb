' Builds the LCR responses detail panel entirely in code: a header of three captioned labels above
' a read-only grid that allows selecting several rows, with columns bound by field name to LCR
' data. The single sub first creates every control and suspends initialization and layout on each.
' It then sets properties and assembles the tree: labels inside a layout control, the layout
' control and grid inside a panel, and the panel inside gfrmMainForm.kpFrame3_57. Finally it ends
' initialization and resumes layout. The controls are held in variables outside the sub, so they
' stay reachable after it returns. The labels start with the text N.C, and no data source is
' attached here.
Option Explicit On
Imports SuiteEntreprise.General
Imports Microsoft.VisualBasic
Imports System.Collections.Generic

Imports Microsoft.VisualBasic.CallType
Imports Microsoft.VisualBasic.FileIO

Imports System.Net.Mail
Imports System.Net.Mime

Partial Module Details

#Region "Detail des fonctions"

    ''' <summary>
    ''' Each call creates a fresh set of controls, overwrites the variables and adds another panel
    ''' to kpFrame3_57. The BeginInit and SuspendLayout calls must come before any property is set.
    ''' The matching EndInit and ResumeLayout calls must come only after the whole tree is
    ''' assembled.
    ''' </summary>
    Public Sub CreerDetailREL_REPONSE_AUX_LCR()

        ' Every instance is created before any property is set, because later assignments
        ' cross-reference them, such as Root, StyleController, Control, MainView and GridControl
        ' pointing at objects built in this block.
        lcFrame3ReleveReponsesAuxLcr = New DevExpress.XtraLayout.LayoutControl
        lblFrame3ReleveReponsesAuxLcrNombreEffetAccepte = New DevExpress.XtraEditors.LabelControl
        lblFrame3ReleveReponsesAuxLcrRemiseCreeeLe = New DevExpress.XtraEditors.LabelControl
        lblFrame3ReleveReponsesAuxLcrNombreEffetRefuse = New DevExpress.XtraEditors.LabelControl
        lcgFrame3ReleveReponsesAuxLcr = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3ReleveReponsesAuxLcrNombreEffetRefuse = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3ReleveReponsesAuxLcrRemiseCreeeLe = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3ReleveReponsesAuxLcrNombreEffetAccepte = New DevExpress.XtraLayout.LayoutControlItem
        ' The grid and its only view are created separately. They are linked further down in both
        ' directions, through the grid's MainView and ViewCollection and through the view's
        ' GridControl.
        gcFrame3ReleveReponsesAuxLcrEnAttente = New DevExpress.XtraGrid.GridControl
        gvFrame3ReleveReponsesAuxLcrEnAttente = New DevExpress.XtraGrid.Views.Grid.GridView
        colReleveReponsesAuxLcrFrame3GrilleID_LCR_A_PAYER = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveReponsesAuxLcrFrame3GrilleLCR_NOM_TIREUR = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveReponsesAuxLcrFrame3GrilleLCR_DATE_ECHEANCE = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveReponsesAuxLcrFrame3GrilleLCR_REF_TIRE = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveReponsesAuxLcrFrame3GrilleLCR_ACCEPTATION = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveReponsesAuxLcrFrame3GrilleLCR_MONTANT_ACC = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveReponsesAuxLcrFrame3GrilleLCR_MONTANT_REFUS = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveReponsesAuxLcrFrame3GrilleLCR_MONTANT_INITIAL = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveReponsesAuxLcrFrame3GrilleLCR_MOTIF_REFUS = New DevExpress.XtraGrid.Columns.GridColumn
        ' This panel becomes the single child added to kpFrame3_57, and it hosts both the header
        ' layout and the grid.
        pcFrame3ReleveReponsesAuxLcr = New DevExpress.XtraEditors.PanelControl
        ' BeginInit defers each component's initialization logic until the matching EndInit.
        ' Properties set in any order, such as a layout item's Control before its Size, are then
        ' applied as one consistent state rather than one by one.
        CType(lcFrame3ReleveReponsesAuxLcr, System.ComponentModel.ISupportInitialize).BeginInit()
        ' SuspendLayout stops layout passes while the many Location and Size values below change.
        ' Without it, each assignment could trigger a re-layout against half-configured items.
        lcFrame3ReleveReponsesAuxLcr.SuspendLayout()
        CType(lcgFrame3ReleveReponsesAuxLcr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3ReleveReponsesAuxLcrNombreEffetRefuse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3ReleveReponsesAuxLcrRemiseCreeeLe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3ReleveReponsesAuxLcrNombreEffetAccepte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gcFrame3ReleveReponsesAuxLcrEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame3ReleveReponsesAuxLcrEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcFrame3ReleveReponsesAuxLcr, System.ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3ReleveReponsesAuxLcr.SuspendLayout()
        ' The host container is suspended too, so adding the panel near the end does not lay it
        ' out before its children are final.
        gfrmMainForm.kpFrame3_57.SuspendLayout()
        '
        'lcFrame3ReleveReponsesAuxLcr
        '
        lcFrame3ReleveReponsesAuxLcr.AllowCustomizationMenu = False
        ' The three labels are children of the layout control, but their final place comes from
        ' the layout items added to the root group below, not from their own Location values
        ' alone.
        lcFrame3ReleveReponsesAuxLcr.Controls.Add(lblFrame3ReleveReponsesAuxLcrNombreEffetAccepte)
        lcFrame3ReleveReponsesAuxLcr.Controls.Add(lblFrame3ReleveReponsesAuxLcrRemiseCreeeLe)
        lcFrame3ReleveReponsesAuxLcr.Controls.Add(lblFrame3ReleveReponsesAuxLcrNombreEffetRefuse)
        ' Top docking with a height of 51 reserves a header strip equal to the two layout rows
        ' stacked in the root group: 24 plus 27.
        lcFrame3ReleveReponsesAuxLcr.Dock = System.Windows.Forms.DockStyle.Top
        lcFrame3ReleveReponsesAuxLcr.Location = New System.Drawing.Point(0, 0)
        lcFrame3ReleveReponsesAuxLcr.Name = "lcFrame3ReleveReponsesAuxLcr"
        ' The root group's Items decide which label sits where; without a Root the layout control
        ' has no arrangement to apply.
        lcFrame3ReleveReponsesAuxLcr.Root = lcgFrame3ReleveReponsesAuxLcr
        ' The width of 1013 matches the root group, the widest row item and the grid, so the
        ' header and grid line up edge to edge.
        lcFrame3ReleveReponsesAuxLcr.Size = New System.Drawing.Size(1013, 51)
        lcFrame3ReleveReponsesAuxLcr.TabIndex = 8
        lcFrame3ReleveReponsesAuxLcr.Text = "lcFrame3DemarrageSauvegarde"
        '
        'lblFrame3ReleveReponsesAuxLcrNombreEffetAccepte
        '
        lblFrame3ReleveReponsesAuxLcrNombreEffetAccepte.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        ' Location X 644 follows from its layout item: item X 465, plus 5 of left padding, plus a
        ' 170 caption width, plus 4 of spacing. The same sum from item X 0 gives 179 for the other
        ' two labels.
        lblFrame3ReleveReponsesAuxLcrNombreEffetAccepte.Location = New System.Drawing.Point(644, 26)
        lblFrame3ReleveReponsesAuxLcrNombreEffetAccepte.Name = "lblFrame3ReleveReponsesAuxLcrNombreEffetAccepte"
        ' A width of 364 is what remains of the 548-wide item: 548 minus 5 and 5 of padding, minus
        ' 170 for the caption, minus 4 of spacing.
        lblFrame3ReleveReponsesAuxLcrNombreEffetAccepte.Size = New System.Drawing.Size(364, 21)
        ' Setting the layout control as StyleController makes the label take its appearance from
        ' that control rather than from its own defaults.
        lblFrame3ReleveReponsesAuxLcrNombreEffetAccepte.StyleController = lcFrame3ReleveReponsesAuxLcr
        lblFrame3ReleveReponsesAuxLcrNombreEffetAccepte.TabIndex = 9
        ' N.C is the only text this sub gives the label; nothing here fills in a real count.
        lblFrame3ReleveReponsesAuxLcrNombreEffetAccepte.Text = "N.C"
        '
        'lblFrame3ReleveReponsesAuxLcrRemiseCreeeLe
        '
        lblFrame3ReleveReponsesAuxLcrRemiseCreeeLe.Location = New System.Drawing.Point(179, 2)
        lblFrame3ReleveReponsesAuxLcrRemiseCreeeLe.Name = "lblFrame3ReleveReponsesAuxLcrRemiseCreeeLe"
        ' A width of 832 is 1013 minus 5 of left and 2 of right padding, 170 for the caption and 4
        ' of spacing. This item uses 2 of right padding where the count items use 5.
        lblFrame3ReleveReponsesAuxLcrRemiseCreeeLe.Size = New System.Drawing.Size(832, 20)
        lblFrame3ReleveReponsesAuxLcrRemiseCreeeLe.StyleController = lcFrame3ReleveReponsesAuxLcr
        lblFrame3ReleveReponsesAuxLcrRemiseCreeeLe.TabIndex = 8
        lblFrame3ReleveReponsesAuxLcrRemiseCreeeLe.Text = "N.C"
        '
        'lblFrame3ReleveReponsesAuxLcrNombreEffetRefuse
        '
        lblFrame3ReleveReponsesAuxLcrNombreEffetRefuse.Location = New System.Drawing.Point(179, 26)
        lblFrame3ReleveReponsesAuxLcrNombreEffetRefuse.Name = "lblFrame3ReleveReponsesAuxLcrNombreEffetRefuse"
        ' A width of 281 is the refused item's 465 minus 5 and 5 of padding, 170 for the caption
        ' and 4 of spacing.
        lblFrame3ReleveReponsesAuxLcrNombreEffetRefuse.Size = New System.Drawing.Size(281, 21)
        lblFrame3ReleveReponsesAuxLcrNombreEffetRefuse.StyleController = lcFrame3ReleveReponsesAuxLcr
        lblFrame3ReleveReponsesAuxLcrNombreEffetRefuse.TabIndex = 7
        lblFrame3ReleveReponsesAuxLcrNombreEffetRefuse.Text = "N.C"
        '
        'lcgFrame3ReleveReponsesAuxLcr
        '
        lcgFrame3ReleveReponsesAuxLcr.CustomizationFormText = "Root"
        ' The root group's borders and caption are hidden, so the header reads as plain caption
        ' and value pairs with no frame.
        lcgFrame3ReleveReponsesAuxLcr.GroupBordersVisible = False
        ' The order in this array does not fix position; each item's Location and Size do. The
        ' remise item takes row Y 0 at full width, then refused sits at X 0 and accepted at X 465
        ' on the row at Y 24.
        lcgFrame3ReleveReponsesAuxLcr.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3ReleveReponsesAuxLcrNombreEffetRefuse, lciFrame3ReleveReponsesAuxLcrRemiseCreeeLe, lciFrame3ReleveReponsesAuxLcrNombreEffetAccepte})
        lcgFrame3ReleveReponsesAuxLcr.Location = New System.Drawing.Point(0, 0)
        lcgFrame3ReleveReponsesAuxLcr.Name = "lcgFrame3ReleveReponsesAuxLcr"
        lcgFrame3ReleveReponsesAuxLcr.Size = New System.Drawing.Size(1013, 51)
        ' Zero spacing keeps the items flush, so the widths add up exactly: 465 plus 548 gives
        ' 1013, the group width.
        lcgFrame3ReleveReponsesAuxLcr.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3ReleveReponsesAuxLcr.Text = "lcgFrame3ReleveReponsesAuxLcr"
        ' With TextVisible False the group's own caption is not drawn, so its Text value has no
        ' visible effect.
        lcgFrame3ReleveReponsesAuxLcr.TextVisible = False
        '
        'lciFrame3ReleveReponsesAuxLcrNombreEffetRefuse
        '
        lciFrame3ReleveReponsesAuxLcrNombreEffetRefuse.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' UseFont True is needed for the bold Tahoma font set above to apply to the caption;
        ' otherwise the default appearance font would be used.
        lciFrame3ReleveReponsesAuxLcrNombreEffetRefuse.AppearanceItemCaption.Options.UseFont = True
        lciFrame3ReleveReponsesAuxLcrNombreEffetRefuse.Control = lblFrame3ReleveReponsesAuxLcrNombreEffetRefuse
        lciFrame3ReleveReponsesAuxLcrNombreEffetRefuse.CustomizationFormText = "LayoutControlItem1"
        lciFrame3ReleveReponsesAuxLcrNombreEffetRefuse.Location = New System.Drawing.Point(0, 24)
        ' A width of 0 in MaxSize leaves the width unbounded while capping the height at 25. These
        ' bounds and MinSize take effect only because SizeConstraintsType is set to Custom below.
        lciFrame3ReleveReponsesAuxLcrNombreEffetRefuse.MaxSize = New System.Drawing.Size(0, 25)
        ' The minimum width of 204 stops the item from being shrunk below the 170 caption width
        ' plus padding and some room for the value label.
        lciFrame3ReleveReponsesAuxLcrNombreEffetRefuse.MinSize = New System.Drawing.Size(204, 25)
        lciFrame3ReleveReponsesAuxLcrNombreEffetRefuse.Name = "lciFrame3ReleveReponsesAuxLcrNombreEffetRefuse"
        lciFrame3ReleveReponsesAuxLcrNombreEffetRefuse.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        lciFrame3ReleveReponsesAuxLcrNombreEffetRefuse.Size = New System.Drawing.Size(465, 27)
        lciFrame3ReleveReponsesAuxLcrNombreEffetRefuse.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3ReleveReponsesAuxLcrNombreEffetRefuse.Text = "Nombre d'effet(s) refusé(s) :"
        ' All three items share a caption TextSize width of 170. Each value label therefore starts
        ' 4 pixels after a fixed caption column, whatever the caption length, and the three
        ' captions align.
        lciFrame3ReleveReponsesAuxLcrNombreEffetRefuse.TextSize = New System.Drawing.Size(170, 13)
        '
        'lciFrame3ReleveReponsesAuxLcrRemiseCreeeLe
        '
        lciFrame3ReleveReponsesAuxLcrRemiseCreeeLe.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3ReleveReponsesAuxLcrRemiseCreeeLe.AppearanceItemCaption.Options.UseFont = True
        lciFrame3ReleveReponsesAuxLcrRemiseCreeeLe.Control = lblFrame3ReleveReponsesAuxLcrRemiseCreeeLe
        lciFrame3ReleveReponsesAuxLcrRemiseCreeeLe.CustomizationFormText = "Remise créée le :"
        ' This item spans the whole first row, 1013 by 24, above the two count items that share
        ' the second row.
        lciFrame3ReleveReponsesAuxLcrRemiseCreeeLe.Location = New System.Drawing.Point(0, 0)
        lciFrame3ReleveReponsesAuxLcrRemiseCreeeLe.MaxSize = New System.Drawing.Size(0, 24)
        lciFrame3ReleveReponsesAuxLcrRemiseCreeeLe.MinSize = New System.Drawing.Size(204, 24)
        lciFrame3ReleveReponsesAuxLcrRemiseCreeeLe.Name = "lciFrame3ReleveReponsesAuxLcrRemiseCreeeLe"
        lciFrame3ReleveReponsesAuxLcrRemiseCreeeLe.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        ' Its height of 24 is the first row, which puts the count items at Y 24.
        lciFrame3ReleveReponsesAuxLcrRemiseCreeeLe.Size = New System.Drawing.Size(1013, 24)
        lciFrame3ReleveReponsesAuxLcrRemiseCreeeLe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3ReleveReponsesAuxLcrRemiseCreeeLe.Text = "Remise créée le :"
        lciFrame3ReleveReponsesAuxLcrRemiseCreeeLe.TextSize = New System.Drawing.Size(170, 13)
        '
        'lciFrame3ReleveReponsesAuxLcrNombreEffetAccepte
        '
        lciFrame3ReleveReponsesAuxLcrNombreEffetAccepte.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3ReleveReponsesAuxLcrNombreEffetAccepte.AppearanceItemCaption.Options.UseFont = True
        lciFrame3ReleveReponsesAuxLcrNombreEffetAccepte.Control = lblFrame3ReleveReponsesAuxLcrNombreEffetAccepte
        lciFrame3ReleveReponsesAuxLcrNombreEffetAccepte.CustomizationFormText = "Nombre d'effet(s) accepté(s) :"
        ' X 465 is exactly where the refused item, 465 wide and starting at X 0, ends.
        lciFrame3ReleveReponsesAuxLcrNombreEffetAccepte.Location = New System.Drawing.Point(465, 24)
        lciFrame3ReleveReponsesAuxLcrNombreEffetAccepte.MaxSize = New System.Drawing.Size(0, 25)
        lciFrame3ReleveReponsesAuxLcrNombreEffetAccepte.MinSize = New System.Drawing.Size(196, 25)
        lciFrame3ReleveReponsesAuxLcrNombreEffetAccepte.Name = "lciFrame3ReleveReponsesAuxLcrNombreEffetAccepte"
        lciFrame3ReleveReponsesAuxLcrNombreEffetAccepte.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        ' A width of 548 closes the second row at 465 plus 548, which is 1013.
        lciFrame3ReleveReponsesAuxLcrNombreEffetAccepte.Size = New System.Drawing.Size(548, 27)
        lciFrame3ReleveReponsesAuxLcrNombreEffetAccepte.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3ReleveReponsesAuxLcrNombreEffetAccepte.Text = "Nombre d'effet(s) accepté(s) :"
        lciFrame3ReleveReponsesAuxLcrNombreEffetAccepte.TextSize = New System.Drawing.Size(170, 13)
        '
        'gcFrame3ReleveReponsesAuxLcrEnAttente
        '
        gcFrame3ReleveReponsesAuxLcrEnAttente.Dock = System.Windows.Forms.DockStyle.Fill
        ' Y 51 sits just under the header. With Fill docking, the grid takes what is left of the
        ' panel: 299 minus 51 gives 248.
        gcFrame3ReleveReponsesAuxLcrEnAttente.Location = New System.Drawing.Point(0, 51)
        ' The grid renders through MainView. The same view is also put in ViewCollection below and
        ' given this grid as its GridControl, so both sides refer to each other.
        gcFrame3ReleveReponsesAuxLcrEnAttente.MainView = gvFrame3ReleveReponsesAuxLcrEnAttente
        gcFrame3ReleveReponsesAuxLcrEnAttente.Margin = New System.Windows.Forms.Padding(0)
        gcFrame3ReleveReponsesAuxLcrEnAttente.Name = "gcFrame3ReleveReponsesAuxLcrEnAttente"
        ' A height of 248 is the panel's 299 minus the 51-pixel header, as traced at the Location
        ' above.
        gcFrame3ReleveReponsesAuxLcrEnAttente.Size = New System.Drawing.Size(1013, 248)
        gcFrame3ReleveReponsesAuxLcrEnAttente.TabIndex = 9
        gcFrame3ReleveReponsesAuxLcrEnAttente.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame3ReleveReponsesAuxLcrEnAttente})
        '
        'gvFrame3ReleveReponsesAuxLcrEnAttente
        '
        gvFrame3ReleveReponsesAuxLcrEnAttente.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' Column order in this array is not display order; each column's VisibleIndex decides
        ' that. A column never given Visible True stays hidden.
        gvFrame3ReleveReponsesAuxLcrEnAttente.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colReleveReponsesAuxLcrFrame3GrilleID_LCR_A_PAYER, colReleveReponsesAuxLcrFrame3GrilleLCR_NOM_TIREUR, colReleveReponsesAuxLcrFrame3GrilleLCR_DATE_ECHEANCE, colReleveReponsesAuxLcrFrame3GrilleLCR_REF_TIRE, colReleveReponsesAuxLcrFrame3GrilleLCR_ACCEPTATION, colReleveReponsesAuxLcrFrame3GrilleLCR_MONTANT_ACC, colReleveReponsesAuxLcrFrame3GrilleLCR_MONTANT_REFUS, colReleveReponsesAuxLcrFrame3GrilleLCR_MONTANT_INITIAL, colReleveReponsesAuxLcrFrame3GrilleLCR_MOTIF_REFUS})
        ' RowFocus draws the focus frame around the whole row. Together with
        ' EnableAppearanceFocusedCell False, no single cell looks highlighted.
        gvFrame3ReleveReponsesAuxLcrEnAttente.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        gvFrame3ReleveReponsesAuxLcrEnAttente.GridControl = gcFrame3ReleveReponsesAuxLcrEnAttente
        gvFrame3ReleveReponsesAuxLcrEnAttente.Name = "gvFrame3ReleveReponsesAuxLcrEnAttente"
        gvFrame3ReleveReponsesAuxLcrEnAttente.NewItemRowText = "Aucun élément n'est sélectionné"
        gvFrame3ReleveReponsesAuxLcrEnAttente.OptionsBehavior.AllowIncrementalSearch = True
        ' Editable False on the view, plus AllowEdit False on every column, keeps the grid
        ' read-only. MultiSelect below still lets the user select several rows.
        gvFrame3ReleveReponsesAuxLcrEnAttente.OptionsBehavior.Editable = False
        ' DevExpress compares LayoutVersion when a saved layout is restored. A saved layout
        ' carrying a different version goes through the view's layout upgrade handling.
        gvFrame3ReleveReponsesAuxLcrEnAttente.OptionsLayout.LayoutVersion = "1"
        gvFrame3ReleveReponsesAuxLcrEnAttente.OptionsSelection.EnableAppearanceFocusedCell = False
        ' With MultiSelect on, several rows can be selected at once, for example with Ctrl or
        ' Shift clicks.
        gvFrame3ReleveReponsesAuxLcrEnAttente.OptionsSelection.MultiSelect = True
        gvFrame3ReleveReponsesAuxLcrEnAttente.OptionsView.ShowGroupPanel = False
        gvFrame3ReleveReponsesAuxLcrEnAttente.OptionsView.ShowIndicator = False
        ' With AllowFilter False and ShowGroupPanel False, users can neither filter nor drag
        ' columns into a group panel. Incremental search, enabled above, is the remaining way to
        ' jump to a row by typing.
        gvFrame3ReleveReponsesAuxLcrEnAttente.OptionsCustomization.AllowFilter = False
        gvFrame3ReleveReponsesAuxLcrEnAttente.PaintStyleName = "Skin"
        ' The default sort is descending on the due-date column, so the row with the latest due
        ' date is shown first and earlier ones follow.
        gvFrame3ReleveReponsesAuxLcrEnAttente.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colReleveReponsesAuxLcrFrame3GrilleLCR_DATE_ECHEANCE, DevExpress.Data.ColumnSortOrder.Descending)})
        gvFrame3ReleveReponsesAuxLcrEnAttente.ViewCaption = "Portefeuille"
        '
        'colReleveReponsesAuxLcrFrame3GrilleID_LCR_A_PAYER
        '
        colReleveReponsesAuxLcrFrame3GrilleID_LCR_A_PAYER.Caption = "ID_LCR_A_PAYER"
        ' This column has no Visible assignment, and ShowInCustomizationForm is False, so it stays
        ' off screen and out of the column chooser. It still exists in the view under the field
        ' name ID_LCR_A_PAYER.
        colReleveReponsesAuxLcrFrame3GrilleID_LCR_A_PAYER.FieldName = "ID_LCR_A_PAYER"
        colReleveReponsesAuxLcrFrame3GrilleID_LCR_A_PAYER.Name = "colReleveReponsesAuxLcrFrame3GrilleID_LCR_A_PAYER"
        colReleveReponsesAuxLcrFrame3GrilleID_LCR_A_PAYER.OptionsColumn.AllowEdit = False
        ' Beyond being hidden, the column cannot take focus, be moved, resized, grouped, merged or
        ' searched incrementally, so it cannot be brought into the user's interaction.
        colReleveReponsesAuxLcrFrame3GrilleID_LCR_A_PAYER.OptionsColumn.AllowFocus = False
        colReleveReponsesAuxLcrFrame3GrilleID_LCR_A_PAYER.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colReleveReponsesAuxLcrFrame3GrilleID_LCR_A_PAYER.OptionsColumn.AllowIncrementalSearch = False
        colReleveReponsesAuxLcrFrame3GrilleID_LCR_A_PAYER.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colReleveReponsesAuxLcrFrame3GrilleID_LCR_A_PAYER.OptionsColumn.AllowMove = False
        colReleveReponsesAuxLcrFrame3GrilleID_LCR_A_PAYER.OptionsColumn.AllowSize = False
        colReleveReponsesAuxLcrFrame3GrilleID_LCR_A_PAYER.OptionsColumn.FixedWidth = True
        colReleveReponsesAuxLcrFrame3GrilleID_LCR_A_PAYER.OptionsColumn.ReadOnly = True
        colReleveReponsesAuxLcrFrame3GrilleID_LCR_A_PAYER.OptionsColumn.ShowCaption = False
        colReleveReponsesAuxLcrFrame3GrilleID_LCR_A_PAYER.OptionsColumn.ShowInCustomizationForm = False
        colReleveReponsesAuxLcrFrame3GrilleID_LCR_A_PAYER.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colReleveReponsesAuxLcrFrame3GrilleLCR_NOM_TIREUR
        '
        colReleveReponsesAuxLcrFrame3GrilleLCR_NOM_TIREUR.Caption = "Tireur"
        colReleveReponsesAuxLcrFrame3GrilleLCR_NOM_TIREUR.FieldName = "LCR_NOM_TIREUR"
        ' MinWidth stops the user from narrowing the column below 55; Width gives its starting
        ' size of 148.
        colReleveReponsesAuxLcrFrame3GrilleLCR_NOM_TIREUR.MinWidth = 55
        colReleveReponsesAuxLcrFrame3GrilleLCR_NOM_TIREUR.Name = "colReleveReponsesAuxLcrFrame3GrilleLCR_NOM_TIREUR"
        colReleveReponsesAuxLcrFrame3GrilleLCR_NOM_TIREUR.OptionsColumn.AllowEdit = False
        colReleveReponsesAuxLcrFrame3GrilleLCR_NOM_TIREUR.UnboundType = DevExpress.Data.UnboundColumnType.String
        colReleveReponsesAuxLcrFrame3GrilleLCR_NOM_TIREUR.Visible = True
        ' VisibleIndex 1 shows the drawer name second, right after the due date at index 0.
        colReleveReponsesAuxLcrFrame3GrilleLCR_NOM_TIREUR.VisibleIndex = 1
        colReleveReponsesAuxLcrFrame3GrilleLCR_NOM_TIREUR.Width = 148
        '
        'colReleveReponsesAuxLcrFrame3GrilleLCR_DATE_ECHEANCE
        '
        colReleveReponsesAuxLcrFrame3GrilleLCR_DATE_ECHEANCE.Caption = "Date d'échéance"
        ' The format string d with FormatType DateTime shows the current culture's short date
        ' pattern, with no time part.
        colReleveReponsesAuxLcrFrame3GrilleLCR_DATE_ECHEANCE.DisplayFormat.FormatString = "d"
        colReleveReponsesAuxLcrFrame3GrilleLCR_DATE_ECHEANCE.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colReleveReponsesAuxLcrFrame3GrilleLCR_DATE_ECHEANCE.FieldName = "LCR_DATE_ECHEANCE"
        colReleveReponsesAuxLcrFrame3GrilleLCR_DATE_ECHEANCE.MinWidth = 110
        colReleveReponsesAuxLcrFrame3GrilleLCR_DATE_ECHEANCE.Name = "colReleveReponsesAuxLcrFrame3GrilleLCR_DATE_ECHEANCE"
        colReleveReponsesAuxLcrFrame3GrilleLCR_DATE_ECHEANCE.OptionsColumn.AllowEdit = False
        colReleveReponsesAuxLcrFrame3GrilleLCR_DATE_ECHEANCE.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colReleveReponsesAuxLcrFrame3GrilleLCR_DATE_ECHEANCE.Visible = True
        ' VisibleIndex 0 makes the due date, which is also the default sort column, the first
        ' column on screen.
        colReleveReponsesAuxLcrFrame3GrilleLCR_DATE_ECHEANCE.VisibleIndex = 0
        colReleveReponsesAuxLcrFrame3GrilleLCR_DATE_ECHEANCE.Width = 111
        '
        'colReleveReponsesAuxLcrFrame3GrilleLCR_REF_TIRE
        '
        colReleveReponsesAuxLcrFrame3GrilleLCR_REF_TIRE.Caption = "Référence Tiré"
        colReleveReponsesAuxLcrFrame3GrilleLCR_REF_TIRE.FieldName = "LCR_REF_TIRE"
        colReleveReponsesAuxLcrFrame3GrilleLCR_REF_TIRE.MinWidth = 100
        colReleveReponsesAuxLcrFrame3GrilleLCR_REF_TIRE.Name = "colReleveReponsesAuxLcrFrame3GrilleLCR_REF_TIRE"
        colReleveReponsesAuxLcrFrame3GrilleLCR_REF_TIRE.OptionsColumn.AllowEdit = False
        colReleveReponsesAuxLcrFrame3GrilleLCR_REF_TIRE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colReleveReponsesAuxLcrFrame3GrilleLCR_REF_TIRE.Visible = True
        colReleveReponsesAuxLcrFrame3GrilleLCR_REF_TIRE.VisibleIndex = 2
        colReleveReponsesAuxLcrFrame3GrilleLCR_REF_TIRE.Width = 140
        '
        'colReleveReponsesAuxLcrFrame3GrilleLCR_ACCEPTATION
        '
        colReleveReponsesAuxLcrFrame3GrilleLCR_ACCEPTATION.Caption = "Acceptation"
        colReleveReponsesAuxLcrFrame3GrilleLCR_ACCEPTATION.FieldName = "LCR_ACCEPTATION"
        colReleveReponsesAuxLcrFrame3GrilleLCR_ACCEPTATION.MinWidth = 85
        colReleveReponsesAuxLcrFrame3GrilleLCR_ACCEPTATION.Name = "colReleveReponsesAuxLcrFrame3GrilleLCR_ACCEPTATION"
        colReleveReponsesAuxLcrFrame3GrilleLCR_ACCEPTATION.OptionsColumn.AllowEdit = False
        colReleveReponsesAuxLcrFrame3GrilleLCR_ACCEPTATION.UnboundType = DevExpress.Data.UnboundColumnType.String
        colReleveReponsesAuxLcrFrame3GrilleLCR_ACCEPTATION.Visible = True
        colReleveReponsesAuxLcrFrame3GrilleLCR_ACCEPTATION.VisibleIndex = 3
        colReleveReponsesAuxLcrFrame3GrilleLCR_ACCEPTATION.Width = 123
        '
        'colReleveReponsesAuxLcrFrame3GrilleLCR_MONTANT_ACC
        '
        colReleveReponsesAuxLcrFrame3GrilleLCR_MONTANT_ACC.AppearanceCell.Options.UseTextOptions = True
        ' Far alignment is set on both the cell and the header, each with UseTextOptions True, so
        ' amounts and their caption are right-aligned. Without UseTextOptions the HAlignment value
        ' would be ignored.
        colReleveReponsesAuxLcrFrame3GrilleLCR_MONTANT_ACC.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colReleveReponsesAuxLcrFrame3GrilleLCR_MONTANT_ACC.AppearanceHeader.Options.UseTextOptions = True
        colReleveReponsesAuxLcrFrame3GrilleLCR_MONTANT_ACC.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colReleveReponsesAuxLcrFrame3GrilleLCR_MONTANT_ACC.Caption = "Montant accepté (EUR)"
        ' The numeric format n uses the current culture's group separator and decimal digits. For
        ' example, 1234.5 shows as 1,234.50 under an English culture.
        colReleveReponsesAuxLcrFrame3GrilleLCR_MONTANT_ACC.DisplayFormat.FormatString = "n"
        colReleveReponsesAuxLcrFrame3GrilleLCR_MONTANT_ACC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colReleveReponsesAuxLcrFrame3GrilleLCR_MONTANT_ACC.FieldName = "LCR_MONTANT_ACC"
        colReleveReponsesAuxLcrFrame3GrilleLCR_MONTANT_ACC.MinWidth = 140
        colReleveReponsesAuxLcrFrame3GrilleLCR_MONTANT_ACC.Name = "colReleveReponsesAuxLcrFrame3GrilleLCR_MONTANT_ACC"
        colReleveReponsesAuxLcrFrame3GrilleLCR_MONTANT_ACC.OptionsColumn.AllowEdit = False
        colReleveReponsesAuxLcrFrame3GrilleLCR_MONTANT_ACC.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        colReleveReponsesAuxLcrFrame3GrilleLCR_MONTANT_ACC.Visible = True
        colReleveReponsesAuxLcrFrame3GrilleLCR_MONTANT_ACC.VisibleIndex = 5
        colReleveReponsesAuxLcrFrame3GrilleLCR_MONTANT_ACC.Width = 140
        '
        'colReleveReponsesAuxLcrFrame3GrilleLCR_MONTANT_REFUS
        '
        colReleveReponsesAuxLcrFrame3GrilleLCR_MONTANT_REFUS.AppearanceCell.Options.UseTextOptions = True
        colReleveReponsesAuxLcrFrame3GrilleLCR_MONTANT_REFUS.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colReleveReponsesAuxLcrFrame3GrilleLCR_MONTANT_REFUS.AppearanceHeader.Options.UseTextOptions = True
        colReleveReponsesAuxLcrFrame3GrilleLCR_MONTANT_REFUS.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colReleveReponsesAuxLcrFrame3GrilleLCR_MONTANT_REFUS.Caption = "Montant refusé (EUR)"
        colReleveReponsesAuxLcrFrame3GrilleLCR_MONTANT_REFUS.DisplayFormat.FormatString = "n"
        colReleveReponsesAuxLcrFrame3GrilleLCR_MONTANT_REFUS.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colReleveReponsesAuxLcrFrame3GrilleLCR_MONTANT_REFUS.FieldName = "LCR_MONTANT_REFUS"
        colReleveReponsesAuxLcrFrame3GrilleLCR_MONTANT_REFUS.MinWidth = 135
        colReleveReponsesAuxLcrFrame3GrilleLCR_MONTANT_REFUS.Name = "colReleveReponsesAuxLcrFrame3GrilleLCR_MONTANT_REFUS"
        colReleveReponsesAuxLcrFrame3GrilleLCR_MONTANT_REFUS.OptionsColumn.AllowEdit = False
        colReleveReponsesAuxLcrFrame3GrilleLCR_MONTANT_REFUS.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        colReleveReponsesAuxLcrFrame3GrilleLCR_MONTANT_REFUS.Visible = True
        colReleveReponsesAuxLcrFrame3GrilleLCR_MONTANT_REFUS.VisibleIndex = 6
        colReleveReponsesAuxLcrFrame3GrilleLCR_MONTANT_REFUS.Width = 135
        '
        'colReleveReponsesAuxLcrFrame3GrilleLCR_MONTANT_INITIAL
        '
        colReleveReponsesAuxLcrFrame3GrilleLCR_MONTANT_INITIAL.AppearanceCell.Options.UseTextOptions = True
        colReleveReponsesAuxLcrFrame3GrilleLCR_MONTANT_INITIAL.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colReleveReponsesAuxLcrFrame3GrilleLCR_MONTANT_INITIAL.AppearanceHeader.Options.UseTextOptions = True
        colReleveReponsesAuxLcrFrame3GrilleLCR_MONTANT_INITIAL.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        ' The field LCR_MONTANT_INITIAL is captioned as the amount to pay. It sits at VisibleIndex
        ' 4, before the accepted amount (5) and the refused amount (6), even though it is declared
        ' after them.
        colReleveReponsesAuxLcrFrame3GrilleLCR_MONTANT_INITIAL.Caption = "Montant à payer (EUR)"
        colReleveReponsesAuxLcrFrame3GrilleLCR_MONTANT_INITIAL.DisplayFormat.FormatString = "n"
        colReleveReponsesAuxLcrFrame3GrilleLCR_MONTANT_INITIAL.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colReleveReponsesAuxLcrFrame3GrilleLCR_MONTANT_INITIAL.FieldName = "LCR_MONTANT_INITIAL"
        colReleveReponsesAuxLcrFrame3GrilleLCR_MONTANT_INITIAL.MinWidth = 140
        colReleveReponsesAuxLcrFrame3GrilleLCR_MONTANT_INITIAL.Name = "colReleveReponsesAuxLcrFrame3GrilleLCR_MONTANT_INITIAL"
        colReleveReponsesAuxLcrFrame3GrilleLCR_MONTANT_INITIAL.OptionsColumn.AllowEdit = False
        colReleveReponsesAuxLcrFrame3GrilleLCR_MONTANT_INITIAL.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        colReleveReponsesAuxLcrFrame3GrilleLCR_MONTANT_INITIAL.Visible = True
        colReleveReponsesAuxLcrFrame3GrilleLCR_MONTANT_INITIAL.VisibleIndex = 4
        colReleveReponsesAuxLcrFrame3GrilleLCR_MONTANT_INITIAL.Width = 140
        '
        'colReleveReponsesAuxLcrFrame3GrilleLCR_MOTIF_REFUS
        '
        colReleveReponsesAuxLcrFrame3GrilleLCR_MOTIF_REFUS.Caption = "Motif de rejet"
        ' VisibleIndex 7 makes the rejection reason the last visible column. The eight shown
        ' columns use indexes 0 through 7 with no gaps.
        colReleveReponsesAuxLcrFrame3GrilleLCR_MOTIF_REFUS.FieldName = "LCR_MOTIF_REFUS"
        colReleveReponsesAuxLcrFrame3GrilleLCR_MOTIF_REFUS.MinWidth = 90
        colReleveReponsesAuxLcrFrame3GrilleLCR_MOTIF_REFUS.Name = "colReleveReponsesAuxLcrFrame3GrilleLCR_MOTIF_REFUS"
        colReleveReponsesAuxLcrFrame3GrilleLCR_MOTIF_REFUS.OptionsColumn.AllowEdit = False
        colReleveReponsesAuxLcrFrame3GrilleLCR_MOTIF_REFUS.UnboundType = DevExpress.Data.UnboundColumnType.String
        colReleveReponsesAuxLcrFrame3GrilleLCR_MOTIF_REFUS.Visible = True
        colReleveReponsesAuxLcrFrame3GrilleLCR_MOTIF_REFUS.VisibleIndex = 7
        colReleveReponsesAuxLcrFrame3GrilleLCR_MOTIF_REFUS.Width = 90
        '
        'pcFrame3ReleveReponsesAuxLcr
        '
        pcFrame3ReleveReponsesAuxLcr.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The grid is added before the layout control. WinForms docks children from the last added
        ' to the first, so the Top-docked header takes its strip before the Fill-docked grid
        ' claims the rest. Reversing these two adds would let the grid fill the panel under the
        ' header.
        pcFrame3ReleveReponsesAuxLcr.Controls.Add(gcFrame3ReleveReponsesAuxLcrEnAttente)
        pcFrame3ReleveReponsesAuxLcr.Controls.Add(lcFrame3ReleveReponsesAuxLcr)
        ' Fill docking makes the panel, and through it the header and grid, follow the size of
        ' kpFrame3_57.
        pcFrame3ReleveReponsesAuxLcr.Dock = System.Windows.Forms.DockStyle.Fill
        pcFrame3ReleveReponsesAuxLcr.Location = New System.Drawing.Point(0, 0)
        pcFrame3ReleveReponsesAuxLcr.Name = "pcFrame3ReleveReponsesAuxLcr"
        ' A height of 299 is the 51-pixel header plus the 248-pixel grid, the same values used for
        ' their locations and sizes above.
        pcFrame3ReleveReponsesAuxLcr.Size = New System.Drawing.Size(1013, 299)
        pcFrame3ReleveReponsesAuxLcr.TabIndex = 10
        '
        'gfrmMainForm.kpFrame3_57
        '
        gfrmMainForm.kpFrame3_57.Controls.Add(pcFrame3ReleveReponsesAuxLcr)
        '
        'CreerDetailREL_REPONSE_AUX_LCR
        '
        CType(lcFrame3ReleveReponsesAuxLcr, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(False) resumes the layout control without forcing an immediate pass. Its
        ' layout happens when the panel and host resume with True below, so it is computed only
        ' once.
        lcFrame3ReleveReponsesAuxLcr.ResumeLayout(False)
        CType(lcgFrame3ReleveReponsesAuxLcr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3ReleveReponsesAuxLcrNombreEffetRefuse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3ReleveReponsesAuxLcrRemiseCreeeLe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3ReleveReponsesAuxLcrNombreEffetAccepte, System.ComponentModel.ISupportInitialize).EndInit()
        ' EndInit runs in the same order as BeginInit above, so each grid and view finishes
        ' initializing only after all its properties and columns are in place.
        CType(gcFrame3ReleveReponsesAuxLcrEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame3ReleveReponsesAuxLcrEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcFrame3ReleveReponsesAuxLcr, System.ComponentModel.ISupportInitialize).EndInit()
        ' Resuming the panel with True lays out the docked header and grid together, now that
        ' every child has its final size.
        pcFrame3ReleveReponsesAuxLcr.ResumeLayout(True)
        ' The host is resumed last, so it lays out the newly added panel once, with every nested
        ' control already configured.
        gfrmMainForm.kpFrame3_57.ResumeLayout(True)

    End Sub

#End Region

End Module
