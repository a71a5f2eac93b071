' Builds a read-only DevExpress grid at run time and places it in the main form's kpFrame2_81
' panel, with all its settings written out in designer style. One method creates a GridControl,
' its GridView, an image combo editor and fifty-five columns, and stores each in a module-level
' variable so other code can reach the grid once it exists. Only nine columns are shown. The other
' forty-six stay hidden and locked out of the customization form, so they hold per-row fields for
' code rather than for the user. Every setting sits between BeginInit/EndInit and
' SuspendLayout/ResumeLayout, so the grid settles once, after it has been parented, and not after
' each property set.
Partial Module DataGrid1
#Region "Virements Internes En Attente"

    ''' <summary>
    ''' Must run only after gfrmMainForm exists, because it reads kpFrame2_81, cmsGCFrame2 and
    ''' icGrilles from that form; if the form is Nothing, the first such access throws. Each call
    ''' builds new objects and reassigns the module variables. Controls.Add appends without
    ''' removing, so a second call leaves the earlier grid in the panel while the variables point
    ''' only at the new one. DataSource is not assigned in this method, so the grid starts with no
    ''' rows until some caller assigns one.
    ''' </summary>
    Public Sub CreerGrilleVIRINT_VIREMENT_EN_ATTENTE()
        ' This stretch only constructs objects. Nothing is configured or parented until after the
        ' BeginInit calls below, so the panel never lays out a half-configured grid, and no
        ' property set fires a refresh on its own.
        gcFrame2VirIntEnAttente = New DevExpress.XtraGrid.GridControl
        gvFrame2VirIntEnAttente = New DevExpress.XtraGrid.Views.Grid.GridView
        ' Construction order here matches the array passed to Columns.AddRange further down. That
        ' array fixes each column's index in gvFrame2VirIntEnAttente.Columns: VIR_NUM is 0, IMAGE
        ' 1, BENEF_CODE 2, and so on up to VIR_QUALIFIANT_MONTANT_ORDRE at 54. The order on screen
        ' is set separately through VisibleIndex.
        colVirIntEnAttenteFrame2GrilleVIR_NUM = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntEnAttenteFrame2GrilleIMAGE = New DevExpress.XtraGrid.Columns.GridColumn
        ' The image combo is a repository item, not a control. The IMAGE column refers to it by
        ' reference through ColumnEdit, and it must also be registered in the grid's
        ' RepositoryItems, which happens in the control's block below. Without that registration
        ' the column would point at an editor the grid does not own.
        RIICBVirIntEnAttenteFrame2Grille_IMAGE = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        colVirIntEnAttenteFrame2GrilleBENEF_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntEnAttenteFrame2GrilleVIR_RS = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntEnAttenteFrame2GrilleVIR_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntEnAttenteFrame2GrilleVIR_EXECUTION = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntEnAttenteFrame2GrilleVIR_BQE_NOM = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntEnAttenteFrame2GrilleVIR_REF_OPE = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntEnAttenteFrame2GrilleVIR_AGENCE = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntEnAttenteFrame2GrilleVIR_IBAN = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntEnAttenteFrame2GrilleVIR_BENEF_CODEPAYS = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntEnAttenteFrame2GrilleVIR_IDNAT = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntEnAttenteFrame2GrilleVIR_CODEPAYS_BDF = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntEnAttenteFrame2GrilleVIR_ECO = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntEnAttenteFrame2GrilleVIR_MODE_REG = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntEnAttenteFrame2GrilleVIR_MOTIF1 = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntEnAttenteFrame2GrilleVIR_MOTIF2 = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntEnAttenteFrame2GrilleVIR_MOTIF3 = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntEnAttenteFrame2GrilleVIR_MOTIF4 = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntEnAttenteFrame2GrilleVIR_BQE_AD1 = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntEnAttenteFrame2GrilleVIR_BQE_AD2 = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntEnAttenteFrame2GrilleVIR_BQE_AD3 = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntEnAttenteFrame2GrilleVIR_BQE_BIC = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntEnAttenteFrame2GrilleVIR_BQE_CODEPAYS = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntEnAttenteFrame2GrilleVIR_AD1 = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntEnAttenteFrame2GrilleVIR_AD2 = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntEnAttenteFrame2GrilleVIR_AD3 = New DevExpress.XtraGrid.Columns.GridColumn
        ' VIR_DEVISE is created in the middle of the hidden fields, at Columns index 28, yet it is
        ' one of the nine visible columns. Its VisibleIndex of 4, not its place in this list, puts
        ' it on screen next to the amount.
        colVirIntEnAttenteFrame2GrilleVIR_DEVISE = New DevExpress.XtraGrid.Columns.GridColumn
        ' RC1 starts the second run of hidden columns, which goes on to
        ' VIR_QUALIFIANT_MONTANT_ORDRE. These columns lack the AllowFocus and FixedWidth settings
        ' used by the first run, as their blocks below show.
        colVirIntEnAttenteFrame2GrilleVIR_RC1 = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntEnAttenteFrame2GrilleVIR_RC2 = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntEnAttenteFrame2GrilleVIR_RC3 = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntEnAttenteFrame2GrilleVIR_REF_CONTRAT = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntEnAttenteFrame2GrilleVIR_DATE_ACHAT = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntEnAttenteFrame2GrilleVIR_TAUX = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_NOM = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_BIC = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_PAYS = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD1 = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD2 = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD3 = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_INTITULE = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_DEVISE = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_CODE_PAYS = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_NBDECIMALE = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_IBAN = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_TYPE = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntEnAttenteFrame2GrilleVIR_DATE_QUALIF = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntEnAttenteFrame2GrilleVIR_NBDECIMALE = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntEnAttenteFrame2GrilleVIR_TYPE = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntEnAttenteFrame2GrilleVIR_IBAN_FORMAT = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntEnAttenteFrame2GrilleVIR_MODE_REG_TEXT = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_TEXT = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntEnAttenteFrame2GrilleVIR_REPERE = New DevExpress.XtraGrid.Columns.GridColumn
        colVirIntEnAttenteFrame2GrilleVIR_QUALIFIANT_MONTANT_ORDRE = New DevExpress.XtraGrid.Columns.GridColumn
        ' BeginInit on the control, the view and the editor defers the refresh each property set
        ' would otherwise trigger, and the EndInit calls at the end apply everything in one pass.
        ' If an EndInit is removed, that object stays in initialization mode. If both halves are
        ' removed, the view rebuilds itself after many of the hundreds of settings below.
        CType(gcFrame2VirIntEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2VirIntEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIICBVirIntEnAttenteFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Suspending the host panel's layout means that adding the docked grid at the end does not
        ' resize the panel's children at once. The pending layout is carried out in a single pass
        ' by the ResumeLayout(True) that closes the method.
        gfrmMainForm.kpFrame2_81.SuspendLayout()
        '
        'gcFrame2VirIntEnAttente
        '
        gcFrame2VirIntEnAttente.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        ' The context menu assigned just above is the main form's cmsGCFrame2 instance, so a
        ' right-click on this grid opens that same menu object. Dock Fill makes the panel decide
        ' the grid's size, so the Location and Size that follow are design values that the first
        ' layout pass replaces. The 1043 by 345 figures matter only until the grid is parented.
        gcFrame2VirIntEnAttente.Dock = System.Windows.Forms.DockStyle.Fill
        gcFrame2VirIntEnAttente.Location = New System.Drawing.Point(0, 0)
        ' MainView names the view this control displays. The view must also be in ViewCollection,
        ' added a few lines down, and the view's own GridControl property is pointed back at this
        ' control in the view's block. All three links are in place before EndInit runs.
        gcFrame2VirIntEnAttente.MainView = gvFrame2VirIntEnAttente
        gcFrame2VirIntEnAttente.Margin = New System.Windows.Forms.Padding(0)
        ' Name strings identify the control and each column in serialized layouts and in lookups
        ' by name. Renaming one means a previously saved layout no longer matches it, and that
        ' object then falls back to the settings made here.
        gcFrame2VirIntEnAttente.Name = "gcFrame2VirIntEnAttente"
        ' Registering the image combo here gives the grid ownership of the editor. The IMAGE
        ' column's ColumnEdit then refers to an item that belongs to this grid's repository.
        gcFrame2VirIntEnAttente.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RIICBVirIntEnAttenteFrame2Grille_IMAGE})
        ' This design size is 1043 wide, while the nine visible columns' design widths add up to
        ' 1066 (50+140+199+124+60+95+109+112+177). With the view's default automatic column width,
        ' those widths act as proportions of whatever width the docked grid actually gets.
        gcFrame2VirIntEnAttente.Size = New System.Drawing.Size(1043, 345)
        gcFrame2VirIntEnAttente.TabIndex = 4
        ' Adding the view to ViewCollection completes the link made through MainView. The array
        ' holds only this one view, so the grid has no detail or secondary views defined here.
        gcFrame2VirIntEnAttente.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2VirIntEnAttente})
        '
        'gvFrame2VirIntEnAttente
        '
        gcFrame2VirIntEnAttente.AllowDrop = True
        ' AllowDrop, set just above under the view's heading, is a property of the control, not of
        ' the view. It lets the grid raise the standard Windows Forms drag-and-drop events.
        ' NoBorder removes the view's own frame, so the docked grid sits flush with the panel
        ' edges.
        gvFrame2VirIntEnAttente.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' A column exists in the view only if it is in this array. A column created and configured
        ' above but left out here would never appear, not even as a hidden column reachable
        ' through Columns. Of the fifty-five entries, only IMAGE, BENEF_CODE, VIR_RS, VIR_MONTANT,
        ' VIR_DEVISE, VIR_EXECUTION, VIR_BQE_NOM, VIR_REF_OPE and VIR_REPERE get Visible = True.
        ' Every other column keeps the hidden default.
        gvFrame2VirIntEnAttente.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colVirIntEnAttenteFrame2GrilleVIR_NUM, colVirIntEnAttenteFrame2GrilleIMAGE, colVirIntEnAttenteFrame2GrilleBENEF_CODE, colVirIntEnAttenteFrame2GrilleVIR_RS, colVirIntEnAttenteFrame2GrilleVIR_MONTANT, colVirIntEnAttenteFrame2GrilleVIR_EXECUTION, colVirIntEnAttenteFrame2GrilleVIR_BQE_NOM, colVirIntEnAttenteFrame2GrilleVIR_REF_OPE, colVirIntEnAttenteFrame2GrilleVIR_AGENCE, colVirIntEnAttenteFrame2GrilleVIR_IBAN, colVirIntEnAttenteFrame2GrilleVIR_BENEF_CODEPAYS, colVirIntEnAttenteFrame2GrilleVIR_IDNAT, colVirIntEnAttenteFrame2GrilleVIR_CODEPAYS_BDF, colVirIntEnAttenteFrame2GrilleVIR_ECO, colVirIntEnAttenteFrame2GrilleVIR_FRAIS, colVirIntEnAttenteFrame2GrilleVIR_MODE_REG, colVirIntEnAttenteFrame2GrilleVIR_MOTIF1, colVirIntEnAttenteFrame2GrilleVIR_MOTIF2, colVirIntEnAttenteFrame2GrilleVIR_MOTIF3, colVirIntEnAttenteFrame2GrilleVIR_MOTIF4, colVirIntEnAttenteFrame2GrilleVIR_BQE_AD1, colVirIntEnAttenteFrame2GrilleVIR_BQE_AD2, colVirIntEnAttenteFrame2GrilleVIR_BQE_AD3, colVirIntEnAttenteFrame2GrilleVIR_BQE_BIC, colVirIntEnAttenteFrame2GrilleVIR_BQE_CODEPAYS, colVirIntEnAttenteFrame2GrilleVIR_AD1, colVirIntEnAttenteFrame2GrilleVIR_AD2, colVirIntEnAttenteFrame2GrilleVIR_AD3, colVirIntEnAttenteFrame2GrilleVIR_DEVISE, colVirIntEnAttenteFrame2GrilleVIR_RC1, colVirIntEnAttenteFrame2GrilleVIR_RC2, colVirIntEnAttenteFrame2GrilleVIR_RC3, colVirIntEnAttenteFrame2GrilleVIR_REF_CONTRAT, colVirIntEnAttenteFrame2GrilleVIR_DATE_ACHAT, colVirIntEnAttenteFrame2GrilleVIR_TAUX, colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_NOM, colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_BIC, colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_PAYS, colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD1, colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD2, colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD3, colVirIntEnAttenteFrame2GrilleVIR_FRAIS_INTITULE, colVirIntEnAttenteFrame2GrilleVIR_FRAIS_DEVISE, colVirIntEnAttenteFrame2GrilleVIR_FRAIS_CODE_PAYS, colVirIntEnAttenteFrame2GrilleVIR_FRAIS_NBDECIMALE, colVirIntEnAttenteFrame2GrilleVIR_FRAIS_IBAN, colVirIntEnAttenteFrame2GrilleVIR_FRAIS_TYPE, colVirIntEnAttenteFrame2GrilleVIR_DATE_QUALIF, colVirIntEnAttenteFrame2GrilleVIR_NBDECIMALE, colVirIntEnAttenteFrame2GrilleVIR_TYPE, colVirIntEnAttenteFrame2GrilleVIR_IBAN_FORMAT, colVirIntEnAttenteFrame2GrilleVIR_MODE_REG_TEXT, colVirIntEnAttenteFrame2GrilleVIR_FRAIS_TEXT, colVirIntEnAttenteFrame2GrilleVIR_REPERE, colVirIntEnAttenteFrame2GrilleVIR_QUALIFIANT_MONTANT_ORDRE})
        ' CellFocus draws the focus rectangle around the focused cell. With
        ' EnableAppearanceFocusedCell turned off a few lines down, that cell gets an outline but
        ' no separate background, so the focused row keeps one uniform colour.
        gvFrame2VirIntEnAttente.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        gvFrame2VirIntEnAttente.GridControl = gcFrame2VirIntEnAttente
        ' The view's Images list is what column headers index into, so the IMAGE column's
        ' ImageIndex of 3 selects an entry of gfrmMainForm.icGrilles. The image combo draws its
        ' cell pictures from that same list.
        gvFrame2VirIntEnAttente.Images = gfrmMainForm.icGrilles
        gvFrame2VirIntEnAttente.Name = "gvFrame2VirIntEnAttente"
        ' This text belongs to the new-item row. The row's position is not set in this method, so
        ' it keeps the view's default.
        gvFrame2VirIntEnAttente.NewItemRowText = "Aucun élément n'est sélectionné"
        ' Incremental search lets a user type while a column is focused and jump to the first row
        ' whose text in that column starts with what was typed. Each hidden helper column turns
        ' the feature off for itself below.
        gvFrame2VirIntEnAttente.OptionsBehavior.AllowIncrementalSearch = True
        ' Editable False makes the whole view read-only, and that overrides every column. This
        ' includes VIR_DEVISE, whose own AllowEdit is left at its default.
        gvFrame2VirIntEnAttente.OptionsBehavior.Editable = False
        ' LayoutVersion tags any layout saved from this view. When a stored layout with a
        ' different version is restored, the view raises its LayoutUpgrade event. Bumping this
        ' value is therefore how a changed column set is marked against older saved layouts.
        gvFrame2VirIntEnAttente.OptionsLayout.LayoutVersion = "1"
        gvFrame2VirIntEnAttente.OptionsSelection.EnableAppearanceFocusedCell = False
        ' MultiSelect allows several rows to be selected at once with Ctrl or Shift. Code acting
        ' on the selection has to work from the list of selected row handles, not only from the
        ' focused row.
        gvFrame2VirIntEnAttente.OptionsSelection.MultiSelect = True
        ' With the group panel hidden, users have no drop area for grouping by dragging a header.
        ' The hidden columns also refuse grouping one by one through their AllowGroup settings.
        gvFrame2VirIntEnAttente.OptionsView.ShowGroupPanel = False
        ' No row indicator column is drawn on the left, so the IMAGE column is the first thing on
        ' each row.
        gvFrame2VirIntEnAttente.OptionsView.ShowIndicator = False
        ' AllowFilter False removes the filter buttons from column headers, so users cannot narrow
        ' the list themselves. Every row bound to the grid stays visible.
        gvFrame2VirIntEnAttente.OptionsCustomization.AllowFilter = False
        ' The Skin paint style makes the view draw with the application's active skin rather than
        ' with a fixed flat or 3D look.
        gvFrame2VirIntEnAttente.PaintStyleName = "Skin"
        ' Rows are sorted ascending on VIR_EXECUTION before any sort the user adds. That column is
        ' typed DateTime and formatted for display only, so the sort compares date values, not
        ' their displayed text, and the earliest execution comes first. The sort applies even
        ' though the column is sixth on screen.
        gvFrame2VirIntEnAttente.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colVirIntEnAttenteFrame2GrilleVIR_EXECUTION, DevExpress.Data.ColumnSortOrder.Ascending)})
        ' The view caption is drawn only when the view's caption bar is switched on, and this
        ' method does not switch it on. The text is still there for any code that reads
        ' ViewCaption.
        gvFrame2VirIntEnAttente.ViewCaption = "Portefeuille"
        '
        'colVirIntEnAttenteFrame2GrilleVIR_NUM
        '
        colVirIntEnAttenteFrame2GrilleVIR_NUM.Caption = "VIR_NUM"
        ' VIR_NUM is first in Columns but never shown, because Visible is not set. Its lock
        ' settings match those of the hidden fields AGENCE through VIR_AD3: no focus, grouping,
        ' merging, moving, sizing or incremental search, and no entry in the customization form.
        ' Since users cannot bring it into view, only code can make it visible. Its UnboundType
        ' records Integer as the column's value type, unlike the String used by most hidden
        ' fields.
        colVirIntEnAttenteFrame2GrilleVIR_NUM.FieldName = "VIR_NUM"
        colVirIntEnAttenteFrame2GrilleVIR_NUM.Name = "colVirIntEnAttenteFrame2GrilleVIR_NUM"
        colVirIntEnAttenteFrame2GrilleVIR_NUM.OptionsColumn.AllowEdit = False
        ' AllowFocus False makes keyboard navigation skip this column, so even if code showed it,
        ' arrow keys would jump from neighbour to neighbour across it.
        colVirIntEnAttenteFrame2GrilleVIR_NUM.OptionsColumn.AllowFocus = False
        colVirIntEnAttenteFrame2GrilleVIR_NUM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_NUM.OptionsColumn.AllowIncrementalSearch = False
        ' AllowMerge False keeps equal values in adjacent rows from being drawn as one merged cell
        ' in this column if cell merging is turned on for the view.
        colVirIntEnAttenteFrame2GrilleVIR_NUM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_NUM.OptionsColumn.AllowMove = False
        colVirIntEnAttenteFrame2GrilleVIR_NUM.OptionsColumn.AllowSize = False
        ' FixedWidth keeps this column out of the automatic width distribution. If code ever made
        ' it visible, it would keep its own width and not take a proportional share alongside the
        ' nine visible columns.
        colVirIntEnAttenteFrame2GrilleVIR_NUM.OptionsColumn.FixedWidth = True
        colVirIntEnAttenteFrame2GrilleVIR_NUM.OptionsColumn.ReadOnly = True
        ' ShowCaption False leaves the header blank even though Caption holds the field name. A
        ' header shown from code would therefore give no text to tell the column apart.
        colVirIntEnAttenteFrame2GrilleVIR_NUM.OptionsColumn.ShowCaption = False
        ' Hiding the column from the customization form is what keeps it hidden for users. With
        ' Visible unset and no entry in that form, the grid's own interface offers no way to bring
        ' it back.
        colVirIntEnAttenteFrame2GrilleVIR_NUM.OptionsColumn.ShowInCustomizationForm = False
        ' Integer suits a numeric key. Sorting on this column, if code applied one, would order 9
        ' before 10, where a String type would order "10" before "9".
        colVirIntEnAttenteFrame2GrilleVIR_NUM.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        '
        'colVirIntEnAttenteFrame2GrilleIMAGE
        '
        colVirIntEnAttenteFrame2GrilleIMAGE.ColumnEdit = RIICBVirIntEnAttenteFrame2Grille_IMAGE
        ' IMAGE is the leftmost visible column (VisibleIndex 0), and it draws its cells through
        ' the image combo assigned just above instead of as text. Its header shows entry 3 of the
        ' view's Images list.
        colVirIntEnAttenteFrame2GrilleIMAGE.FieldName = "IMAGE"
        ' Centring the header image lines it up with the cell glyphs, which the editor also
        ' centres.
        colVirIntEnAttenteFrame2GrilleIMAGE.ImageAlignment = System.Drawing.StringAlignment.Center
        colVirIntEnAttenteFrame2GrilleIMAGE.ImageIndex = 3
        ' MinWidth and Width are both 50, and AllowSize is off a couple of lines down. Users
        ' therefore cannot drag this column below or away from its 50-pixel design width.
        colVirIntEnAttenteFrame2GrilleIMAGE.MinWidth = 50
        colVirIntEnAttenteFrame2GrilleIMAGE.Name = "colVirIntEnAttenteFrame2GrilleIMAGE"
        colVirIntEnAttenteFrame2GrilleIMAGE.OptionsColumn.AllowEdit = False
        colVirIntEnAttenteFrame2GrilleIMAGE.OptionsColumn.AllowSize = False
        ' String keeps the column's value type in line with the combo item's string value "0"
        ' defined below. Items are matched on value equality, so a cell holding the text 0 finds
        ' that item, while an integer 0 would not equal the string and would get no picture.
        colVirIntEnAttenteFrame2GrilleIMAGE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirIntEnAttenteFrame2GrilleIMAGE.Visible = True
        colVirIntEnAttenteFrame2GrilleIMAGE.VisibleIndex = 0
        colVirIntEnAttenteFrame2GrilleIMAGE.Width = 50
        '
        'RIICBVirIntEnAttenteFrame2Grille_IMAGE
        '
        RIICBVirIntEnAttenteFrame2Grille_IMAGE.AutoHeight = False
        ' AutoHeight off, just above, lets the editor take the cell's height instead of its own
        ' preferred height, so row height is left to the view. A single combo-style button is
        ' added, but the view is not editable, so no cell editor is opened to show it.
        RIICBVirIntEnAttenteFrame2Grille_IMAGE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' With CycleOnDblClick off, a double-click on the cell does not step its value to the next
        ' item. A double-click therefore never changes the value through this editor.
        RIICBVirIntEnAttenteFrame2Grille_IMAGE.CycleOnDblClick = False
        ' The glyph is centred, so a picture sits in the middle of the 50-pixel column under the
        ' centred header image.
        RIICBVirIntEnAttenteFrame2Grille_IMAGE.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        ' The editor has exactly one item: value "0", an empty description and image index 4 in
        ' icGrilles. A cell whose value is "0" draws image 4 with no text beside it. Any other
        ' value has no matching item here and so gets no picture from this editor.
        RIICBVirIntEnAttenteFrame2Grille_IMAGE.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "0", 4)})
        ' The large and small image lists are both icGrilles, so index 4 resolves to the same
        ' picture whichever list the editor draws from.
        RIICBVirIntEnAttenteFrame2Grille_IMAGE.LargeImages = gfrmMainForm.icGrilles
        RIICBVirIntEnAttenteFrame2Grille_IMAGE.Name = "RIICBVirIntEnAttenteFrame2Grille_IMAGE"
        ' Together with ShowDropDown Never on the next line, ReadOnly makes the combo act as a
        ' picture display, not a chooser. It matches the view's Editable False.
        RIICBVirIntEnAttenteFrame2Grille_IMAGE.ReadOnly = True
        RIICBVirIntEnAttenteFrame2Grille_IMAGE.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        ' With the popup shadow off and no drop-down shown by clicking the edit area, the editor
        ' never paints popup chrome over neighbouring rows.
        RIICBVirIntEnAttenteFrame2Grille_IMAGE.ShowPopupShadow = False
        RIICBVirIntEnAttenteFrame2Grille_IMAGE.SmallImages = gfrmMainForm.icGrilles
        ' With UseCtrlScroll off, Ctrl plus the mouse wheel over the cell does not step its value
        ' through the items.
        RIICBVirIntEnAttenteFrame2Grille_IMAGE.UseCtrlScroll = False
        '
        'colVirIntEnAttenteFrame2GrilleBENEF_CODE
        '
        colVirIntEnAttenteFrame2GrilleBENEF_CODE.AppearanceCell.Options.UseTextOptions = True
        ' Near alignment takes effect only because UseTextOptions is switched on just above.
        ' Without that flag, the TextOptions setting is ignored and the default alignment for the
        ' column's type is used.
        colVirIntEnAttenteFrame2GrilleBENEF_CODE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colVirIntEnAttenteFrame2GrilleBENEF_CODE.Caption = "Code bénéficiaire"
        ' Code bénéficiaire is the second visible column (VisibleIndex 1), 140 pixels wide. Its
        ' MinWidth of 110 means neither a user drag nor automatic width distribution can shrink it
        ' below 110.
        colVirIntEnAttenteFrame2GrilleBENEF_CODE.FieldName = "BENEF_CODE"
        colVirIntEnAttenteFrame2GrilleBENEF_CODE.MinWidth = 110
        colVirIntEnAttenteFrame2GrilleBENEF_CODE.Name = "colVirIntEnAttenteFrame2GrilleBENEF_CODE"
        colVirIntEnAttenteFrame2GrilleBENEF_CODE.OptionsColumn.AllowEdit = False
        ' BENEF_CODE is typed String, so any sort on it is textual: a code "100" sorts before
        ' "20". The hidden VIR_BENEF_CODEPAYS further down is a separate column.
        colVirIntEnAttenteFrame2GrilleBENEF_CODE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colVirIntEnAttenteFrame2GrilleBENEF_CODE.Visible = True
        colVirIntEnAttenteFrame2GrilleBENEF_CODE.VisibleIndex = 1
        colVirIntEnAttenteFrame2GrilleBENEF_CODE.Width = 140
        '
        'colVirIntEnAttenteFrame2GrilleVIR_RS
        '
        colVirIntEnAttenteFrame2GrilleVIR_RS.Caption = "Nom ou raison sociale"
        ' The name column is third on screen. At 199 pixels it is the widest of the nine visible
        ' columns, with a floor of 130, so under automatic widths it takes the largest share of
        ' the row.
        colVirIntEnAttenteFrame2GrilleVIR_RS.FieldName = "VIR_RS"
        colVirIntEnAttenteFrame2GrilleVIR_RS.MinWidth = 130
        colVirIntEnAttenteFrame2GrilleVIR_RS.Name = "colVirIntEnAttenteFrame2GrilleVIR_RS"
        colVirIntEnAttenteFrame2GrilleVIR_RS.OptionsColumn.AllowEdit = False
        ' Like the other visible columns except IMAGE, this one leaves AllowSize and AllowMove at
        ' their defaults. Users can resize and reorder it, and the SortInfo set on the view still
        ' decides the initial row order.
        colVirIntEnAttenteFrame2GrilleVIR_RS.UnboundType = DevExpress.Data.UnboundColumnType.String
        colVirIntEnAttenteFrame2GrilleVIR_RS.Visible = True
        colVirIntEnAttenteFrame2GrilleVIR_RS.VisibleIndex = 2
        colVirIntEnAttenteFrame2GrilleVIR_RS.Width = 199
        '
        'colVirIntEnAttenteFrame2GrilleVIR_MONTANT
        '
        colVirIntEnAttenteFrame2GrilleVIR_MONTANT.Caption = "Montant"
        ' The "n" numeric format shows the amount with group separators and the culture's default
        ' number of decimals, two for common cultures. For example, 1234.5 shows as 1,234.50 under
        ' the invariant culture and with a comma as decimal separator under a French culture. The
        ' format changes only the display: sorting uses the stored value.
        colVirIntEnAttenteFrame2GrilleVIR_MONTANT.DisplayFormat.FormatString = "n"
        colVirIntEnAttenteFrame2GrilleVIR_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colVirIntEnAttenteFrame2GrilleVIR_MONTANT.FieldName = "VIR_MONTANT"
        ' A 100-pixel floor keeps formatted amounts readable. At the default two decimals, a
        ' seven-figure amount with its separators needs roughly that width.
        colVirIntEnAttenteFrame2GrilleVIR_MONTANT.MinWidth = 100
        colVirIntEnAttenteFrame2GrilleVIR_MONTANT.Name = "colVirIntEnAttenteFrame2GrilleVIR_MONTANT"
        colVirIntEnAttenteFrame2GrilleVIR_MONTANT.OptionsColumn.AllowEdit = False
        ' Decimal as the value type keeps amounts exact when they are compared or summed: 0.1 plus
        ' 0.2 gives exactly 0.3 as a Decimal, whereas Double gives a value a tiny fraction above
        ' it.
        colVirIntEnAttenteFrame2GrilleVIR_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        colVirIntEnAttenteFrame2GrilleVIR_MONTANT.Visible = True
        ' Montant takes visible position 3. VIR_DEVISE, declared much later, takes 4 so the
        ' currency sits right after the amount, and Exécution follows at 5.
        colVirIntEnAttenteFrame2GrilleVIR_MONTANT.VisibleIndex = 3
        colVirIntEnAttenteFrame2GrilleVIR_MONTANT.Width = 124
        '
        'colVirIntEnAttenteFrame2GrilleVIR_EXECUTION
        '
        colVirIntEnAttenteFrame2GrilleVIR_EXECUTION.Caption = "Exécution"
        ' The "d" format shows the current culture's short date pattern and drops the time part.
        ' Two rows that run on the same day at different times therefore look identical in this
        ' column, while the DateTime sort still orders them by time.
        colVirIntEnAttenteFrame2GrilleVIR_EXECUTION.DisplayFormat.FormatString = "d"
        colVirIntEnAttenteFrame2GrilleVIR_EXECUTION.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colVirIntEnAttenteFrame2GrilleVIR_EXECUTION.FieldName = "VIR_EXECUTION"
        colVirIntEnAttenteFrame2GrilleVIR_EXECUTION.MinWidth = 75
        colVirIntEnAttenteFrame2GrilleVIR_EXECUTION.Name = "colVirIntEnAttenteFrame2GrilleVIR_EXECUTION"
        colVirIntEnAttenteFrame2GrilleVIR_EXECUTION.OptionsColumn.AllowEdit = False
        ' DateTime is what makes the view's default sort chronological. Typed as String, the same
        ' values would sort by their text, which puts the day before the year in day-first
        ' formats.
        colVirIntEnAttenteFrame2GrilleVIR_EXECUTION.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colVirIntEnAttenteFrame2GrilleVIR_EXECUTION.Visible = True
        colVirIntEnAttenteFrame2GrilleVIR_EXECUTION.VisibleIndex = 5
        colVirIntEnAttenteFrame2GrilleVIR_EXECUTION.Width = 95
        '
        'colVirIntEnAttenteFrame2GrilleVIR_BQE_NOM
        '
        colVirIntEnAttenteFrame2GrilleVIR_BQE_NOM.Caption = "Banque"
        ' Banque is the seventh visible column (VisibleIndex 6), 109 pixels wide with a 65-pixel
        ' floor. The bank detail fields VIR_BQE_AD1 to AD3, VIR_BQE_BIC and VIR_BQE_CODEPAYS stay
        ' hidden below.
        colVirIntEnAttenteFrame2GrilleVIR_BQE_NOM.FieldName = "VIR_BQE_NOM"
        colVirIntEnAttenteFrame2GrilleVIR_BQE_NOM.MinWidth = 65
        colVirIntEnAttenteFrame2GrilleVIR_BQE_NOM.Name = "colVirIntEnAttenteFrame2GrilleVIR_BQE_NOM"
        colVirIntEnAttenteFrame2GrilleVIR_BQE_NOM.OptionsColumn.AllowEdit = False
        colVirIntEnAttenteFrame2GrilleVIR_BQE_NOM.UnboundType = DevExpress.Data.UnboundColumnType.String
        colVirIntEnAttenteFrame2GrilleVIR_BQE_NOM.Visible = True
        colVirIntEnAttenteFrame2GrilleVIR_BQE_NOM.VisibleIndex = 6
        colVirIntEnAttenteFrame2GrilleVIR_BQE_NOM.Width = 109
        '
        'colVirIntEnAttenteFrame2GrilleVIR_REF_OPE
        '
        colVirIntEnAttenteFrame2GrilleVIR_REF_OPE.Caption = "Référence"
        ' Référence is the eighth visible column (VisibleIndex 7), 112 pixels wide with a 75-pixel
        ' floor, and typed String like the other reference fields.
        colVirIntEnAttenteFrame2GrilleVIR_REF_OPE.FieldName = "VIR_REF_OPE"
        colVirIntEnAttenteFrame2GrilleVIR_REF_OPE.MinWidth = 75
        colVirIntEnAttenteFrame2GrilleVIR_REF_OPE.Name = "colVirIntEnAttenteFrame2GrilleVIR_REF_OPE"
        colVirIntEnAttenteFrame2GrilleVIR_REF_OPE.OptionsColumn.AllowEdit = False
        colVirIntEnAttenteFrame2GrilleVIR_REF_OPE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colVirIntEnAttenteFrame2GrilleVIR_REF_OPE.Visible = True
        colVirIntEnAttenteFrame2GrilleVIR_REF_OPE.VisibleIndex = 7
        colVirIntEnAttenteFrame2GrilleVIR_REF_OPE.Width = 112
        '
        'colVirIntEnAttenteFrame2GrilleVIR_AGENCE
        '
        colVirIntEnAttenteFrame2GrilleVIR_AGENCE.Caption = "VIR_AGENCE"
        ' VIR_AGENCE starts the run of hidden string fields that copy VIR_NUM's lock settings
        ' exactly: not focusable, fixed width, read-only, captionless and absent from the
        ' customization form. AllowEdit False and ReadOnly True both block editing, and the view's
        ' Editable False already does so for all columns, so three separate settings would have to
        ' change before anyone could type here.
        colVirIntEnAttenteFrame2GrilleVIR_AGENCE.FieldName = "VIR_AGENCE"
        colVirIntEnAttenteFrame2GrilleVIR_AGENCE.Name = "colVirIntEnAttenteFrame2GrilleVIR_AGENCE"
        colVirIntEnAttenteFrame2GrilleVIR_AGENCE.OptionsColumn.AllowEdit = False
        colVirIntEnAttenteFrame2GrilleVIR_AGENCE.OptionsColumn.AllowFocus = False
        colVirIntEnAttenteFrame2GrilleVIR_AGENCE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_AGENCE.OptionsColumn.AllowIncrementalSearch = False
        colVirIntEnAttenteFrame2GrilleVIR_AGENCE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_AGENCE.OptionsColumn.AllowMove = False
        colVirIntEnAttenteFrame2GrilleVIR_AGENCE.OptionsColumn.AllowSize = False
        colVirIntEnAttenteFrame2GrilleVIR_AGENCE.OptionsColumn.FixedWidth = True
        colVirIntEnAttenteFrame2GrilleVIR_AGENCE.OptionsColumn.ReadOnly = True
        colVirIntEnAttenteFrame2GrilleVIR_AGENCE.OptionsColumn.ShowCaption = False
        colVirIntEnAttenteFrame2GrilleVIR_AGENCE.OptionsColumn.ShowInCustomizationForm = False
        colVirIntEnAttenteFrame2GrilleVIR_AGENCE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirIntEnAttenteFrame2GrilleVIR_IBAN
        '
        colVirIntEnAttenteFrame2GrilleVIR_IBAN.Caption = "VIR_IBAN"
        ' VIR_IBAN is locked the same way. VIR_IBAN_FORMAT and VIR_FRAIS_IBAN further down are
        ' separate columns without AllowFocus or FixedWidth, so code reading IBAN values from the
        ' view must pick the intended one of the three by field name.
        colVirIntEnAttenteFrame2GrilleVIR_IBAN.FieldName = "VIR_IBAN"
        colVirIntEnAttenteFrame2GrilleVIR_IBAN.Name = "colVirIntEnAttenteFrame2GrilleVIR_IBAN"
        colVirIntEnAttenteFrame2GrilleVIR_IBAN.OptionsColumn.AllowEdit = False
        colVirIntEnAttenteFrame2GrilleVIR_IBAN.OptionsColumn.AllowFocus = False
        colVirIntEnAttenteFrame2GrilleVIR_IBAN.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_IBAN.OptionsColumn.AllowIncrementalSearch = False
        colVirIntEnAttenteFrame2GrilleVIR_IBAN.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_IBAN.OptionsColumn.AllowMove = False
        colVirIntEnAttenteFrame2GrilleVIR_IBAN.OptionsColumn.AllowSize = False
        colVirIntEnAttenteFrame2GrilleVIR_IBAN.OptionsColumn.FixedWidth = True
        colVirIntEnAttenteFrame2GrilleVIR_IBAN.OptionsColumn.ReadOnly = True
        colVirIntEnAttenteFrame2GrilleVIR_IBAN.OptionsColumn.ShowCaption = False
        colVirIntEnAttenteFrame2GrilleVIR_IBAN.OptionsColumn.ShowInCustomizationForm = False
        colVirIntEnAttenteFrame2GrilleVIR_IBAN.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirIntEnAttenteFrame2GrilleVIR_BENEF_CODEPAYS
        '
        colVirIntEnAttenteFrame2GrilleVIR_BENEF_CODEPAYS.Caption = "VIR_BENEF_CODEPAYS"
        ' VIR_BENEF_CODEPAYS is one of several hidden country-code fields, along with
        ' VIR_CODEPAYS_BDF, VIR_BQE_CODEPAYS, VIR_BQEINTERMEDIAIRE_PAYS and VIR_FRAIS_CODE_PAYS.
        ' All are typed String and none is visible.
        colVirIntEnAttenteFrame2GrilleVIR_BENEF_CODEPAYS.FieldName = "VIR_BENEF_CODEPAYS"
        colVirIntEnAttenteFrame2GrilleVIR_BENEF_CODEPAYS.Name = "colVirIntEnAttenteFrame2GrilleVIR_BENEF_CODEPAYS"
        colVirIntEnAttenteFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.AllowEdit = False
        colVirIntEnAttenteFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.AllowFocus = False
        colVirIntEnAttenteFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.AllowIncrementalSearch = False
        colVirIntEnAttenteFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.AllowMove = False
        colVirIntEnAttenteFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.AllowSize = False
        colVirIntEnAttenteFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.FixedWidth = True
        colVirIntEnAttenteFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.ReadOnly = True
        colVirIntEnAttenteFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.ShowCaption = False
        colVirIntEnAttenteFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.ShowInCustomizationForm = False
        colVirIntEnAttenteFrame2GrilleVIR_BENEF_CODEPAYS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirIntEnAttenteFrame2GrilleVIR_IDNAT
        '
        colVirIntEnAttenteFrame2GrilleVIR_IDNAT.Caption = "VIR_IDNAT"
        ' VIR_IDNAT is a hidden String field. AllowIncrementalSearch False here means that typing
        ' while this column had focus would not search, although the column cannot take focus
        ' anyway because AllowFocus is False.
        colVirIntEnAttenteFrame2GrilleVIR_IDNAT.FieldName = "VIR_IDNAT"
        colVirIntEnAttenteFrame2GrilleVIR_IDNAT.Name = "colVirIntEnAttenteFrame2GrilleVIR_IDNAT"
        colVirIntEnAttenteFrame2GrilleVIR_IDNAT.OptionsColumn.AllowEdit = False
        colVirIntEnAttenteFrame2GrilleVIR_IDNAT.OptionsColumn.AllowFocus = False
        colVirIntEnAttenteFrame2GrilleVIR_IDNAT.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_IDNAT.OptionsColumn.AllowIncrementalSearch = False
        colVirIntEnAttenteFrame2GrilleVIR_IDNAT.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_IDNAT.OptionsColumn.AllowMove = False
        colVirIntEnAttenteFrame2GrilleVIR_IDNAT.OptionsColumn.AllowSize = False
        colVirIntEnAttenteFrame2GrilleVIR_IDNAT.OptionsColumn.FixedWidth = True
        colVirIntEnAttenteFrame2GrilleVIR_IDNAT.OptionsColumn.ReadOnly = True
        colVirIntEnAttenteFrame2GrilleVIR_IDNAT.OptionsColumn.ShowCaption = False
        colVirIntEnAttenteFrame2GrilleVIR_IDNAT.OptionsColumn.ShowInCustomizationForm = False
        colVirIntEnAttenteFrame2GrilleVIR_IDNAT.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirIntEnAttenteFrame2GrilleVIR_CODEPAYS_BDF
        '
        colVirIntEnAttenteFrame2GrilleVIR_CODEPAYS_BDF.Caption = "VIR_CODEPAYS_BDF"
        ' VIR_CODEPAYS_BDF refuses grouping through AllowGroup False. That matters even with the
        ' group panel hidden, because column header menus can offer grouping for columns that
        ' allow it.
        colVirIntEnAttenteFrame2GrilleVIR_CODEPAYS_BDF.FieldName = "VIR_CODEPAYS_BDF"
        colVirIntEnAttenteFrame2GrilleVIR_CODEPAYS_BDF.Name = "colVirIntEnAttenteFrame2GrilleVIR_CODEPAYS_BDF"
        colVirIntEnAttenteFrame2GrilleVIR_CODEPAYS_BDF.OptionsColumn.AllowEdit = False
        colVirIntEnAttenteFrame2GrilleVIR_CODEPAYS_BDF.OptionsColumn.AllowFocus = False
        colVirIntEnAttenteFrame2GrilleVIR_CODEPAYS_BDF.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_CODEPAYS_BDF.OptionsColumn.AllowIncrementalSearch = False
        colVirIntEnAttenteFrame2GrilleVIR_CODEPAYS_BDF.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_CODEPAYS_BDF.OptionsColumn.AllowMove = False
        colVirIntEnAttenteFrame2GrilleVIR_CODEPAYS_BDF.OptionsColumn.AllowSize = False
        colVirIntEnAttenteFrame2GrilleVIR_CODEPAYS_BDF.OptionsColumn.FixedWidth = True
        colVirIntEnAttenteFrame2GrilleVIR_CODEPAYS_BDF.OptionsColumn.ReadOnly = True
        colVirIntEnAttenteFrame2GrilleVIR_CODEPAYS_BDF.OptionsColumn.ShowCaption = False
        colVirIntEnAttenteFrame2GrilleVIR_CODEPAYS_BDF.OptionsColumn.ShowInCustomizationForm = False
        colVirIntEnAttenteFrame2GrilleVIR_CODEPAYS_BDF.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirIntEnAttenteFrame2GrilleVIR_ECO
        '
        colVirIntEnAttenteFrame2GrilleVIR_ECO.Caption = "VIR_ECO"
        ' VIR_ECO is a hidden String field with the same locks as its neighbours. AllowMove False
        ' keeps it from being dragged into the header row, even through code paths that open the
        ' customization form.
        colVirIntEnAttenteFrame2GrilleVIR_ECO.FieldName = "VIR_ECO"
        colVirIntEnAttenteFrame2GrilleVIR_ECO.Name = "colVirIntEnAttenteFrame2GrilleVIR_ECO"
        colVirIntEnAttenteFrame2GrilleVIR_ECO.OptionsColumn.AllowEdit = False
        colVirIntEnAttenteFrame2GrilleVIR_ECO.OptionsColumn.AllowFocus = False
        colVirIntEnAttenteFrame2GrilleVIR_ECO.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_ECO.OptionsColumn.AllowIncrementalSearch = False
        colVirIntEnAttenteFrame2GrilleVIR_ECO.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_ECO.OptionsColumn.AllowMove = False
        colVirIntEnAttenteFrame2GrilleVIR_ECO.OptionsColumn.AllowSize = False
        colVirIntEnAttenteFrame2GrilleVIR_ECO.OptionsColumn.FixedWidth = True
        colVirIntEnAttenteFrame2GrilleVIR_ECO.OptionsColumn.ReadOnly = True
        colVirIntEnAttenteFrame2GrilleVIR_ECO.OptionsColumn.ShowCaption = False
        colVirIntEnAttenteFrame2GrilleVIR_ECO.OptionsColumn.ShowInCustomizationForm = False
        colVirIntEnAttenteFrame2GrilleVIR_ECO.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirIntEnAttenteFrame2GrilleVIR_FRAIS
        '
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS.Caption = "VIR_FRAIS"
        ' VIR_FRAIS holds the raw value, and VIR_FRAIS_TEXT near the end of the list is a separate
        ' column. The two have different lock sets: only this one sets AllowFocus False and
        ' FixedWidth True.
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS.FieldName = "VIR_FRAIS"
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS.Name = "colVirIntEnAttenteFrame2GrilleVIR_FRAIS"
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS.OptionsColumn.AllowEdit = False
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS.OptionsColumn.AllowFocus = False
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS.OptionsColumn.AllowIncrementalSearch = False
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS.OptionsColumn.AllowMove = False
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS.OptionsColumn.AllowSize = False
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS.OptionsColumn.FixedWidth = True
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS.OptionsColumn.ReadOnly = True
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS.OptionsColumn.ShowCaption = False
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS.OptionsColumn.ShowInCustomizationForm = False
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirIntEnAttenteFrame2GrilleVIR_MODE_REG
        '
        colVirIntEnAttenteFrame2GrilleVIR_MODE_REG.Caption = "VIR_MODE_REG"
        ' VIR_MODE_REG pairs with VIR_MODE_REG_TEXT further down in the same way that VIR_FRAIS
        ' pairs with VIR_FRAIS_TEXT. Both members of each pair are typed String and hidden.
        colVirIntEnAttenteFrame2GrilleVIR_MODE_REG.FieldName = "VIR_MODE_REG"
        colVirIntEnAttenteFrame2GrilleVIR_MODE_REG.Name = "colVirIntEnAttenteFrame2GrilleVIR_MODE_REG"
        colVirIntEnAttenteFrame2GrilleVIR_MODE_REG.OptionsColumn.AllowEdit = False
        colVirIntEnAttenteFrame2GrilleVIR_MODE_REG.OptionsColumn.AllowFocus = False
        colVirIntEnAttenteFrame2GrilleVIR_MODE_REG.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_MODE_REG.OptionsColumn.AllowIncrementalSearch = False
        colVirIntEnAttenteFrame2GrilleVIR_MODE_REG.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_MODE_REG.OptionsColumn.AllowMove = False
        colVirIntEnAttenteFrame2GrilleVIR_MODE_REG.OptionsColumn.AllowSize = False
        colVirIntEnAttenteFrame2GrilleVIR_MODE_REG.OptionsColumn.FixedWidth = True
        colVirIntEnAttenteFrame2GrilleVIR_MODE_REG.OptionsColumn.ReadOnly = True
        colVirIntEnAttenteFrame2GrilleVIR_MODE_REG.OptionsColumn.ShowCaption = False
        colVirIntEnAttenteFrame2GrilleVIR_MODE_REG.OptionsColumn.ShowInCustomizationForm = False
        colVirIntEnAttenteFrame2GrilleVIR_MODE_REG.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirIntEnAttenteFrame2GrilleVIR_MOTIF1
        '
        colVirIntEnAttenteFrame2GrilleVIR_MOTIF1.Caption = "VIR_MOTIF1"
        ' VIR_MOTIF1 to VIR_MOTIF4 are four consecutive hidden String columns, at Columns indexes
        ' 16 to 19, and their settings are identical. Code that loops over them by index depends
        ' on the AddRange order above.
        colVirIntEnAttenteFrame2GrilleVIR_MOTIF1.FieldName = "VIR_MOTIF1"
        colVirIntEnAttenteFrame2GrilleVIR_MOTIF1.Name = "colVirIntEnAttenteFrame2GrilleVIR_MOTIF1"
        colVirIntEnAttenteFrame2GrilleVIR_MOTIF1.OptionsColumn.AllowEdit = False
        colVirIntEnAttenteFrame2GrilleVIR_MOTIF1.OptionsColumn.AllowFocus = False
        colVirIntEnAttenteFrame2GrilleVIR_MOTIF1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_MOTIF1.OptionsColumn.AllowIncrementalSearch = False
        colVirIntEnAttenteFrame2GrilleVIR_MOTIF1.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_MOTIF1.OptionsColumn.AllowMove = False
        colVirIntEnAttenteFrame2GrilleVIR_MOTIF1.OptionsColumn.AllowSize = False
        colVirIntEnAttenteFrame2GrilleVIR_MOTIF1.OptionsColumn.FixedWidth = True
        colVirIntEnAttenteFrame2GrilleVIR_MOTIF1.OptionsColumn.ReadOnly = True
        colVirIntEnAttenteFrame2GrilleVIR_MOTIF1.OptionsColumn.ShowCaption = False
        colVirIntEnAttenteFrame2GrilleVIR_MOTIF1.OptionsColumn.ShowInCustomizationForm = False
        colVirIntEnAttenteFrame2GrilleVIR_MOTIF1.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirIntEnAttenteFrame2GrilleVIR_MOTIF2
        '
        colVirIntEnAttenteFrame2GrilleVIR_MOTIF2.Caption = "VIR_MOTIF2"
        ' VIR_MOTIF2 has exactly the settings of VIR_MOTIF1. A change to one member of the group
        ' is normally needed on all four to keep them consistent.
        colVirIntEnAttenteFrame2GrilleVIR_MOTIF2.FieldName = "VIR_MOTIF2"
        colVirIntEnAttenteFrame2GrilleVIR_MOTIF2.Name = "colVirIntEnAttenteFrame2GrilleVIR_MOTIF2"
        colVirIntEnAttenteFrame2GrilleVIR_MOTIF2.OptionsColumn.AllowEdit = False
        colVirIntEnAttenteFrame2GrilleVIR_MOTIF2.OptionsColumn.AllowFocus = False
        colVirIntEnAttenteFrame2GrilleVIR_MOTIF2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_MOTIF2.OptionsColumn.AllowIncrementalSearch = False
        colVirIntEnAttenteFrame2GrilleVIR_MOTIF2.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_MOTIF2.OptionsColumn.AllowMove = False
        colVirIntEnAttenteFrame2GrilleVIR_MOTIF2.OptionsColumn.AllowSize = False
        colVirIntEnAttenteFrame2GrilleVIR_MOTIF2.OptionsColumn.FixedWidth = True
        colVirIntEnAttenteFrame2GrilleVIR_MOTIF2.OptionsColumn.ReadOnly = True
        colVirIntEnAttenteFrame2GrilleVIR_MOTIF2.OptionsColumn.ShowCaption = False
        colVirIntEnAttenteFrame2GrilleVIR_MOTIF2.OptionsColumn.ShowInCustomizationForm = False
        colVirIntEnAttenteFrame2GrilleVIR_MOTIF2.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirIntEnAttenteFrame2GrilleVIR_MOTIF3
        '
        colVirIntEnAttenteFrame2GrilleVIR_MOTIF3.Caption = "VIR_MOTIF3"
        ' VIR_MOTIF3 has the same locked, hidden, captionless String setup as the other motif
        ' columns.
        colVirIntEnAttenteFrame2GrilleVIR_MOTIF3.FieldName = "VIR_MOTIF3"
        colVirIntEnAttenteFrame2GrilleVIR_MOTIF3.Name = "colVirIntEnAttenteFrame2GrilleVIR_MOTIF3"
        colVirIntEnAttenteFrame2GrilleVIR_MOTIF3.OptionsColumn.AllowEdit = False
        colVirIntEnAttenteFrame2GrilleVIR_MOTIF3.OptionsColumn.AllowFocus = False
        colVirIntEnAttenteFrame2GrilleVIR_MOTIF3.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_MOTIF3.OptionsColumn.AllowIncrementalSearch = False
        colVirIntEnAttenteFrame2GrilleVIR_MOTIF3.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_MOTIF3.OptionsColumn.AllowMove = False
        colVirIntEnAttenteFrame2GrilleVIR_MOTIF3.OptionsColumn.AllowSize = False
        colVirIntEnAttenteFrame2GrilleVIR_MOTIF3.OptionsColumn.FixedWidth = True
        colVirIntEnAttenteFrame2GrilleVIR_MOTIF3.OptionsColumn.ReadOnly = True
        colVirIntEnAttenteFrame2GrilleVIR_MOTIF3.OptionsColumn.ShowCaption = False
        colVirIntEnAttenteFrame2GrilleVIR_MOTIF3.OptionsColumn.ShowInCustomizationForm = False
        colVirIntEnAttenteFrame2GrilleVIR_MOTIF3.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirIntEnAttenteFrame2GrilleVIR_MOTIF4
        '
        colVirIntEnAttenteFrame2GrilleVIR_MOTIF4.Caption = "VIR_MOTIF4"
        ' VIR_MOTIF4 is the last of the motif group, at Columns index 19. VIR_BQE_AD1 follows at
        ' index 20.
        colVirIntEnAttenteFrame2GrilleVIR_MOTIF4.FieldName = "VIR_MOTIF4"
        colVirIntEnAttenteFrame2GrilleVIR_MOTIF4.Name = "colVirIntEnAttenteFrame2GrilleVIR_MOTIF4"
        colVirIntEnAttenteFrame2GrilleVIR_MOTIF4.OptionsColumn.AllowEdit = False
        colVirIntEnAttenteFrame2GrilleVIR_MOTIF4.OptionsColumn.AllowFocus = False
        colVirIntEnAttenteFrame2GrilleVIR_MOTIF4.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_MOTIF4.OptionsColumn.AllowIncrementalSearch = False
        colVirIntEnAttenteFrame2GrilleVIR_MOTIF4.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_MOTIF4.OptionsColumn.AllowMove = False
        colVirIntEnAttenteFrame2GrilleVIR_MOTIF4.OptionsColumn.AllowSize = False
        colVirIntEnAttenteFrame2GrilleVIR_MOTIF4.OptionsColumn.FixedWidth = True
        colVirIntEnAttenteFrame2GrilleVIR_MOTIF4.OptionsColumn.ReadOnly = True
        colVirIntEnAttenteFrame2GrilleVIR_MOTIF4.OptionsColumn.ShowCaption = False
        colVirIntEnAttenteFrame2GrilleVIR_MOTIF4.OptionsColumn.ShowInCustomizationForm = False
        colVirIntEnAttenteFrame2GrilleVIR_MOTIF4.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirIntEnAttenteFrame2GrilleVIR_BQE_AD1
        '
        colVirIntEnAttenteFrame2GrilleVIR_BQE_AD1.Caption = "VIR_BQE_AD1"
        ' VIR_BQE_AD1 to AD3 are three hidden String columns at Columns indexes 20 to 22. Together
        ' with VIR_BQE_BIC and VIR_BQE_CODEPAYS, they make up the hidden fields around the visible
        ' Banque column.
        colVirIntEnAttenteFrame2GrilleVIR_BQE_AD1.FieldName = "VIR_BQE_AD1"
        colVirIntEnAttenteFrame2GrilleVIR_BQE_AD1.Name = "colVirIntEnAttenteFrame2GrilleVIR_BQE_AD1"
        colVirIntEnAttenteFrame2GrilleVIR_BQE_AD1.OptionsColumn.AllowEdit = False
        colVirIntEnAttenteFrame2GrilleVIR_BQE_AD1.OptionsColumn.AllowFocus = False
        colVirIntEnAttenteFrame2GrilleVIR_BQE_AD1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_BQE_AD1.OptionsColumn.AllowIncrementalSearch = False
        colVirIntEnAttenteFrame2GrilleVIR_BQE_AD1.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_BQE_AD1.OptionsColumn.AllowMove = False
        colVirIntEnAttenteFrame2GrilleVIR_BQE_AD1.OptionsColumn.AllowSize = False
        colVirIntEnAttenteFrame2GrilleVIR_BQE_AD1.OptionsColumn.FixedWidth = True
        colVirIntEnAttenteFrame2GrilleVIR_BQE_AD1.OptionsColumn.ReadOnly = True
        colVirIntEnAttenteFrame2GrilleVIR_BQE_AD1.OptionsColumn.ShowCaption = False
        colVirIntEnAttenteFrame2GrilleVIR_BQE_AD1.OptionsColumn.ShowInCustomizationForm = False
        colVirIntEnAttenteFrame2GrilleVIR_BQE_AD1.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirIntEnAttenteFrame2GrilleVIR_BQE_AD2
        '
        colVirIntEnAttenteFrame2GrilleVIR_BQE_AD2.Caption = "VIR_BQE_AD2"
        ' VIR_BQE_AD2 copies VIR_BQE_AD1's settings exactly, including FixedWidth and AllowFocus
        ' False, which the later VIR_BQEINTERMEDIAIRE address columns do not set.
        colVirIntEnAttenteFrame2GrilleVIR_BQE_AD2.FieldName = "VIR_BQE_AD2"
        colVirIntEnAttenteFrame2GrilleVIR_BQE_AD2.Name = "colVirIntEnAttenteFrame2GrilleVIR_BQE_AD2"
        colVirIntEnAttenteFrame2GrilleVIR_BQE_AD2.OptionsColumn.AllowEdit = False
        colVirIntEnAttenteFrame2GrilleVIR_BQE_AD2.OptionsColumn.AllowFocus = False
        colVirIntEnAttenteFrame2GrilleVIR_BQE_AD2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_BQE_AD2.OptionsColumn.AllowIncrementalSearch = False
        colVirIntEnAttenteFrame2GrilleVIR_BQE_AD2.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_BQE_AD2.OptionsColumn.AllowMove = False
        colVirIntEnAttenteFrame2GrilleVIR_BQE_AD2.OptionsColumn.AllowSize = False
        colVirIntEnAttenteFrame2GrilleVIR_BQE_AD2.OptionsColumn.FixedWidth = True
        colVirIntEnAttenteFrame2GrilleVIR_BQE_AD2.OptionsColumn.ReadOnly = True
        colVirIntEnAttenteFrame2GrilleVIR_BQE_AD2.OptionsColumn.ShowCaption = False
        colVirIntEnAttenteFrame2GrilleVIR_BQE_AD2.OptionsColumn.ShowInCustomizationForm = False
        colVirIntEnAttenteFrame2GrilleVIR_BQE_AD2.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirIntEnAttenteFrame2GrilleVIR_BQE_AD3
        '
        colVirIntEnAttenteFrame2GrilleVIR_BQE_AD3.Caption = "VIR_BQE_AD3"
        ' VIR_BQE_AD3 closes the bank address group and has no caption, no focus and no entry in
        ' the customization form.
        colVirIntEnAttenteFrame2GrilleVIR_BQE_AD3.FieldName = "VIR_BQE_AD3"
        colVirIntEnAttenteFrame2GrilleVIR_BQE_AD3.Name = "colVirIntEnAttenteFrame2GrilleVIR_BQE_AD3"
        colVirIntEnAttenteFrame2GrilleVIR_BQE_AD3.OptionsColumn.AllowEdit = False
        colVirIntEnAttenteFrame2GrilleVIR_BQE_AD3.OptionsColumn.AllowFocus = False
        colVirIntEnAttenteFrame2GrilleVIR_BQE_AD3.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_BQE_AD3.OptionsColumn.AllowIncrementalSearch = False
        colVirIntEnAttenteFrame2GrilleVIR_BQE_AD3.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_BQE_AD3.OptionsColumn.AllowMove = False
        colVirIntEnAttenteFrame2GrilleVIR_BQE_AD3.OptionsColumn.AllowSize = False
        colVirIntEnAttenteFrame2GrilleVIR_BQE_AD3.OptionsColumn.FixedWidth = True
        colVirIntEnAttenteFrame2GrilleVIR_BQE_AD3.OptionsColumn.ReadOnly = True
        colVirIntEnAttenteFrame2GrilleVIR_BQE_AD3.OptionsColumn.ShowCaption = False
        colVirIntEnAttenteFrame2GrilleVIR_BQE_AD3.OptionsColumn.ShowInCustomizationForm = False
        colVirIntEnAttenteFrame2GrilleVIR_BQE_AD3.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirIntEnAttenteFrame2GrilleVIR_BQE_BIC
        '
        colVirIntEnAttenteFrame2GrilleVIR_BQE_BIC.Caption = "VIR_BQE_BIC"
        ' VIR_BQE_BIC is a hidden String column. The parallel VIR_BQEINTERMEDIAIRE_BIC further
        ' down belongs to the second hidden run and so can take focus if code ever shows it.
        colVirIntEnAttenteFrame2GrilleVIR_BQE_BIC.FieldName = "VIR_BQE_BIC"
        colVirIntEnAttenteFrame2GrilleVIR_BQE_BIC.Name = "colVirIntEnAttenteFrame2GrilleVIR_BQE_BIC"
        colVirIntEnAttenteFrame2GrilleVIR_BQE_BIC.OptionsColumn.AllowEdit = False
        colVirIntEnAttenteFrame2GrilleVIR_BQE_BIC.OptionsColumn.AllowFocus = False
        colVirIntEnAttenteFrame2GrilleVIR_BQE_BIC.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_BQE_BIC.OptionsColumn.AllowIncrementalSearch = False
        colVirIntEnAttenteFrame2GrilleVIR_BQE_BIC.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_BQE_BIC.OptionsColumn.AllowMove = False
        colVirIntEnAttenteFrame2GrilleVIR_BQE_BIC.OptionsColumn.AllowSize = False
        colVirIntEnAttenteFrame2GrilleVIR_BQE_BIC.OptionsColumn.FixedWidth = True
        colVirIntEnAttenteFrame2GrilleVIR_BQE_BIC.OptionsColumn.ReadOnly = True
        colVirIntEnAttenteFrame2GrilleVIR_BQE_BIC.OptionsColumn.ShowCaption = False
        colVirIntEnAttenteFrame2GrilleVIR_BQE_BIC.OptionsColumn.ShowInCustomizationForm = False
        colVirIntEnAttenteFrame2GrilleVIR_BQE_BIC.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirIntEnAttenteFrame2GrilleVIR_BQE_CODEPAYS
        '
        colVirIntEnAttenteFrame2GrilleVIR_BQE_CODEPAYS.Caption = "VIR_BQE_CODEPAYS"
        ' VIR_BQE_CODEPAYS is the bank's country-code field, typed String and hidden like the
        ' other country-code columns.
        colVirIntEnAttenteFrame2GrilleVIR_BQE_CODEPAYS.FieldName = "VIR_BQE_CODEPAYS"
        colVirIntEnAttenteFrame2GrilleVIR_BQE_CODEPAYS.Name = "colVirIntEnAttenteFrame2GrilleVIR_BQE_CODEPAYS"
        colVirIntEnAttenteFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.AllowEdit = False
        colVirIntEnAttenteFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.AllowFocus = False
        colVirIntEnAttenteFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.AllowIncrementalSearch = False
        colVirIntEnAttenteFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.AllowMove = False
        colVirIntEnAttenteFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.AllowSize = False
        colVirIntEnAttenteFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.FixedWidth = True
        colVirIntEnAttenteFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.ReadOnly = True
        colVirIntEnAttenteFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.ShowCaption = False
        colVirIntEnAttenteFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.ShowInCustomizationForm = False
        colVirIntEnAttenteFrame2GrilleVIR_BQE_CODEPAYS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirIntEnAttenteFrame2GrilleVIR_AD1
        '
        colVirIntEnAttenteFrame2GrilleVIR_AD1.Caption = "VIR_AD1"
        ' VIR_AD1 to VIR_AD3 are three hidden String columns at Columns indexes 25 to 27. They are
        ' the last columns to carry FixedWidth and AllowFocus False; VIR_DEVISE follows.
        colVirIntEnAttenteFrame2GrilleVIR_AD1.FieldName = "VIR_AD1"
        colVirIntEnAttenteFrame2GrilleVIR_AD1.Name = "colVirIntEnAttenteFrame2GrilleVIR_AD1"
        colVirIntEnAttenteFrame2GrilleVIR_AD1.OptionsColumn.AllowEdit = False
        colVirIntEnAttenteFrame2GrilleVIR_AD1.OptionsColumn.AllowFocus = False
        colVirIntEnAttenteFrame2GrilleVIR_AD1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_AD1.OptionsColumn.AllowIncrementalSearch = False
        colVirIntEnAttenteFrame2GrilleVIR_AD1.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_AD1.OptionsColumn.AllowMove = False
        colVirIntEnAttenteFrame2GrilleVIR_AD1.OptionsColumn.AllowSize = False
        colVirIntEnAttenteFrame2GrilleVIR_AD1.OptionsColumn.FixedWidth = True
        colVirIntEnAttenteFrame2GrilleVIR_AD1.OptionsColumn.ReadOnly = True
        colVirIntEnAttenteFrame2GrilleVIR_AD1.OptionsColumn.ShowCaption = False
        colVirIntEnAttenteFrame2GrilleVIR_AD1.OptionsColumn.ShowInCustomizationForm = False
        colVirIntEnAttenteFrame2GrilleVIR_AD1.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirIntEnAttenteFrame2GrilleVIR_AD2
        '
        colVirIntEnAttenteFrame2GrilleVIR_AD2.Caption = "VIR_AD2"
        ' VIR_AD2 shares every setting with VIR_AD1 and VIR_AD3.
        colVirIntEnAttenteFrame2GrilleVIR_AD2.FieldName = "VIR_AD2"
        colVirIntEnAttenteFrame2GrilleVIR_AD2.Name = "colVirIntEnAttenteFrame2GrilleVIR_AD2"
        colVirIntEnAttenteFrame2GrilleVIR_AD2.OptionsColumn.AllowEdit = False
        colVirIntEnAttenteFrame2GrilleVIR_AD2.OptionsColumn.AllowFocus = False
        colVirIntEnAttenteFrame2GrilleVIR_AD2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_AD2.OptionsColumn.AllowIncrementalSearch = False
        colVirIntEnAttenteFrame2GrilleVIR_AD2.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_AD2.OptionsColumn.AllowMove = False
        colVirIntEnAttenteFrame2GrilleVIR_AD2.OptionsColumn.AllowSize = False
        colVirIntEnAttenteFrame2GrilleVIR_AD2.OptionsColumn.FixedWidth = True
        colVirIntEnAttenteFrame2GrilleVIR_AD2.OptionsColumn.ReadOnly = True
        colVirIntEnAttenteFrame2GrilleVIR_AD2.OptionsColumn.ShowCaption = False
        colVirIntEnAttenteFrame2GrilleVIR_AD2.OptionsColumn.ShowInCustomizationForm = False
        colVirIntEnAttenteFrame2GrilleVIR_AD2.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirIntEnAttenteFrame2GrilleVIR_AD3
        '
        colVirIntEnAttenteFrame2GrilleVIR_AD3.Caption = "VIR_AD3"
        ' VIR_AD3 ends the first run of fully locked hidden columns. After it, VIR_DEVISE is
        ' visible, and the columns from VIR_RC1 on use a shorter set of locks.
        colVirIntEnAttenteFrame2GrilleVIR_AD3.FieldName = "VIR_AD3"
        colVirIntEnAttenteFrame2GrilleVIR_AD3.Name = "colVirIntEnAttenteFrame2GrilleVIR_AD3"
        colVirIntEnAttenteFrame2GrilleVIR_AD3.OptionsColumn.AllowEdit = False
        colVirIntEnAttenteFrame2GrilleVIR_AD3.OptionsColumn.AllowFocus = False
        colVirIntEnAttenteFrame2GrilleVIR_AD3.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_AD3.OptionsColumn.AllowIncrementalSearch = False
        colVirIntEnAttenteFrame2GrilleVIR_AD3.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_AD3.OptionsColumn.AllowMove = False
        colVirIntEnAttenteFrame2GrilleVIR_AD3.OptionsColumn.AllowSize = False
        colVirIntEnAttenteFrame2GrilleVIR_AD3.OptionsColumn.FixedWidth = True
        colVirIntEnAttenteFrame2GrilleVIR_AD3.OptionsColumn.ReadOnly = True
        colVirIntEnAttenteFrame2GrilleVIR_AD3.OptionsColumn.ShowCaption = False
        colVirIntEnAttenteFrame2GrilleVIR_AD3.OptionsColumn.ShowInCustomizationForm = False
        colVirIntEnAttenteFrame2GrilleVIR_AD3.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirIntEnAttenteFrame2GrilleVIR_DEVISE
        '
        colVirIntEnAttenteFrame2GrilleVIR_DEVISE.Caption = "Devise"
        ' Devise is visible at position 4 with a fixed 60-pixel design width and a 60-pixel floor.
        ' Unlike every other column, it sets none of the OptionsColumn flags, so users may move,
        ' resize, group and focus it. It stays read-only only because the view itself is not
        ' editable.
        colVirIntEnAttenteFrame2GrilleVIR_DEVISE.FieldName = "VIR_DEVISE"
        colVirIntEnAttenteFrame2GrilleVIR_DEVISE.MinWidth = 60
        colVirIntEnAttenteFrame2GrilleVIR_DEVISE.Name = "colVirIntEnAttenteFrame2GrilleVIR_DEVISE"
        colVirIntEnAttenteFrame2GrilleVIR_DEVISE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colVirIntEnAttenteFrame2GrilleVIR_DEVISE.Visible = True
        colVirIntEnAttenteFrame2GrilleVIR_DEVISE.VisibleIndex = 4
        colVirIntEnAttenteFrame2GrilleVIR_DEVISE.Width = 60
        '
        'colVirIntEnAttenteFrame2GrilleVIR_RC1
        '
        colVirIntEnAttenteFrame2GrilleVIR_RC1.Caption = "VIR_RC1"
        ' VIR_RC1 begins the hidden columns that omit AllowFocus False and FixedWidth. If code
        ' made one visible, it could receive keyboard focus and would be resized with the others
        ' under automatic column width.
        colVirIntEnAttenteFrame2GrilleVIR_RC1.FieldName = "VIR_RC1"
        colVirIntEnAttenteFrame2GrilleVIR_RC1.Name = "colVirIntEnAttenteFrame2GrilleVIR_RC1"
        colVirIntEnAttenteFrame2GrilleVIR_RC1.OptionsColumn.AllowEdit = False
        colVirIntEnAttenteFrame2GrilleVIR_RC1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_RC1.OptionsColumn.AllowIncrementalSearch = False
        colVirIntEnAttenteFrame2GrilleVIR_RC1.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_RC1.OptionsColumn.AllowMove = False
        colVirIntEnAttenteFrame2GrilleVIR_RC1.OptionsColumn.AllowSize = False
        colVirIntEnAttenteFrame2GrilleVIR_RC1.OptionsColumn.ReadOnly = True
        colVirIntEnAttenteFrame2GrilleVIR_RC1.OptionsColumn.ShowCaption = False
        colVirIntEnAttenteFrame2GrilleVIR_RC1.OptionsColumn.ShowInCustomizationForm = False
        colVirIntEnAttenteFrame2GrilleVIR_RC1.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirIntEnAttenteFrame2GrilleVIR_RC2
        '
        colVirIntEnAttenteFrame2GrilleVIR_RC2.Caption = "VIR_RC2"
        ' VIR_RC2 has the same shorter lock set as VIR_RC1: read-only, captionless, unmovable,
        ' unsizable and absent from the customization form.
        colVirIntEnAttenteFrame2GrilleVIR_RC2.FieldName = "VIR_RC2"
        colVirIntEnAttenteFrame2GrilleVIR_RC2.Name = "colVirIntEnAttenteFrame2GrilleVIR_RC2"
        colVirIntEnAttenteFrame2GrilleVIR_RC2.OptionsColumn.AllowEdit = False
        colVirIntEnAttenteFrame2GrilleVIR_RC2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_RC2.OptionsColumn.AllowIncrementalSearch = False
        colVirIntEnAttenteFrame2GrilleVIR_RC2.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_RC2.OptionsColumn.AllowMove = False
        colVirIntEnAttenteFrame2GrilleVIR_RC2.OptionsColumn.AllowSize = False
        colVirIntEnAttenteFrame2GrilleVIR_RC2.OptionsColumn.ReadOnly = True
        colVirIntEnAttenteFrame2GrilleVIR_RC2.OptionsColumn.ShowCaption = False
        colVirIntEnAttenteFrame2GrilleVIR_RC2.OptionsColumn.ShowInCustomizationForm = False
        colVirIntEnAttenteFrame2GrilleVIR_RC2.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirIntEnAttenteFrame2GrilleVIR_RC3
        '
        colVirIntEnAttenteFrame2GrilleVIR_RC3.Caption = "VIR_RC3"
        ' VIR_RC3 matches VIR_RC1 and VIR_RC2. Its UnboundType is written without brackets, which
        ' the compiler treats the same as [String].
        colVirIntEnAttenteFrame2GrilleVIR_RC3.FieldName = "VIR_RC3"
        colVirIntEnAttenteFrame2GrilleVIR_RC3.Name = "colVirIntEnAttenteFrame2GrilleVIR_RC3"
        colVirIntEnAttenteFrame2GrilleVIR_RC3.OptionsColumn.AllowEdit = False
        colVirIntEnAttenteFrame2GrilleVIR_RC3.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_RC3.OptionsColumn.AllowIncrementalSearch = False
        colVirIntEnAttenteFrame2GrilleVIR_RC3.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_RC3.OptionsColumn.AllowMove = False
        colVirIntEnAttenteFrame2GrilleVIR_RC3.OptionsColumn.AllowSize = False
        colVirIntEnAttenteFrame2GrilleVIR_RC3.OptionsColumn.ReadOnly = True
        colVirIntEnAttenteFrame2GrilleVIR_RC3.OptionsColumn.ShowCaption = False
        colVirIntEnAttenteFrame2GrilleVIR_RC3.OptionsColumn.ShowInCustomizationForm = False
        colVirIntEnAttenteFrame2GrilleVIR_RC3.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colVirIntEnAttenteFrame2GrilleVIR_REF_CONTRAT
        '
        colVirIntEnAttenteFrame2GrilleVIR_REF_CONTRAT.Caption = "VIR_REF_CONTRAT"
        ' Unlike the columns around it, VIR_REF_CONTRAT sets no UnboundType, so it keeps the
        ' default Bound setting and takes its value type from the data source field of that name.
        colVirIntEnAttenteFrame2GrilleVIR_REF_CONTRAT.FieldName = "VIR_REF_CONTRAT"
        colVirIntEnAttenteFrame2GrilleVIR_REF_CONTRAT.Name = "colVirIntEnAttenteFrame2GrilleVIR_REF_CONTRAT"
        colVirIntEnAttenteFrame2GrilleVIR_REF_CONTRAT.OptionsColumn.AllowEdit = False
        colVirIntEnAttenteFrame2GrilleVIR_REF_CONTRAT.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_REF_CONTRAT.OptionsColumn.AllowIncrementalSearch = False
        colVirIntEnAttenteFrame2GrilleVIR_REF_CONTRAT.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_REF_CONTRAT.OptionsColumn.AllowMove = False
        colVirIntEnAttenteFrame2GrilleVIR_REF_CONTRAT.OptionsColumn.AllowSize = False
        colVirIntEnAttenteFrame2GrilleVIR_REF_CONTRAT.OptionsColumn.ReadOnly = True
        colVirIntEnAttenteFrame2GrilleVIR_REF_CONTRAT.OptionsColumn.ShowCaption = False
        colVirIntEnAttenteFrame2GrilleVIR_REF_CONTRAT.OptionsColumn.ShowInCustomizationForm = False
        '
        'colVirIntEnAttenteFrame2GrilleVIR_DATE_ACHAT
        '
        colVirIntEnAttenteFrame2GrilleVIR_DATE_ACHAT.Caption = "VIR_DATE_ACHAT"
        ' VIR_DATE_ACHAT is hidden but typed DateTime, so code that sorts or compares it through
        ' the view works on date values. That differs from VIR_DATE_QUALIF below, which is typed
        ' String.
        colVirIntEnAttenteFrame2GrilleVIR_DATE_ACHAT.FieldName = "VIR_DATE_ACHAT"
        colVirIntEnAttenteFrame2GrilleVIR_DATE_ACHAT.Name = "colVirIntEnAttenteFrame2GrilleVIR_DATE_ACHAT"
        colVirIntEnAttenteFrame2GrilleVIR_DATE_ACHAT.OptionsColumn.AllowEdit = False
        colVirIntEnAttenteFrame2GrilleVIR_DATE_ACHAT.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_DATE_ACHAT.OptionsColumn.AllowIncrementalSearch = False
        colVirIntEnAttenteFrame2GrilleVIR_DATE_ACHAT.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_DATE_ACHAT.OptionsColumn.AllowMove = False
        colVirIntEnAttenteFrame2GrilleVIR_DATE_ACHAT.OptionsColumn.AllowSize = False
        colVirIntEnAttenteFrame2GrilleVIR_DATE_ACHAT.OptionsColumn.ReadOnly = True
        colVirIntEnAttenteFrame2GrilleVIR_DATE_ACHAT.OptionsColumn.ShowCaption = False
        colVirIntEnAttenteFrame2GrilleVIR_DATE_ACHAT.OptionsColumn.ShowInCustomizationForm = False
        colVirIntEnAttenteFrame2GrilleVIR_DATE_ACHAT.UnboundType = DevExpress.Data.UnboundColumnType.[DateTime]
        '
        'colVirIntEnAttenteFrame2GrilleVIR_TAUX
        '
        colVirIntEnAttenteFrame2GrilleVIR_TAUX.Caption = "VIR_TAUX"
        ' VIR_TAUX is typed Decimal like the visible amount. It has no DisplayFormat, so the grid
        ' would show it with the type's default formatting if it were ever made visible.
        colVirIntEnAttenteFrame2GrilleVIR_TAUX.FieldName = "VIR_TAUX"
        colVirIntEnAttenteFrame2GrilleVIR_TAUX.Name = "colVirIntEnAttenteFrame2GrilleVIR_TAUX"
        colVirIntEnAttenteFrame2GrilleVIR_TAUX.OptionsColumn.AllowEdit = False
        colVirIntEnAttenteFrame2GrilleVIR_TAUX.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_TAUX.OptionsColumn.AllowIncrementalSearch = False
        colVirIntEnAttenteFrame2GrilleVIR_TAUX.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_TAUX.OptionsColumn.AllowMove = False
        colVirIntEnAttenteFrame2GrilleVIR_TAUX.OptionsColumn.AllowSize = False
        colVirIntEnAttenteFrame2GrilleVIR_TAUX.OptionsColumn.ReadOnly = True
        colVirIntEnAttenteFrame2GrilleVIR_TAUX.OptionsColumn.ShowCaption = False
        colVirIntEnAttenteFrame2GrilleVIR_TAUX.OptionsColumn.ShowInCustomizationForm = False
        colVirIntEnAttenteFrame2GrilleVIR_TAUX.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        '
        'colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_NOM
        '
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_NOM.Caption = "VIR_BQEINTERMEDIAIRE_NOM"
        ' VIR_BQEINTERMEDIAIRE_NOM starts a hidden group that mirrors the VIR_BQE_ fields: name,
        ' BIC, country and three address lines, at Columns indexes 35 to 40.
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_NOM.FieldName = "VIR_BQEINTERMEDIAIRE_NOM"
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_NOM.Name = "colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_NOM"
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_NOM.OptionsColumn.AllowEdit = False
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_NOM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_NOM.OptionsColumn.AllowIncrementalSearch = False
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_NOM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_NOM.OptionsColumn.AllowMove = False
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_NOM.OptionsColumn.AllowSize = False
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_NOM.OptionsColumn.ReadOnly = True
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_NOM.OptionsColumn.ShowCaption = False
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_NOM.OptionsColumn.ShowInCustomizationForm = False
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_NOM.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_BIC
        '
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_BIC.Caption = "VIR_BQEINTERMEDIAIRE_BIC"
        ' VIR_BQEINTERMEDIAIRE_BIC is a hidden String column with the shorter lock set used from
        ' VIR_RC1 onward.
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_BIC.FieldName = "VIR_BQEINTERMEDIAIRE_BIC"
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_BIC.Name = "colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_BIC"
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_BIC.OptionsColumn.AllowEdit = False
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_BIC.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_BIC.OptionsColumn.AllowIncrementalSearch = False
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_BIC.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_BIC.OptionsColumn.AllowMove = False
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_BIC.OptionsColumn.AllowSize = False
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_BIC.OptionsColumn.ReadOnly = True
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_BIC.OptionsColumn.ShowCaption = False
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_BIC.OptionsColumn.ShowInCustomizationForm = False
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_BIC.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_PAYS
        '
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_PAYS.Caption = "VIR_BQEINTERMEDIAIRE_PAYS"
        ' VIR_BQEINTERMEDIAIRE_PAYS is another country field typed String. Its name ends in PAYS,
        ' not CODEPAYS, so code looking up country columns by name pattern must allow for both
        ' spellings.
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_PAYS.FieldName = "VIR_BQEINTERMEDIAIRE_PAYS"
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_PAYS.Name = "colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_PAYS"
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_PAYS.OptionsColumn.AllowEdit = False
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_PAYS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_PAYS.OptionsColumn.AllowIncrementalSearch = False
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_PAYS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_PAYS.OptionsColumn.AllowMove = False
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_PAYS.OptionsColumn.AllowSize = False
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_PAYS.OptionsColumn.ReadOnly = True
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_PAYS.OptionsColumn.ShowCaption = False
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_PAYS.OptionsColumn.ShowInCustomizationForm = False
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_PAYS.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD1
        '
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD1.Caption = "VIR_BQEINTERMEDIAIRE_AD1"
        ' VIR_BQEINTERMEDIAIRE_AD1 to AD3 follow the same three-line pattern as VIR_BQE_AD1 to AD3
        ' and VIR_AD1 to AD3.
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD1.FieldName = "VIR_BQEINTERMEDIAIRE_AD1"
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD1.Name = "colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD1"
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD1.OptionsColumn.AllowEdit = False
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD1.OptionsColumn.AllowIncrementalSearch = False
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD1.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD1.OptionsColumn.AllowMove = False
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD1.OptionsColumn.AllowSize = False
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD1.OptionsColumn.ReadOnly = True
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD1.OptionsColumn.ShowCaption = False
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD1.OptionsColumn.ShowInCustomizationForm = False
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD1.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD2
        '
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD2.Caption = "VIR_BQEINTERMEDIAIRE_AD2"
        ' VIR_BQEINTERMEDIAIRE_AD2 has the same settings as AD1 and AD3.
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD2.FieldName = "VIR_BQEINTERMEDIAIRE_AD2"
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD2.Name = "colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD2"
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD2.OptionsColumn.AllowEdit = False
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD2.OptionsColumn.AllowIncrementalSearch = False
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD2.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD2.OptionsColumn.AllowMove = False
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD2.OptionsColumn.AllowSize = False
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD2.OptionsColumn.ReadOnly = True
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD2.OptionsColumn.ShowCaption = False
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD2.OptionsColumn.ShowInCustomizationForm = False
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD2.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD3
        '
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD3.Caption = "VIR_BQEINTERMEDIAIRE_AD3"
        ' VIR_BQEINTERMEDIAIRE_AD3 closes the group at Columns index 40, and the VIR_FRAIS_ fields
        ' follow.
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD3.FieldName = "VIR_BQEINTERMEDIAIRE_AD3"
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD3.Name = "colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD3"
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD3.OptionsColumn.AllowEdit = False
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD3.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD3.OptionsColumn.AllowIncrementalSearch = False
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD3.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD3.OptionsColumn.AllowMove = False
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD3.OptionsColumn.AllowSize = False
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD3.OptionsColumn.ReadOnly = True
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD3.OptionsColumn.ShowCaption = False
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD3.OptionsColumn.ShowInCustomizationForm = False
        colVirIntEnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD3.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colVirIntEnAttenteFrame2GrilleVIR_FRAIS_INTITULE
        '
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_INTITULE.Caption = "VIR_FRAIS_INTITULE"
        ' VIR_FRAIS_INTITULE starts six hidden VIR_FRAIS_ columns at indexes 41 to 46. All are
        ' String except VIR_FRAIS_NBDECIMALE, which is Integer.
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_INTITULE.FieldName = "VIR_FRAIS_INTITULE"
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_INTITULE.Name = "colVirIntEnAttenteFrame2GrilleVIR_FRAIS_INTITULE"
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_INTITULE.OptionsColumn.AllowEdit = False
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_INTITULE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_INTITULE.OptionsColumn.AllowIncrementalSearch = False
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_INTITULE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_INTITULE.OptionsColumn.AllowMove = False
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_INTITULE.OptionsColumn.AllowSize = False
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_INTITULE.OptionsColumn.ReadOnly = True
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_INTITULE.OptionsColumn.ShowCaption = False
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_INTITULE.OptionsColumn.ShowInCustomizationForm = False
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_INTITULE.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colVirIntEnAttenteFrame2GrilleVIR_FRAIS_DEVISE
        '
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_DEVISE.Caption = "VIR_FRAIS_DEVISE"
        ' VIR_FRAIS_DEVISE is hidden, while the main VIR_DEVISE column is visible. The two share
        ' no settings beyond AllowEdit behaviour.
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_DEVISE.FieldName = "VIR_FRAIS_DEVISE"
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_DEVISE.Name = "colVirIntEnAttenteFrame2GrilleVIR_FRAIS_DEVISE"
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_DEVISE.OptionsColumn.AllowEdit = False
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_DEVISE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_DEVISE.OptionsColumn.AllowIncrementalSearch = False
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_DEVISE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_DEVISE.OptionsColumn.AllowMove = False
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_DEVISE.OptionsColumn.AllowSize = False
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_DEVISE.OptionsColumn.ReadOnly = True
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_DEVISE.OptionsColumn.ShowCaption = False
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_DEVISE.OptionsColumn.ShowInCustomizationForm = False
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_DEVISE.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colVirIntEnAttenteFrame2GrilleVIR_FRAIS_CODE_PAYS
        '
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_CODE_PAYS.Caption = "VIR_FRAIS_CODE_PAYS"
        ' VIR_FRAIS_CODE_PAYS spells its country suffix with an underscore, unlike
        ' VIR_BQE_CODEPAYS and VIR_BENEF_CODEPAYS. Field-name lookups must use the exact form.
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_CODE_PAYS.FieldName = "VIR_FRAIS_CODE_PAYS"
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_CODE_PAYS.Name = "colVirIntEnAttenteFrame2GrilleVIR_FRAIS_CODE_PAYS"
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_CODE_PAYS.OptionsColumn.AllowEdit = False
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_CODE_PAYS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_CODE_PAYS.OptionsColumn.AllowIncrementalSearch = False
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_CODE_PAYS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_CODE_PAYS.OptionsColumn.AllowMove = False
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_CODE_PAYS.OptionsColumn.AllowSize = False
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_CODE_PAYS.OptionsColumn.ReadOnly = True
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_CODE_PAYS.OptionsColumn.ShowCaption = False
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_CODE_PAYS.OptionsColumn.ShowInCustomizationForm = False
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_CODE_PAYS.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colVirIntEnAttenteFrame2GrilleVIR_FRAIS_NBDECIMALE
        '
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_NBDECIMALE.Caption = "VIR_FRAIS_NBDECIMALE"
        ' VIR_FRAIS_NBDECIMALE is typed Integer, so a sort on it orders 2 before 10, where text
        ' ordering would put "10" first.
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_NBDECIMALE.FieldName = "VIR_FRAIS_NBDECIMALE"
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_NBDECIMALE.Name = "colVirIntEnAttenteFrame2GrilleVIR_FRAIS_NBDECIMALE"
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_NBDECIMALE.OptionsColumn.AllowEdit = False
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_NBDECIMALE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_NBDECIMALE.OptionsColumn.AllowIncrementalSearch = False
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_NBDECIMALE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_NBDECIMALE.OptionsColumn.AllowMove = False
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_NBDECIMALE.OptionsColumn.AllowSize = False
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_NBDECIMALE.OptionsColumn.ReadOnly = True
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_NBDECIMALE.OptionsColumn.ShowCaption = False
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_NBDECIMALE.OptionsColumn.ShowInCustomizationForm = False
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_NBDECIMALE.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        '
        'colVirIntEnAttenteFrame2GrilleVIR_FRAIS_IBAN
        '
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_IBAN.Caption = "VIR_FRAIS_IBAN"
        ' VIR_FRAIS_IBAN is the third IBAN-related column after VIR_IBAN and before
        ' VIR_IBAN_FORMAT. It is hidden and typed String.
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_IBAN.FieldName = "VIR_FRAIS_IBAN"
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_IBAN.Name = "colVirIntEnAttenteFrame2GrilleVIR_FRAIS_IBAN"
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_IBAN.OptionsColumn.AllowEdit = False
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_IBAN.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_IBAN.OptionsColumn.AllowIncrementalSearch = False
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_IBAN.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_IBAN.OptionsColumn.AllowMove = False
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_IBAN.OptionsColumn.AllowSize = False
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_IBAN.OptionsColumn.ReadOnly = True
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_IBAN.OptionsColumn.ShowCaption = False
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_IBAN.OptionsColumn.ShowInCustomizationForm = False
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_IBAN.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colVirIntEnAttenteFrame2GrilleVIR_FRAIS_TYPE
        '
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_TYPE.Caption = "VIR_FRAIS_TYPE"
        ' VIR_FRAIS_TYPE closes the VIR_FRAIS_ group. The general VIR_TYPE column is separate and
        ' comes a little later in the list.
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_TYPE.FieldName = "VIR_FRAIS_TYPE"
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_TYPE.Name = "colVirIntEnAttenteFrame2GrilleVIR_FRAIS_TYPE"
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_TYPE.OptionsColumn.AllowEdit = False
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_TYPE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_TYPE.OptionsColumn.AllowIncrementalSearch = False
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_TYPE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_TYPE.OptionsColumn.AllowMove = False
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_TYPE.OptionsColumn.AllowSize = False
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_TYPE.OptionsColumn.ReadOnly = True
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_TYPE.OptionsColumn.ShowCaption = False
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_TYPE.OptionsColumn.ShowInCustomizationForm = False
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_TYPE.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colVirIntEnAttenteFrame2GrilleVIR_DATE_QUALIF
        '
        colVirIntEnAttenteFrame2GrilleVIR_DATE_QUALIF.Caption = "VIR_DATE_QUALIF"
        ' VIR_DATE_QUALIF is typed String, not DateTime, so any sort or comparison made on it
        ' through the view is textual and depends on how the values are written.
        colVirIntEnAttenteFrame2GrilleVIR_DATE_QUALIF.FieldName = "VIR_DATE_QUALIF"
        colVirIntEnAttenteFrame2GrilleVIR_DATE_QUALIF.Name = "colVirIntEnAttenteFrame2GrilleVIR_DATE_QUALIF"
        colVirIntEnAttenteFrame2GrilleVIR_DATE_QUALIF.OptionsColumn.AllowEdit = False
        colVirIntEnAttenteFrame2GrilleVIR_DATE_QUALIF.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_DATE_QUALIF.OptionsColumn.AllowIncrementalSearch = False
        colVirIntEnAttenteFrame2GrilleVIR_DATE_QUALIF.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_DATE_QUALIF.OptionsColumn.AllowMove = False
        colVirIntEnAttenteFrame2GrilleVIR_DATE_QUALIF.OptionsColumn.AllowSize = False
        colVirIntEnAttenteFrame2GrilleVIR_DATE_QUALIF.OptionsColumn.ReadOnly = True
        colVirIntEnAttenteFrame2GrilleVIR_DATE_QUALIF.OptionsColumn.ShowCaption = False
        colVirIntEnAttenteFrame2GrilleVIR_DATE_QUALIF.OptionsColumn.ShowInCustomizationForm = False
        colVirIntEnAttenteFrame2GrilleVIR_DATE_QUALIF.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colVirIntEnAttenteFrame2GrilleVIR_NBDECIMALE
        '
        colVirIntEnAttenteFrame2GrilleVIR_NBDECIMALE.Caption = "VIR_NBDECIMALE"
        ' VIR_NBDECIMALE is typed Integer like VIR_FRAIS_NBDECIMALE. It has no DisplayFormat, so
        ' any visible rendering would use plain integer text.
        colVirIntEnAttenteFrame2GrilleVIR_NBDECIMALE.FieldName = "VIR_NBDECIMALE"
        colVirIntEnAttenteFrame2GrilleVIR_NBDECIMALE.Name = "colVirIntEnAttenteFrame2GrilleVIR_NBDECIMALE"
        colVirIntEnAttenteFrame2GrilleVIR_NBDECIMALE.OptionsColumn.AllowEdit = False
        colVirIntEnAttenteFrame2GrilleVIR_NBDECIMALE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_NBDECIMALE.OptionsColumn.AllowIncrementalSearch = False
        colVirIntEnAttenteFrame2GrilleVIR_NBDECIMALE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_NBDECIMALE.OptionsColumn.AllowMove = False
        colVirIntEnAttenteFrame2GrilleVIR_NBDECIMALE.OptionsColumn.AllowSize = False
        colVirIntEnAttenteFrame2GrilleVIR_NBDECIMALE.OptionsColumn.ReadOnly = True
        colVirIntEnAttenteFrame2GrilleVIR_NBDECIMALE.OptionsColumn.ShowCaption = False
        colVirIntEnAttenteFrame2GrilleVIR_NBDECIMALE.OptionsColumn.ShowInCustomizationForm = False
        colVirIntEnAttenteFrame2GrilleVIR_NBDECIMALE.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        '
        'colVirIntEnAttenteFrame2GrilleVIR_TYPE
        '
        colVirIntEnAttenteFrame2GrilleVIR_TYPE.Caption = "VIR_TYPE"
        ' VIR_TYPE is a hidden String column at Columns index 49, with the shorter lock set.
        colVirIntEnAttenteFrame2GrilleVIR_TYPE.FieldName = "VIR_TYPE"
        colVirIntEnAttenteFrame2GrilleVIR_TYPE.Name = "colVirIntEnAttenteFrame2GrilleVIR_TYPE"
        colVirIntEnAttenteFrame2GrilleVIR_TYPE.OptionsColumn.AllowEdit = False
        colVirIntEnAttenteFrame2GrilleVIR_TYPE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_TYPE.OptionsColumn.AllowIncrementalSearch = False
        colVirIntEnAttenteFrame2GrilleVIR_TYPE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_TYPE.OptionsColumn.AllowMove = False
        colVirIntEnAttenteFrame2GrilleVIR_TYPE.OptionsColumn.AllowSize = False
        colVirIntEnAttenteFrame2GrilleVIR_TYPE.OptionsColumn.ReadOnly = True
        colVirIntEnAttenteFrame2GrilleVIR_TYPE.OptionsColumn.ShowCaption = False
        colVirIntEnAttenteFrame2GrilleVIR_TYPE.OptionsColumn.ShowInCustomizationForm = False
        colVirIntEnAttenteFrame2GrilleVIR_TYPE.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colVirIntEnAttenteFrame2GrilleVIR_IBAN_FORMAT
        '
        colVirIntEnAttenteFrame2GrilleVIR_IBAN_FORMAT.Caption = "VIR_IBAN_FORMAT"
        ' VIR_IBAN_FORMAT is a column of its own next to VIR_IBAN, so code reading one does not
        ' get the other.
        colVirIntEnAttenteFrame2GrilleVIR_IBAN_FORMAT.FieldName = "VIR_IBAN_FORMAT"
        colVirIntEnAttenteFrame2GrilleVIR_IBAN_FORMAT.Name = "colVirIntEnAttenteFrame2GrilleVIR_IBAN_FORMAT"
        colVirIntEnAttenteFrame2GrilleVIR_IBAN_FORMAT.OptionsColumn.AllowEdit = False
        colVirIntEnAttenteFrame2GrilleVIR_IBAN_FORMAT.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_IBAN_FORMAT.OptionsColumn.AllowIncrementalSearch = False
        colVirIntEnAttenteFrame2GrilleVIR_IBAN_FORMAT.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_IBAN_FORMAT.OptionsColumn.AllowMove = False
        colVirIntEnAttenteFrame2GrilleVIR_IBAN_FORMAT.OptionsColumn.AllowSize = False
        colVirIntEnAttenteFrame2GrilleVIR_IBAN_FORMAT.OptionsColumn.ReadOnly = True
        colVirIntEnAttenteFrame2GrilleVIR_IBAN_FORMAT.OptionsColumn.ShowCaption = False
        colVirIntEnAttenteFrame2GrilleVIR_IBAN_FORMAT.OptionsColumn.ShowInCustomizationForm = False
        colVirIntEnAttenteFrame2GrilleVIR_IBAN_FORMAT.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colVirIntEnAttenteFrame2GrilleVIR_MODE_REG_TEXT
        '
        colVirIntEnAttenteFrame2GrilleVIR_MODE_REG_TEXT.Caption = "VIR_MODE_REG_TEXT"
        ' VIR_MODE_REG_TEXT is the String partner of the earlier VIR_MODE_REG column. Only
        ' VIR_MODE_REG carries FixedWidth and AllowFocus False.
        colVirIntEnAttenteFrame2GrilleVIR_MODE_REG_TEXT.FieldName = "VIR_MODE_REG_TEXT"
        colVirIntEnAttenteFrame2GrilleVIR_MODE_REG_TEXT.Name = "colVirIntEnAttenteFrame2GrilleVIR_MODE_REG_TEXT"
        colVirIntEnAttenteFrame2GrilleVIR_MODE_REG_TEXT.OptionsColumn.AllowEdit = False
        colVirIntEnAttenteFrame2GrilleVIR_MODE_REG_TEXT.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_MODE_REG_TEXT.OptionsColumn.AllowIncrementalSearch = False
        colVirIntEnAttenteFrame2GrilleVIR_MODE_REG_TEXT.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_MODE_REG_TEXT.OptionsColumn.AllowMove = False
        colVirIntEnAttenteFrame2GrilleVIR_MODE_REG_TEXT.OptionsColumn.AllowSize = False
        colVirIntEnAttenteFrame2GrilleVIR_MODE_REG_TEXT.OptionsColumn.ReadOnly = True
        colVirIntEnAttenteFrame2GrilleVIR_MODE_REG_TEXT.OptionsColumn.ShowCaption = False
        colVirIntEnAttenteFrame2GrilleVIR_MODE_REG_TEXT.OptionsColumn.ShowInCustomizationForm = False
        colVirIntEnAttenteFrame2GrilleVIR_MODE_REG_TEXT.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colVirIntEnAttenteFrame2GrilleVIR_FRAIS_TEXT
        '
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_TEXT.Caption = "VIR_FRAIS_TEXT"
        ' VIR_FRAIS_TEXT is the String partner of VIR_FRAIS, with the same shorter lock set as
        ' VIR_MODE_REG_TEXT.
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_TEXT.FieldName = "VIR_FRAIS_TEXT"
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_TEXT.Name = "colVirIntEnAttenteFrame2GrilleVIR_FRAIS_TEXT"
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_TEXT.OptionsColumn.AllowEdit = False
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_TEXT.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_TEXT.OptionsColumn.AllowIncrementalSearch = False
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_TEXT.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_TEXT.OptionsColumn.AllowMove = False
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_TEXT.OptionsColumn.AllowSize = False
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_TEXT.OptionsColumn.ReadOnly = True
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_TEXT.OptionsColumn.ShowCaption = False
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_TEXT.OptionsColumn.ShowInCustomizationForm = False
        colVirIntEnAttenteFrame2GrilleVIR_FRAIS_TEXT.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colVirIntEnAttenteFrame2GrilleVIR_REPERE
        '
        colVirIntEnAttenteFrame2GrilleVIR_REPERE.Caption = "Groupe"
        ' VIR_REPERE is the last visible column, at VisibleIndex 8, with the header Groupe and a
        ' 177-pixel design width over a 60-pixel floor. It sets only AllowEdit, so users may move,
        ' resize or group it.
        colVirIntEnAttenteFrame2GrilleVIR_REPERE.FieldName = "VIR_REPERE"
        colVirIntEnAttenteFrame2GrilleVIR_REPERE.MinWidth = 60
        colVirIntEnAttenteFrame2GrilleVIR_REPERE.Name = "colVirIntEnAttenteFrame2GrilleVIR_REPERE"
        colVirIntEnAttenteFrame2GrilleVIR_REPERE.OptionsColumn.AllowEdit = False
        colVirIntEnAttenteFrame2GrilleVIR_REPERE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colVirIntEnAttenteFrame2GrilleVIR_REPERE.Visible = True
        ' Visible indexes run 0 to 8 with no gaps. A new visible column needs the next free index,
        ' or existing indexes must be shifted, so that no two columns claim the same position.
        colVirIntEnAttenteFrame2GrilleVIR_REPERE.VisibleIndex = 8
        colVirIntEnAttenteFrame2GrilleVIR_REPERE.Width = 177
        '
        'colVirIntEnAttenteFrame2GrilleVIR_QUALIFIANT_MONTANT_ORDRE
        '
        colVirIntEnAttenteFrame2GrilleVIR_QUALIFIANT_MONTANT_ORDRE.Caption = "VIR_QUALIFIANT_MONTANT_ORDRE"
        ' VIR_QUALIFIANT_MONTANT_ORDRE is the last entry in Columns, at index 54. It is hidden
        ' with the shorter lock set and typed String.
        colVirIntEnAttenteFrame2GrilleVIR_QUALIFIANT_MONTANT_ORDRE.FieldName = "VIR_QUALIFIANT_MONTANT_ORDRE"
        colVirIntEnAttenteFrame2GrilleVIR_QUALIFIANT_MONTANT_ORDRE.Name = "colVirIntEnAttenteFrame2GrilleVIR_QUALIFIANT_MONTANT_ORDRE"
        colVirIntEnAttenteFrame2GrilleVIR_QUALIFIANT_MONTANT_ORDRE.OptionsColumn.AllowEdit = False
        colVirIntEnAttenteFrame2GrilleVIR_QUALIFIANT_MONTANT_ORDRE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_QUALIFIANT_MONTANT_ORDRE.OptionsColumn.AllowIncrementalSearch = False
        colVirIntEnAttenteFrame2GrilleVIR_QUALIFIANT_MONTANT_ORDRE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colVirIntEnAttenteFrame2GrilleVIR_QUALIFIANT_MONTANT_ORDRE.OptionsColumn.AllowMove = False
        colVirIntEnAttenteFrame2GrilleVIR_QUALIFIANT_MONTANT_ORDRE.OptionsColumn.AllowSize = False
        colVirIntEnAttenteFrame2GrilleVIR_QUALIFIANT_MONTANT_ORDRE.OptionsColumn.ReadOnly = True
        colVirIntEnAttenteFrame2GrilleVIR_QUALIFIANT_MONTANT_ORDRE.OptionsColumn.ShowCaption = False
        colVirIntEnAttenteFrame2GrilleVIR_QUALIFIANT_MONTANT_ORDRE.OptionsColumn.ShowInCustomizationForm = False
        colVirIntEnAttenteFrame2GrilleVIR_QUALIFIANT_MONTANT_ORDRE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'Frame2
        '
        gfrmMainForm.kpFrame2_81.Controls.Add(gcFrame2VirIntEnAttente)
        ' The grid was added to the panel just above, while the panel's layout was still suspended
        ' and all three objects were still in initialization, so docking and the first full
        ' refresh happen together. EndInit runs in the same order as BeginInit: control, then
        ' view, then editor.
        CType(gcFrame2VirIntEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        ' The view's EndInit applies its column settings and the VIR_EXECUTION sort in one step,
        ' now that the view is linked to its control.
        CType(gvFrame2VirIntEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        ' The editor's EndInit comes after the view's, so the IMAGE column's ColumnEdit already
        ' points at a registered repository item when the editor finishes initializing.
        CType(RIICBVirIntEnAttenteFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) releases the suspension started at the top and performs the pending
        ' layout immediately. This is when Dock Fill sizes the grid to the panel. With False, the
        ' grid would keep its 1043 by 345 design size until the next layout pass.
        gfrmMainForm.kpFrame2_81.ResumeLayout(True)
    End Sub

#End Region


End Module
