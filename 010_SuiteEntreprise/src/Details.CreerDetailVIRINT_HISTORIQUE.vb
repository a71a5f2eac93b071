' Builds, in code, a read-only grid of international transfers topped by a two-line header, and
' mounts it in the main form's kpFrame3_88 container. The single Sub first assigns fresh controls
' to module-level fields, then puts them into initialization and suspended layout. It configures
' each one, nests the grid and the header layout inside one panel, and attaches that panel to the
' container. Only after all of that does it end initialization and resume layout. The grid and its
' view are held in WithEvents fields, so event handlers follow whichever instance was last
' assigned.
Partial Module Details

    Friend WithEvents lciFrame3VirIntEncoursDetailVirementModeReglement As DevExpress.XtraLayout.LayoutControlItem

    '=======================================================================================================================
    '== FORMULAIRE VIREMENT INTERNATIONAL DETAIL ; SOUS-MODULE EDITIONS ; 8.8 DOSSIER DES VIREMENTS INTERNATIONAUX EN COURS ;
    '=======================================================================================================================

    Public Sub CreerDetailVIRINT_HISTORIQUE()
        'Creation de Controles
        gcFrame3VirIntHistorique = New DevExpress.XtraGrid.GridControl
        ' The view is created right after its grid control because the grid's MainView and the
        ' view's GridControl are set to each other further down, and both must already exist.
        gvFrame3VirIntHistorique = New DevExpress.XtraGrid.Views.Grid.GridView
        colVirIntHistoriqueFrame3GrilleVIR_RS = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntHistoriqueFrame3GrilleVIR_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntHistoriqueFrame3GrilleVIR_EXECUTION = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntHistoriqueFrame3GrilleVIR_REF_OPE = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntHistoriqueFrame3GrilleVIR_DEVISE = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntHistoriqueFrame3GrilleVIR_NBDECIMALE = New DevExpress.XtraGrid.Columns.GridColumn
        lblFrame3VirIntHistoriqueRemiseCreeeLe = New DevExpress.XtraEditors.LabelControl
        lcFrame3VirIntHistorique = New DevExpress.XtraLayout.LayoutControl
        lblFrame3VirIntHistoriqueNombreVirements = New DevExpress.XtraEditors.LabelControl
        lcgFrame3VirIntHistorique = New DevExpress.XtraLayout.LayoutControlGroup
        lciFrame3VirIntHistoriqueNombreVirements = New DevExpress.XtraLayout.LayoutControlItem
        lciFrame3VirIntHistoriqueRemiseCreeeLe = New DevExpress.XtraLayout.LayoutControlItem
        pcFrame3VirIntHistorique = New DevExpress.XtraEditors.PanelControl
        ' BeginInit defers each component's internal setup until EndInit, so properties can be set
        ' in any order without intermediate validation; every BeginInit here has a matching
        ' EndInit at the end of the Sub.
        CType(gcFrame3VirIntHistorique, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame3VirIntHistorique, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcFrame3VirIntHistorique, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Suspending layout on the layout control, the panel and the parent container stops each
        ' property change from triggering its own relayout; one pass runs when layout is resumed.
        lcFrame3VirIntHistorique.SuspendLayout()
        CType(lcgFrame3VirIntHistorique, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntHistoriqueNombreVirements, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3VirIntHistoriqueRemiseCreeeLe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcFrame3VirIntHistorique, System.ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3VirIntHistorique.SuspendLayout()
        ' Each call builds new controls and adds another panel to kpFrame3_88; nothing in this Sub
        ' removes a panel added by an earlier call.
        gfrmMainForm.kpFrame3_88.SuspendLayout()
        '
        'gcFrame3VirIntHistorique
        '
        gcFrame3VirIntHistorique.Dock = System.Windows.Forms.DockStyle.Fill
        ' With Dock set to Fill, the docking engine overrides this Location and the Size below.
        ' The figures still match the result: the header is 57 pixels high and the panel is 363,
        ' so the grid gets 363 - 57 = 306 pixels starting at y = 57.
        gcFrame3VirIntHistorique.Location = New System.Drawing.Point(0, 57)
        gcFrame3VirIntHistorique.MainView = gvFrame3VirIntHistorique
        gcFrame3VirIntHistorique.Margin = New System.Windows.Forms.Padding(0)
        gcFrame3VirIntHistorique.Name = "gcFrame3VirIntHistorique"
        gcFrame3VirIntHistorique.Size = New System.Drawing.Size(1005, 306)
        gcFrame3VirIntHistorique.TabIndex = 14
        ' The main view must also be in ViewCollection for the grid to own it and paint through
        ' it.
        gcFrame3VirIntHistorique.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame3VirIntHistorique})
        '
        'gvFrame3VirIntHistorique
        '
        gvFrame3VirIntHistorique.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' Columns are added in this order, but on screen they are placed by VisibleIndex: name 0,
        ' amount 1, currency 2, execution date 3, reference 4. VIR_NBDECIMALE is given no
        ' VisibleIndex and is not set Visible, so it is not displayed.
        gvFrame3VirIntHistorique.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colVirIntHistoriqueFrame3GrilleVIR_RS, colVirIntHistoriqueFrame3GrilleVIR_MONTANT, colVirIntHistoriqueFrame3GrilleVIR_EXECUTION, colVirIntHistoriqueFrame3GrilleVIR_REF_OPE, colVirIntHistoriqueFrame3GrilleVIR_DEVISE, colVirIntHistoriqueFrame3GrilleVIR_NBDECIMALE})
        gvFrame3VirIntHistorique.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        gvFrame3VirIntHistorique.GridControl = gcFrame3VirIntHistorique
        gvFrame3VirIntHistorique.Name = "gvFrame3VirIntHistorique"
        gvFrame3VirIntHistorique.NewItemRowText = "Aucun élément n'est sélectionné"
        gvFrame3VirIntHistorique.OptionsBehavior.AllowIncrementalSearch = True
        ' The view is read-only as a whole, and each column also sets AllowEdit False. MultiSelect
        ' lets several rows be selected at once.
        gvFrame3VirIntHistorique.OptionsBehavior.Editable = False
        ' LayoutVersion is stored with any saved layout of this view, and the grid compares it
        ' when a layout is restored, so it should be raised when the column set changes.
        gvFrame3VirIntHistorique.OptionsLayout.LayoutVersion = "1"
        ' With focused-cell highlighting off and FocusRectStyle set to CellFocus, the current cell
        ' shows only a focus rectangle instead of a colored cell.
        gvFrame3VirIntHistorique.OptionsSelection.EnableAppearanceFocusedCell = False
        gvFrame3VirIntHistorique.OptionsSelection.MultiSelect = True
        gvFrame3VirIntHistorique.OptionsView.ShowGroupPanel = False
        gvFrame3VirIntHistorique.OptionsView.ShowIndicator = False
        ' Turning off AllowFilter removes the column filter buttons. Incremental search, enabled
        ' above, remains the way to find a row from the keyboard.
        gvFrame3VirIntHistorique.OptionsCustomization.AllowFilter = False
        gvFrame3VirIntHistorique.PaintStyleName = "Skin"
        gvFrame3VirIntHistorique.ViewCaption = "Portefeuille"
        'colVirIntHistoriqueFrame3GrilleVIR_RS
        '
        colVirIntHistoriqueFrame3GrilleVIR_RS.Caption = "Nom ou raison sociale"
        ' FieldName is the key the grid uses to find this column's value in each row, so it must
        ' match the field name the rows supply exactly.
        colVirIntHistoriqueFrame3GrilleVIR_RS.FieldName = "VIR_RS"
        colVirIntHistoriqueFrame3GrilleVIR_RS.Name = "colVirIntHistoriqueFrame3GrilleVIR_RS"
        colVirIntHistoriqueFrame3GrilleVIR_RS.OptionsColumn.AllowEdit = False
        colVirIntHistoriqueFrame3GrilleVIR_RS.UnboundType = DevExpress.Data.UnboundColumnType.String
        colVirIntHistoriqueFrame3GrilleVIR_RS.Visible = True
        colVirIntHistoriqueFrame3GrilleVIR_RS.VisibleIndex = 0
        colVirIntHistoriqueFrame3GrilleVIR_RS.Width = 240
        '
        'colVirIntHistoriqueFrame3GrilleVIR_MONTANT
        '
        colVirIntHistoriqueFrame3GrilleVIR_MONTANT.AppearanceCell.Options.UseTextOptions = True
        ' The cell and the header are both right-aligned, so amounts of different lengths line up
        ' on their last digit under a matching caption.
        colVirIntHistoriqueFrame3GrilleVIR_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colVirIntHistoriqueFrame3GrilleVIR_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        colVirIntHistoriqueFrame3GrilleVIR_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colVirIntHistoriqueFrame3GrilleVIR_MONTANT.Caption = "Montant"
        ' The "n" numeric format adds group separators and the culture's default number of
        ' decimals; for example, 1234.5 is shown as 1,234.50 under en-US and as 1 234,50 under
        ' fr-FR.
        colVirIntHistoriqueFrame3GrilleVIR_MONTANT.DisplayFormat.FormatString = "n"
        colVirIntHistoriqueFrame3GrilleVIR_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colVirIntHistoriqueFrame3GrilleVIR_MONTANT.FieldName = "VIR_MONTANT"
        colVirIntHistoriqueFrame3GrilleVIR_MONTANT.Name = "colVirIntHistoriqueFrame3GrilleVIR_MONTANT"
        colVirIntHistoriqueFrame3GrilleVIR_MONTANT.OptionsColumn.AllowEdit = False
        colVirIntHistoriqueFrame3GrilleVIR_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        colVirIntHistoriqueFrame3GrilleVIR_MONTANT.Visible = True
        colVirIntHistoriqueFrame3GrilleVIR_MONTANT.VisibleIndex = 1
        colVirIntHistoriqueFrame3GrilleVIR_MONTANT.Width = 177
        '
        'colVirIntHistoriqueFrame3GrilleVIR_EXECUTION
        '
        colVirIntHistoriqueFrame3GrilleVIR_EXECUTION.AppearanceCell.Options.UseTextOptions = True
        ' Dates are left-aligned, unlike the amount column, which is aligned to the far side.
        colVirIntHistoriqueFrame3GrilleVIR_EXECUTION.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colVirIntHistoriqueFrame3GrilleVIR_EXECUTION.Caption = "Date d'execution"
        colVirIntHistoriqueFrame3GrilleVIR_EXECUTION.FieldName = "VIR_EXECUTION"
        colVirIntHistoriqueFrame3GrilleVIR_EXECUTION.Name = "colVirIntHistoriqueFrame3GrilleVIR_EXECUTION"
        colVirIntHistoriqueFrame3GrilleVIR_EXECUTION.OptionsColumn.AllowEdit = False
        colVirIntHistoriqueFrame3GrilleVIR_EXECUTION.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colVirIntHistoriqueFrame3GrilleVIR_EXECUTION.Visible = True
        colVirIntHistoriqueFrame3GrilleVIR_EXECUTION.VisibleIndex = 3
        colVirIntHistoriqueFrame3GrilleVIR_EXECUTION.Width = 105
        '
        'colVirIntHistoriqueFrame3GrilleVIR_REF_OPE
        '
        colVirIntHistoriqueFrame3GrilleVIR_REF_OPE.Caption = "Référence"
        colVirIntHistoriqueFrame3GrilleVIR_REF_OPE.FieldName = "VIR_REF_OPE"
        colVirIntHistoriqueFrame3GrilleVIR_REF_OPE.Name = "colVirIntHistoriqueFrame3GrilleVIR_REF_OPE"
        colVirIntHistoriqueFrame3GrilleVIR_REF_OPE.OptionsColumn.AllowEdit = False
        ' The reference column keeps its width of 414 because the user cannot resize it; that
        ' makes it the widest column.
        colVirIntHistoriqueFrame3GrilleVIR_REF_OPE.OptionsColumn.AllowSize = False
        ' With SortMode Custom, sorting by this column raises the view's CustomColumnSort event,
        ' where a handler can supply its own comparison of two references.
        colVirIntHistoriqueFrame3GrilleVIR_REF_OPE.SortMode = DevExpress.XtraGrid.ColumnSortMode.Custom
        colVirIntHistoriqueFrame3GrilleVIR_REF_OPE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colVirIntHistoriqueFrame3GrilleVIR_REF_OPE.Visible = True
        colVirIntHistoriqueFrame3GrilleVIR_REF_OPE.VisibleIndex = 4
        colVirIntHistoriqueFrame3GrilleVIR_REF_OPE.Width = 414
        '
        'colVirIntHistoriqueFrame3GrilleVIR_DEVISE
        '
        colVirIntHistoriqueFrame3GrilleVIR_DEVISE.Caption = "Devise"
        colVirIntHistoriqueFrame3GrilleVIR_DEVISE.FieldName = "VIR_DEVISE"
        colVirIntHistoriqueFrame3GrilleVIR_DEVISE.Name = "colVirIntHistoriqueFrame3GrilleVIR_DEVISE"
        colVirIntHistoriqueFrame3GrilleVIR_DEVISE.OptionsColumn.AllowEdit = False
        ' AllowMerge False keeps equal adjacent currency cells from being merged into one cell
        ' whenever cell merging is active on the view.
        colVirIntHistoriqueFrame3GrilleVIR_DEVISE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntHistoriqueFrame3GrilleVIR_DEVISE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colVirIntHistoriqueFrame3GrilleVIR_DEVISE.Visible = True
        colVirIntHistoriqueFrame3GrilleVIR_DEVISE.VisibleIndex = 2
        colVirIntHistoriqueFrame3GrilleVIR_DEVISE.Width = 69
        '
        'colVirIntHistoriqueFrame3GrilleVIR_NBDECIMALE
        '
        colVirIntHistoriqueFrame3GrilleVIR_NBDECIMALE.Caption = "VIR_NBDECIMALE"
        colVirIntHistoriqueFrame3GrilleVIR_NBDECIMALE.FieldName = "VIR_NBDECIMALE"
        colVirIntHistoriqueFrame3GrilleVIR_NBDECIMALE.Name = "colVirIntHistoriqueFrame3GrilleVIR_NBDECIMALE"
        ' Every user interaction is switched off for this integer column: focus, grouping,
        ' incremental search, merging, moving, resizing and the customization form. With no
        ' visible index and no caption shown, the user has no way to display it.
        colVirIntHistoriqueFrame3GrilleVIR_NBDECIMALE.OptionsColumn.AllowEdit = False
        colVirIntHistoriqueFrame3GrilleVIR_NBDECIMALE.OptionsColumn.AllowFocus = False
        colVirIntHistoriqueFrame3GrilleVIR_NBDECIMALE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntHistoriqueFrame3GrilleVIR_NBDECIMALE.OptionsColumn.AllowIncrementalSearch = False
        colVirIntHistoriqueFrame3GrilleVIR_NBDECIMALE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntHistoriqueFrame3GrilleVIR_NBDECIMALE.OptionsColumn.AllowMove = False
        colVirIntHistoriqueFrame3GrilleVIR_NBDECIMALE.OptionsColumn.AllowSize = False
        colVirIntHistoriqueFrame3GrilleVIR_NBDECIMALE.OptionsColumn.FixedWidth = True
        colVirIntHistoriqueFrame3GrilleVIR_NBDECIMALE.OptionsColumn.ReadOnly = True
        colVirIntHistoriqueFrame3GrilleVIR_NBDECIMALE.OptionsColumn.ShowCaption = False
        colVirIntHistoriqueFrame3GrilleVIR_NBDECIMALE.OptionsColumn.ShowInCustomizationForm = False
        colVirIntHistoriqueFrame3GrilleVIR_NBDECIMALE.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        '
        'lblFrame3VirIntHistoriqueRemiseCreeeLe
        '
        lblFrame3VirIntHistoriqueRemiseCreeeLe.Location = New System.Drawing.Point(147, 2)
        lblFrame3VirIntHistoriqueRemiseCreeeLe.Name = "lblFrame3VirIntHistoriqueRemiseCreeeLe"
        lblFrame3VirIntHistoriqueRemiseCreeeLe.Size = New System.Drawing.Size(856, 24)
        ' With StyleController pointing to the layout control, the label takes its appearance from
        ' the layout control rather than from its own settings.
        lblFrame3VirIntHistoriqueRemiseCreeeLe.StyleController = lcFrame3VirIntHistorique
        lblFrame3VirIntHistoriqueRemiseCreeeLe.TabIndex = 8
        ' "N.C" is the text the label shows until its Text is assigned.
        lblFrame3VirIntHistoriqueRemiseCreeeLe.Text = "N.C"
        '
        'lcFrame3VirIntHistorique
        '
        lcFrame3VirIntHistorique.AllowCustomizationMenu = False
        lcFrame3VirIntHistorique.Controls.Add(lblFrame3VirIntHistoriqueRemiseCreeeLe)
        lcFrame3VirIntHistorique.Controls.Add(lblFrame3VirIntHistoriqueNombreVirements)
        ' Docked at the top with a height of 57, the header holds exactly its two rows. The first
        ' row sits at y = 0 and is 28 high, and the second starts at y = 28 and is 29 high, so 28
        ' + 29 = 57.
        lcFrame3VirIntHistorique.Dock = System.Windows.Forms.DockStyle.Top
        lcFrame3VirIntHistorique.Location = New System.Drawing.Point(0, 0)
        lcFrame3VirIntHistorique.Name = "lcFrame3VirIntHistorique"
        ' The root group set here contains both layout items. The two labels were added to
        ' Controls above so that the items can host them.
        lcFrame3VirIntHistorique.Root = lcgFrame3VirIntHistorique
        lcFrame3VirIntHistorique.Size = New System.Drawing.Size(1005, 57)
        lcFrame3VirIntHistorique.TabIndex = 13
        lcFrame3VirIntHistorique.Text = "lcFrame2DemarrageSauvegarde"
        '
        'lblFrame3VirIntHistoriqueNombreVirements
        '
        lblFrame3VirIntHistoriqueNombreVirements.Location = New System.Drawing.Point(147, 30)
        lblFrame3VirIntHistoriqueNombreVirements.Name = "lblFrame3VirIntHistoriqueNombreVirements"
        lblFrame3VirIntHistoriqueNombreVirements.Size = New System.Drawing.Size(853, 25)
        lblFrame3VirIntHistoriqueNombreVirements.StyleController = lcFrame3VirIntHistorique
        lblFrame3VirIntHistoriqueNombreVirements.TabIndex = 7
        lblFrame3VirIntHistoriqueNombreVirements.Text = "N.C"
        '
        'lcgFrame3VirIntHistorique
        '
        lcgFrame3VirIntHistorique.CustomizationFormText = "Root"
        ' Hiding the group borders and setting every spacing to zero lets the two header rows fill
        ' the 1005 x 57 area without a frame.
        lcgFrame3VirIntHistorique.GroupBordersVisible = False
        lcgFrame3VirIntHistorique.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3VirIntHistoriqueNombreVirements, lciFrame3VirIntHistoriqueRemiseCreeeLe})
        lcgFrame3VirIntHistorique.Location = New System.Drawing.Point(0, 0)
        lcgFrame3VirIntHistorique.Name = "lcgFrame3VirIntHistorique"
        lcgFrame3VirIntHistorique.Size = New System.Drawing.Size(1005, 57)
        lcgFrame3VirIntHistorique.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3VirIntHistorique.Text = "lcgFrame3VirIntHistorique"
        lcgFrame3VirIntHistorique.TextVisible = False
        '
        'lciFrame3VirIntHistoriqueNombreVirements
        '
        lciFrame3VirIntHistoriqueNombreVirements.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntHistoriqueNombreVirements.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntHistoriqueNombreVirements.Control = lblFrame3VirIntHistoriqueNombreVirements
        lciFrame3VirIntHistoriqueNombreVirements.CustomizationFormText = "LayoutControlItem1"
        lciFrame3VirIntHistoriqueNombreVirements.Location = New System.Drawing.Point(0, 28)
        ' MinSize only takes effect because SizeConstraintsType is Custom. This row cannot shrink
        ' below 471 x 24, while the row above can go down to 77 x 24.
        lciFrame3VirIntHistoriqueNombreVirements.MinSize = New System.Drawing.Size(471, 24)
        lciFrame3VirIntHistoriqueNombreVirements.Name = "lciFrame3VirIntHistoriqueNombreVirements"
        lciFrame3VirIntHistoriqueNombreVirements.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        lciFrame3VirIntHistoriqueNombreVirements.Size = New System.Drawing.Size(1005, 29)
        lciFrame3VirIntHistoriqueNombreVirements.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntHistoriqueNombreVirements.Text = "Nombre de virement(s) :"
        ' Both items reserve 138 pixels for their caption, so the two labels start at the same x
        ' position and line up in one column.
        lciFrame3VirIntHistoriqueNombreVirements.TextSize = New System.Drawing.Size(138, 13)
        '
        'lciFrame3VirIntHistoriqueRemiseCreeeLe
        '
        lciFrame3VirIntHistoriqueRemiseCreeeLe.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3VirIntHistoriqueRemiseCreeeLe.AppearanceItemCaption.Options.UseFont = True
        lciFrame3VirIntHistoriqueRemiseCreeeLe.Control = lblFrame3VirIntHistoriqueRemiseCreeeLe
        lciFrame3VirIntHistoriqueRemiseCreeeLe.CustomizationFormText = "Remise créée le :"
        lciFrame3VirIntHistoriqueRemiseCreeeLe.Location = New System.Drawing.Point(0, 0)
        lciFrame3VirIntHistoriqueRemiseCreeeLe.MinSize = New System.Drawing.Size(77, 24)
        lciFrame3VirIntHistoriqueRemiseCreeeLe.Name = "lciFrame3VirIntHistoriqueRemiseCreeeLe"
        ' This row has 2 pixels of right padding, where the row below has 5; that is why this
        ' label is 856 wide and the other is 853.
        lciFrame3VirIntHistoriqueRemiseCreeeLe.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lciFrame3VirIntHistoriqueRemiseCreeeLe.Size = New System.Drawing.Size(1005, 28)
        lciFrame3VirIntHistoriqueRemiseCreeeLe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3VirIntHistoriqueRemiseCreeeLe.Text = "Remise créée le :"
        lciFrame3VirIntHistoriqueRemiseCreeeLe.TextSize = New System.Drawing.Size(138, 13)
        '
        'pcFrame3VirIntHistorique
        '
        pcFrame3VirIntHistorique.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The grid is added before the header, so it sits at the front of the z-order. WinForms
        ' docks controls from the back of the z-order, so the top-docked header takes its 57
        ' pixels first and the Fill-docked grid gets what is left. Reversing these two Add calls
        ' would let the grid take the whole panel.
        pcFrame3VirIntHistorique.Controls.Add(gcFrame3VirIntHistorique)
        pcFrame3VirIntHistorique.Controls.Add(lcFrame3VirIntHistorique)
        ' The panel fills kpFrame3_88 and owns both the header and the grid, so mounting it in the
        ' container below is all it takes to show the screen.
        pcFrame3VirIntHistorique.Dock = System.Windows.Forms.DockStyle.Fill
        pcFrame3VirIntHistorique.Location = New System.Drawing.Point(0, 0)
        pcFrame3VirIntHistorique.Name = "pcFrame3VirIntHistorique"
        pcFrame3VirIntHistorique.Size = New System.Drawing.Size(1005, 363)
        pcFrame3VirIntHistorique.TabIndex = 15
        '
        'kpFrame3 / Menu HISTORIQUE
        '
        gfrmMainForm.kpFrame3_88.Controls.Add(pcFrame3VirIntHistorique)
        '
        CType(gcFrame3VirIntHistorique, System.ComponentModel.ISupportInitialize).EndInit()
        ' EndInit runs in the same order as BeginInit above, and only after the panel has been
        ' added to its parent, so each component finishes its setup with every property and parent
        ' already in place.
        CType(gvFrame3VirIntHistorique, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcFrame3VirIntHistorique, System.ComponentModel.ISupportInitialize).EndInit()
        ' The header resumes with False, so no layout pass is forced here. The panel and the
        ' container below resume with True, which runs one layout pass for the whole tree.
        lcFrame3VirIntHistorique.ResumeLayout(False)
        CType(lcgFrame3VirIntHistorique, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntHistoriqueNombreVirements, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3VirIntHistoriqueRemiseCreeeLe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcFrame3VirIntHistorique, System.ComponentModel.ISupportInitialize).EndInit()
        pcFrame3VirIntHistorique.ResumeLayout(True)
        gfrmMainForm.kpFrame3_88.ResumeLayout(True)
    End Sub

    ''' <summary>
    ''' As WithEvents fields, the grid and its view rewire any Handles-bound handlers each time the
    ''' Sub assigns them a new instance.
    ''' </summary>
    Friend WithEvents gcFrame3VirIntHistorique As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame3VirIntHistorique As DevExpress.XtraGrid.Views.Grid.GridView

End Module
