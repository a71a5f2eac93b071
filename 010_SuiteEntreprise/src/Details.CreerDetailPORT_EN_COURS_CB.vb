' Builds the pending-items panel in code and mounts it inside gfrmMainForm.kpFrame3_132. A layout
' control docked at the top holds two caption/value label rows, and a read-only, multi-select grid
' fills the rest of the area. Both are wrapped in a borderless panel. The routine first creates
' every component, then puts each one into BeginInit or SuspendLayout. Next it sets all properties
' and links, adds the panel to the host, and finally ends initialization and resumes layout so the
' work is laid out in one pass. The labels and grid are module fields, so other code can later
' fill the labels' text and bind data to the grid columns by their FieldName values.
Imports System.Array
Imports TurboDLL.FormControl
Imports TurboDLL.FormControl.Grid
Imports TurboDLL
Imports DevExpress.XtraEditors
Imports DevExpress.Utils.Controls
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Layout
Imports DevExpress.XtraGrid.Views.Grid


Partial Module Details

#Region "PORT EN COURS CB"

#Region "Création"
    ''' <summary>
    ''' Each call creates new instances of every component, overwrites the module fields, and adds
    ''' one more panel to kpFrame3_132. gfrmMainForm and its kpFrame3_132 container must already
    ''' exist, or the first access to them fails.
    ''' </summary>
    Sub CreerDetailPORT_EN_COURS_CB()

        ' All creation happens before any BeginInit call below, because each component must exist
        ' before it can be put into initialization mode.
        lcFrame3PortEncoursCB = New DevExpress.XtraLayout.LayoutControl
        lblFrame3PortEncoursCBEffetTombesLe = New DevExpress.XtraEditors.LabelControl
        lblFrame3PortEncoursCBNombreEffet = New DevExpress.XtraEditors.LabelControl


        lcgFrame3PortEncoursCB = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3PortEncoursCBNombreEffet = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3PortEncoursCBEffetTombesLe = New DevExpress.XtraLayout.LayoutControlItem

        ' The grid, its view, the eight columns and the tendency editor are all linked together
        ' later in this routine, not here.
        gcFrame3PortEncoursCB = New DevExpress.XtraGrid.GridControl
        gvFrame3PortEncoursCB = New DevExpress.XtraGrid.Views.Grid.GridView
        colPortEncoursCBFrame3GrilleEFF_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn
        colPortEncoursCBFrame3GrilleEFF_ACCEPT = New DevExpress.XtraGrid.Columns.GridColumn
        colPortEncoursCBFrame3GrilleCLI_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        colPortEncoursCBFrame3GrilleEFF_RS = New DevExpress.XtraGrid.Columns.GridColumn
        colPortEncoursCBFrame3GrilleEFF_REFTIRE = New DevExpress.XtraGrid.Columns.GridColumn
        colPortEncoursCBFrame3GrilleEFF_ACCEPT2 = New DevExpress.XtraGrid.Columns.GridColumn
        colPortEncoursCBFrame3GrilleCLI_RATING = New DevExpress.XtraGrid.Columns.GridColumn
        colPortEncoursCBFrame3GrilleCLI_TENDANCE = New DevExpress.XtraGrid.Columns.GridColumn

        RIICBPortEncoursCBFrame3Grille_CLI_TENDANCE = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        pcFrame3PortEncoursCB = New DevExpress.XtraEditors.PanelControl

        ' Each BeginInit here has a matching EndInit at the end, and each SuspendLayout has a
        ' matching ResumeLayout. If one is removed, that component stays in initialization mode or
        ' never relayouts.
        CType(lcFrame3PortEncoursCB, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3PortEncoursCB.SuspendLayout()
        CType(lcgFrame3PortEncoursCB, System.ComponentModel.ISupportInitialize).BeginInit()

        CType(lciFrame3PortEncoursCBNombreEffet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3PortEncoursCBEffetTombesLe, System.ComponentModel.ISupportInitialize).BeginInit()

        CType(gcFrame3PortEncoursCB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame3PortEncoursCB, System.ComponentModel.ISupportInitialize).BeginInit()

        CType(RIICBPortEncoursCBFrame3Grille_CLI_TENDANCE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcFrame3PortEncoursCB, System.ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3PortEncoursCB.SuspendLayout()
        ' The host is suspended too, so adding the panel near the end does not trigger a layout
        ' before every child is configured.
        gfrmMainForm.kpFrame3_132.SuspendLayout()
        '
        'lcFrame3PortEncoursCB
        '
        lcFrame3PortEncoursCB.AllowCustomizationMenu = False
        ' The labels are added to the layout control's Controls first, and the layout items attach
        ' them later through their Control property.
        lcFrame3PortEncoursCB.Controls.Add(lblFrame3PortEncoursCBEffetTombesLe)
        lcFrame3PortEncoursCB.Controls.Add(lblFrame3PortEncoursCBNombreEffet)

        ' The height of 50 matches two 25-pixel rows, which are the fixed heights of the two
        ' layout items below.
        lcFrame3PortEncoursCB.Dock = System.Windows.Forms.DockStyle.Top
        lcFrame3PortEncoursCB.Location = New System.Drawing.Point(0, 0)
        lcFrame3PortEncoursCB.Name = "lcFrame3PortEncoursCB"
        ' The root group below holds both rows, so items are only placed through it.
        lcFrame3PortEncoursCB.Root = lcgFrame3PortEncoursCB
        lcFrame3PortEncoursCB.Size = New System.Drawing.Size(924, 50)
        lcFrame3PortEncoursCB.TabIndex = 7
        lcFrame3PortEncoursCB.Text = "lcFrame2DemarrageSauvegarde"

        '
        'lblFrame3PortEncoursCBEffetTombesLe
        '
        lblFrame3PortEncoursCBEffetTombesLe.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        ' These coordinates are only starting values, because the layout control positions the
        ' label from its layout item.
        lblFrame3PortEncoursCBEffetTombesLe.Location = New System.Drawing.Point(123, 2)
        lblFrame3PortEncoursCBEffetTombesLe.Name = "lblFrame3PortEncoursCBEffetTombesLe"
        lblFrame3PortEncoursCBEffetTombesLe.Size = New System.Drawing.Size(799, 21)
        lblFrame3PortEncoursCBEffetTombesLe.StyleController = lcFrame3PortEncoursCB
        lblFrame3PortEncoursCBEffetTombesLe.TabIndex = 8
        ' "N.C" is shown until other code assigns the real value.
        lblFrame3PortEncoursCBEffetTombesLe.Text = "N.C"
        '
        'lblFrame3PortEncoursCBNombreEffet
        '
        lblFrame3PortEncoursCBNombreEffet.Location = New System.Drawing.Point(126, 27)
        lblFrame3PortEncoursCBNombreEffet.Name = "lblFrame3PortEncoursCBNombreEffet"
        lblFrame3PortEncoursCBNombreEffet.Size = New System.Drawing.Size(793, 21)
        lblFrame3PortEncoursCBNombreEffet.StyleController = lcFrame3PortEncoursCB
        lblFrame3PortEncoursCBNombreEffet.TabIndex = 7
        lblFrame3PortEncoursCBNombreEffet.Text = "N.C"
        '
        'lcgFrame3PortEncoursCB
        '
        lcgFrame3PortEncoursCB.CustomizationFormText = "Root"
        ' With no group borders and zero spacing, the two 25-pixel items fill the 50-pixel control
        ' exactly, with no extra margin.
        lcgFrame3PortEncoursCB.GroupBordersVisible = False
        ' Vertical order comes from each item's Location, not from this array. The "tombés le" row
        ' is at y=0 and the count row is at y=25, even though the count row is listed first.
        lcgFrame3PortEncoursCB.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3PortEncoursCBNombreEffet, lciFrame3PortEncoursCBEffetTombesLe})
        lcgFrame3PortEncoursCB.Location = New System.Drawing.Point(0, 0)
        lcgFrame3PortEncoursCB.Name = "lcgFrame3PortEncoursCB"
        lcgFrame3PortEncoursCB.Size = New System.Drawing.Size(924, 50)
        lcgFrame3PortEncoursCB.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3PortEncoursCB.Text = "lcgFrame3PortEncoursCB"
        lcgFrame3PortEncoursCB.TextVisible = False
        '
        'lciFrame3PortEncoursCBNombreEffet
        '
        lciFrame3PortEncoursCBNombreEffet.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' UseFont must be True, or the bold font set on the line above is ignored for the caption.
        lciFrame3PortEncoursCBNombreEffet.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PortEncoursCBNombreEffet.Control = lblFrame3PortEncoursCBNombreEffet
        lciFrame3PortEncoursCBNombreEffet.CustomizationFormText = "LayoutControlItem1"
        ' y=25 places this row directly under the "tombés le" row.
        lciFrame3PortEncoursCBNombreEffet.Location = New System.Drawing.Point(0, 25)
        ' With Custom size constraints, a MaxSize width of 0 leaves width unlimited while height
        ' is pinned to 25. MinSize stops the row from shrinking below 149 pixels, which leaves
        ' room for the 117-pixel caption.
        lciFrame3PortEncoursCBNombreEffet.MaxSize = New System.Drawing.Size(0, 25)
        lciFrame3PortEncoursCBNombreEffet.MinSize = New System.Drawing.Size(149, 25)
        lciFrame3PortEncoursCBNombreEffet.Name = "lciFrame3PortEncoursCBNombreEffet"
        ' This row gets explicit padding of 5, 5, 2, 2, while the other row keeps the default.
        lciFrame3PortEncoursCBNombreEffet.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        lciFrame3PortEncoursCBNombreEffet.Size = New System.Drawing.Size(924, 25)
        lciFrame3PortEncoursCBNombreEffet.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PortEncoursCBNombreEffet.Text = "Nombre d'effet(s) :"
        ' Both items use the same 117-pixel caption width, so the two value labels start in the
        ' same column.
        lciFrame3PortEncoursCBNombreEffet.TextSize = New System.Drawing.Size(117, 13)
        '
        'lciFrame3PortEncoursCBEffetTombesLe
        '
        lciFrame3PortEncoursCBEffetTombesLe.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3PortEncoursCBEffetTombesLe.AppearanceItemCaption.Options.UseFont = True
        lciFrame3PortEncoursCBEffetTombesLe.Control = lblFrame3PortEncoursCBEffetTombesLe
        lciFrame3PortEncoursCBEffetTombesLe.CustomizationFormText = "Effet(s) tombé(s) le :"
        lciFrame3PortEncoursCBEffetTombesLe.Location = New System.Drawing.Point(0, 0)
        ' Same size rule as the count row: unlimited width, fixed 25-pixel height, and a minimum
        ' width of 135.
        lciFrame3PortEncoursCBEffetTombesLe.MaxSize = New System.Drawing.Size(0, 25)
        lciFrame3PortEncoursCBEffetTombesLe.MinSize = New System.Drawing.Size(135, 25)
        lciFrame3PortEncoursCBEffetTombesLe.Name = "lciFrame3PortEncoursCBEffetTombesLe"
        lciFrame3PortEncoursCBEffetTombesLe.Size = New System.Drawing.Size(924, 25)
        lciFrame3PortEncoursCBEffetTombesLe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3PortEncoursCBEffetTombesLe.Text = "Effet(s) tombé(s) le :"
        lciFrame3PortEncoursCBEffetTombesLe.TextSize = New System.Drawing.Size(117, 13)
        '
        'gcFrame3PortEncoursCB
        '
        gcFrame3PortEncoursCB.Dock = DockStyle.Fill
        gcFrame3PortEncoursCB.Location = New System.Drawing.Point(0, 50)
        gcFrame3PortEncoursCB.MainView = gvFrame3PortEncoursCB
        gcFrame3PortEncoursCB.Margin = New System.Windows.Forms.Padding(0)

        gcFrame3PortEncoursCB.Name = "gcFrame3PortEncoursCB"
        ' The tendency editor must be registered in the grid's repository so that the Tendance
        ' column can use it as its ColumnEdit.
        gcFrame3PortEncoursCB.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RIICBPortEncoursCBFrame3Grille_CLI_TENDANCE})
        gcFrame3PortEncoursCB.Size = New System.Drawing.Size(924, 276)
        gcFrame3PortEncoursCB.TabIndex = 8
        ' The view is both set as MainView and added to ViewCollection, so the grid owns it and
        ' displays it.
        gcFrame3PortEncoursCB.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame3PortEncoursCB})
        '
        'gvFrame3PortEncoursCB
        '
        gvFrame3PortEncoursCB.Appearance.HeaderPanel.Options.UseImage = True
        gvFrame3PortEncoursCB.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' On-screen order comes from VisibleIndex, not from this array. Tendance (index 5) appears
        ' before Score (index 6), and EFF_ACCEPT2 is never given a visible index.
        gvFrame3PortEncoursCB.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colPortEncoursCBFrame3GrilleEFF_MONTANT, colPortEncoursCBFrame3GrilleEFF_ACCEPT, colPortEncoursCBFrame3GrilleCLI_CODE, colPortEncoursCBFrame3GrilleEFF_RS, colPortEncoursCBFrame3GrilleEFF_REFTIRE, colPortEncoursCBFrame3GrilleEFF_ACCEPT2, colPortEncoursCBFrame3GrilleCLI_RATING, colPortEncoursCBFrame3GrilleCLI_TENDANCE})
        gvFrame3PortEncoursCB.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        gvFrame3PortEncoursCB.GridControl = gcFrame3PortEncoursCB
        gvFrame3PortEncoursCB.Name = "gvFrame3PortEncoursCB"
        ' Incremental search lets the user type to jump to a matching cell value in the focused
        ' column.
        gvFrame3PortEncoursCB.OptionsBehavior.AllowIncrementalSearch = True
        ' Editable False makes the whole view read-only. Users can only browse and select rows,
        ' and multi-select below lets them select several at once.
        gvFrame3PortEncoursCB.OptionsBehavior.Editable = False
        gvFrame3PortEncoursCB.OptionsLayout.LayoutVersion = "1"
        gvFrame3PortEncoursCB.OptionsNavigation.AutoFocusNewRow = True
        gvFrame3PortEncoursCB.OptionsSelection.EnableAppearanceFocusedCell = False
        gvFrame3PortEncoursCB.OptionsSelection.MultiSelect = True
        ' The group panel, row indicator and filter UI are all hidden or disabled, so users cannot
        ' regroup or filter the rows.
        gvFrame3PortEncoursCB.OptionsView.ShowGroupPanel = False
        gvFrame3PortEncoursCB.OptionsView.ShowIndicator = False
        gvFrame3PortEncoursCB.OptionsCustomization.AllowFilter = False
        gvFrame3PortEncoursCB.PaintStyleName = "Skin"
        '
        'colPortEncoursCBFrame3GrilleEFF_MONTANT
        '
        colPortEncoursCBFrame3GrilleEFF_MONTANT.AppearanceCell.Options.UseTextOptions = True
        ' Amounts are right-aligned in both cells and header so that their decimal places line up.
        colPortEncoursCBFrame3GrilleEFF_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colPortEncoursCBFrame3GrilleEFF_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        colPortEncoursCBFrame3GrilleEFF_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colPortEncoursCBFrame3GrilleEFF_MONTANT.Caption = "Montant (EUR)"
        ' "#.00" always shows two decimals and drops a leading zero. For example, 1234.5 displays
        ' as "1234.50", 0.5 as ".50", and 0 as ".00".
        colPortEncoursCBFrame3GrilleEFF_MONTANT.DisplayFormat.FormatString = "#.00"
        colPortEncoursCBFrame3GrilleEFF_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colPortEncoursCBFrame3GrilleEFF_MONTANT.FieldName = "EFF_MONTANT"
        colPortEncoursCBFrame3GrilleEFF_MONTANT.MinWidth = 90
        colPortEncoursCBFrame3GrilleEFF_MONTANT.Name = "colPortEncoursCBFrame3GrilleEFF_MONTANT"
        ' Declares the column's value type as Decimal, which fits the numeric display format
        ' above.
        colPortEncoursCBFrame3GrilleEFF_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        colPortEncoursCBFrame3GrilleEFF_MONTANT.Visible = True
        colPortEncoursCBFrame3GrilleEFF_MONTANT.VisibleIndex = 0
        colPortEncoursCBFrame3GrilleEFF_MONTANT.Width = 153
        '
        'colPortEncoursCBFrame3GrilleEFF_ACCEPT
        '
        colPortEncoursCBFrame3GrilleEFF_ACCEPT.AppearanceCell.Options.UseTextOptions = True
        colPortEncoursCBFrame3GrilleEFF_ACCEPT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colPortEncoursCBFrame3GrilleEFF_ACCEPT.AppearanceHeader.Options.UseTextOptions = True
        colPortEncoursCBFrame3GrilleEFF_ACCEPT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colPortEncoursCBFrame3GrilleEFF_ACCEPT.Caption = "Acceptation"
        ' The format type is Custom, but no FormatString is set in this routine.
        colPortEncoursCBFrame3GrilleEFF_ACCEPT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        colPortEncoursCBFrame3GrilleEFF_ACCEPT.FieldName = "EFF_ACCEPT"
        colPortEncoursCBFrame3GrilleEFF_ACCEPT.MinWidth = 75
        colPortEncoursCBFrame3GrilleEFF_ACCEPT.Name = "colPortEncoursCBFrame3GrilleEFF_ACCEPT"
        colPortEncoursCBFrame3GrilleEFF_ACCEPT.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        colPortEncoursCBFrame3GrilleEFF_ACCEPT.Visible = True
        colPortEncoursCBFrame3GrilleEFF_ACCEPT.VisibleIndex = 1
        colPortEncoursCBFrame3GrilleEFF_ACCEPT.Width = 95
        '
        'colPortEncoursCBFrame3GrilleCLI_CODE
        '
        colPortEncoursCBFrame3GrilleCLI_CODE.Caption = "Code client"
        ' FieldName is what other code must match in its data source; the Name and Caption do not
        ' affect binding.
        colPortEncoursCBFrame3GrilleCLI_CODE.FieldName = "CLI_CODE"
        colPortEncoursCBFrame3GrilleCLI_CODE.MinWidth = 70
        colPortEncoursCBFrame3GrilleCLI_CODE.Name = "colPortEncoursCBFrame3GrilleCLI_CODE"
        ' Like the other text columns, editing is turned off at column level on top of the
        ' view-level read-only setting.
        colPortEncoursCBFrame3GrilleCLI_CODE.OptionsColumn.AllowEdit = False
        colPortEncoursCBFrame3GrilleCLI_CODE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colPortEncoursCBFrame3GrilleCLI_CODE.Visible = True
        colPortEncoursCBFrame3GrilleCLI_CODE.VisibleIndex = 2
        colPortEncoursCBFrame3GrilleCLI_CODE.Width = 220
        '
        'colPortEncoursCBFrame3GrilleEFF_RS
        '
        colPortEncoursCBFrame3GrilleEFF_RS.Caption = "Nom ou raison sociale"
        ' This column shows the name or company name, and at 214 pixels it is one of the two
        ' widest visible columns.
        colPortEncoursCBFrame3GrilleEFF_RS.FieldName = "EFF_RS"
        colPortEncoursCBFrame3GrilleEFF_RS.MinWidth = 120
        colPortEncoursCBFrame3GrilleEFF_RS.Name = "colPortEncoursCBFrame3GrilleEFF_RS"
        colPortEncoursCBFrame3GrilleEFF_RS.OptionsColumn.AllowEdit = False
        colPortEncoursCBFrame3GrilleEFF_RS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colPortEncoursCBFrame3GrilleEFF_RS.Visible = True
        colPortEncoursCBFrame3GrilleEFF_RS.VisibleIndex = 3
        colPortEncoursCBFrame3GrilleEFF_RS.Width = 214
        '
        'colPortEncoursCBFrame3GrilleEFF_REFTIRE
        '
        colPortEncoursCBFrame3GrilleEFF_REFTIRE.Caption = "Référence"
        ' Unlike the other text columns, Référence does not set AllowEdit, so only the view-level
        ' Editable False keeps it read-only.
        colPortEncoursCBFrame3GrilleEFF_REFTIRE.FieldName = "EFF_REFTIRE"
        colPortEncoursCBFrame3GrilleEFF_REFTIRE.MinWidth = 70
        colPortEncoursCBFrame3GrilleEFF_REFTIRE.Name = "colPortEncoursCBFrame3GrilleEFF_REFTIRE"
        colPortEncoursCBFrame3GrilleEFF_REFTIRE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colPortEncoursCBFrame3GrilleEFF_REFTIRE.Visible = True
        colPortEncoursCBFrame3GrilleEFF_REFTIRE.VisibleIndex = 4
        colPortEncoursCBFrame3GrilleEFF_REFTIRE.Width = 135
        '
        'colPortEncoursCBFrame3GrilleEFF_ACCEPT2
        '
        colPortEncoursCBFrame3GrilleEFF_ACCEPT2.FieldName = "EFF_ACCEPT2"
        colPortEncoursCBFrame3GrilleEFF_ACCEPT2.Name = "colPortEncoursCBFrame3GrilleEFF_ACCEPT2"
        colPortEncoursCBFrame3GrilleEFF_ACCEPT2.OptionsColumn.AllowEdit = False
        colPortEncoursCBFrame3GrilleEFF_ACCEPT2.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        '
        'colPortEncoursCBFrame3GrilleCLI_RATING
        '
        colPortEncoursCBFrame3GrilleCLI_RATING.Caption = "Score"
        colPortEncoursCBFrame3GrilleCLI_RATING.FieldName = "CLI_RATING"
        colPortEncoursCBFrame3GrilleCLI_RATING.MinWidth = 50
        colPortEncoursCBFrame3GrilleCLI_RATING.Name = "colPortEncoursCBFrame3GrilleCLI_RATING"
        colPortEncoursCBFrame3GrilleCLI_RATING.OptionsColumn.AllowEdit = False
        colPortEncoursCBFrame3GrilleCLI_RATING.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colPortEncoursCBFrame3GrilleCLI_RATING.Visible = True
        colPortEncoursCBFrame3GrilleCLI_RATING.VisibleIndex = 6
        colPortEncoursCBFrame3GrilleCLI_RATING.Width = 50
        '
        'colPortEncoursCBFrame3GrilleCLI_TENDANCE
        '
        colPortEncoursCBFrame3GrilleCLI_TENDANCE.Caption = "Tendance"
        ' The image combo editor makes this column show an icon in place of the raw text.
        colPortEncoursCBFrame3GrilleCLI_TENDANCE.ColumnEdit = RIICBPortEncoursCBFrame3Grille_CLI_TENDANCE
        colPortEncoursCBFrame3GrilleCLI_TENDANCE.FieldName = "CLI_TENDANCE"
        colPortEncoursCBFrame3GrilleCLI_TENDANCE.MinWidth = 65
        colPortEncoursCBFrame3GrilleCLI_TENDANCE.Name = "colPortEncoursCBFrame3GrilleCLI_TENDANCE"
        ' The column is read-only, so the combo button on the editor never opens a dropdown here.
        colPortEncoursCBFrame3GrilleCLI_TENDANCE.OptionsColumn.AllowEdit = False
        colPortEncoursCBFrame3GrilleCLI_TENDANCE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colPortEncoursCBFrame3GrilleCLI_TENDANCE.Visible = True
        colPortEncoursCBFrame3GrilleCLI_TENDANCE.VisibleIndex = 5
        colPortEncoursCBFrame3GrilleCLI_TENDANCE.Width = 65
        '
        'RIICBPortEncoursCBFrame3Grille_CLI_TENDANCE
        '
        RIICBPortEncoursCBFrame3Grille_CLI_TENDANCE.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        ' AutoHeight False stops the editor from forcing its own height, so the icon fits the
        ' grid's row height.
        RIICBPortEncoursCBFrame3Grille_CLI_TENDANCE.AutoHeight = False
        RIICBPortEncoursCBFrame3Grille_CLI_TENDANCE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' CycleOnDblClick False stops a double-click from stepping the cell to the next item
        ' value.
        RIICBPortEncoursCBFrame3Grille_CLI_TENDANCE.CycleOnDblClick = False
        RIICBPortEncoursCBFrame3Grille_CLI_TENDANCE.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        ' Each item has empty text and is matched by its value. A cell holding "-" shows image 11,
        ' "=" shows image 12, and "+" shows image 10. Any other value matches no item.
        RIICBPortEncoursCBFrame3Grille_CLI_TENDANCE.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", CType("-", Object), 11), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", CType("=", Object), 12), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", CType("+", Object), 10)})
        RIICBPortEncoursCBFrame3Grille_CLI_TENDANCE.Name = "RIICBPortEncoursCBFrame3Grille_CLI_TENDANCE"
        '
        'pcFrame3PortEncoursCB
        '
        pcFrame3PortEncoursCB.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The order of adding matters. WinForms docks controls from the highest child index down,
        ' so the layout control (added second) claims the top 50 pixels first, and the grid (added
        ' first) fills the rest. If the order is swapped, the grid takes the whole area.
        pcFrame3PortEncoursCB.Controls.Add(gcFrame3PortEncoursCB)
        pcFrame3PortEncoursCB.Controls.Add(lcFrame3PortEncoursCB)

        pcFrame3PortEncoursCB.Dock = DockStyle.Fill
        pcFrame3PortEncoursCB.Location = New System.Drawing.Point(0, 0)
        pcFrame3PortEncoursCB.Name = "pcFrame3PortEncoursCB"
        pcFrame3PortEncoursCB.Size = New System.Drawing.Size(924, 326)
        pcFrame3PortEncoursCB.TabIndex = 9
        ' This line is where the built panel becomes visible on the main form's frame container.
        gfrmMainForm.kpFrame3_132.Controls.Add(pcFrame3PortEncoursCB)

        ' ResumeLayout(False) on the inner layout control skips an immediate layout pass. The
        ' ResumeLayout(True) calls on the panel and host below then lay everything out once.
        CType(lcFrame3PortEncoursCB, System.ComponentModel.ISupportInitialize).EndInit()
        lcFrame3PortEncoursCB.ResumeLayout(False)

        CType(lcgFrame3PortEncoursCB, System.ComponentModel.ISupportInitialize).EndInit()

        CType(lciFrame3PortEncoursCBNombreEffet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3PortEncoursCBEffetTombesLe, System.ComponentModel.ISupportInitialize).EndInit()

        CType(gcFrame3PortEncoursCB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame3PortEncoursCB, System.ComponentModel.ISupportInitialize).EndInit()

        ' The editor's EndInit comes before the panel's, so the grid column already has its
        ' working editor when the panel finishes initializing.
        CType(RIICBPortEncoursCBFrame3Grille_CLI_TENDANCE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcFrame3PortEncoursCB, System.ComponentModel.ISupportInitialize).EndInit()
        pcFrame3PortEncoursCB.ResumeLayout(True)
        ' The host is resumed last, after all its children are initialized, and it performs the
        ' final layout of the new panel.
        gfrmMainForm.kpFrame3_132.ResumeLayout(True)

    End Sub
#End Region


#End Region

End Module
