' Builds, in code, the history view for MT101 transfers and attaches it to the main form's
' kpFrame3_RFT8 container. The view is a borderless panel holding a header layout docked at the
' top, with two "N.C" placeholder labels for the batch creation date and the MT101 count, and a
' read-only, multi-select grid docked to fill the rest. The grid has six columns, and the last one
' is hidden. The controls live in module-level fields so other code can fill the labels and bind
' data to the grid later. Every component is put into init/suspended-layout mode before its
' properties are set and released in matching pairs at the end, so layout runs once on the
' finished tree.
Partial Module Details

    Friend WithEvents pcFrame3MT101Encours As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gcFrame3MT101Historique As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame3MT101Historique As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colMT101HistoriqueFrame3GrilleVIR_RS As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' Each call creates a new set of controls, overwrites the module fields with them, and adds
    ''' the new panel to kpFrame3_RFT8, so the fields always point at the most recently built view.
    ''' </summary>
    Public Sub CreerDetailMT101_HISTORIQUE()
        gcFrame3MT101Historique = New DevExpress.XtraGrid.GridControl()
        gvFrame3MT101Historique = New DevExpress.XtraGrid.Views.Grid.GridView()
        colMT101HistoriqueFrame3GrilleVIR_RS = New DevExpress.XtraGrid.Columns.GridColumn()
        colMT101HistoriqueFrame3GrilleVIR_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn()
        colMT101HistoriqueFrame3GrilleVIR_EXECUTION = New DevExpress.XtraGrid.Columns.GridColumn()
        colMT101HistoriqueFrame3GrilleVIR_REF_OPE = New DevExpress.XtraGrid.Columns.GridColumn()
        colMT101HistoriqueFrame3GrilleVIR_DEVISE = New DevExpress.XtraGrid.Columns.GridColumn()
        colMT101HistoriqueFrame3GrilleVIR_NBDECIMALE = New DevExpress.XtraGrid.Columns.GridColumn()
        lblFrame3MT101HistoriqueRemiseCreeeLe = New DevExpress.XtraEditors.LabelControl()
        lcFrame3MT101Historique = New DevExpress.XtraLayout.LayoutControl()
        lblFrame3MT101HistoriqueNombreVirements = New DevExpress.XtraEditors.LabelControl()
        lcgFrame3MT101Historique = New DevExpress.XtraLayout.LayoutControlGroup()
        lciFrame3MT101HistoriqueNombreVirements = New DevExpress.XtraLayout.LayoutControlItem()
        lciFrame3MT101HistoriqueRemiseCreeeLe = New DevExpress.XtraLayout.LayoutControlItem()
        pcFrame3MT101Historique = New DevExpress.XtraEditors.PanelControl()
        ' BeginInit defers each component's internal processing until EndInit, so properties that
        ' depend on each other (MainView, Root, StyleController) can be set in any order. Every
        ' BeginInit here has a matching EndInit at the bottom, and removing one of either pair
        ' would leave that component half-initialised.
        CType(gcFrame3MT101Historique, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame3MT101Historique, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcFrame3MT101Historique, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3MT101Historique.SuspendLayout()
        CType(lcgFrame3MT101Historique, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101HistoriqueNombreVirements, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3MT101HistoriqueRemiseCreeeLe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcFrame3MT101Historique, System.ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3MT101Historique.SuspendLayout()
        ' The target container is suspended as well, so adding the panel at the end does not
        ' trigger a layout pass before the whole tree is built.
        General.gfrmMainForm.kpFrame3_RFT8.SuspendLayout()
        '
        'gcFrame3MT101Historique
        '
        gcFrame3MT101Historique.Dock = System.Windows.Forms.DockStyle.Fill
        ' The location matches the header height of 57, but with Fill docking the real position
        ' and size are recomputed from the parent. The panel is 321 high, so 321 - 57 leaves the
        ' 264 shown here.
        gcFrame3MT101Historique.Location = New System.Drawing.Point(0, 57)
        gcFrame3MT101Historique.MainView = gvFrame3MT101Historique
        gcFrame3MT101Historique.Margin = New System.Windows.Forms.Padding(0)
        gcFrame3MT101Historique.Name = "gcFrame3MT101Historique"
        gcFrame3MT101Historique.Size = New System.Drawing.Size(1032, 264)
        gcFrame3MT101Historique.TabIndex = 16
        ' The view must be both the MainView and in ViewCollection, and it points back through
        ' GridControl further down, so the grid and the view reference each other.
        gcFrame3MT101Historique.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame3MT101Historique})
        '
        'gvFrame3MT101Historique
        '
        gvFrame3MT101Historique.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The order of the collection is not the display order. VisibleIndex below puts the
        ' columns as name, amount, currency, execution date, reference, and the last column stays
        ' hidden.
        gvFrame3MT101Historique.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colMT101HistoriqueFrame3GrilleVIR_RS, colMT101HistoriqueFrame3GrilleVIR_MONTANT, colMT101HistoriqueFrame3GrilleVIR_EXECUTION, colMT101HistoriqueFrame3GrilleVIR_REF_OPE, colMT101HistoriqueFrame3GrilleVIR_DEVISE, colMT101HistoriqueFrame3GrilleVIR_NBDECIMALE})
        gvFrame3MT101Historique.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        gvFrame3MT101Historique.GridControl = gcFrame3MT101Historique
        gvFrame3MT101Historique.Name = "gvFrame3MT101Historique"
        gvFrame3MT101Historique.NewItemRowText = "Aucun élément n'est sélectionné"
        gvFrame3MT101Historique.OptionsBehavior.AllowIncrementalSearch = True
        ' Editing is off for the whole view and again per column through AllowEdit, so the grid
        ' only displays and selects rows.
        gvFrame3MT101Historique.OptionsBehavior.Editable = False
        gvFrame3MT101Historique.OptionsLayout.LayoutVersion = "1"
        gvFrame3MT101Historique.OptionsSelection.EnableAppearanceFocusedCell = False
        ' Several rows can be selected at once. Since the focused cell is not highlighted and the
        ' focus rectangle is per cell, selection shows as whole rows.
        gvFrame3MT101Historique.OptionsSelection.MultiSelect = True
        gvFrame3MT101Historique.OptionsView.ShowGroupPanel = False
        gvFrame3MT101Historique.OptionsView.ShowIndicator = False
        ' The group panel, row indicator and column filtering are all switched off, which leaves a
        ' plain list with sorting and incremental search (typing jumps to a matching row) as the
        ' only navigation aids.
        gvFrame3MT101Historique.OptionsCustomization.AllowFilter = False
        gvFrame3MT101Historique.PaintStyleName = "Skin"
        gvFrame3MT101Historique.ViewCaption = "Portefeuille"
        '
        'colMT101HistoriqueFrame3GrilleVIR_RS
        '
        colMT101HistoriqueFrame3GrilleVIR_RS.Caption = "Nom ou raison sociale"
        colMT101HistoriqueFrame3GrilleVIR_RS.FieldName = "VIR_RS"
        colMT101HistoriqueFrame3GrilleVIR_RS.MinWidth = 120
        colMT101HistoriqueFrame3GrilleVIR_RS.Name = "colMT101HistoriqueFrame3GrilleVIR_RS"
        colMT101HistoriqueFrame3GrilleVIR_RS.OptionsColumn.AllowEdit = False
        colMT101HistoriqueFrame3GrilleVIR_RS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colMT101HistoriqueFrame3GrilleVIR_RS.Visible = True
        colMT101HistoriqueFrame3GrilleVIR_RS.VisibleIndex = 0
        colMT101HistoriqueFrame3GrilleVIR_RS.Width = 240
        '
        'colMT101HistoriqueFrame3GrilleVIR_MONTANT
        '
        colMT101HistoriqueFrame3GrilleVIR_MONTANT.AppearanceCell.Options.UseTextOptions = True
        colMT101HistoriqueFrame3GrilleVIR_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colMT101HistoriqueFrame3GrilleVIR_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        colMT101HistoriqueFrame3GrilleVIR_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colMT101HistoriqueFrame3GrilleVIR_MONTANT.Caption = "Montant"
        ' The "n" format shows the value with group separators and the culture's default decimals,
        ' so 1234.5 shows as "1,234.50" under en-US and "1 234,50" under fr-FR, right-aligned
        ' together with its header.
        colMT101HistoriqueFrame3GrilleVIR_MONTANT.DisplayFormat.FormatString = "n"
        colMT101HistoriqueFrame3GrilleVIR_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colMT101HistoriqueFrame3GrilleVIR_MONTANT.FieldName = "VIR_MONTANT"
        colMT101HistoriqueFrame3GrilleVIR_MONTANT.MinWidth = 90
        colMT101HistoriqueFrame3GrilleVIR_MONTANT.Name = "colMT101HistoriqueFrame3GrilleVIR_MONTANT"
        colMT101HistoriqueFrame3GrilleVIR_MONTANT.OptionsColumn.AllowEdit = False
        colMT101HistoriqueFrame3GrilleVIR_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        colMT101HistoriqueFrame3GrilleVIR_MONTANT.Visible = True
        colMT101HistoriqueFrame3GrilleVIR_MONTANT.VisibleIndex = 1
        colMT101HistoriqueFrame3GrilleVIR_MONTANT.Width = 177
        '
        'colMT101HistoriqueFrame3GrilleVIR_EXECUTION
        '
        colMT101HistoriqueFrame3GrilleVIR_EXECUTION.AppearanceCell.Options.UseTextOptions = True
        colMT101HistoriqueFrame3GrilleVIR_EXECUTION.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colMT101HistoriqueFrame3GrilleVIR_EXECUTION.Caption = "Date d'execution"
        colMT101HistoriqueFrame3GrilleVIR_EXECUTION.FieldName = "VIR_EXECUTION"
        colMT101HistoriqueFrame3GrilleVIR_EXECUTION.MinWidth = 100
        colMT101HistoriqueFrame3GrilleVIR_EXECUTION.Name = "colMT101HistoriqueFrame3GrilleVIR_EXECUTION"
        colMT101HistoriqueFrame3GrilleVIR_EXECUTION.OptionsColumn.AllowEdit = False
        colMT101HistoriqueFrame3GrilleVIR_EXECUTION.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colMT101HistoriqueFrame3GrilleVIR_EXECUTION.Visible = True
        ' The execution date sits at visible position 3, after currency (2), even though it is
        ' created before currency in the collection.
        colMT101HistoriqueFrame3GrilleVIR_EXECUTION.VisibleIndex = 3
        colMT101HistoriqueFrame3GrilleVIR_EXECUTION.Width = 105
        '
        'colMT101HistoriqueFrame3GrilleVIR_REF_OPE
        '
        colMT101HistoriqueFrame3GrilleVIR_REF_OPE.Caption = "Référence"
        colMT101HistoriqueFrame3GrilleVIR_REF_OPE.FieldName = "VIR_REF_OPE"
        colMT101HistoriqueFrame3GrilleVIR_REF_OPE.MinWidth = 70
        colMT101HistoriqueFrame3GrilleVIR_REF_OPE.Name = "colMT101HistoriqueFrame3GrilleVIR_REF_OPE"
        colMT101HistoriqueFrame3GrilleVIR_REF_OPE.OptionsColumn.AllowEdit = False
        ' The reference column cannot be resized by the user and keeps its width of 414, the
        ' widest column here.
        colMT101HistoriqueFrame3GrilleVIR_REF_OPE.OptionsColumn.AllowSize = False
        ' With Custom sort mode, the grid asks the view's CustomColumnSort event for the order of
        ' this column instead of comparing the values itself.
        colMT101HistoriqueFrame3GrilleVIR_REF_OPE.SortMode = DevExpress.XtraGrid.ColumnSortMode.Custom
        colMT101HistoriqueFrame3GrilleVIR_REF_OPE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colMT101HistoriqueFrame3GrilleVIR_REF_OPE.Visible = True
        colMT101HistoriqueFrame3GrilleVIR_REF_OPE.VisibleIndex = 4
        colMT101HistoriqueFrame3GrilleVIR_REF_OPE.Width = 414
        '
        'colMT101HistoriqueFrame3GrilleVIR_DEVISE
        '
        colMT101HistoriqueFrame3GrilleVIR_DEVISE.Caption = "Devise"
        colMT101HistoriqueFrame3GrilleVIR_DEVISE.FieldName = "VIR_DEVISE"
        colMT101HistoriqueFrame3GrilleVIR_DEVISE.MinWidth = 60
        colMT101HistoriqueFrame3GrilleVIR_DEVISE.Name = "colMT101HistoriqueFrame3GrilleVIR_DEVISE"
        colMT101HistoriqueFrame3GrilleVIR_DEVISE.OptionsColumn.AllowEdit = False
        ' Merging is disabled for currency so that rows with the same currency keep separate cells
        ' even if cell merging is switched on for the view.
        colMT101HistoriqueFrame3GrilleVIR_DEVISE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colMT101HistoriqueFrame3GrilleVIR_DEVISE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colMT101HistoriqueFrame3GrilleVIR_DEVISE.Visible = True
        colMT101HistoriqueFrame3GrilleVIR_DEVISE.VisibleIndex = 2
        colMT101HistoriqueFrame3GrilleVIR_DEVISE.Width = 69
        '
        'colMT101HistoriqueFrame3GrilleVIR_NBDECIMALE
        '
        colMT101HistoriqueFrame3GrilleVIR_NBDECIMALE.Caption = "VIR_NBDECIMALE"
        colMT101HistoriqueFrame3GrilleVIR_NBDECIMALE.FieldName = "VIR_NBDECIMALE"
        colMT101HistoriqueFrame3GrilleVIR_NBDECIMALE.Name = "colMT101HistoriqueFrame3GrilleVIR_NBDECIMALE"
        colMT101HistoriqueFrame3GrilleVIR_NBDECIMALE.OptionsColumn.AllowEdit = False
        ' Focus, grouping, moving, sizing, search and the customization form are all blocked, so
        ' the user has no way to reveal or interact with this column. Its value is only there for
        ' code to read from the row.
        colMT101HistoriqueFrame3GrilleVIR_NBDECIMALE.OptionsColumn.AllowFocus = False
        colMT101HistoriqueFrame3GrilleVIR_NBDECIMALE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colMT101HistoriqueFrame3GrilleVIR_NBDECIMALE.OptionsColumn.AllowIncrementalSearch = False
        colMT101HistoriqueFrame3GrilleVIR_NBDECIMALE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colMT101HistoriqueFrame3GrilleVIR_NBDECIMALE.OptionsColumn.AllowMove = False
        colMT101HistoriqueFrame3GrilleVIR_NBDECIMALE.OptionsColumn.AllowSize = False
        colMT101HistoriqueFrame3GrilleVIR_NBDECIMALE.OptionsColumn.FixedWidth = True
        colMT101HistoriqueFrame3GrilleVIR_NBDECIMALE.OptionsColumn.ReadOnly = True
        colMT101HistoriqueFrame3GrilleVIR_NBDECIMALE.OptionsColumn.ShowCaption = False
        colMT101HistoriqueFrame3GrilleVIR_NBDECIMALE.OptionsColumn.ShowInCustomizationForm = False
        colMT101HistoriqueFrame3GrilleVIR_NBDECIMALE.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        '
        'lblFrame3MT101HistoriqueRemiseCreeeLe
        '
        lblFrame3MT101HistoriqueRemiseCreeeLe.Location = New System.Drawing.Point(117, 2)
        lblFrame3MT101HistoriqueRemiseCreeeLe.Name = "lblFrame3MT101HistoriqueRemiseCreeeLe"
        lblFrame3MT101HistoriqueRemiseCreeeLe.Size = New System.Drawing.Size(913, 24)
        lblFrame3MT101HistoriqueRemiseCreeeLe.StyleController = lcFrame3MT101Historique
        lblFrame3MT101HistoriqueRemiseCreeeLe.TabIndex = 8
        ' "N.C" is a placeholder that stays until other code sets the label text. The same applies
        ' to the count label below.
        lblFrame3MT101HistoriqueRemiseCreeeLe.Text = "N.C"
        '
        'lcFrame3MT101Historique
        '
        lcFrame3MT101Historique.AllowCustomizationMenu = False
        lcFrame3MT101Historique.Controls.Add(lblFrame3MT101HistoriqueRemiseCreeeLe)
        lcFrame3MT101Historique.Controls.Add(lblFrame3MT101HistoriqueNombreVirements)
        ' Top docking together with the height of 57 fixes the header at the two item rows: 28 for
        ' the creation date plus 29 for the count.
        lcFrame3MT101Historique.Dock = System.Windows.Forms.DockStyle.Top
        lcFrame3MT101Historique.Location = New System.Drawing.Point(0, 0)
        lcFrame3MT101Historique.Name = "lcFrame3MT101Historique"
        lcFrame3MT101Historique.Root = lcgFrame3MT101Historique
        lcFrame3MT101Historique.Size = New System.Drawing.Size(1032, 57)
        lcFrame3MT101Historique.TabIndex = 15
        lcFrame3MT101Historique.Text = "lcFrame2DemarrageSauvegarde"
        '
        'lblFrame3MT101HistoriqueNombreVirements
        '
        lblFrame3MT101HistoriqueNombreVirements.Location = New System.Drawing.Point(117, 30)
        lblFrame3MT101HistoriqueNombreVirements.Name = "lblFrame3MT101HistoriqueNombreVirements"
        lblFrame3MT101HistoriqueNombreVirements.Size = New System.Drawing.Size(910, 25)
        lblFrame3MT101HistoriqueNombreVirements.StyleController = lcFrame3MT101Historique
        lblFrame3MT101HistoriqueNombreVirements.TabIndex = 7
        lblFrame3MT101HistoriqueNombreVirements.Text = "N.C"
        '
        'lcgFrame3MT101Historique
        '
        lcgFrame3MT101Historique.CustomizationFormText = "Root"
        ' Hidden group borders and the zero spacing below let the two items sit flush with the
        ' panel edges, so their rows add up exactly to the root height of 57.
        lcgFrame3MT101Historique.GroupBordersVisible = False
        lcgFrame3MT101Historique.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3MT101HistoriqueNombreVirements, lciFrame3MT101HistoriqueRemiseCreeeLe})
        lcgFrame3MT101Historique.Location = New System.Drawing.Point(0, 0)
        lcgFrame3MT101Historique.Name = "lcgFrame3MT101Historique"
        lcgFrame3MT101Historique.Size = New System.Drawing.Size(1032, 57)
        lcgFrame3MT101Historique.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3MT101Historique.Text = "lcgFrame3MT101Historique"
        lcgFrame3MT101Historique.TextVisible = False
        '
        'lciFrame3MT101HistoriqueNombreVirements
        '
        lciFrame3MT101HistoriqueNombreVirements.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101HistoriqueNombreVirements.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101HistoriqueNombreVirements.Control = lblFrame3MT101HistoriqueNombreVirements
        lciFrame3MT101HistoriqueNombreVirements.CustomizationFormText = "LayoutControlItem1"
        ' This item is placed second (y 28) under the creation date item (y 0), which is the
        ' reverse of their order in Items.AddRange.
        lciFrame3MT101HistoriqueNombreVirements.Location = New System.Drawing.Point(0, 28)
        lciFrame3MT101HistoriqueNombreVirements.MinSize = New System.Drawing.Size(471, 24)
        lciFrame3MT101HistoriqueNombreVirements.Name = "lciFrame3MT101HistoriqueNombreVirements"
        lciFrame3MT101HistoriqueNombreVirements.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        lciFrame3MT101HistoriqueNombreVirements.Size = New System.Drawing.Size(1032, 29)
        ' Custom size constraints make the layout honour MinSize, so this row will not shrink
        ' below 471 x 24 when the form is narrowed.
        lciFrame3MT101HistoriqueNombreVirements.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101HistoriqueNombreVirements.Text = "Nombre de MT101 :"
        lciFrame3MT101HistoriqueNombreVirements.TextSize = New System.Drawing.Size(108, 13)
        '
        'lciFrame3MT101HistoriqueRemiseCreeeLe
        '
        lciFrame3MT101HistoriqueRemiseCreeeLe.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lciFrame3MT101HistoriqueRemiseCreeeLe.AppearanceItemCaption.Options.UseFont = True
        lciFrame3MT101HistoriqueRemiseCreeeLe.Control = lblFrame3MT101HistoriqueRemiseCreeeLe
        lciFrame3MT101HistoriqueRemiseCreeeLe.CustomizationFormText = "Remise créée le :"
        lciFrame3MT101HistoriqueRemiseCreeeLe.Location = New System.Drawing.Point(0, 0)
        lciFrame3MT101HistoriqueRemiseCreeeLe.MinSize = New System.Drawing.Size(77, 24)
        lciFrame3MT101HistoriqueRemiseCreeeLe.Name = "lciFrame3MT101HistoriqueRemiseCreeeLe"
        ' The right padding here is 2 against 5 on the count item, which is why this label is 913
        ' wide and the other one is 910.
        lciFrame3MT101HistoriqueRemiseCreeeLe.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        lciFrame3MT101HistoriqueRemiseCreeeLe.Size = New System.Drawing.Size(1032, 28)
        lciFrame3MT101HistoriqueRemiseCreeeLe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3MT101HistoriqueRemiseCreeeLe.Text = "Remise créée le :"
        lciFrame3MT101HistoriqueRemiseCreeeLe.TextSize = New System.Drawing.Size(108, 13)
        '
        'pcFrame3MT101Historique
        '
        pcFrame3MT101Historique.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' WinForms docks children in reverse order of the Controls collection, so the header added
        ' second is docked first at the top, and the grid added first then fills what remains.
        ' Swapping these two Add calls would let the grid take the whole panel under the header.
        pcFrame3MT101Historique.Controls.Add(gcFrame3MT101Historique)
        pcFrame3MT101Historique.Controls.Add(lcFrame3MT101Historique)
        pcFrame3MT101Historique.Dock = System.Windows.Forms.DockStyle.Fill
        pcFrame3MT101Historique.Location = New System.Drawing.Point(0, 0)
        pcFrame3MT101Historique.Name = "pcFrame3MT101Historique"
        pcFrame3MT101Historique.Size = New System.Drawing.Size(1032, 321)
        pcFrame3MT101Historique.TabIndex = 17
        '
        'gfrmMainForm.kpFrame3_RFT8
        '
        General.gfrmMainForm.kpFrame3_RFT8.Controls.Add(pcFrame3MT101Historique)
        CType(gcFrame3MT101Historique, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame3MT101Historique, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcFrame3MT101Historique, System.ComponentModel.ISupportInitialize).EndInit()
        ' The layout control resumes without forcing a pass, because its parent panel's
        ' ResumeLayout(True) just below lays out the whole subtree.
        lcFrame3MT101Historique.ResumeLayout(False)
        CType(lcgFrame3MT101Historique, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101HistoriqueNombreVirements, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3MT101HistoriqueRemiseCreeeLe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcFrame3MT101Historique, System.ComponentModel.ISupportInitialize).EndInit()
        ' Resuming with True runs the pending layout now, first for the panel and then for the
        ' container, so the new view is sized correctly as soon as this method returns.
        pcFrame3MT101Historique.ResumeLayout(True)
        General.gfrmMainForm.kpFrame3_RFT8.ResumeLayout(True)

    End Sub

End Module
