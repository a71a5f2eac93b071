' Builds at runtime a display-only, multi-select DevExpress grid captioned "Portefeuille", whose
' rows carry an execution date, an amount in euros, a beneficiary code, a name, a label, a
' reference and a group. It docks the grid into the kpFrame2_25 panel of gfrmMainForm.
' CreerGrilleVIR_EN_COURS creates the control, its view and its eight columns and stores them in
' the module-level fields. It configures them between BeginInit/EndInit and
' SuspendLayout/ResumeLayout calls, then adds the control to the panel. The fields stay Nothing
' until this method has run, so any code touching the grid needs it called first.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.GridControl
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars

Partial Module DataGrid1


    '----------------------------------------------------------------
    '       DECLARATION DES GRILLES DE LA FRAME 2  
    '----------------------------------------------------------------
  
#Region "Déclaration des grilles de la frame 2"
    ''' <summary>
    ''' The fields are declared WithEvents, so any Handles clause on them follows whichever instance
    ''' is currently assigned; each call to CreerGrilleVIR_EN_COURS points them at fresh objects
    ''' without removing a grid added to the panel by an earlier call.
    ''' </summary>
    Friend WithEvents gcFrame2VirEncours As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame2VirEncours As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' VIR_NUM is the only column never given Visible = True, so it stays hidden while its value
    ''' remains in each row.
    ''' </summary>
    Friend WithEvents colVirEncoursFrame2GrilleVIR_NUM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEncoursFrame2GrilleBENEF_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEncoursFrame2GrilleVIR_RS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEncoursFrame2GrilleVIR_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEncoursFrame2GrilleVIR_EXECUTION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEncoursFrame2GrilleVIR_LIBELLE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEncoursFrame2GrilleVIR_REF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVirEncoursFrame2GrilleVIR_REPERE As DevExpress.XtraGrid.Columns.GridColumn

#End Region

#Region "Grilles Frame 2"

 
#Region "CreerGrilleVIR_EN_COURS"
    Public Sub CreerGrilleVIR_EN_COURS()

        ' Every object must exist before the ISupportInitialize casts below, because casting and
        ' calling BeginInit on Nothing would throw.
        gcFrame2VirEncours = New DevExpress.XtraGrid.GridControl
        gvFrame2VirEncours = New DevExpress.XtraGrid.Views.Grid.GridView
        colVirEncoursFrame2GrilleVIR_NUM = New DevExpress.XtraGrid.Columns.GridColumn
        colVirEncoursFrame2GrilleBENEF_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        colVirEncoursFrame2GrilleVIR_RS = New DevExpress.XtraGrid.Columns.GridColumn
        colVirEncoursFrame2GrilleVIR_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn
        colVirEncoursFrame2GrilleVIR_EXECUTION = New DevExpress.XtraGrid.Columns.GridColumn
        colVirEncoursFrame2GrilleVIR_LIBELLE = New DevExpress.XtraGrid.Columns.GridColumn
        colVirEncoursFrame2GrilleVIR_REF = New DevExpress.XtraGrid.Columns.GridColumn
        colVirEncoursFrame2GrilleVIR_REPERE = New DevExpress.XtraGrid.Columns.GridColumn
        ' BeginInit on the control and view defers their internal initialization until EndInit,
        ' and SuspendLayout defers the panel's layout, so the property settings below can be
        ' applied in any order without intermediate refreshes.
        CType(gcFrame2VirEncours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2VirEncours, System.ComponentModel.ISupportInitialize).BeginInit()
        gfrmMainForm.kpFrame2_25.SuspendLayout()
        '
        'gcFrame2VirEncours
        '
        gcFrame2VirEncours.Dock = System.Windows.Forms.DockStyle.Fill
        ' Because Dock is Fill, the panel's size wins once the control is added, so this Location
        ' and the Size below only matter before docking takes effect.
        gcFrame2VirEncours.Location = New System.Drawing.Point(0, 0)
        ' MainView picks which view the control displays; the same view is also registered in
        ' ViewCollection and linked back through its GridControl property.
        gcFrame2VirEncours.MainView = gvFrame2VirEncours
        gcFrame2VirEncours.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2VirEncours.Name = "gcFrame2VirEncours"
        gcFrame2VirEncours.Size = New System.Drawing.Size(1019, 311)
        gcFrame2VirEncours.TabIndex = 3
        gcFrame2VirEncours.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2VirEncours})
        gvFrame2VirEncours.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        ' The order in this array is collection order, not screen order; columns appear by
        ' VisibleIndex: Exécution 0, Montant 1, Code bénéficiaire 2, Nom 3, Libellé 4, Référence
        ' 5, Groupe 6, with VIR_NUM left out.
        gvFrame2VirEncours.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colVirEncoursFrame2GrilleVIR_NUM, colVirEncoursFrame2GrilleBENEF_CODE, colVirEncoursFrame2GrilleVIR_RS, colVirEncoursFrame2GrilleVIR_MONTANT, colVirEncoursFrame2GrilleVIR_EXECUTION, colVirEncoursFrame2GrilleVIR_LIBELLE, colVirEncoursFrame2GrilleVIR_REF, colVirEncoursFrame2GrilleVIR_REPERE})
        gvFrame2VirEncours.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        gvFrame2VirEncours.GridControl = gcFrame2VirEncours
        gvFrame2VirEncours.Images = gfrmMainForm.icGrilles
        gvFrame2VirEncours.Name = "gvFrame2VirEncours"
        gvFrame2VirEncours.NewItemRowText = "Aucun élément n'est sélectionné"
        gvFrame2VirEncours.OptionsBehavior.AllowIncrementalSearch = True
        ' Editable False at view level, together with AllowEdit False on every column, keeps the
        ' grid read-only, while MultiSelect lets several rows be selected at once.
        gvFrame2VirEncours.OptionsBehavior.Editable = False
        ' When a saved layout is restored, DevExpress compares its stored version string with this
        ' one.
        gvFrame2VirEncours.OptionsLayout.LayoutVersion = "1"
        gvFrame2VirEncours.OptionsSelection.EnableAppearanceFocusedCell = False
        gvFrame2VirEncours.OptionsSelection.MultiSelect = True
        gvFrame2VirEncours.OptionsView.ShowGroupPanel = False
        gvFrame2VirEncours.OptionsView.ShowIndicator = False
        ' Header filter buttons are removed, but incremental search stays on, so typing jumps to a
        ' matching row in the focused column.
        gvFrame2VirEncours.OptionsCustomization.AllowFilter = False
        gvFrame2VirEncours.PaintStyleName = "Skin"
        ' Rows start sorted by execution date ascending, so the earliest execution is listed
        ' first; this is the only sort set up here.
        gvFrame2VirEncours.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colVirEncoursFrame2GrilleVIR_EXECUTION, DevExpress.Data.ColumnSortOrder.Ascending)})
        gvFrame2VirEncours.ViewCaption = "Portefeuille"
        '
        'ColVirEncoursFrame2GrilleVIR_NUM
        '
        colVirEncoursFrame2GrilleVIR_NUM.Caption = "VIR_NUM"
        ' VIR_NUM is bound like the others but locked down: no focus, editing, grouping, merging,
        ' moving, resizing, caption or customization-form entry, so the user cannot bring it into
        ' view from the grid.
        colVirEncoursFrame2GrilleVIR_NUM.FieldName = "VIR_NUM"
        colVirEncoursFrame2GrilleVIR_NUM.Name = "colVirEncoursFrame2GrilleVIR_NUM"
        colVirEncoursFrame2GrilleVIR_NUM.OptionsColumn.AllowEdit = False
        colVirEncoursFrame2GrilleVIR_NUM.OptionsColumn.AllowFocus = False
        colVirEncoursFrame2GrilleVIR_NUM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirEncoursFrame2GrilleVIR_NUM.OptionsColumn.AllowIncrementalSearch = False
        colVirEncoursFrame2GrilleVIR_NUM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirEncoursFrame2GrilleVIR_NUM.OptionsColumn.AllowMove = False
        colVirEncoursFrame2GrilleVIR_NUM.OptionsColumn.AllowSize = False
        colVirEncoursFrame2GrilleVIR_NUM.OptionsColumn.FixedWidth = True
        colVirEncoursFrame2GrilleVIR_NUM.OptionsColumn.ReadOnly = True
        colVirEncoursFrame2GrilleVIR_NUM.OptionsColumn.ShowCaption = False
        colVirEncoursFrame2GrilleVIR_NUM.OptionsColumn.ShowInCustomizationForm = False
        ' UnboundType sets the value type the grid uses for this column: Integer here, and String,
        ' Decimal and DateTime for the columns below.
        colVirEncoursFrame2GrilleVIR_NUM.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        '
        'colVirEncoursFrame2GrilleBENEF_CODE
        '
        colVirEncoursFrame2GrilleBENEF_CODE.AppearanceCell.Options.UseTextOptions = True
        ' Cell text is forced to the near edge, so codes stay left-aligned even when they look
        ' numeric.
        colVirEncoursFrame2GrilleBENEF_CODE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colVirEncoursFrame2GrilleBENEF_CODE.Caption = "Code bénéficiaire"
        colVirEncoursFrame2GrilleBENEF_CODE.FieldName = "BENEF_CODE"
        ' The user can shrink this column down to MinWidth 110 pixels; it starts at the Width of
        ' 192 set below.
        colVirEncoursFrame2GrilleBENEF_CODE.MinWidth = 110
        colVirEncoursFrame2GrilleBENEF_CODE.Name = "colVirEncoursFrame2GrilleBENEF_CODE"
        colVirEncoursFrame2GrilleBENEF_CODE.OptionsColumn.AllowEdit = False
        colVirEncoursFrame2GrilleBENEF_CODE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirEncoursFrame2GrilleBENEF_CODE.Visible = True
        colVirEncoursFrame2GrilleBENEF_CODE.VisibleIndex = 2
        colVirEncoursFrame2GrilleBENEF_CODE.Width = 192
        '
        'colVirEncoursFrame2GrilleVIR_RS
        '
        colVirEncoursFrame2GrilleVIR_RS.Caption = "Nom ou raison sociale"
        colVirEncoursFrame2GrilleVIR_RS.FieldName = "VIR_RS"
        colVirEncoursFrame2GrilleVIR_RS.MinWidth = 135
        colVirEncoursFrame2GrilleVIR_RS.Name = "colVirEncoursFrame2GrilleVIR_RS"
        colVirEncoursFrame2GrilleVIR_RS.OptionsColumn.AllowEdit = False
        colVirEncoursFrame2GrilleVIR_RS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirEncoursFrame2GrilleVIR_RS.Visible = True
        colVirEncoursFrame2GrilleVIR_RS.VisibleIndex = 3
        colVirEncoursFrame2GrilleVIR_RS.Width = 193
        '
        'colVirEncoursFrame2GrilleVIR_MONTANT
        '
        colVirEncoursFrame2GrilleVIR_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        ' Only the header is right-aligned, so the caption sits above the amounts.
        colVirEncoursFrame2GrilleVIR_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colVirEncoursFrame2GrilleVIR_MONTANT.Caption = "Montant (EUR)"
        ' Format "n" is the culture's numeric pattern with group separators and two decimals, so
        ' 1234.5 shows as 1,234.50 under en-US or 1 234,50 under fr-FR.
        colVirEncoursFrame2GrilleVIR_MONTANT.DisplayFormat.FormatString = "n"
        colVirEncoursFrame2GrilleVIR_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colVirEncoursFrame2GrilleVIR_MONTANT.FieldName = "VIR_MONTANT"
        colVirEncoursFrame2GrilleVIR_MONTANT.MinWidth = 100
        colVirEncoursFrame2GrilleVIR_MONTANT.Name = "colVirEncoursFrame2GrilleVIR_MONTANT"
        colVirEncoursFrame2GrilleVIR_MONTANT.OptionsColumn.AllowEdit = False
        colVirEncoursFrame2GrilleVIR_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        colVirEncoursFrame2GrilleVIR_MONTANT.Visible = True
        colVirEncoursFrame2GrilleVIR_MONTANT.VisibleIndex = 1
        colVirEncoursFrame2GrilleVIR_MONTANT.Width = 100
        '
        'colVirEncoursFrame2GrilleVIR_EXECUTION
        '
        colVirEncoursFrame2GrilleVIR_EXECUTION.Caption = "Exécution"
        ' Format "d" is the current culture's short date pattern, day/month/year under a French
        ' culture, with no time part.
        colVirEncoursFrame2GrilleVIR_EXECUTION.DisplayFormat.FormatString = "d"
        colVirEncoursFrame2GrilleVIR_EXECUTION.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colVirEncoursFrame2GrilleVIR_EXECUTION.FieldName = "VIR_EXECUTION"
        colVirEncoursFrame2GrilleVIR_EXECUTION.MinWidth = 75
        colVirEncoursFrame2GrilleVIR_EXECUTION.Name = "colVirEncoursFrame2GrilleVIR_EXECUTION"
        colVirEncoursFrame2GrilleVIR_EXECUTION.OptionsColumn.AllowEdit = False
        colVirEncoursFrame2GrilleVIR_EXECUTION.UnboundType = DevExpress.Data.UnboundColumnType.[DateTime]
        colVirEncoursFrame2GrilleVIR_EXECUTION.Visible = True
        colVirEncoursFrame2GrilleVIR_EXECUTION.VisibleIndex = 0
        colVirEncoursFrame2GrilleVIR_EXECUTION.Width = 78
        '
        'colVirEncoursFrame2GrilleVIR_LIBELLE
        '
        colVirEncoursFrame2GrilleVIR_LIBELLE.Caption = "Libellé"
        colVirEncoursFrame2GrilleVIR_LIBELLE.FieldName = "VIR_LIBELLE"
        colVirEncoursFrame2GrilleVIR_LIBELLE.MinWidth = 65
        colVirEncoursFrame2GrilleVIR_LIBELLE.Name = "colVirEncoursFrame2GrilleVIR_LIBELLE"
        colVirEncoursFrame2GrilleVIR_LIBELLE.OptionsColumn.AllowEdit = False
        colVirEncoursFrame2GrilleVIR_LIBELLE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirEncoursFrame2GrilleVIR_LIBELLE.Visible = True
        colVirEncoursFrame2GrilleVIR_LIBELLE.VisibleIndex = 4
        colVirEncoursFrame2GrilleVIR_LIBELLE.Width = 144
        '
        'colVirEncoursFrame2GrilleVIR_REF
        '
        colVirEncoursFrame2GrilleVIR_REF.Caption = "Référence"
        colVirEncoursFrame2GrilleVIR_REF.FieldName = "VIR_REF"
        colVirEncoursFrame2GrilleVIR_REF.MinWidth = 70
        colVirEncoursFrame2GrilleVIR_REF.Name = "colVirEncoursFrame2GrilleVIR_REF"
        colVirEncoursFrame2GrilleVIR_REF.OptionsColumn.AllowEdit = False
        colVirEncoursFrame2GrilleVIR_REF.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirEncoursFrame2GrilleVIR_REF.Visible = True
        colVirEncoursFrame2GrilleVIR_REF.VisibleIndex = 5
        colVirEncoursFrame2GrilleVIR_REF.Width = 138
        '
        'colVirEncoursFrame2GrilleVIR_REPERE
        '
        colVirEncoursFrame2GrilleVIR_REPERE.Caption = "Groupe"
        colVirEncoursFrame2GrilleVIR_REPERE.FieldName = "VIR_REPERE"
        colVirEncoursFrame2GrilleVIR_REPERE.MinWidth = 60
        colVirEncoursFrame2GrilleVIR_REPERE.Name = "colVirEncoursFrame2GrilleVIR_REPERE"
        colVirEncoursFrame2GrilleVIR_REPERE.OptionsColumn.AllowEdit = False
        colVirEncoursFrame2GrilleVIR_REPERE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirEncoursFrame2GrilleVIR_REPERE.Visible = True
        colVirEncoursFrame2GrilleVIR_REPERE.VisibleIndex = 6
        colVirEncoursFrame2GrilleVIR_REPERE.Width = 174

        ' The control joins the panel before EndInit and ResumeLayout, so the first layout pass
        ' already applies Dock Fill.
        gfrmMainForm.kpFrame2_25.Controls.Add(gcFrame2VirEncours)

        ' EndInit runs on the control and then the view, closing the pairs opened above.
        CType(gcFrame2VirEncours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2VirEncours, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) performs the pending layout immediately instead of waiting for the
        ' next layout request.
        gfrmMainForm.kpFrame2_25.ResumeLayout(True)
    End Sub
#End Region

#End Region


End Module
