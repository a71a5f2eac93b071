' Builds a read-only DevExpress grid of per-client risk data at run time and docks it into the
' main form's kpFrame2_15 panel. CreerGrillePORT_RISQUE_CLIENT creates the grid control, its
' single GridView, twelve columns and an image combo editor. It then configures each of them and
' links them to one another. All of this runs between ISupportInitialize BeginInit/EndInit calls
' and a SuspendLayout/ResumeLayout pair on the panel, so settings are applied as one batch.
' gfrmMainForm must already exist with kpFrame2_15 and icGrilles, because the code reads both
' directly.
Partial Module DataGrid1

    ''' <summary>
    ''' Declared WithEvents so event handlers elsewhere in the module can attach to these controls
    ''' with Handles clauses. The references stay empty until CreerGrillePORT_RISQUE_CLIENT runs.
    ''' </summary>
    Friend WithEvents gcFrame2PortGestionRisqueClient As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame2PortGestionRisqueClient As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colPortGestionRisqueClientFrame2GrilleID_CLIENT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortGestionRisqueClientFrame2GrilleCLI_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortGestionRisqueClientFrame2GrilleEFF_RS As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Each call creates a new set of instances, replaces the module fields and adds another grid
    ''' to kpFrame2_15. A second call therefore leaves the first grid in the panel alongside the new
    ''' one, while the fields point only at the newest.
    ''' </summary>
    Public Sub CreerGrillePORT_RISQUE_CLIENT()
        gcFrame2PortGestionRisqueClient = New DevExpress.XtraGrid.GridControl
        gvFrame2PortGestionRisqueClient = New DevExpress.XtraGrid.Views.Grid.GridView
        colPortGestionRisqueClientFrame2GrilleID_CLIENT = New DevExpress.XtraGrid.Columns.GridColumn
        colPortGestionRisqueClientFrame2GrilleCLI_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        colPortGestionRisqueClientFrame2GrilleEFF_RS = New DevExpress.XtraGrid.Columns.GridColumn
        colPortGestionRisqueClientFrame2GrilleEFF_REFTIRE = New DevExpress.XtraGrid.Columns.GridColumn
        colPortGestionRisqueClientFrame2GrilleCLI_SIREN = New DevExpress.XtraGrid.Columns.GridColumn
        colPortGestionRisqueClientFrame2GrilleEFF_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn
        colPortGestionRisqueClientFrame2GrilleCLI_RATING = New DevExpress.XtraGrid.Columns.GridColumn
        colPortGestionRisqueClientFrame2GrilleCLI_RATING_INT = New DevExpress.XtraGrid.Columns.GridColumn
        colPortGestionRisqueClientFrame2GrilleCLI_TENDANCE = New DevExpress.XtraGrid.Columns.GridColumn
        ' Image combo editor that shows the trend column as a glyph instead of text. It is created
        ' here with the columns so that it can be registered on the grid and assigned as that
        ' column's ColumnEdit below.
        RIICBPortGestionRisqueClientFrame2Grille_CLI_TENDANCE = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        colPortGestionRisqueClientFrame2GrilleDATE_RATING = New DevExpress.XtraGrid.Columns.GridColumn
        colPortGestionRisqueClientFrame2GrilleCLI_COMMANTAIRE_RATING = New DevExpress.XtraGrid.Columns.GridColumn
        colPortGestionRisqueClientFrame2GrilleENCOURS = New DevExpress.XtraGrid.Columns.GridColumn
        ' BeginInit on the grid, the view and the editor defers their internal updates until the
        ' matching EndInit calls at the end. Without it, every property set below could trigger
        ' its own refresh or layout pass.
        CType(gcFrame2PortGestionRisqueClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2PortGestionRisqueClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIICBPortGestionRisqueClientFrame2Grille_CLI_TENDANCE, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Suspends the host panel's layout so that docking and adding the grid produce a single
        ' layout pass when ResumeLayout(True) runs at the end.
        gfrmMainForm.kpFrame2_15.SuspendLayout()
        'gcFrame2PortGestionRisqueClient
        gcFrame2PortGestionRisqueClient.Dock = System.Windows.Forms.DockStyle.Fill
        gcFrame2PortGestionRisqueClient.Location = New System.Drawing.Point(0, 0)
        gcFrame2PortGestionRisqueClient.MainView = gvFrame2PortGestionRisqueClient
        gcFrame2PortGestionRisqueClient.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2PortGestionRisqueClient.Name = "gcFrame2PortGestionRisqueClient"
        ' Registering the editor in the grid's RepositoryItems makes it available to this grid, so
        ' the trend column can reference it through ColumnEdit.
        gcFrame2PortGestionRisqueClient.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RIICBPortGestionRisqueClientFrame2Grille_CLI_TENDANCE})
        gcFrame2PortGestionRisqueClient.Size = New System.Drawing.Size(961, 323)
        gcFrame2PortGestionRisqueClient.TabIndex = 3
        ' Adds the view to the grid's view collection. Together with MainView above and
        ' GridControl below, this links the grid and the view in both directions.
        gcFrame2PortGestionRisqueClient.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2PortGestionRisqueClient})
        '
        'gvFrame2PortGestionRisqueClient
        '
        gvFrame2PortGestionRisqueClient.Appearance.HeaderPanel.Options.UseImage = True
        gvFrame2PortGestionRisqueClient.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The order in this array does not decide the display order; VisibleIndex does. Only
        ' columns with Visible = True are shown: code, name, share, amount, reference, trend and
        ' score, at indices 0 to 6. ID_CLIENT, CLI_SIREN, CLI_RATING_INT, DATE_RATING and the
        ' rating comment stay hidden, but they remain part of the view.
        gvFrame2PortGestionRisqueClient.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colPortGestionRisqueClientFrame2GrilleID_CLIENT, colPortGestionRisqueClientFrame2GrilleCLI_CODE, colPortGestionRisqueClientFrame2GrilleEFF_RS, colPortGestionRisqueClientFrame2GrilleEFF_REFTIRE, colPortGestionRisqueClientFrame2GrilleCLI_SIREN, colPortGestionRisqueClientFrame2GrilleEFF_MONTANT, colPortGestionRisqueClientFrame2GrilleCLI_RATING, colPortGestionRisqueClientFrame2GrilleCLI_RATING_INT, colPortGestionRisqueClientFrame2GrilleCLI_TENDANCE, colPortGestionRisqueClientFrame2GrilleDATE_RATING, colPortGestionRisqueClientFrame2GrilleCLI_COMMANTAIRE_RATING, colPortGestionRisqueClientFrame2GrilleENCOURS})
        gvFrame2PortGestionRisqueClient.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        gvFrame2PortGestionRisqueClient.GridControl = gcFrame2PortGestionRisqueClient
        gvFrame2PortGestionRisqueClient.Images = gfrmMainForm.icGrilles
        gvFrame2PortGestionRisqueClient.Name = "gvFrame2PortGestionRisqueClient"
        gvFrame2PortGestionRisqueClient.OptionsBehavior.AllowIncrementalSearch = True
        ' Turns off editing for the whole view, so the grid is display-only. The per-column
        ' AllowEdit = False settings further down repeat this for individual columns.
        gvFrame2PortGestionRisqueClient.OptionsBehavior.Editable = False
        ' Version tag stored with saved layouts of this view. Changing it marks previously saved
        ' layouts as coming from a different version when they are restored.
        gvFrame2PortGestionRisqueClient.OptionsLayout.LayoutVersion = "1"
        gvFrame2PortGestionRisqueClient.OptionsNavigation.AutoFocusNewRow = True
        ' With the focused-cell appearance disabled, and CellFocus set above, a focused cell is
        ' shown only by a focus rectangle, not by a highlight colour.
        gvFrame2PortGestionRisqueClient.OptionsSelection.EnableAppearanceFocusedCell = False
        ' Allows several rows to be selected at once, for example with Ctrl or Shift clicks.
        gvFrame2PortGestionRisqueClient.OptionsSelection.MultiSelect = True
        gvFrame2PortGestionRisqueClient.OptionsView.ShowGroupPanel = False
        gvFrame2PortGestionRisqueClient.OptionsView.ShowIndicator = False
        ' Removes filtering from the column headers. Incremental search, enabled above, is still
        ' available to find rows by typing.
        gvFrame2PortGestionRisqueClient.OptionsCustomization.AllowFilter = False
        gvFrame2PortGestionRisqueClient.PaintStyleName = "Skin"
        ' Initial sort is ascending on CLI_CODE, the first visible column. For example, codes
        ' "B12", "A07" and "A10" are listed as A07, A10, B12, because string values compare
        ' character by character.
        gvFrame2PortGestionRisqueClient.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colPortGestionRisqueClientFrame2GrilleCLI_CODE, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colPortGestionRisqueClientFrame2GrilleID_CLIENT
        '
        colPortGestionRisqueClientFrame2GrilleID_CLIENT.Caption = "ID_CLIENT"
        colPortGestionRisqueClientFrame2GrilleID_CLIENT.FieldName = "ID_CLIENT"
        colPortGestionRisqueClientFrame2GrilleID_CLIENT.Name = "colPortGestionRisqueClientFrame2GrilleID_CLIENT"
        colPortGestionRisqueClientFrame2GrilleID_CLIENT.OptionsColumn.AllowEdit = False
        ' Sets the column's value type for the grid. This column stays hidden because it never
        ' sets Visible.
        colPortGestionRisqueClientFrame2GrilleID_CLIENT.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        '
        'colPortGestionRisqueClientFrame2GrilleCLI_CODE
        '
        colPortGestionRisqueClientFrame2GrilleCLI_CODE.Caption = "Code client"
        colPortGestionRisqueClientFrame2GrilleCLI_CODE.FieldName = "CLI_CODE"
        colPortGestionRisqueClientFrame2GrilleCLI_CODE.MinWidth = 70
        colPortGestionRisqueClientFrame2GrilleCLI_CODE.Name = "colPortGestionRisqueClientFrame2GrilleCLI_CODE"
        colPortGestionRisqueClientFrame2GrilleCLI_CODE.OptionsColumn.AllowEdit = False
        colPortGestionRisqueClientFrame2GrilleCLI_CODE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colPortGestionRisqueClientFrame2GrilleCLI_CODE.Visible = True
        colPortGestionRisqueClientFrame2GrilleCLI_CODE.VisibleIndex = 0
        colPortGestionRisqueClientFrame2GrilleCLI_CODE.Width = 195
        '
        'colPortGestionRisqueClientFrame2GrilleEFF_RS
        '
        colPortGestionRisqueClientFrame2GrilleEFF_RS.Caption = "Nom ou raison sociale"
        colPortGestionRisqueClientFrame2GrilleEFF_RS.FieldName = "EFF_RS"
        colPortGestionRisqueClientFrame2GrilleEFF_RS.MinWidth = 120
        colPortGestionRisqueClientFrame2GrilleEFF_RS.Name = "colPortGestionRisqueClientFrame2GrilleEFF_RS"
        colPortGestionRisqueClientFrame2GrilleEFF_RS.OptionsColumn.AllowEdit = False
        colPortGestionRisqueClientFrame2GrilleEFF_RS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colPortGestionRisqueClientFrame2GrilleEFF_RS.Visible = True
        colPortGestionRisqueClientFrame2GrilleEFF_RS.VisibleIndex = 1
        colPortGestionRisqueClientFrame2GrilleEFF_RS.Width = 226
        '
        'colPortGestionRisqueClientFrame2GrilleEFF_REFTIRE
        '
        colPortGestionRisqueClientFrame2GrilleEFF_REFTIRE.Caption = "Référence Tiré"
        colPortGestionRisqueClientFrame2GrilleEFF_REFTIRE.FieldName = "EFF_REFTIRE"
        colPortGestionRisqueClientFrame2GrilleEFF_REFTIRE.MinWidth = 90
        colPortGestionRisqueClientFrame2GrilleEFF_REFTIRE.Name = "colPortGestionRisqueClientFrame2GrilleEFF_REFTIRE"
        colPortGestionRisqueClientFrame2GrilleEFF_REFTIRE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colPortGestionRisqueClientFrame2GrilleEFF_REFTIRE.Visible = True
        colPortGestionRisqueClientFrame2GrilleEFF_REFTIRE.VisibleIndex = 4
        colPortGestionRisqueClientFrame2GrilleEFF_REFTIRE.Width = 206
        '
        'colPortGestionRisqueClientFrame2GrilleCLI_SIREN
        '
        colPortGestionRisqueClientFrame2GrilleCLI_SIREN.Caption = "CLI_SIREN"
        colPortGestionRisqueClientFrame2GrilleCLI_SIREN.FieldName = "CLI_SIREN"
        colPortGestionRisqueClientFrame2GrilleCLI_SIREN.Name = "colPortGestionRisqueClientFrame2GrilleCLI_SIREN"
        colPortGestionRisqueClientFrame2GrilleCLI_SIREN.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colPortGestionRisqueClientFrame2GrilleEFF_MONTANT
        '
        colPortGestionRisqueClientFrame2GrilleEFF_MONTANT.AppearanceCell.Options.UseTextOptions = True
        colPortGestionRisqueClientFrame2GrilleEFF_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colPortGestionRisqueClientFrame2GrilleEFF_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        colPortGestionRisqueClientFrame2GrilleEFF_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colPortGestionRisqueClientFrame2GrilleEFF_MONTANT.Caption = "Montant de l'encours (EUR)"
        ' The standard "n" format adds group separators and, under the current culture, usually
        ' two decimals. For example, 1234567.5 displays as 1 234 567,50 under French settings and
        ' as 1,234,567.50 under US settings.
        colPortGestionRisqueClientFrame2GrilleEFF_MONTANT.DisplayFormat.FormatString = "n"
        colPortGestionRisqueClientFrame2GrilleEFF_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colPortGestionRisqueClientFrame2GrilleEFF_MONTANT.FieldName = "EFF_MONTANT"
        colPortGestionRisqueClientFrame2GrilleEFF_MONTANT.MinWidth = 150
        colPortGestionRisqueClientFrame2GrilleEFF_MONTANT.Name = "colPortGestionRisqueClientFrame2GrilleEFF_MONTANT"
        colPortGestionRisqueClientFrame2GrilleEFF_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        colPortGestionRisqueClientFrame2GrilleEFF_MONTANT.Visible = True
        colPortGestionRisqueClientFrame2GrilleEFF_MONTANT.VisibleIndex = 3
        colPortGestionRisqueClientFrame2GrilleEFF_MONTANT.Width = 150
        '
        'colPortGestionRisqueClientFrame2GrilleCLI_RATING
        '
        colPortGestionRisqueClientFrame2GrilleCLI_RATING.Caption = "Score"
        colPortGestionRisqueClientFrame2GrilleCLI_RATING.FieldName = "CLI_RATING"
        colPortGestionRisqueClientFrame2GrilleCLI_RATING.MinWidth = 60
        colPortGestionRisqueClientFrame2GrilleCLI_RATING.Name = "colPortGestionRisqueClientFrame2GrilleCLI_RATING"
        colPortGestionRisqueClientFrame2GrilleCLI_RATING.OptionsColumn.AllowEdit = False
        colPortGestionRisqueClientFrame2GrilleCLI_RATING.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colPortGestionRisqueClientFrame2GrilleCLI_RATING.Visible = True
        colPortGestionRisqueClientFrame2GrilleCLI_RATING.VisibleIndex = 6
        colPortGestionRisqueClientFrame2GrilleCLI_RATING.Width = 60
        '
        'colPortGestionRisqueClientFrame2GrilleCLI_RATING_INT
        '
        colPortGestionRisqueClientFrame2GrilleCLI_RATING_INT.Caption = "CLI_RATING_INT"
        colPortGestionRisqueClientFrame2GrilleCLI_RATING_INT.FieldName = "CLI_RATING_INT"
        colPortGestionRisqueClientFrame2GrilleCLI_RATING_INT.Name = "colPortGestionRisqueClientFrame2GrilleCLI_RATING_INT"
        colPortGestionRisqueClientFrame2GrilleCLI_RATING_INT.OptionsColumn.AllowEdit = False
        colPortGestionRisqueClientFrame2GrilleCLI_RATING_INT.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        '
        'colPortGestionRisqueClientFrame2GrilleCLI_TENDANCE
        '
        colPortGestionRisqueClientFrame2GrilleCLI_TENDANCE.Caption = "Tendance"
        ' Renders CLI_TENDANCE through the image combo editor, so each cell shows an icon from
        ' icGrilles instead of the raw text.
        colPortGestionRisqueClientFrame2GrilleCLI_TENDANCE.ColumnEdit = RIICBPortGestionRisqueClientFrame2Grille_CLI_TENDANCE
        colPortGestionRisqueClientFrame2GrilleCLI_TENDANCE.FieldName = "CLI_TENDANCE"
        colPortGestionRisqueClientFrame2GrilleCLI_TENDANCE.MinWidth = 70
        colPortGestionRisqueClientFrame2GrilleCLI_TENDANCE.Name = "colPortGestionRisqueClientFrame2GrilleCLI_TENDANCE"
        colPortGestionRisqueClientFrame2GrilleCLI_TENDANCE.OptionsColumn.AllowEdit = False
        colPortGestionRisqueClientFrame2GrilleCLI_TENDANCE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colPortGestionRisqueClientFrame2GrilleCLI_TENDANCE.Visible = True
        colPortGestionRisqueClientFrame2GrilleCLI_TENDANCE.VisibleIndex = 5
        colPortGestionRisqueClientFrame2GrilleCLI_TENDANCE.Width = 70
        '
        'RIICBPortGestionRisqueClientFrame2Grille_CLI_TENDANCE
        '
        RIICBPortGestionRisqueClientFrame2Grille_CLI_TENDANCE.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        RIICBPortGestionRisqueClientFrame2Grille_CLI_TENDANCE.AutoHeight = False
        RIICBPortGestionRisqueClientFrame2Grille_CLI_TENDANCE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        RIICBPortGestionRisqueClientFrame2Grille_CLI_TENDANCE.CycleOnDblClick = False
        RIICBPortGestionRisqueClientFrame2Grille_CLI_TENDANCE.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        ' Each item maps a stored value to an image index in icGrilles, with an empty description
        ' so that only the glyph appears. A cell holding "-" shows image 11, "=" shows image 12
        ' and "+" shows image 10, centred by GlyphAlignment.
        RIICBPortGestionRisqueClientFrame2Grille_CLI_TENDANCE.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "-", 11), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "=", 12), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "+", 10)})
        RIICBPortGestionRisqueClientFrame2Grille_CLI_TENDANCE.Name = "RIICBPortGestionRisqueClientFrame2Grille_CLI_TENDANCE"
        ' Both image sizes come from the same icGrilles collection that the view uses, so grid and
        ' editor glyphs are drawn from one list.
        RIICBPortGestionRisqueClientFrame2Grille_CLI_TENDANCE.LargeImages = gfrmMainForm.icGrilles
        RIICBPortGestionRisqueClientFrame2Grille_CLI_TENDANCE.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        RIICBPortGestionRisqueClientFrame2Grille_CLI_TENDANCE.SmallImages = gfrmMainForm.icGrilles
        '
        'colPortGestionRisqueClientFrame2GrilleDATE_RATING
        '
        colPortGestionRisqueClientFrame2GrilleDATE_RATING.Caption = "DATE_RATING"
        colPortGestionRisqueClientFrame2GrilleDATE_RATING.FieldName = "DATE_RATING"
        colPortGestionRisqueClientFrame2GrilleDATE_RATING.Name = "colPortGestionRisqueClientFrame2GrilleDATE_RATING"
        colPortGestionRisqueClientFrame2GrilleDATE_RATING.OptionsColumn.AllowEdit = False
        colPortGestionRisqueClientFrame2GrilleDATE_RATING.UnboundType = DevExpress.Data.UnboundColumnType.[DateTime]
        '
        'colPortGestionRisqueClientFrame2GrilleCLI_COMMANTAIRE_RATING
        '
        colPortGestionRisqueClientFrame2GrilleCLI_COMMANTAIRE_RATING.FieldName = "CLI_COMMENTAIRE_RATING"
        colPortGestionRisqueClientFrame2GrilleCLI_COMMANTAIRE_RATING.Name = "colPortGestionRisqueClientFrame2GrilleCLI_COMMANTAIRE_RATING"
        colPortGestionRisqueClientFrame2GrilleCLI_COMMANTAIRE_RATING.OptionsColumn.AllowEdit = False
        colPortGestionRisqueClientFrame2GrilleCLI_COMMANTAIRE_RATING.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colPortGestionRisqueClientFrame2GrilleENCOURS
        '
        colPortGestionRisqueClientFrame2GrilleENCOURS.AppearanceCell.Options.UseTextOptions = True
        colPortGestionRisqueClientFrame2GrilleENCOURS.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colPortGestionRisqueClientFrame2GrilleENCOURS.AppearanceHeader.Options.UseTextOptions = True
        colPortGestionRisqueClientFrame2GrilleENCOURS.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        ' Second visible column after the name (index 2), placed before the amount it relates to.
        colPortGestionRisqueClientFrame2GrilleENCOURS.Caption = "% de l'encours"
        ' In this custom format, the "%" sign multiplies the value by 100. A stored 0.1234
        ' therefore displays as 12.34 % (with the culture's decimal separator), and 1 displays as
        ' 100.00 %. Values must be fractions, not percentages already multiplied by 100.
        colPortGestionRisqueClientFrame2GrilleENCOURS.DisplayFormat.FormatString = "#0.00 %"
        colPortGestionRisqueClientFrame2GrilleENCOURS.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colPortGestionRisqueClientFrame2GrilleENCOURS.FieldName = "ENCOURS"
        colPortGestionRisqueClientFrame2GrilleENCOURS.MinWidth = 90
        colPortGestionRisqueClientFrame2GrilleENCOURS.Name = "colPortGestionRisqueClientFrame2GrilleENCOURS"
        colPortGestionRisqueClientFrame2GrilleENCOURS.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        colPortGestionRisqueClientFrame2GrilleENCOURS.Visible = True
        colPortGestionRisqueClientFrame2GrilleENCOURS.VisibleIndex = 2
        colPortGestionRisqueClientFrame2GrilleENCOURS.Width = 90
        '
        'kpFrame2_15
        '
        gfrmMainForm.kpFrame2_15.Controls.Add(gcFrame2PortGestionRisqueClient)
        ' EndInit is called in the same order as BeginInit: the grid, then the view, then the
        ' editor. At this point the batched settings are applied and the view creates its columns
        ' for display.
        CType(gcFrame2PortGestionRisqueClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2PortGestionRisqueClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIICBPortGestionRisqueClientFrame2Grille_CLI_TENDANCE, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) resumes layout and performs the pending layout at once, so the docked
        ' grid is sized to the panel straight away.
        gfrmMainForm.kpFrame2_15.ResumeLayout(True)

    End Sub

End Module
