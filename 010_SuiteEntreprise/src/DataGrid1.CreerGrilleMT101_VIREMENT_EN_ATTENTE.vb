' Creates and configures, entirely in code, a read-only DevExpress grid: one GridControl, one
' GridView, one image-combo repository item, and a column for every field the view carries. The
' grid is then docked into the main form's kpFrame2_RFT1 panel. The steps run in a fixed order:
' construct every object, put the grid, view and editor into initialization mode with BeginInit,
' suspend the panel's layout, and set all properties. Then add the grid to the panel, call EndInit
' on the three components, and resume layout. All the objects are stored in names that live
' outside the routine, so other code reaches the same grid, view and columns once this has run.
' The grid also borrows the main form's context menu cmsGCFrame2 and image collection icGrilles.
' Nine columns are shown, ordered by their VisibleIndex; every other column stays hidden and only
' carries a field by its FieldName.
Partial Module DataGrid1

    ''' <summary>
    ''' Takes no arguments and returns nothing; its whole effect is through the objects it stores
    ''' and the control it adds to kpFrame2_RFT1. Each call builds a completely new grid and adds it
    ''' to the panel without removing any grid an earlier call added, and the stored names then
    ''' refer only to the newest objects. gfrmMainForm and its kpFrame2_RFT1, cmsGCFrame2 and
    ''' icGrilles must already exist. If any is Nothing, a NullReferenceException is raised partway
    ''' through, after the BeginInit calls, and the new grid, view and editor are left inside
    ''' initialization.
    ''' </summary>
    Public Sub CreerGrilleMT101_VIREMENT_EN_ATTENTE()
        ' Every component is constructed before any property is set because they refer to one
        ' another. The view's column array, the grid's repository list, the IMAGE column's
        ' ColumnEdit and the grid's MainView all point at other new objects. Creating them all up
        ' front guarantees each of those references is to a live instance rather than to Nothing
        ' or to an object from an earlier call. The apostrophe headings that follow only label
        ' which object each line creates.
        gcFrame2MT101EnAttente = New DevExpress.XtraGrid.GridControl
        '
        'gvFrame2MT101EnAttente
        '
        gvFrame2MT101EnAttente = New DevExpress.XtraGrid.Views.Grid.GridView
        '
        'colMT101EnAttenteFrame2GrilleVIR_NUM
        '
        colMT101EnAttenteFrame2GrilleVIR_NUM = New DevExpress.XtraGrid.Columns.GridColumn
        '
        'colMT101EnAttenteFrame2GrilleIMAGE
        '
        colMT101EnAttenteFrame2GrilleIMAGE = New DevExpress.XtraGrid.Columns.GridColumn
        '
        'RIICBMT101EnAttenteFrame2Grille_IMAGE
        '
        RIICBMT101EnAttenteFrame2Grille_IMAGE = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        '
        'colMT101EnAttenteFrame2GrilleBENEF_CODE
        '
        colMT101EnAttenteFrame2GrilleBENEF_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        '
        'colMT101EnAttenteFrame2GrilleVIR_RS
        '
        colMT101EnAttenteFrame2GrilleVIR_RS = New DevExpress.XtraGrid.Columns.GridColumn
        '
        'colMT101EnAttenteFrame2GrilleVIR_MONTANT
        '
        colMT101EnAttenteFrame2GrilleVIR_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn
        '
        'colMT101EnAttenteFrame2GrilleVIR_EXECUTION
        '
        colMT101EnAttenteFrame2GrilleVIR_EXECUTION = New DevExpress.XtraGrid.Columns.GridColumn
        '
        'colMT101EnAttenteFrame2GrilleVIR_BQE_NOM
        '
        colMT101EnAttenteFrame2GrilleVIR_BQE_NOM = New DevExpress.XtraGrid.Columns.GridColumn
        '
        'colMT101EnAttenteFrame2GrilleVIR_REF_OPE
        '
        colMT101EnAttenteFrame2GrilleVIR_REF_OPE = New DevExpress.XtraGrid.Columns.GridColumn
        '
        'colMT101EnAttenteFrame2GrilleVIR_AGENCE
        '
        colMT101EnAttenteFrame2GrilleVIR_AGENCE = New DevExpress.XtraGrid.Columns.GridColumn
        '
        'colMT101EnAttenteFrame2GrilleVIR_IBAN
        '
        colMT101EnAttenteFrame2GrilleVIR_IBAN = New DevExpress.XtraGrid.Columns.GridColumn
        '
        'colMT101EnAttenteFrame2GrilleVIR_BENEF_CODEPAYS
        '
        colMT101EnAttenteFrame2GrilleVIR_BENEF_CODEPAYS = New DevExpress.XtraGrid.Columns.GridColumn
        '
        'colMT101EnAttenteFrame2GrilleVIR_IDNAT
        '
        colMT101EnAttenteFrame2GrilleVIR_IDNAT = New DevExpress.XtraGrid.Columns.GridColumn
        '
        'colMT101EnAttenteFrame2GrilleVIR_CODEPAYS_BDF
        '
        colMT101EnAttenteFrame2GrilleVIR_CODEPAYS_BDF = New DevExpress.XtraGrid.Columns.GridColumn
        '
        'colMT101EnAttenteFrame2GrilleVIR_ECO
        '
        colMT101EnAttenteFrame2GrilleVIR_ECO = New DevExpress.XtraGrid.Columns.GridColumn
        '
        'colMT101EnAttenteFrame2GrilleVIR_FRAIS
        '
        colMT101EnAttenteFrame2GrilleVIR_FRAIS = New DevExpress.XtraGrid.Columns.GridColumn
        '
        'colMT101EnAttenteFrame2GrilleVIR_MODE_REG
        '
        colMT101EnAttenteFrame2GrilleVIR_MODE_REG = New DevExpress.XtraGrid.Columns.GridColumn
        '
        'colMT101EnAttenteFrame2GrilleVIR_MOTIF1
        '
        colMT101EnAttenteFrame2GrilleVIR_MOTIF1 = New DevExpress.XtraGrid.Columns.GridColumn
        '
        'colMT101EnAttenteFrame2GrilleVIR_MOTIF2
        '
        colMT101EnAttenteFrame2GrilleVIR_MOTIF2 = New DevExpress.XtraGrid.Columns.GridColumn
        '
        'colMT101EnAttenteFrame2GrilleVIR_MOTIF3
        '
        colMT101EnAttenteFrame2GrilleVIR_MOTIF3 = New DevExpress.XtraGrid.Columns.GridColumn
        '
        'colMT101EnAttenteFrame2GrilleVIR_MOTIF4
        '
        colMT101EnAttenteFrame2GrilleVIR_MOTIF4 = New DevExpress.XtraGrid.Columns.GridColumn
        '
        'colMT101EnAttenteFrame2GrilleVIR_BQE_AD1
        '
        colMT101EnAttenteFrame2GrilleVIR_BQE_AD1 = New DevExpress.XtraGrid.Columns.GridColumn
        '
        'colMT101EnAttenteFrame2GrilleVIR_BQE_AD2
        '
        colMT101EnAttenteFrame2GrilleVIR_BQE_AD2 = New DevExpress.XtraGrid.Columns.GridColumn
        '
        'colMT101EnAttenteFrame2GrilleVIR_BQE_AD3
        '
        colMT101EnAttenteFrame2GrilleVIR_BQE_AD3 = New DevExpress.XtraGrid.Columns.GridColumn
        '
        'colMT101EnAttenteFrame2GrilleVIR_BQE_BIC
        '
        colMT101EnAttenteFrame2GrilleVIR_BQE_BIC = New DevExpress.XtraGrid.Columns.GridColumn
        '
        'colMT101EnAttenteFrame2GrilleVIR_BQE_CODEPAYS
        '
        colMT101EnAttenteFrame2GrilleVIR_BQE_CODEPAYS = New DevExpress.XtraGrid.Columns.GridColumn
        '
        'colMT101EnAttenteFrame2GrilleVIR_AD1
        '
        colMT101EnAttenteFrame2GrilleVIR_AD1 = New DevExpress.XtraGrid.Columns.GridColumn
        '
        'colMT101EnAttenteFrame2GrilleVIR_AD2
        '
        colMT101EnAttenteFrame2GrilleVIR_AD2 = New DevExpress.XtraGrid.Columns.GridColumn
        '
        'colMT101EnAttenteFrame2GrilleVIR_AD3
        '
        colMT101EnAttenteFrame2GrilleVIR_AD3 = New DevExpress.XtraGrid.Columns.GridColumn
        '
        'colMT101EnAttenteFrame2GrilleVIR_DEVISE
        '
        colMT101EnAttenteFrame2GrilleVIR_DEVISE = New DevExpress.XtraGrid.Columns.GridColumn
        '
        'colMT101EnAttenteFrame2GrilleVIR_RC1
        '
        colMT101EnAttenteFrame2GrilleVIR_RC1 = New DevExpress.XtraGrid.Columns.GridColumn
        '
        'colMT101EnAttenteFrame2GrilleVIR_RC2
        '
        colMT101EnAttenteFrame2GrilleVIR_RC2 = New DevExpress.XtraGrid.Columns.GridColumn
        '
        'colMT101EnAttenteFrame2GrilleVIR_RC3
        '
        colMT101EnAttenteFrame2GrilleVIR_RC3 = New DevExpress.XtraGrid.Columns.GridColumn
        '
        'colMT101EnAttenteFrame2GrilleVIR_REF_CONTRAT
        '
        colMT101EnAttenteFrame2GrilleVIR_REF_CONTRAT = New DevExpress.XtraGrid.Columns.GridColumn
        '
        'colMT101EnAttenteFrame2GrilleVIR_DATE_ACHAT
        '
        colMT101EnAttenteFrame2GrilleVIR_DATE_ACHAT = New DevExpress.XtraGrid.Columns.GridColumn
        '
        'colMT101EnAttenteFrame2GrilleVIR_TAUX
        '
        colMT101EnAttenteFrame2GrilleVIR_TAUX = New DevExpress.XtraGrid.Columns.GridColumn
        '
        'colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_NOM
        '
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_NOM = New DevExpress.XtraGrid.Columns.GridColumn
        '
        'colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_BIC
        '
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_BIC = New DevExpress.XtraGrid.Columns.GridColumn
        '
        'colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_PAYS
        '
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_PAYS = New DevExpress.XtraGrid.Columns.GridColumn
        '
        'colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD1
        '
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD1 = New DevExpress.XtraGrid.Columns.GridColumn
        '
        'colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD2
        '
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD2 = New DevExpress.XtraGrid.Columns.GridColumn
        '
        'colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD3
        '
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD3 = New DevExpress.XtraGrid.Columns.GridColumn
        '
        'colMT101EnAttenteFrame2GrilleVIR_FRAIS_INTITULE
        '
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_INTITULE = New DevExpress.XtraGrid.Columns.GridColumn
        '
        'colMT101EnAttenteFrame2GrilleVIR_FRAIS_DEVISE
        '
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_DEVISE = New DevExpress.XtraGrid.Columns.GridColumn
        '
        'colMT101EnAttenteFrame2GrilleVIR_FRAIS_CODE_PAYS
        '
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_CODE_PAYS = New DevExpress.XtraGrid.Columns.GridColumn
        '
        'colMT101EnAttenteFrame2GrilleVIR_FRAIS_NBDECIMALE
        '
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_NBDECIMALE = New DevExpress.XtraGrid.Columns.GridColumn
        '
        'colMT101EnAttenteFrame2GrilleVIR_FRAIS_IBAN
        '
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_IBAN = New DevExpress.XtraGrid.Columns.GridColumn
        '
        'colMT101EnAttenteFrame2GrilleVIR_FRAIS_TYPE
        '
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_TYPE = New DevExpress.XtraGrid.Columns.GridColumn
        '
        'colMT101EnAttenteFrame2GrilleVIR_DATE_QUALIF
        '
        colMT101EnAttenteFrame2GrilleVIR_DATE_QUALIF = New DevExpress.XtraGrid.Columns.GridColumn
        '
        'colMT101EnAttenteFrame2GrilleVIR_NBDECIMALE
        '
        colMT101EnAttenteFrame2GrilleVIR_NBDECIMALE = New DevExpress.XtraGrid.Columns.GridColumn
        '
        'colMT101EnAttenteFrame2GrilleVIR_TYPE
        '
        colMT101EnAttenteFrame2GrilleVIR_TYPE = New DevExpress.XtraGrid.Columns.GridColumn
        '
        'colMT101EnAttenteFrame2GrilleVIR_IBAN_FORMAT
        '
        colMT101EnAttenteFrame2GrilleVIR_IBAN_FORMAT = New DevExpress.XtraGrid.Columns.GridColumn
        '
        'colMT101EnAttenteFrame2GrilleVIR_MODE_REG_TEXT
        '
        colMT101EnAttenteFrame2GrilleVIR_MODE_REG_TEXT = New DevExpress.XtraGrid.Columns.GridColumn
        '
        'colMT101EnAttenteFrame2GrilleVIR_FRAIS_TEXT
        '
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_TEXT = New DevExpress.XtraGrid.Columns.GridColumn
        '
        'colMT101EnAttenteFrame2GrilleVIR_REPERE
        '
        colMT101EnAttenteFrame2GrilleVIR_REPERE = New DevExpress.XtraGrid.Columns.GridColumn
        '
        'colMT101EnAttenteFrame2GrilleVIR_QUALIFIANT_MONTANT_ORDRE
        '
        colMT101EnAttenteFrame2GrilleVIR_QUALIFIANT_MONTANT_ORDRE = New DevExpress.XtraGrid.Columns.GridColumn

        ' BeginInit, reached through ISupportInitialize, tells each component to hold back the
        ' work its property setters would normally trigger until the matching EndInit near the
        ' end. This way the hundreds of assignments below don't each recalculate or repaint the
        ' grid. Each BeginInit must stay paired with its EndInit; dropping one leaves that
        ' component stuck in its initializing state.
        CType(gcFrame2MT101EnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2MT101EnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The image combo gets its own BeginInit because it is both registered in the grid's
        ' RepositoryItems and used as the IMAGE column's editor. Every one of its properties is
        ' assigned before the first EndInit call, so the grid finishes initializing against an
        ' editor already fully configured.
        CType(RIICBMT101EnAttenteFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Suspending the panel's layout stops it from re-running docking and sizing each time the
        ' grid's size, dock or parent changes during setup. ResumeLayout(True) at the end performs
        ' the postponed layout once. This is the first place gfrmMainForm is dereferenced, so a
        ' missing main form fails here.
        gfrmMainForm.kpFrame2_RFT1.SuspendLayout()

        ' The context menu is taken from the main form rather than created here, so its items and
        ' click handlers are defined with the form. Any other control given cmsGCFrame2 shares
        ' this same menu instance and whatever state it holds.
        gcFrame2MT101EnAttente.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        ' With DockStyle.Fill the panel positions and sizes the grid to its whole client area. The
        ' Location of (0,0) and the Size of 1043 by 345 set below are therefore only starting
        ' values, and the layout pass in ResumeLayout replaces them with whatever the panel's
        ' client area is at that moment.
        gcFrame2MT101EnAttente.Dock = System.Windows.Forms.DockStyle.Fill
        gcFrame2MT101EnAttente.Location = New System.Drawing.Point(0, 0)
        ' MainView decides which view the grid draws. The same view is also added to
        ' ViewCollection below and later given this grid through its GridControl property, so the
        ' grid-view link is set from both sides; changing the view means updating all three
        ' assignments together.
        gcFrame2MT101EnAttente.MainView = gvFrame2MT101EnAttente
        gcFrame2MT101EnAttente.Margin = New System.Windows.Forms.Padding(0)
        ' Component Name strings let the grid, view and columns be identified at run time. When a
        ' grid layout is saved and restored, columns are matched by their Name, so the column Name
        ' values set below must stay unique and unchanged for saved layouts to keep applying to
        ' the right columns.
        gcFrame2MT101EnAttente.Name = "gcFrame2MT101EnAttente"
        ' Registering the image combo in the grid's RepositoryItems makes it one of the editors
        ' this grid holds; the IMAGE column then reaches it through ColumnEdit. Any further
        ' in-place editor added for another column would be registered the same way by extending
        ' this array.
        gcFrame2MT101EnAttente.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RIICBMT101EnAttenteFrame2Grille_IMAGE})
        gcFrame2MT101EnAttente.Size = New System.Drawing.Size(1043, 345)
        ' TabIndex 4 places the grid in the tab order of its container. The number only has
        ' meaning relative to the other focusable controls inside kpFrame2_RFT1.
        gcFrame2MT101EnAttente.TabIndex = 4
        ' ViewCollection lists every view the grid owns; this grid has exactly one, the same
        ' object assigned to MainView above, so no detail or pattern views are involved.
        gcFrame2MT101EnAttente.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2MT101EnAttente})
        '
        'gvFrame2MT101EnAttente
        '
        gvFrame2MT101EnAttente.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The order of this array is the order of the view's Columns collection, not the order on
        ' screen. Only columns later given Visible = True are displayed, arranged by VisibleIndex
        ' from IMAGE at 0 to VIR_REPERE at 8. The hidden columns still belong to the view, so code
        ' can find them by FieldName and read their values for the focused or selected rows. A
        ' column created above but left out of this array would not belong to the view at all, and
        ' the settings made on it below would have no effect on the grid.
        gvFrame2MT101EnAttente.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colMT101EnAttenteFrame2GrilleVIR_NUM, colMT101EnAttenteFrame2GrilleIMAGE, colMT101EnAttenteFrame2GrilleBENEF_CODE, colMT101EnAttenteFrame2GrilleVIR_RS, colMT101EnAttenteFrame2GrilleVIR_MONTANT, colMT101EnAttenteFrame2GrilleVIR_EXECUTION, colMT101EnAttenteFrame2GrilleVIR_BQE_NOM, colMT101EnAttenteFrame2GrilleVIR_REF_OPE, colMT101EnAttenteFrame2GrilleVIR_AGENCE, colMT101EnAttenteFrame2GrilleVIR_IBAN, colMT101EnAttenteFrame2GrilleVIR_BENEF_CODEPAYS, colMT101EnAttenteFrame2GrilleVIR_IDNAT, colMT101EnAttenteFrame2GrilleVIR_CODEPAYS_BDF, colMT101EnAttenteFrame2GrilleVIR_ECO, colMT101EnAttenteFrame2GrilleVIR_FRAIS, colMT101EnAttenteFrame2GrilleVIR_MODE_REG, colMT101EnAttenteFrame2GrilleVIR_MOTIF1, colMT101EnAttenteFrame2GrilleVIR_MOTIF2, colMT101EnAttenteFrame2GrilleVIR_MOTIF3, colMT101EnAttenteFrame2GrilleVIR_MOTIF4, colMT101EnAttenteFrame2GrilleVIR_BQE_AD1, colMT101EnAttenteFrame2GrilleVIR_BQE_AD2, colMT101EnAttenteFrame2GrilleVIR_BQE_AD3, colMT101EnAttenteFrame2GrilleVIR_BQE_BIC, colMT101EnAttenteFrame2GrilleVIR_BQE_CODEPAYS, colMT101EnAttenteFrame2GrilleVIR_AD1, colMT101EnAttenteFrame2GrilleVIR_AD2, colMT101EnAttenteFrame2GrilleVIR_AD3, colMT101EnAttenteFrame2GrilleVIR_DEVISE, colMT101EnAttenteFrame2GrilleVIR_RC1, colMT101EnAttenteFrame2GrilleVIR_RC2, colMT101EnAttenteFrame2GrilleVIR_RC3, colMT101EnAttenteFrame2GrilleVIR_REF_CONTRAT, colMT101EnAttenteFrame2GrilleVIR_DATE_ACHAT, colMT101EnAttenteFrame2GrilleVIR_TAUX, colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_NOM, colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_BIC, colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_PAYS, colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD1, colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD2, colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD3, colMT101EnAttenteFrame2GrilleVIR_FRAIS_INTITULE, colMT101EnAttenteFrame2GrilleVIR_FRAIS_DEVISE, colMT101EnAttenteFrame2GrilleVIR_FRAIS_CODE_PAYS, colMT101EnAttenteFrame2GrilleVIR_FRAIS_NBDECIMALE, colMT101EnAttenteFrame2GrilleVIR_FRAIS_IBAN, colMT101EnAttenteFrame2GrilleVIR_FRAIS_TYPE, colMT101EnAttenteFrame2GrilleVIR_DATE_QUALIF, colMT101EnAttenteFrame2GrilleVIR_NBDECIMALE, colMT101EnAttenteFrame2GrilleVIR_TYPE, colMT101EnAttenteFrame2GrilleVIR_IBAN_FORMAT, colMT101EnAttenteFrame2GrilleVIR_MODE_REG_TEXT, colMT101EnAttenteFrame2GrilleVIR_FRAIS_TEXT, colMT101EnAttenteFrame2GrilleVIR_REPERE, colMT101EnAttenteFrame2GrilleVIR_QUALIFIANT_MONTANT_ORDRE})
        ' RowFocus draws the focus rectangle around the whole row. Together with
        ' EnableAppearanceFocusedCell = False, which stops the focused cell from being highlighted
        ' on its own, this makes the grid behave as a row picker rather than a cell editor.
        gvFrame2MT101EnAttente.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        gvFrame2MT101EnAttente.GridControl = gcFrame2MT101EnAttente
        ' The view's Images collection supplies header glyphs; the IMAGE column's ImageIndex of 3
        ' indexes into this icGrilles. The repository item below draws its cell glyph, index 4,
        ' from the same collection, so reordering or trimming icGrilles on the main form changes
        ' both the header and the cell images.
        gvFrame2MT101EnAttente.Images = gfrmMainForm.icGrilles
        gvFrame2MT101EnAttente.Name = "gvFrame2MT101EnAttente"
        ' NewItemRowText is only displayed when the view shows a new-item row. This routine never
        ' sets NewItemRowPosition, so the text has no visible effect unless other code turns that
        ' row on.
        gvFrame2MT101EnAttente.NewItemRowText = "Aucun élément n'est sélectionné"
        ' Incremental search lets the user type to jump to the first row whose focused-column text
        ' starts with the typed characters. The column-level AllowIncrementalSearch = False on the
        ' hidden data columns below keeps them out of it, so searching applies to the visible
        ' columns.
        gvFrame2MT101EnAttente.OptionsBehavior.AllowIncrementalSearch = True
        ' Editable = False blocks in-place editing for the whole view. The per-column AllowEdit =
        ' False and ReadOnly settings below repeat the same restriction at column level, so making
        ' any cell editable would require changing both the view option and that column's own
        ' options.
        gvFrame2MT101EnAttente.OptionsBehavior.Editable = False
        ' LayoutVersion is compared when a saved layout is restored; a layout saved under a
        ' different version string triggers the view's layout-upgrade handling instead of a plain
        ' restore. Changing "1" therefore marks every previously saved layout of this view as
        ' coming from another version.
        gvFrame2MT101EnAttente.OptionsLayout.LayoutVersion = "1"
        gvFrame2MT101EnAttente.OptionsSelection.EnableAppearanceFocusedCell = False
        ' MultiSelect lets the user select several rows with Ctrl or Shift. Code acting on this
        ' grid's selection has to cope with zero, one or many selected rows rather than assuming
        ' only the focused row.
        gvFrame2MT101EnAttente.OptionsSelection.MultiSelect = True
        ' Hiding the group panel removes the area users drag headers into to group rows. Combined
        ' with AllowGroup set to False on most of the columns below, users have no ordinary way to
        ' group this grid. ShowIndicator = False then removes the row-indicator strip down the
        ' left edge.
        gvFrame2MT101EnAttente.OptionsView.ShowGroupPanel = False
        gvFrame2MT101EnAttente.OptionsView.ShowIndicator = False
        ' AllowFilter = False removes the filter buttons from the column headers, so users can't
        ' filter rows through the headers; the rows shown are exactly those the data source
        ' provides.
        gvFrame2MT101EnAttente.OptionsCustomization.AllowFilter = False
        ' "Skin" paints the view with the application's current skin, so header and row colors
        ' follow whatever skin the rest of the program uses.
        gvFrame2MT101EnAttente.PaintStyleName = "Skin"
        ' Rows are sorted ascending by VIR_EXECUTION, which is hidden in no way but sits at
        ' VisibleIndex 5. Because that column's UnboundType is DateTime, the order is
        ' chronological rather than textual: day 9 of a month comes before day 10. Compared as
        ' short-date text, a value starting "10" would come before one starting "9". This routine
        ' does not disable header-click sorting, so users can still re-sort by another column.
        gvFrame2MT101EnAttente.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colMT101EnAttenteFrame2GrilleVIR_EXECUTION, DevExpress.Data.ColumnSortOrder.Ascending)})
        ' ViewCaption is only drawn when the view's ShowViewCaption option is on. This routine
        ' leaves that option untouched, so "Portefeuille" has no visible effect unless other code
        ' enables the caption bar.
        gvFrame2MT101EnAttente.ViewCaption = "Portefeuille"

        '
        'colMT101EnAttenteFrame2GrilleVIR_NUM
        '
        colMT101EnAttenteFrame2GrilleVIR_NUM.Caption = "VIR_NUM"
        ' VIR_NUM is a hidden Integer column. It never receives Visible = True, its header caption
        ' is suppressed, and ShowInCustomizationForm = False keeps it out of the column chooser,
        ' so users cannot bring it back. AllowMove, AllowSize, FixedWidth, AllowFocus and ReadOnly
        ' make it inert even if code ever shows it. Its Integer type means values compare
        ' numerically, so 9 sorts before 10 rather than after.
        colMT101EnAttenteFrame2GrilleVIR_NUM.FieldName = "VIR_NUM"
        colMT101EnAttenteFrame2GrilleVIR_NUM.Name = "colMT101EnAttenteFrame2GrilleVIR_NUM"
        colMT101EnAttenteFrame2GrilleVIR_NUM.OptionsColumn.AllowEdit = False
        colMT101EnAttenteFrame2GrilleVIR_NUM.OptionsColumn.AllowFocus = False
        colMT101EnAttenteFrame2GrilleVIR_NUM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_NUM.OptionsColumn.AllowIncrementalSearch = False
        colMT101EnAttenteFrame2GrilleVIR_NUM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_NUM.OptionsColumn.AllowMove = False
        colMT101EnAttenteFrame2GrilleVIR_NUM.OptionsColumn.AllowSize = False
        colMT101EnAttenteFrame2GrilleVIR_NUM.OptionsColumn.FixedWidth = True
        colMT101EnAttenteFrame2GrilleVIR_NUM.OptionsColumn.ReadOnly = True
        colMT101EnAttenteFrame2GrilleVIR_NUM.OptionsColumn.ShowCaption = False
        colMT101EnAttenteFrame2GrilleVIR_NUM.OptionsColumn.ShowInCustomizationForm = False
        colMT101EnAttenteFrame2GrilleVIR_NUM.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        '
        'colMT101EnAttenteFrame2GrilleIMAGE
        '
        colMT101EnAttenteFrame2GrilleIMAGE.ColumnEdit = RIICBMT101EnAttenteFrame2Grille_IMAGE
        ' The IMAGE column has no text caption; instead ImageIndex 3 draws a glyph from icGrilles
        ' in its header, centered by ImageAlignment. MinWidth and Width are both 50 and AllowSize
        ' is False, so the user cannot widen or narrow it. VisibleIndex 0 puts it first on screen,
        ' and its cells are drawn by the image combo editor assigned through ColumnEdit just
        ' above.
        colMT101EnAttenteFrame2GrilleIMAGE.FieldName = "IMAGE"
        colMT101EnAttenteFrame2GrilleIMAGE.ImageAlignment = System.Drawing.StringAlignment.Center
        colMT101EnAttenteFrame2GrilleIMAGE.ImageIndex = 3
        colMT101EnAttenteFrame2GrilleIMAGE.MinWidth = 50
        colMT101EnAttenteFrame2GrilleIMAGE.Name = "colMT101EnAttenteFrame2GrilleIMAGE"
        colMT101EnAttenteFrame2GrilleIMAGE.OptionsColumn.AllowEdit = False
        colMT101EnAttenteFrame2GrilleIMAGE.OptionsColumn.AllowSize = False
        ' The String type matters for the editor lookup below. The image combo's only item has the
        ' string value "0", and a cell matches an item only when its value equals that item's
        ' value. A cell holding the string "0" therefore gets the glyph, while an Integer 0 would
        ' not be equal to it. Changing this column's type would require changing the item's value
        ' to the same type.
        colMT101EnAttenteFrame2GrilleIMAGE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colMT101EnAttenteFrame2GrilleIMAGE.Visible = True
        colMT101EnAttenteFrame2GrilleIMAGE.VisibleIndex = 0
        colMT101EnAttenteFrame2GrilleIMAGE.Width = 50
        '
        'RIICBMT101EnAttenteFrame2Grille_IMAGE
        '
        RIICBMT101EnAttenteFrame2Grille_IMAGE.AutoHeight = False
        ' A Combo button is declared, but ShowDropDown is Never and ReadOnly is True, so clicking
        ' never opens a list and the value can't change; the editor only renders an image.
        ' AutoHeight = False stops the editor from imposing its own preferred height on the grid's
        ' rows.
        RIICBMT101EnAttenteFrame2Grille_IMAGE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' CycleOnDblClick = False and UseCtrlScroll = False close the two remaining ways an image
        ' combo can step through its items, by double-click and by Ctrl with the mouse wheel. The
        ' glyph shown therefore only changes when the underlying data changes.
        RIICBMT101EnAttenteFrame2Grille_IMAGE.CycleOnDblClick = False
        RIICBMT101EnAttenteFrame2Grille_IMAGE.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        ' The single item maps the value "0" to image index 4 with an empty description, so a
        ' matching cell shows just the picture, centered by GlyphAlignment. Any other value
        ' matches no item. Showing more states means adding one item per value, each with its own
        ' value and image index.
        RIICBMT101EnAttenteFrame2Grille_IMAGE.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "0", 4)})
        ' LargeImages and SmallImages both point at icGrilles, so image index 4 resolves to the
        ' same picture whichever size the editor decides to draw.
        RIICBMT101EnAttenteFrame2Grille_IMAGE.LargeImages = gfrmMainForm.icGrilles
        RIICBMT101EnAttenteFrame2Grille_IMAGE.Name = "RIICBMT101EnAttenteFrame2Grille_IMAGE"
        RIICBMT101EnAttenteFrame2Grille_IMAGE.ReadOnly = True
        RIICBMT101EnAttenteFrame2Grille_IMAGE.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        RIICBMT101EnAttenteFrame2Grille_IMAGE.ShowPopupShadow = False
        RIICBMT101EnAttenteFrame2Grille_IMAGE.SmallImages = gfrmMainForm.icGrilles
        RIICBMT101EnAttenteFrame2Grille_IMAGE.UseCtrlScroll = False
        '
        'colMT101EnAttenteFrame2GrilleBENEF_CODE
        '
        colMT101EnAttenteFrame2GrilleBENEF_CODE.AppearanceCell.Options.UseTextOptions = True
        ' UseTextOptions must be True for the HAlignment on the next line to be applied; with it
        ' False the cell keeps the default appearance alignment. Near places the code at the
        ' leading edge, the left in a left-to-right layout, so codes of different lengths line up
        ' at the same edge.
        colMT101EnAttenteFrame2GrilleBENEF_CODE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colMT101EnAttenteFrame2GrilleBENEF_CODE.Caption = "Code bénéficiaire"
        colMT101EnAttenteFrame2GrilleBENEF_CODE.FieldName = "BENEF_CODE"
        ' MinWidth 110 sits below the Width of 140, leaving the column free to be narrowed by up
        ' to 30 pixels, by the user or by auto-width scaling, before it stops.
        colMT101EnAttenteFrame2GrilleBENEF_CODE.MinWidth = 110
        colMT101EnAttenteFrame2GrilleBENEF_CODE.Name = "colMT101EnAttenteFrame2GrilleBENEF_CODE"
        colMT101EnAttenteFrame2GrilleBENEF_CODE.OptionsColumn.AllowEdit = False
        colMT101EnAttenteFrame2GrilleBENEF_CODE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colMT101EnAttenteFrame2GrilleBENEF_CODE.Visible = True
        colMT101EnAttenteFrame2GrilleBENEF_CODE.VisibleIndex = 1
        colMT101EnAttenteFrame2GrilleBENEF_CODE.Width = 140
        '
        'colMT101EnAttenteFrame2GrilleVIR_RS
        '
        colMT101EnAttenteFrame2GrilleVIR_RS.Caption = "Nom ou raison sociale"
        colMT101EnAttenteFrame2GrilleVIR_RS.FieldName = "VIR_RS"
        ' The visible widths are 50, 140, 199, 124, 60, 95, 109, 112 and 177, a total of 1066
        ' pixels against the 1043-pixel starting width. With the GridView's ColumnAutoWidth left
        ' at its default of on, the view scales columns to the space available. Each Width then
        ' acts as a proportion and each MinWidth as the floor below which shrinking stops. VIR_RS,
        ' at 199, is the largest share.
        colMT101EnAttenteFrame2GrilleVIR_RS.MinWidth = 130
        colMT101EnAttenteFrame2GrilleVIR_RS.Name = "colMT101EnAttenteFrame2GrilleVIR_RS"
        colMT101EnAttenteFrame2GrilleVIR_RS.OptionsColumn.AllowEdit = False
        colMT101EnAttenteFrame2GrilleVIR_RS.UnboundType = DevExpress.Data.UnboundColumnType.String
        colMT101EnAttenteFrame2GrilleVIR_RS.Visible = True
        colMT101EnAttenteFrame2GrilleVIR_RS.VisibleIndex = 2
        colMT101EnAttenteFrame2GrilleVIR_RS.Width = 199
        '
        'colMT101EnAttenteFrame2GrilleVIR_MONTANT
        '
        colMT101EnAttenteFrame2GrilleVIR_MONTANT.Caption = "Montant"
        ' The "n" format shows the amount with the current culture's group separator and its
        ' default number of decimals. For example, 1234567.5 displays as "1,234,567.50" under an
        ' English culture and as "1 234 567,50" under a French one.
        colMT101EnAttenteFrame2GrilleVIR_MONTANT.DisplayFormat.FormatString = "n"
        ' FormatType must be Numeric for the "n" string to be applied; with FormatType None the
        ' FormatString is ignored and the raw value is shown instead.
        colMT101EnAttenteFrame2GrilleVIR_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colMT101EnAttenteFrame2GrilleVIR_MONTANT.FieldName = "VIR_MONTANT"
        colMT101EnAttenteFrame2GrilleVIR_MONTANT.MinWidth = 100
        colMT101EnAttenteFrame2GrilleVIR_MONTANT.Name = "colMT101EnAttenteFrame2GrilleVIR_MONTANT"
        colMT101EnAttenteFrame2GrilleVIR_MONTANT.OptionsColumn.AllowEdit = False
        ' The Decimal type makes amounts compare as exact numbers: 99.75 sorts before 100.5
        ' instead of after it, as it would if the values were compared as text.
        colMT101EnAttenteFrame2GrilleVIR_MONTANT.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        colMT101EnAttenteFrame2GrilleVIR_MONTANT.Visible = True
        ' VisibleIndex 3 puts the amount directly before VIR_DEVISE at 4, even though VIR_DEVISE
        ' is created and configured much later. Display order follows VisibleIndex only, not the
        ' order of creation or of the Columns array.
        colMT101EnAttenteFrame2GrilleVIR_MONTANT.VisibleIndex = 3
        colMT101EnAttenteFrame2GrilleVIR_MONTANT.Width = 124
        '
        'colMT101EnAttenteFrame2GrilleVIR_EXECUTION
        '
        colMT101EnAttenteFrame2GrilleVIR_EXECUTION.Caption = "Exécution"
        ' "d" is the short-date pattern of the current culture, and FormatType DateTime is what
        ' makes it apply. The time of day held by the value is not displayed, although it still
        ' takes part in sorting.
        colMT101EnAttenteFrame2GrilleVIR_EXECUTION.DisplayFormat.FormatString = "d"
        colMT101EnAttenteFrame2GrilleVIR_EXECUTION.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colMT101EnAttenteFrame2GrilleVIR_EXECUTION.FieldName = "VIR_EXECUTION"
        colMT101EnAttenteFrame2GrilleVIR_EXECUTION.MinWidth = 75
        colMT101EnAttenteFrame2GrilleVIR_EXECUTION.Name = "colMT101EnAttenteFrame2GrilleVIR_EXECUTION"
        colMT101EnAttenteFrame2GrilleVIR_EXECUTION.OptionsColumn.AllowEdit = False
        ' This DateTime type is what makes the SortInfo sort on VIR_EXECUTION chronological;
        ' declaring the column as String would turn that sort into a comparison of text.
        colMT101EnAttenteFrame2GrilleVIR_EXECUTION.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colMT101EnAttenteFrame2GrilleVIR_EXECUTION.Visible = True
        colMT101EnAttenteFrame2GrilleVIR_EXECUTION.VisibleIndex = 5
        colMT101EnAttenteFrame2GrilleVIR_EXECUTION.Width = 95
        '
        'colMT101EnAttenteFrame2GrilleVIR_BQE_NOM
        '
        colMT101EnAttenteFrame2GrilleVIR_BQE_NOM.Caption = "Banque"
        ' VIR_BQE_NOM (visible index 6) and VIR_REF_OPE (visible index 7) below follow the same
        ' plain pattern: read-only String columns with a caption, a minimum width and a starting
        ' width, shown between the execution date and VIR_REPERE.
        colMT101EnAttenteFrame2GrilleVIR_BQE_NOM.FieldName = "VIR_BQE_NOM"
        colMT101EnAttenteFrame2GrilleVIR_BQE_NOM.MinWidth = 65
        colMT101EnAttenteFrame2GrilleVIR_BQE_NOM.Name = "colMT101EnAttenteFrame2GrilleVIR_BQE_NOM"
        colMT101EnAttenteFrame2GrilleVIR_BQE_NOM.OptionsColumn.AllowEdit = False
        colMT101EnAttenteFrame2GrilleVIR_BQE_NOM.UnboundType = DevExpress.Data.UnboundColumnType.String
        colMT101EnAttenteFrame2GrilleVIR_BQE_NOM.Visible = True
        colMT101EnAttenteFrame2GrilleVIR_BQE_NOM.VisibleIndex = 6
        colMT101EnAttenteFrame2GrilleVIR_BQE_NOM.Width = 109
        '
        'colMT101EnAttenteFrame2GrilleVIR_REF_OPE
        '
        colMT101EnAttenteFrame2GrilleVIR_REF_OPE.Caption = "Référence"
        colMT101EnAttenteFrame2GrilleVIR_REF_OPE.FieldName = "VIR_REF_OPE"
        colMT101EnAttenteFrame2GrilleVIR_REF_OPE.MinWidth = 75
        colMT101EnAttenteFrame2GrilleVIR_REF_OPE.Name = "colMT101EnAttenteFrame2GrilleVIR_REF_OPE"
        colMT101EnAttenteFrame2GrilleVIR_REF_OPE.OptionsColumn.AllowEdit = False
        colMT101EnAttenteFrame2GrilleVIR_REF_OPE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colMT101EnAttenteFrame2GrilleVIR_REF_OPE.Visible = True
        colMT101EnAttenteFrame2GrilleVIR_REF_OPE.VisibleIndex = 7
        colMT101EnAttenteFrame2GrilleVIR_REF_OPE.Width = 112
        '
        'colMT101EnAttenteFrame2GrilleVIR_AGENCE
        '
        colMT101EnAttenteFrame2GrilleVIR_AGENCE.Caption = "VIR_AGENCE"
        ' VIR_AGENCE opens a long run of hidden String columns that share one pattern: never made
        ' visible, caption suppressed, absent from the column chooser, and barred from editing,
        ' focus, grouping, merging, moving, resizing and incremental search. Each Caption simply
        ' repeats the field name and would only appear if the column were shown and ShowCaption
        ' turned back on.
        colMT101EnAttenteFrame2GrilleVIR_AGENCE.FieldName = "VIR_AGENCE"
        colMT101EnAttenteFrame2GrilleVIR_AGENCE.Name = "colMT101EnAttenteFrame2GrilleVIR_AGENCE"
        colMT101EnAttenteFrame2GrilleVIR_AGENCE.OptionsColumn.AllowEdit = False
        colMT101EnAttenteFrame2GrilleVIR_AGENCE.OptionsColumn.AllowFocus = False
        colMT101EnAttenteFrame2GrilleVIR_AGENCE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_AGENCE.OptionsColumn.AllowIncrementalSearch = False
        colMT101EnAttenteFrame2GrilleVIR_AGENCE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_AGENCE.OptionsColumn.AllowMove = False
        colMT101EnAttenteFrame2GrilleVIR_AGENCE.OptionsColumn.AllowSize = False
        colMT101EnAttenteFrame2GrilleVIR_AGENCE.OptionsColumn.FixedWidth = True
        colMT101EnAttenteFrame2GrilleVIR_AGENCE.OptionsColumn.ReadOnly = True
        colMT101EnAttenteFrame2GrilleVIR_AGENCE.OptionsColumn.ShowCaption = False
        colMT101EnAttenteFrame2GrilleVIR_AGENCE.OptionsColumn.ShowInCustomizationForm = False
        colMT101EnAttenteFrame2GrilleVIR_AGENCE.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colMT101EnAttenteFrame2GrilleVIR_IBAN
        '
        colMT101EnAttenteFrame2GrilleVIR_IBAN.Caption = "VIR_IBAN"
        ' FieldName is the key that ties the column to a data field, while Name is the component
        ' identity used by layouts. The two differ only by the colMT101EnAttenteFrame2Grille
        ' prefix, so code that looks up this column must use FieldName for data access and Name
        ' for layout or component lookups.
        colMT101EnAttenteFrame2GrilleVIR_IBAN.FieldName = "VIR_IBAN"
        colMT101EnAttenteFrame2GrilleVIR_IBAN.Name = "colMT101EnAttenteFrame2GrilleVIR_IBAN"
        colMT101EnAttenteFrame2GrilleVIR_IBAN.OptionsColumn.AllowEdit = False
        colMT101EnAttenteFrame2GrilleVIR_IBAN.OptionsColumn.AllowFocus = False
        colMT101EnAttenteFrame2GrilleVIR_IBAN.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_IBAN.OptionsColumn.AllowIncrementalSearch = False
        colMT101EnAttenteFrame2GrilleVIR_IBAN.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_IBAN.OptionsColumn.AllowMove = False
        colMT101EnAttenteFrame2GrilleVIR_IBAN.OptionsColumn.AllowSize = False
        colMT101EnAttenteFrame2GrilleVIR_IBAN.OptionsColumn.FixedWidth = True
        colMT101EnAttenteFrame2GrilleVIR_IBAN.OptionsColumn.ReadOnly = True
        colMT101EnAttenteFrame2GrilleVIR_IBAN.OptionsColumn.ShowCaption = False
        colMT101EnAttenteFrame2GrilleVIR_IBAN.OptionsColumn.ShowInCustomizationForm = False
        colMT101EnAttenteFrame2GrilleVIR_IBAN.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colMT101EnAttenteFrame2GrilleVIR_BENEF_CODEPAYS
        '
        colMT101EnAttenteFrame2GrilleVIR_BENEF_CODEPAYS.Caption = "VIR_BENEF_CODEPAYS"
        ' AllowGroup and AllowMerge take a DefaultBoolean rather than a Boolean.
        ' DefaultBoolean.False switches the feature off for this column regardless of the
        ' view-level setting, whereas DefaultBoolean.Default would defer to the view.
        colMT101EnAttenteFrame2GrilleVIR_BENEF_CODEPAYS.FieldName = "VIR_BENEF_CODEPAYS"
        colMT101EnAttenteFrame2GrilleVIR_BENEF_CODEPAYS.Name = "colMT101EnAttenteFrame2GrilleVIR_BENEF_CODEPAYS"
        colMT101EnAttenteFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.AllowEdit = False
        colMT101EnAttenteFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.AllowFocus = False
        colMT101EnAttenteFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.AllowIncrementalSearch = False
        colMT101EnAttenteFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.AllowMove = False
        colMT101EnAttenteFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.AllowSize = False
        colMT101EnAttenteFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.FixedWidth = True
        colMT101EnAttenteFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.ReadOnly = True
        colMT101EnAttenteFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.ShowCaption = False
        colMT101EnAttenteFrame2GrilleVIR_BENEF_CODEPAYS.OptionsColumn.ShowInCustomizationForm = False
        colMT101EnAttenteFrame2GrilleVIR_BENEF_CODEPAYS.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colMT101EnAttenteFrame2GrilleVIR_IDNAT
        '
        colMT101EnAttenteFrame2GrilleVIR_IDNAT.Caption = "VIR_IDNAT"
        ' AllowMerge = False only has an effect when the view's cell merging is turned on. This
        ' routine never enables it, so these flags only come into play if merging is switched on
        ' elsewhere.
        colMT101EnAttenteFrame2GrilleVIR_IDNAT.FieldName = "VIR_IDNAT"
        colMT101EnAttenteFrame2GrilleVIR_IDNAT.Name = "colMT101EnAttenteFrame2GrilleVIR_IDNAT"
        colMT101EnAttenteFrame2GrilleVIR_IDNAT.OptionsColumn.AllowEdit = False
        colMT101EnAttenteFrame2GrilleVIR_IDNAT.OptionsColumn.AllowFocus = False
        colMT101EnAttenteFrame2GrilleVIR_IDNAT.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_IDNAT.OptionsColumn.AllowIncrementalSearch = False
        colMT101EnAttenteFrame2GrilleVIR_IDNAT.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_IDNAT.OptionsColumn.AllowMove = False
        colMT101EnAttenteFrame2GrilleVIR_IDNAT.OptionsColumn.AllowSize = False
        colMT101EnAttenteFrame2GrilleVIR_IDNAT.OptionsColumn.FixedWidth = True
        colMT101EnAttenteFrame2GrilleVIR_IDNAT.OptionsColumn.ReadOnly = True
        colMT101EnAttenteFrame2GrilleVIR_IDNAT.OptionsColumn.ShowCaption = False
        colMT101EnAttenteFrame2GrilleVIR_IDNAT.OptionsColumn.ShowInCustomizationForm = False
        colMT101EnAttenteFrame2GrilleVIR_IDNAT.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colMT101EnAttenteFrame2GrilleVIR_CODEPAYS_BDF
        '
        colMT101EnAttenteFrame2GrilleVIR_CODEPAYS_BDF.Caption = "VIR_CODEPAYS_BDF"
        ' FixedWidth = True keeps this column's width out of auto-width scaling. Like the other
        ' hidden columns' layout flags, this only matters if the column is ever made visible.
        colMT101EnAttenteFrame2GrilleVIR_CODEPAYS_BDF.FieldName = "VIR_CODEPAYS_BDF"
        colMT101EnAttenteFrame2GrilleVIR_CODEPAYS_BDF.Name = "colMT101EnAttenteFrame2GrilleVIR_CODEPAYS_BDF"
        colMT101EnAttenteFrame2GrilleVIR_CODEPAYS_BDF.OptionsColumn.AllowEdit = False
        colMT101EnAttenteFrame2GrilleVIR_CODEPAYS_BDF.OptionsColumn.AllowFocus = False
        colMT101EnAttenteFrame2GrilleVIR_CODEPAYS_BDF.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_CODEPAYS_BDF.OptionsColumn.AllowIncrementalSearch = False
        colMT101EnAttenteFrame2GrilleVIR_CODEPAYS_BDF.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_CODEPAYS_BDF.OptionsColumn.AllowMove = False
        colMT101EnAttenteFrame2GrilleVIR_CODEPAYS_BDF.OptionsColumn.AllowSize = False
        colMT101EnAttenteFrame2GrilleVIR_CODEPAYS_BDF.OptionsColumn.FixedWidth = True
        colMT101EnAttenteFrame2GrilleVIR_CODEPAYS_BDF.OptionsColumn.ReadOnly = True
        colMT101EnAttenteFrame2GrilleVIR_CODEPAYS_BDF.OptionsColumn.ShowCaption = False
        colMT101EnAttenteFrame2GrilleVIR_CODEPAYS_BDF.OptionsColumn.ShowInCustomizationForm = False
        colMT101EnAttenteFrame2GrilleVIR_CODEPAYS_BDF.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colMT101EnAttenteFrame2GrilleVIR_ECO
        '
        colMT101EnAttenteFrame2GrilleVIR_ECO.Caption = "VIR_ECO"
        ' VIR_ECO has the same hidden String setup as the columns before it; only FieldName, Name
        ' and Caption change, so copying one of these blocks is the pattern for adding another
        ' hidden field.
        colMT101EnAttenteFrame2GrilleVIR_ECO.FieldName = "VIR_ECO"
        colMT101EnAttenteFrame2GrilleVIR_ECO.Name = "colMT101EnAttenteFrame2GrilleVIR_ECO"
        colMT101EnAttenteFrame2GrilleVIR_ECO.OptionsColumn.AllowEdit = False
        colMT101EnAttenteFrame2GrilleVIR_ECO.OptionsColumn.AllowFocus = False
        colMT101EnAttenteFrame2GrilleVIR_ECO.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_ECO.OptionsColumn.AllowIncrementalSearch = False
        colMT101EnAttenteFrame2GrilleVIR_ECO.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_ECO.OptionsColumn.AllowMove = False
        colMT101EnAttenteFrame2GrilleVIR_ECO.OptionsColumn.AllowSize = False
        colMT101EnAttenteFrame2GrilleVIR_ECO.OptionsColumn.FixedWidth = True
        colMT101EnAttenteFrame2GrilleVIR_ECO.OptionsColumn.ReadOnly = True
        colMT101EnAttenteFrame2GrilleVIR_ECO.OptionsColumn.ShowCaption = False
        colMT101EnAttenteFrame2GrilleVIR_ECO.OptionsColumn.ShowInCustomizationForm = False
        colMT101EnAttenteFrame2GrilleVIR_ECO.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colMT101EnAttenteFrame2GrilleVIR_FRAIS
        '
        colMT101EnAttenteFrame2GrilleVIR_FRAIS.Caption = "VIR_FRAIS"
        ' VIR_FRAIS and VIR_MODE_REG are hidden String columns, and further down VIR_FRAIS_TEXT
        ' and VIR_MODE_REG_TEXT are separate hidden String columns. The grid does nothing to
        ' relate the pairs; each column reads only its own FieldName.
        colMT101EnAttenteFrame2GrilleVIR_FRAIS.FieldName = "VIR_FRAIS"
        colMT101EnAttenteFrame2GrilleVIR_FRAIS.Name = "colMT101EnAttenteFrame2GrilleVIR_FRAIS"
        colMT101EnAttenteFrame2GrilleVIR_FRAIS.OptionsColumn.AllowEdit = False
        colMT101EnAttenteFrame2GrilleVIR_FRAIS.OptionsColumn.AllowFocus = False
        colMT101EnAttenteFrame2GrilleVIR_FRAIS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_FRAIS.OptionsColumn.AllowIncrementalSearch = False
        colMT101EnAttenteFrame2GrilleVIR_FRAIS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_FRAIS.OptionsColumn.AllowMove = False
        colMT101EnAttenteFrame2GrilleVIR_FRAIS.OptionsColumn.AllowSize = False
        colMT101EnAttenteFrame2GrilleVIR_FRAIS.OptionsColumn.FixedWidth = True
        colMT101EnAttenteFrame2GrilleVIR_FRAIS.OptionsColumn.ReadOnly = True
        colMT101EnAttenteFrame2GrilleVIR_FRAIS.OptionsColumn.ShowCaption = False
        colMT101EnAttenteFrame2GrilleVIR_FRAIS.OptionsColumn.ShowInCustomizationForm = False
        colMT101EnAttenteFrame2GrilleVIR_FRAIS.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colMT101EnAttenteFrame2GrilleVIR_MODE_REG
        '
        colMT101EnAttenteFrame2GrilleVIR_MODE_REG.Caption = "VIR_MODE_REG"
        colMT101EnAttenteFrame2GrilleVIR_MODE_REG.FieldName = "VIR_MODE_REG"
        colMT101EnAttenteFrame2GrilleVIR_MODE_REG.Name = "colMT101EnAttenteFrame2GrilleVIR_MODE_REG"
        colMT101EnAttenteFrame2GrilleVIR_MODE_REG.OptionsColumn.AllowEdit = False
        colMT101EnAttenteFrame2GrilleVIR_MODE_REG.OptionsColumn.AllowFocus = False
        colMT101EnAttenteFrame2GrilleVIR_MODE_REG.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_MODE_REG.OptionsColumn.AllowIncrementalSearch = False
        colMT101EnAttenteFrame2GrilleVIR_MODE_REG.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_MODE_REG.OptionsColumn.AllowMove = False
        colMT101EnAttenteFrame2GrilleVIR_MODE_REG.OptionsColumn.AllowSize = False
        colMT101EnAttenteFrame2GrilleVIR_MODE_REG.OptionsColumn.FixedWidth = True
        colMT101EnAttenteFrame2GrilleVIR_MODE_REG.OptionsColumn.ReadOnly = True
        colMT101EnAttenteFrame2GrilleVIR_MODE_REG.OptionsColumn.ShowCaption = False
        colMT101EnAttenteFrame2GrilleVIR_MODE_REG.OptionsColumn.ShowInCustomizationForm = False
        colMT101EnAttenteFrame2GrilleVIR_MODE_REG.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colMT101EnAttenteFrame2GrilleVIR_MOTIF1
        '
        colMT101EnAttenteFrame2GrilleVIR_MOTIF1.Caption = "VIR_MOTIF1"
        ' VIR_MOTIF1 to VIR_MOTIF4 are four parallel hidden String columns with identical options.
        ' Adding a fifth would mean creating it at the top, adding it to the Columns array and
        ' giving it a block like these; skipping any of the three steps leaves it out of the view
        ' or unconfigured.
        colMT101EnAttenteFrame2GrilleVIR_MOTIF1.FieldName = "VIR_MOTIF1"
        colMT101EnAttenteFrame2GrilleVIR_MOTIF1.Name = "colMT101EnAttenteFrame2GrilleVIR_MOTIF1"
        colMT101EnAttenteFrame2GrilleVIR_MOTIF1.OptionsColumn.AllowEdit = False
        colMT101EnAttenteFrame2GrilleVIR_MOTIF1.OptionsColumn.AllowFocus = False
        colMT101EnAttenteFrame2GrilleVIR_MOTIF1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_MOTIF1.OptionsColumn.AllowIncrementalSearch = False
        colMT101EnAttenteFrame2GrilleVIR_MOTIF1.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_MOTIF1.OptionsColumn.AllowMove = False
        colMT101EnAttenteFrame2GrilleVIR_MOTIF1.OptionsColumn.AllowSize = False
        colMT101EnAttenteFrame2GrilleVIR_MOTIF1.OptionsColumn.FixedWidth = True
        colMT101EnAttenteFrame2GrilleVIR_MOTIF1.OptionsColumn.ReadOnly = True
        colMT101EnAttenteFrame2GrilleVIR_MOTIF1.OptionsColumn.ShowCaption = False
        colMT101EnAttenteFrame2GrilleVIR_MOTIF1.OptionsColumn.ShowInCustomizationForm = False
        colMT101EnAttenteFrame2GrilleVIR_MOTIF1.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colMT101EnAttenteFrame2GrilleVIR_MOTIF2
        '
        colMT101EnAttenteFrame2GrilleVIR_MOTIF2.Caption = "VIR_MOTIF2"
        colMT101EnAttenteFrame2GrilleVIR_MOTIF2.FieldName = "VIR_MOTIF2"
        colMT101EnAttenteFrame2GrilleVIR_MOTIF2.Name = "colMT101EnAttenteFrame2GrilleVIR_MOTIF2"
        colMT101EnAttenteFrame2GrilleVIR_MOTIF2.OptionsColumn.AllowEdit = False
        colMT101EnAttenteFrame2GrilleVIR_MOTIF2.OptionsColumn.AllowFocus = False
        colMT101EnAttenteFrame2GrilleVIR_MOTIF2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_MOTIF2.OptionsColumn.AllowIncrementalSearch = False
        colMT101EnAttenteFrame2GrilleVIR_MOTIF2.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_MOTIF2.OptionsColumn.AllowMove = False
        colMT101EnAttenteFrame2GrilleVIR_MOTIF2.OptionsColumn.AllowSize = False
        colMT101EnAttenteFrame2GrilleVIR_MOTIF2.OptionsColumn.FixedWidth = True
        colMT101EnAttenteFrame2GrilleVIR_MOTIF2.OptionsColumn.ReadOnly = True
        colMT101EnAttenteFrame2GrilleVIR_MOTIF2.OptionsColumn.ShowCaption = False
        colMT101EnAttenteFrame2GrilleVIR_MOTIF2.OptionsColumn.ShowInCustomizationForm = False
        colMT101EnAttenteFrame2GrilleVIR_MOTIF2.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colMT101EnAttenteFrame2GrilleVIR_MOTIF3
        '
        colMT101EnAttenteFrame2GrilleVIR_MOTIF3.Caption = "VIR_MOTIF3"
        colMT101EnAttenteFrame2GrilleVIR_MOTIF3.FieldName = "VIR_MOTIF3"
        colMT101EnAttenteFrame2GrilleVIR_MOTIF3.Name = "colMT101EnAttenteFrame2GrilleVIR_MOTIF3"
        colMT101EnAttenteFrame2GrilleVIR_MOTIF3.OptionsColumn.AllowEdit = False
        colMT101EnAttenteFrame2GrilleVIR_MOTIF3.OptionsColumn.AllowFocus = False
        colMT101EnAttenteFrame2GrilleVIR_MOTIF3.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_MOTIF3.OptionsColumn.AllowIncrementalSearch = False
        colMT101EnAttenteFrame2GrilleVIR_MOTIF3.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_MOTIF3.OptionsColumn.AllowMove = False
        colMT101EnAttenteFrame2GrilleVIR_MOTIF3.OptionsColumn.AllowSize = False
        colMT101EnAttenteFrame2GrilleVIR_MOTIF3.OptionsColumn.FixedWidth = True
        colMT101EnAttenteFrame2GrilleVIR_MOTIF3.OptionsColumn.ReadOnly = True
        colMT101EnAttenteFrame2GrilleVIR_MOTIF3.OptionsColumn.ShowCaption = False
        colMT101EnAttenteFrame2GrilleVIR_MOTIF3.OptionsColumn.ShowInCustomizationForm = False
        colMT101EnAttenteFrame2GrilleVIR_MOTIF3.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colMT101EnAttenteFrame2GrilleVIR_MOTIF4
        '
        colMT101EnAttenteFrame2GrilleVIR_MOTIF4.Caption = "VIR_MOTIF4"
        colMT101EnAttenteFrame2GrilleVIR_MOTIF4.FieldName = "VIR_MOTIF4"
        colMT101EnAttenteFrame2GrilleVIR_MOTIF4.Name = "colMT101EnAttenteFrame2GrilleVIR_MOTIF4"
        colMT101EnAttenteFrame2GrilleVIR_MOTIF4.OptionsColumn.AllowEdit = False
        colMT101EnAttenteFrame2GrilleVIR_MOTIF4.OptionsColumn.AllowFocus = False
        colMT101EnAttenteFrame2GrilleVIR_MOTIF4.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_MOTIF4.OptionsColumn.AllowIncrementalSearch = False
        colMT101EnAttenteFrame2GrilleVIR_MOTIF4.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_MOTIF4.OptionsColumn.AllowMove = False
        colMT101EnAttenteFrame2GrilleVIR_MOTIF4.OptionsColumn.AllowSize = False
        colMT101EnAttenteFrame2GrilleVIR_MOTIF4.OptionsColumn.FixedWidth = True
        colMT101EnAttenteFrame2GrilleVIR_MOTIF4.OptionsColumn.ReadOnly = True
        colMT101EnAttenteFrame2GrilleVIR_MOTIF4.OptionsColumn.ShowCaption = False
        colMT101EnAttenteFrame2GrilleVIR_MOTIF4.OptionsColumn.ShowInCustomizationForm = False
        colMT101EnAttenteFrame2GrilleVIR_MOTIF4.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colMT101EnAttenteFrame2GrilleVIR_BQE_AD1
        '
        colMT101EnAttenteFrame2GrilleVIR_BQE_AD1.Caption = "VIR_BQE_AD1"
        ' VIR_BQE_AD1 to VIR_BQE_AD3 form another group of three identically configured hidden
        ' String columns. They are independent in the grid, so hiding or reordering one has no
        ' effect on the others.
        colMT101EnAttenteFrame2GrilleVIR_BQE_AD1.FieldName = "VIR_BQE_AD1"
        colMT101EnAttenteFrame2GrilleVIR_BQE_AD1.Name = "colMT101EnAttenteFrame2GrilleVIR_BQE_AD1"
        colMT101EnAttenteFrame2GrilleVIR_BQE_AD1.OptionsColumn.AllowEdit = False
        colMT101EnAttenteFrame2GrilleVIR_BQE_AD1.OptionsColumn.AllowFocus = False
        colMT101EnAttenteFrame2GrilleVIR_BQE_AD1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_BQE_AD1.OptionsColumn.AllowIncrementalSearch = False
        colMT101EnAttenteFrame2GrilleVIR_BQE_AD1.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_BQE_AD1.OptionsColumn.AllowMove = False
        colMT101EnAttenteFrame2GrilleVIR_BQE_AD1.OptionsColumn.AllowSize = False
        colMT101EnAttenteFrame2GrilleVIR_BQE_AD1.OptionsColumn.FixedWidth = True
        colMT101EnAttenteFrame2GrilleVIR_BQE_AD1.OptionsColumn.ReadOnly = True
        colMT101EnAttenteFrame2GrilleVIR_BQE_AD1.OptionsColumn.ShowCaption = False
        colMT101EnAttenteFrame2GrilleVIR_BQE_AD1.OptionsColumn.ShowInCustomizationForm = False
        colMT101EnAttenteFrame2GrilleVIR_BQE_AD1.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colMT101EnAttenteFrame2GrilleVIR_BQE_AD2
        '
        colMT101EnAttenteFrame2GrilleVIR_BQE_AD2.Caption = "VIR_BQE_AD2"
        colMT101EnAttenteFrame2GrilleVIR_BQE_AD2.FieldName = "VIR_BQE_AD2"
        colMT101EnAttenteFrame2GrilleVIR_BQE_AD2.Name = "colMT101EnAttenteFrame2GrilleVIR_BQE_AD2"
        colMT101EnAttenteFrame2GrilleVIR_BQE_AD2.OptionsColumn.AllowEdit = False
        colMT101EnAttenteFrame2GrilleVIR_BQE_AD2.OptionsColumn.AllowFocus = False
        colMT101EnAttenteFrame2GrilleVIR_BQE_AD2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_BQE_AD2.OptionsColumn.AllowIncrementalSearch = False
        colMT101EnAttenteFrame2GrilleVIR_BQE_AD2.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_BQE_AD2.OptionsColumn.AllowMove = False
        colMT101EnAttenteFrame2GrilleVIR_BQE_AD2.OptionsColumn.AllowSize = False
        colMT101EnAttenteFrame2GrilleVIR_BQE_AD2.OptionsColumn.FixedWidth = True
        colMT101EnAttenteFrame2GrilleVIR_BQE_AD2.OptionsColumn.ReadOnly = True
        colMT101EnAttenteFrame2GrilleVIR_BQE_AD2.OptionsColumn.ShowCaption = False
        colMT101EnAttenteFrame2GrilleVIR_BQE_AD2.OptionsColumn.ShowInCustomizationForm = False
        colMT101EnAttenteFrame2GrilleVIR_BQE_AD2.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colMT101EnAttenteFrame2GrilleVIR_BQE_AD3
        '
        colMT101EnAttenteFrame2GrilleVIR_BQE_AD3.Caption = "VIR_BQE_AD3"
        colMT101EnAttenteFrame2GrilleVIR_BQE_AD3.FieldName = "VIR_BQE_AD3"
        colMT101EnAttenteFrame2GrilleVIR_BQE_AD3.Name = "colMT101EnAttenteFrame2GrilleVIR_BQE_AD3"
        colMT101EnAttenteFrame2GrilleVIR_BQE_AD3.OptionsColumn.AllowEdit = False
        colMT101EnAttenteFrame2GrilleVIR_BQE_AD3.OptionsColumn.AllowFocus = False
        colMT101EnAttenteFrame2GrilleVIR_BQE_AD3.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_BQE_AD3.OptionsColumn.AllowIncrementalSearch = False
        colMT101EnAttenteFrame2GrilleVIR_BQE_AD3.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_BQE_AD3.OptionsColumn.AllowMove = False
        colMT101EnAttenteFrame2GrilleVIR_BQE_AD3.OptionsColumn.AllowSize = False
        colMT101EnAttenteFrame2GrilleVIR_BQE_AD3.OptionsColumn.FixedWidth = True
        colMT101EnAttenteFrame2GrilleVIR_BQE_AD3.OptionsColumn.ReadOnly = True
        colMT101EnAttenteFrame2GrilleVIR_BQE_AD3.OptionsColumn.ShowCaption = False
        colMT101EnAttenteFrame2GrilleVIR_BQE_AD3.OptionsColumn.ShowInCustomizationForm = False
        colMT101EnAttenteFrame2GrilleVIR_BQE_AD3.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colMT101EnAttenteFrame2GrilleVIR_BQE_BIC
        '
        colMT101EnAttenteFrame2GrilleVIR_BQE_BIC.Caption = "VIR_BQE_BIC"
        ' VIR_BQE_BIC and VIR_BQE_CODEPAYS below complete the VIR_BQE_ group. Like VIR_BQE_NOM,
        ' which is shown under the caption "Banque", they reach the view only through their
        ' FieldName.
        colMT101EnAttenteFrame2GrilleVIR_BQE_BIC.FieldName = "VIR_BQE_BIC"
        colMT101EnAttenteFrame2GrilleVIR_BQE_BIC.Name = "colMT101EnAttenteFrame2GrilleVIR_BQE_BIC"
        colMT101EnAttenteFrame2GrilleVIR_BQE_BIC.OptionsColumn.AllowEdit = False
        colMT101EnAttenteFrame2GrilleVIR_BQE_BIC.OptionsColumn.AllowFocus = False
        colMT101EnAttenteFrame2GrilleVIR_BQE_BIC.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_BQE_BIC.OptionsColumn.AllowIncrementalSearch = False
        colMT101EnAttenteFrame2GrilleVIR_BQE_BIC.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_BQE_BIC.OptionsColumn.AllowMove = False
        colMT101EnAttenteFrame2GrilleVIR_BQE_BIC.OptionsColumn.AllowSize = False
        colMT101EnAttenteFrame2GrilleVIR_BQE_BIC.OptionsColumn.FixedWidth = True
        colMT101EnAttenteFrame2GrilleVIR_BQE_BIC.OptionsColumn.ReadOnly = True
        colMT101EnAttenteFrame2GrilleVIR_BQE_BIC.OptionsColumn.ShowCaption = False
        colMT101EnAttenteFrame2GrilleVIR_BQE_BIC.OptionsColumn.ShowInCustomizationForm = False
        colMT101EnAttenteFrame2GrilleVIR_BQE_BIC.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colMT101EnAttenteFrame2GrilleVIR_BQE_CODEPAYS
        '
        colMT101EnAttenteFrame2GrilleVIR_BQE_CODEPAYS.Caption = "VIR_BQE_CODEPAYS"
        colMT101EnAttenteFrame2GrilleVIR_BQE_CODEPAYS.FieldName = "VIR_BQE_CODEPAYS"
        colMT101EnAttenteFrame2GrilleVIR_BQE_CODEPAYS.Name = "colMT101EnAttenteFrame2GrilleVIR_BQE_CODEPAYS"
        colMT101EnAttenteFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.AllowEdit = False
        colMT101EnAttenteFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.AllowFocus = False
        colMT101EnAttenteFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.AllowIncrementalSearch = False
        colMT101EnAttenteFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.AllowMove = False
        colMT101EnAttenteFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.AllowSize = False
        colMT101EnAttenteFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.FixedWidth = True
        colMT101EnAttenteFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.ReadOnly = True
        colMT101EnAttenteFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.ShowCaption = False
        colMT101EnAttenteFrame2GrilleVIR_BQE_CODEPAYS.OptionsColumn.ShowInCustomizationForm = False
        colMT101EnAttenteFrame2GrilleVIR_BQE_CODEPAYS.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colMT101EnAttenteFrame2GrilleVIR_AD1
        '
        colMT101EnAttenteFrame2GrilleVIR_AD1.Caption = "VIR_AD1"
        ' VIR_AD1 to VIR_AD3 repeat the three-column pattern used for VIR_BQE_AD1 to VIR_BQE_AD3,
        ' with the same hidden, read-only String settings.
        colMT101EnAttenteFrame2GrilleVIR_AD1.FieldName = "VIR_AD1"
        colMT101EnAttenteFrame2GrilleVIR_AD1.Name = "colMT101EnAttenteFrame2GrilleVIR_AD1"
        colMT101EnAttenteFrame2GrilleVIR_AD1.OptionsColumn.AllowEdit = False
        colMT101EnAttenteFrame2GrilleVIR_AD1.OptionsColumn.AllowFocus = False
        colMT101EnAttenteFrame2GrilleVIR_AD1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_AD1.OptionsColumn.AllowIncrementalSearch = False
        colMT101EnAttenteFrame2GrilleVIR_AD1.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_AD1.OptionsColumn.AllowMove = False
        colMT101EnAttenteFrame2GrilleVIR_AD1.OptionsColumn.AllowSize = False
        colMT101EnAttenteFrame2GrilleVIR_AD1.OptionsColumn.FixedWidth = True
        colMT101EnAttenteFrame2GrilleVIR_AD1.OptionsColumn.ReadOnly = True
        colMT101EnAttenteFrame2GrilleVIR_AD1.OptionsColumn.ShowCaption = False
        colMT101EnAttenteFrame2GrilleVIR_AD1.OptionsColumn.ShowInCustomizationForm = False
        colMT101EnAttenteFrame2GrilleVIR_AD1.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colMT101EnAttenteFrame2GrilleVIR_AD2
        '
        colMT101EnAttenteFrame2GrilleVIR_AD2.Caption = "VIR_AD2"
        colMT101EnAttenteFrame2GrilleVIR_AD2.FieldName = "VIR_AD2"
        colMT101EnAttenteFrame2GrilleVIR_AD2.Name = "colMT101EnAttenteFrame2GrilleVIR_AD2"
        colMT101EnAttenteFrame2GrilleVIR_AD2.OptionsColumn.AllowEdit = False
        colMT101EnAttenteFrame2GrilleVIR_AD2.OptionsColumn.AllowFocus = False
        colMT101EnAttenteFrame2GrilleVIR_AD2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_AD2.OptionsColumn.AllowIncrementalSearch = False
        colMT101EnAttenteFrame2GrilleVIR_AD2.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_AD2.OptionsColumn.AllowMove = False
        colMT101EnAttenteFrame2GrilleVIR_AD2.OptionsColumn.AllowSize = False
        colMT101EnAttenteFrame2GrilleVIR_AD2.OptionsColumn.FixedWidth = True
        colMT101EnAttenteFrame2GrilleVIR_AD2.OptionsColumn.ReadOnly = True
        colMT101EnAttenteFrame2GrilleVIR_AD2.OptionsColumn.ShowCaption = False
        colMT101EnAttenteFrame2GrilleVIR_AD2.OptionsColumn.ShowInCustomizationForm = False
        colMT101EnAttenteFrame2GrilleVIR_AD2.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colMT101EnAttenteFrame2GrilleVIR_AD3
        '
        colMT101EnAttenteFrame2GrilleVIR_AD3.Caption = "VIR_AD3"
        colMT101EnAttenteFrame2GrilleVIR_AD3.FieldName = "VIR_AD3"
        colMT101EnAttenteFrame2GrilleVIR_AD3.Name = "colMT101EnAttenteFrame2GrilleVIR_AD3"
        colMT101EnAttenteFrame2GrilleVIR_AD3.OptionsColumn.AllowEdit = False
        colMT101EnAttenteFrame2GrilleVIR_AD3.OptionsColumn.AllowFocus = False
        colMT101EnAttenteFrame2GrilleVIR_AD3.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_AD3.OptionsColumn.AllowIncrementalSearch = False
        colMT101EnAttenteFrame2GrilleVIR_AD3.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_AD3.OptionsColumn.AllowMove = False
        colMT101EnAttenteFrame2GrilleVIR_AD3.OptionsColumn.AllowSize = False
        colMT101EnAttenteFrame2GrilleVIR_AD3.OptionsColumn.FixedWidth = True
        colMT101EnAttenteFrame2GrilleVIR_AD3.OptionsColumn.ReadOnly = True
        colMT101EnAttenteFrame2GrilleVIR_AD3.OptionsColumn.ShowCaption = False
        colMT101EnAttenteFrame2GrilleVIR_AD3.OptionsColumn.ShowInCustomizationForm = False
        colMT101EnAttenteFrame2GrilleVIR_AD3.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colMT101EnAttenteFrame2GrilleVIR_DEVISE
        '
        colMT101EnAttenteFrame2GrilleVIR_DEVISE.Caption = "Devise"
        ' VIR_DEVISE is visible at index 4, right after the amount. Unlike the other visible
        ' columns it sets no AllowEdit = False, but the view-level Editable = False still blocks
        ' editing. Width and MinWidth are both 60 and AllowSize is not turned off, so the column
        ' can grow but never shrinks below 60 pixels.
        colMT101EnAttenteFrame2GrilleVIR_DEVISE.FieldName = "VIR_DEVISE"
        colMT101EnAttenteFrame2GrilleVIR_DEVISE.MinWidth = 60
        colMT101EnAttenteFrame2GrilleVIR_DEVISE.Name = "colMT101EnAttenteFrame2GrilleVIR_DEVISE"
        colMT101EnAttenteFrame2GrilleVIR_DEVISE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colMT101EnAttenteFrame2GrilleVIR_DEVISE.Visible = True
        colMT101EnAttenteFrame2GrilleVIR_DEVISE.VisibleIndex = 4
        colMT101EnAttenteFrame2GrilleVIR_DEVISE.Width = 60
        '
        'colMT101EnAttenteFrame2GrilleVIR_RC1
        '
        colMT101EnAttenteFrame2GrilleVIR_RC1.Caption = "VIR_RC1"
        ' From VIR_RC1 onward the hidden columns no longer set AllowFocus = False or FixedWidth =
        ' True. While hidden they can't receive focus or be resized anyway, so the difference only
        ' shows if one of them is ever made visible.
        colMT101EnAttenteFrame2GrilleVIR_RC1.FieldName = "VIR_RC1"
        colMT101EnAttenteFrame2GrilleVIR_RC1.Name = "colMT101EnAttenteFrame2GrilleVIR_RC1"
        colMT101EnAttenteFrame2GrilleVIR_RC1.OptionsColumn.AllowEdit = False
        colMT101EnAttenteFrame2GrilleVIR_RC1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_RC1.OptionsColumn.AllowIncrementalSearch = False
        colMT101EnAttenteFrame2GrilleVIR_RC1.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_RC1.OptionsColumn.AllowMove = False
        colMT101EnAttenteFrame2GrilleVIR_RC1.OptionsColumn.AllowSize = False
        colMT101EnAttenteFrame2GrilleVIR_RC1.OptionsColumn.ReadOnly = True
        colMT101EnAttenteFrame2GrilleVIR_RC1.OptionsColumn.ShowCaption = False
        colMT101EnAttenteFrame2GrilleVIR_RC1.OptionsColumn.ShowInCustomizationForm = False
        colMT101EnAttenteFrame2GrilleVIR_RC1.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colMT101EnAttenteFrame2GrilleVIR_RC2
        '
        colMT101EnAttenteFrame2GrilleVIR_RC2.Caption = "VIR_RC2"
        ' VIR_RC2 and VIR_RC3 below repeat VIR_RC1's options exactly; the three differ only in
        ' FieldName, Name and Caption.
        colMT101EnAttenteFrame2GrilleVIR_RC2.FieldName = "VIR_RC2"
        colMT101EnAttenteFrame2GrilleVIR_RC2.Name = "colMT101EnAttenteFrame2GrilleVIR_RC2"
        colMT101EnAttenteFrame2GrilleVIR_RC2.OptionsColumn.AllowEdit = False
        colMT101EnAttenteFrame2GrilleVIR_RC2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_RC2.OptionsColumn.AllowIncrementalSearch = False
        colMT101EnAttenteFrame2GrilleVIR_RC2.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_RC2.OptionsColumn.AllowMove = False
        colMT101EnAttenteFrame2GrilleVIR_RC2.OptionsColumn.AllowSize = False
        colMT101EnAttenteFrame2GrilleVIR_RC2.OptionsColumn.ReadOnly = True
        colMT101EnAttenteFrame2GrilleVIR_RC2.OptionsColumn.ShowCaption = False
        colMT101EnAttenteFrame2GrilleVIR_RC2.OptionsColumn.ShowInCustomizationForm = False
        colMT101EnAttenteFrame2GrilleVIR_RC2.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colMT101EnAttenteFrame2GrilleVIR_RC3
        '
        colMT101EnAttenteFrame2GrilleVIR_RC3.Caption = "VIR_RC3"
        colMT101EnAttenteFrame2GrilleVIR_RC3.FieldName = "VIR_RC3"
        colMT101EnAttenteFrame2GrilleVIR_RC3.Name = "colMT101EnAttenteFrame2GrilleVIR_RC3"
        colMT101EnAttenteFrame2GrilleVIR_RC3.OptionsColumn.AllowEdit = False
        colMT101EnAttenteFrame2GrilleVIR_RC3.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_RC3.OptionsColumn.AllowIncrementalSearch = False
        colMT101EnAttenteFrame2GrilleVIR_RC3.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_RC3.OptionsColumn.AllowMove = False
        colMT101EnAttenteFrame2GrilleVIR_RC3.OptionsColumn.AllowSize = False
        colMT101EnAttenteFrame2GrilleVIR_RC3.OptionsColumn.ReadOnly = True
        colMT101EnAttenteFrame2GrilleVIR_RC3.OptionsColumn.ShowCaption = False
        colMT101EnAttenteFrame2GrilleVIR_RC3.OptionsColumn.ShowInCustomizationForm = False
        colMT101EnAttenteFrame2GrilleVIR_RC3.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colMT101EnAttenteFrame2GrilleVIR_REF_CONTRAT
        '
        colMT101EnAttenteFrame2GrilleVIR_REF_CONTRAT.Caption = "VIR_REF_CONTRAT"
        ' VIR_REF_CONTRAT is the one column in this routine whose UnboundType is never set, so it
        ' keeps the default of Bound and takes its values straight from the data-source field
        ' named by FieldName.
        colMT101EnAttenteFrame2GrilleVIR_REF_CONTRAT.FieldName = "VIR_REF_CONTRAT"
        colMT101EnAttenteFrame2GrilleVIR_REF_CONTRAT.Name = "colMT101EnAttenteFrame2GrilleVIR_REF_CONTRAT"
        colMT101EnAttenteFrame2GrilleVIR_REF_CONTRAT.OptionsColumn.AllowEdit = False
        colMT101EnAttenteFrame2GrilleVIR_REF_CONTRAT.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_REF_CONTRAT.OptionsColumn.AllowIncrementalSearch = False
        colMT101EnAttenteFrame2GrilleVIR_REF_CONTRAT.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_REF_CONTRAT.OptionsColumn.AllowMove = False
        colMT101EnAttenteFrame2GrilleVIR_REF_CONTRAT.OptionsColumn.AllowSize = False
        colMT101EnAttenteFrame2GrilleVIR_REF_CONTRAT.OptionsColumn.ReadOnly = True
        colMT101EnAttenteFrame2GrilleVIR_REF_CONTRAT.OptionsColumn.ShowCaption = False
        colMT101EnAttenteFrame2GrilleVIR_REF_CONTRAT.OptionsColumn.ShowInCustomizationForm = False
        '
        'colMT101EnAttenteFrame2GrilleVIR_DATE_ACHAT
        '
        colMT101EnAttenteFrame2GrilleVIR_DATE_ACHAT.Caption = "VIR_DATE_ACHAT"
        ' VIR_DATE_ACHAT is typed DateTime, so values compare as dates if the column is ever
        ' sorted. VIR_DATE_QUALIF further down is typed String, and its values compare as text
        ' instead.
        colMT101EnAttenteFrame2GrilleVIR_DATE_ACHAT.FieldName = "VIR_DATE_ACHAT"
        colMT101EnAttenteFrame2GrilleVIR_DATE_ACHAT.Name = "colMT101EnAttenteFrame2GrilleVIR_DATE_ACHAT"
        colMT101EnAttenteFrame2GrilleVIR_DATE_ACHAT.OptionsColumn.AllowEdit = False
        colMT101EnAttenteFrame2GrilleVIR_DATE_ACHAT.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_DATE_ACHAT.OptionsColumn.AllowIncrementalSearch = False
        colMT101EnAttenteFrame2GrilleVIR_DATE_ACHAT.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_DATE_ACHAT.OptionsColumn.AllowMove = False
        colMT101EnAttenteFrame2GrilleVIR_DATE_ACHAT.OptionsColumn.AllowSize = False
        colMT101EnAttenteFrame2GrilleVIR_DATE_ACHAT.OptionsColumn.ReadOnly = True
        colMT101EnAttenteFrame2GrilleVIR_DATE_ACHAT.OptionsColumn.ShowCaption = False
        colMT101EnAttenteFrame2GrilleVIR_DATE_ACHAT.OptionsColumn.ShowInCustomizationForm = False
        colMT101EnAttenteFrame2GrilleVIR_DATE_ACHAT.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        '
        'colMT101EnAttenteFrame2GrilleVIR_TAUX
        '
        colMT101EnAttenteFrame2GrilleVIR_TAUX.Caption = "VIR_TAUX"
        ' VIR_TAUX is typed Decimal, like VIR_MONTANT, so its values compare and sort numerically;
        ' it has no DisplayFormat because it is never shown.
        colMT101EnAttenteFrame2GrilleVIR_TAUX.FieldName = "VIR_TAUX"
        colMT101EnAttenteFrame2GrilleVIR_TAUX.Name = "colMT101EnAttenteFrame2GrilleVIR_TAUX"
        colMT101EnAttenteFrame2GrilleVIR_TAUX.OptionsColumn.AllowEdit = False
        colMT101EnAttenteFrame2GrilleVIR_TAUX.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_TAUX.OptionsColumn.AllowIncrementalSearch = False
        colMT101EnAttenteFrame2GrilleVIR_TAUX.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_TAUX.OptionsColumn.AllowMove = False
        colMT101EnAttenteFrame2GrilleVIR_TAUX.OptionsColumn.AllowSize = False
        colMT101EnAttenteFrame2GrilleVIR_TAUX.OptionsColumn.ReadOnly = True
        colMT101EnAttenteFrame2GrilleVIR_TAUX.OptionsColumn.ShowCaption = False
        colMT101EnAttenteFrame2GrilleVIR_TAUX.OptionsColumn.ShowInCustomizationForm = False
        colMT101EnAttenteFrame2GrilleVIR_TAUX.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        '
        'colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_NOM
        '
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_NOM.Caption = "VIR_BQEINTERMEDIAIRE_NOM"
        ' VIR_BQEINTERMEDIAIRE_NOM opens a group of six hidden String columns, through
        ' VIR_BQEINTERMEDIAIRE_AD3, that share the VIR_RC1-style options: no focus or width flags,
        ' but caption suppressed and kept out of the column chooser.
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_NOM.FieldName = "VIR_BQEINTERMEDIAIRE_NOM"
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_NOM.Name = "colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_NOM"
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_NOM.OptionsColumn.AllowEdit = False
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_NOM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_NOM.OptionsColumn.AllowIncrementalSearch = False
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_NOM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_NOM.OptionsColumn.AllowMove = False
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_NOM.OptionsColumn.AllowSize = False
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_NOM.OptionsColumn.ReadOnly = True
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_NOM.OptionsColumn.ShowCaption = False
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_NOM.OptionsColumn.ShowInCustomizationForm = False
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_NOM.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_BIC
        '
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_BIC.Caption = "VIR_BQEINTERMEDIAIRE_BIC"
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_BIC.FieldName = "VIR_BQEINTERMEDIAIRE_BIC"
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_BIC.Name = "colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_BIC"
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_BIC.OptionsColumn.AllowEdit = False
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_BIC.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_BIC.OptionsColumn.AllowIncrementalSearch = False
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_BIC.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_BIC.OptionsColumn.AllowMove = False
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_BIC.OptionsColumn.AllowSize = False
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_BIC.OptionsColumn.ReadOnly = True
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_BIC.OptionsColumn.ShowCaption = False
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_BIC.OptionsColumn.ShowInCustomizationForm = False
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_BIC.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_PAYS
        '
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_PAYS.Caption = "VIR_BQEINTERMEDIAIRE_PAYS"
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_PAYS.FieldName = "VIR_BQEINTERMEDIAIRE_PAYS"
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_PAYS.Name = "colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_PAYS"
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_PAYS.OptionsColumn.AllowEdit = False
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_PAYS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_PAYS.OptionsColumn.AllowIncrementalSearch = False
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_PAYS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_PAYS.OptionsColumn.AllowMove = False
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_PAYS.OptionsColumn.AllowSize = False
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_PAYS.OptionsColumn.ReadOnly = True
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_PAYS.OptionsColumn.ShowCaption = False
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_PAYS.OptionsColumn.ShowInCustomizationForm = False
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_PAYS.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD1
        '
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD1.Caption = "VIR_BQEINTERMEDIAIRE_AD1"
        ' VIR_BQEINTERMEDIAIRE_AD1 to AD3 mirror the other three-line address groups, VIR_BQE_AD1
        ' to AD3 and VIR_AD1 to AD3, with the same hidden, read-only String setup.
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD1.FieldName = "VIR_BQEINTERMEDIAIRE_AD1"
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD1.Name = "colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD1"
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD1.OptionsColumn.AllowEdit = False
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD1.OptionsColumn.AllowIncrementalSearch = False
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD1.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD1.OptionsColumn.AllowMove = False
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD1.OptionsColumn.AllowSize = False
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD1.OptionsColumn.ReadOnly = True
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD1.OptionsColumn.ShowCaption = False
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD1.OptionsColumn.ShowInCustomizationForm = False
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD1.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD2
        '
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD2.Caption = "VIR_BQEINTERMEDIAIRE_AD2"
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD2.FieldName = "VIR_BQEINTERMEDIAIRE_AD2"
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD2.Name = "colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD2"
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD2.OptionsColumn.AllowEdit = False
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD2.OptionsColumn.AllowIncrementalSearch = False
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD2.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD2.OptionsColumn.AllowMove = False
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD2.OptionsColumn.AllowSize = False
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD2.OptionsColumn.ReadOnly = True
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD2.OptionsColumn.ShowCaption = False
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD2.OptionsColumn.ShowInCustomizationForm = False
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD2.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD3
        '
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD3.Caption = "VIR_BQEINTERMEDIAIRE_AD3"
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD3.FieldName = "VIR_BQEINTERMEDIAIRE_AD3"
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD3.Name = "colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD3"
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD3.OptionsColumn.AllowEdit = False
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD3.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD3.OptionsColumn.AllowIncrementalSearch = False
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD3.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD3.OptionsColumn.AllowMove = False
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD3.OptionsColumn.AllowSize = False
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD3.OptionsColumn.ReadOnly = True
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD3.OptionsColumn.ShowCaption = False
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD3.OptionsColumn.ShowInCustomizationForm = False
        colMT101EnAttenteFrame2GrilleVIR_BQEINTERMEDIAIRE_AD3.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colMT101EnAttenteFrame2GrilleVIR_FRAIS_INTITULE
        '
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_INTITULE.Caption = "VIR_FRAIS_INTITULE"
        ' VIR_FRAIS_INTITULE begins the VIR_FRAIS_ group, through VIR_FRAIS_TYPE. Every column in
        ' it is hidden and String-typed except VIR_FRAIS_NBDECIMALE, which is Integer.
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_INTITULE.FieldName = "VIR_FRAIS_INTITULE"
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_INTITULE.Name = "colMT101EnAttenteFrame2GrilleVIR_FRAIS_INTITULE"
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_INTITULE.OptionsColumn.AllowEdit = False
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_INTITULE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_INTITULE.OptionsColumn.AllowIncrementalSearch = False
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_INTITULE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_INTITULE.OptionsColumn.AllowMove = False
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_INTITULE.OptionsColumn.AllowSize = False
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_INTITULE.OptionsColumn.ReadOnly = True
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_INTITULE.OptionsColumn.ShowCaption = False
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_INTITULE.OptionsColumn.ShowInCustomizationForm = False
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_INTITULE.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colMT101EnAttenteFrame2GrilleVIR_FRAIS_DEVISE
        '
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_DEVISE.Caption = "VIR_FRAIS_DEVISE"
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_DEVISE.FieldName = "VIR_FRAIS_DEVISE"
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_DEVISE.Name = "colMT101EnAttenteFrame2GrilleVIR_FRAIS_DEVISE"
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_DEVISE.OptionsColumn.AllowEdit = False
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_DEVISE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_DEVISE.OptionsColumn.AllowIncrementalSearch = False
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_DEVISE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_DEVISE.OptionsColumn.AllowMove = False
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_DEVISE.OptionsColumn.AllowSize = False
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_DEVISE.OptionsColumn.ReadOnly = True
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_DEVISE.OptionsColumn.ShowCaption = False
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_DEVISE.OptionsColumn.ShowInCustomizationForm = False
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_DEVISE.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colMT101EnAttenteFrame2GrilleVIR_FRAIS_CODE_PAYS
        '
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_CODE_PAYS.Caption = "VIR_FRAIS_CODE_PAYS"
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_CODE_PAYS.FieldName = "VIR_FRAIS_CODE_PAYS"
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_CODE_PAYS.Name = "colMT101EnAttenteFrame2GrilleVIR_FRAIS_CODE_PAYS"
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_CODE_PAYS.OptionsColumn.AllowEdit = False
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_CODE_PAYS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_CODE_PAYS.OptionsColumn.AllowIncrementalSearch = False
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_CODE_PAYS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_CODE_PAYS.OptionsColumn.AllowMove = False
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_CODE_PAYS.OptionsColumn.AllowSize = False
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_CODE_PAYS.OptionsColumn.ReadOnly = True
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_CODE_PAYS.OptionsColumn.ShowCaption = False
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_CODE_PAYS.OptionsColumn.ShowInCustomizationForm = False
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_CODE_PAYS.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colMT101EnAttenteFrame2GrilleVIR_FRAIS_NBDECIMALE
        '
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_NBDECIMALE.Caption = "VIR_FRAIS_NBDECIMALE"
        ' VIR_FRAIS_NBDECIMALE is typed Integer, as is VIR_NBDECIMALE below, so both compare
        ' numerically: 2 sorts before 10.
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_NBDECIMALE.FieldName = "VIR_FRAIS_NBDECIMALE"
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_NBDECIMALE.Name = "colMT101EnAttenteFrame2GrilleVIR_FRAIS_NBDECIMALE"
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_NBDECIMALE.OptionsColumn.AllowEdit = False
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_NBDECIMALE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_NBDECIMALE.OptionsColumn.AllowIncrementalSearch = False
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_NBDECIMALE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_NBDECIMALE.OptionsColumn.AllowMove = False
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_NBDECIMALE.OptionsColumn.AllowSize = False
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_NBDECIMALE.OptionsColumn.ReadOnly = True
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_NBDECIMALE.OptionsColumn.ShowCaption = False
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_NBDECIMALE.OptionsColumn.ShowInCustomizationForm = False
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_NBDECIMALE.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        '
        'colMT101EnAttenteFrame2GrilleVIR_FRAIS_IBAN
        '
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_IBAN.Caption = "VIR_FRAIS_IBAN"
        ' VIR_FRAIS_IBAN is a separate field from VIR_IBAN and from VIR_IBAN_FORMAT; the grid
        ' treats all three as unrelated hidden String columns.
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_IBAN.FieldName = "VIR_FRAIS_IBAN"
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_IBAN.Name = "colMT101EnAttenteFrame2GrilleVIR_FRAIS_IBAN"
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_IBAN.OptionsColumn.AllowEdit = False
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_IBAN.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_IBAN.OptionsColumn.AllowIncrementalSearch = False
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_IBAN.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_IBAN.OptionsColumn.AllowMove = False
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_IBAN.OptionsColumn.AllowSize = False
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_IBAN.OptionsColumn.ReadOnly = True
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_IBAN.OptionsColumn.ShowCaption = False
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_IBAN.OptionsColumn.ShowInCustomizationForm = False
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_IBAN.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colMT101EnAttenteFrame2GrilleVIR_FRAIS_TYPE
        '
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_TYPE.Caption = "VIR_FRAIS_TYPE"
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_TYPE.FieldName = "VIR_FRAIS_TYPE"
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_TYPE.Name = "colMT101EnAttenteFrame2GrilleVIR_FRAIS_TYPE"
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_TYPE.OptionsColumn.AllowEdit = False
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_TYPE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_TYPE.OptionsColumn.AllowIncrementalSearch = False
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_TYPE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_TYPE.OptionsColumn.AllowMove = False
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_TYPE.OptionsColumn.AllowSize = False
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_TYPE.OptionsColumn.ReadOnly = True
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_TYPE.OptionsColumn.ShowCaption = False
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_TYPE.OptionsColumn.ShowInCustomizationForm = False
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_TYPE.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colMT101EnAttenteFrame2GrilleVIR_DATE_QUALIF
        '
        colMT101EnAttenteFrame2GrilleVIR_DATE_QUALIF.Caption = "VIR_DATE_QUALIF"
        ' VIR_DATE_QUALIF is typed String, unlike VIR_EXECUTION and VIR_DATE_ACHAT, so any sort on
        ' it would compare characters rather than dates.
        colMT101EnAttenteFrame2GrilleVIR_DATE_QUALIF.FieldName = "VIR_DATE_QUALIF"
        colMT101EnAttenteFrame2GrilleVIR_DATE_QUALIF.Name = "colMT101EnAttenteFrame2GrilleVIR_DATE_QUALIF"
        colMT101EnAttenteFrame2GrilleVIR_DATE_QUALIF.OptionsColumn.AllowEdit = False
        colMT101EnAttenteFrame2GrilleVIR_DATE_QUALIF.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_DATE_QUALIF.OptionsColumn.AllowIncrementalSearch = False
        colMT101EnAttenteFrame2GrilleVIR_DATE_QUALIF.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_DATE_QUALIF.OptionsColumn.AllowMove = False
        colMT101EnAttenteFrame2GrilleVIR_DATE_QUALIF.OptionsColumn.AllowSize = False
        colMT101EnAttenteFrame2GrilleVIR_DATE_QUALIF.OptionsColumn.ReadOnly = True
        colMT101EnAttenteFrame2GrilleVIR_DATE_QUALIF.OptionsColumn.ShowCaption = False
        colMT101EnAttenteFrame2GrilleVIR_DATE_QUALIF.OptionsColumn.ShowInCustomizationForm = False
        colMT101EnAttenteFrame2GrilleVIR_DATE_QUALIF.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colMT101EnAttenteFrame2GrilleVIR_NBDECIMALE
        '
        colMT101EnAttenteFrame2GrilleVIR_NBDECIMALE.Caption = "VIR_NBDECIMALE"
        ' VIR_NBDECIMALE carries the same Integer typing and hidden options as
        ' VIR_FRAIS_NBDECIMALE.
        colMT101EnAttenteFrame2GrilleVIR_NBDECIMALE.FieldName = "VIR_NBDECIMALE"
        colMT101EnAttenteFrame2GrilleVIR_NBDECIMALE.Name = "colMT101EnAttenteFrame2GrilleVIR_NBDECIMALE"
        colMT101EnAttenteFrame2GrilleVIR_NBDECIMALE.OptionsColumn.AllowEdit = False
        colMT101EnAttenteFrame2GrilleVIR_NBDECIMALE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_NBDECIMALE.OptionsColumn.AllowIncrementalSearch = False
        colMT101EnAttenteFrame2GrilleVIR_NBDECIMALE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_NBDECIMALE.OptionsColumn.AllowMove = False
        colMT101EnAttenteFrame2GrilleVIR_NBDECIMALE.OptionsColumn.AllowSize = False
        colMT101EnAttenteFrame2GrilleVIR_NBDECIMALE.OptionsColumn.ReadOnly = True
        colMT101EnAttenteFrame2GrilleVIR_NBDECIMALE.OptionsColumn.ShowCaption = False
        colMT101EnAttenteFrame2GrilleVIR_NBDECIMALE.OptionsColumn.ShowInCustomizationForm = False
        colMT101EnAttenteFrame2GrilleVIR_NBDECIMALE.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        '
        'colMT101EnAttenteFrame2GrilleVIR_TYPE
        '
        colMT101EnAttenteFrame2GrilleVIR_TYPE.Caption = "VIR_TYPE"
        ' VIR_TYPE is a hidden String column; it is distinct from VIR_FRAIS_TYPE, and the two are
        ' read independently by field name.
        colMT101EnAttenteFrame2GrilleVIR_TYPE.FieldName = "VIR_TYPE"
        colMT101EnAttenteFrame2GrilleVIR_TYPE.Name = "colMT101EnAttenteFrame2GrilleVIR_TYPE"
        colMT101EnAttenteFrame2GrilleVIR_TYPE.OptionsColumn.AllowEdit = False
        colMT101EnAttenteFrame2GrilleVIR_TYPE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_TYPE.OptionsColumn.AllowIncrementalSearch = False
        colMT101EnAttenteFrame2GrilleVIR_TYPE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_TYPE.OptionsColumn.AllowMove = False
        colMT101EnAttenteFrame2GrilleVIR_TYPE.OptionsColumn.AllowSize = False
        colMT101EnAttenteFrame2GrilleVIR_TYPE.OptionsColumn.ReadOnly = True
        colMT101EnAttenteFrame2GrilleVIR_TYPE.OptionsColumn.ShowCaption = False
        colMT101EnAttenteFrame2GrilleVIR_TYPE.OptionsColumn.ShowInCustomizationForm = False
        colMT101EnAttenteFrame2GrilleVIR_TYPE.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colMT101EnAttenteFrame2GrilleVIR_IBAN_FORMAT
        '
        colMT101EnAttenteFrame2GrilleVIR_IBAN_FORMAT.Caption = "VIR_IBAN_FORMAT"
        ' VIR_IBAN_FORMAT has the same hidden, read-only String options as the columns around it.
        colMT101EnAttenteFrame2GrilleVIR_IBAN_FORMAT.FieldName = "VIR_IBAN_FORMAT"
        colMT101EnAttenteFrame2GrilleVIR_IBAN_FORMAT.Name = "colMT101EnAttenteFrame2GrilleVIR_IBAN_FORMAT"
        colMT101EnAttenteFrame2GrilleVIR_IBAN_FORMAT.OptionsColumn.AllowEdit = False
        colMT101EnAttenteFrame2GrilleVIR_IBAN_FORMAT.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_IBAN_FORMAT.OptionsColumn.AllowIncrementalSearch = False
        colMT101EnAttenteFrame2GrilleVIR_IBAN_FORMAT.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_IBAN_FORMAT.OptionsColumn.AllowMove = False
        colMT101EnAttenteFrame2GrilleVIR_IBAN_FORMAT.OptionsColumn.AllowSize = False
        colMT101EnAttenteFrame2GrilleVIR_IBAN_FORMAT.OptionsColumn.ReadOnly = True
        colMT101EnAttenteFrame2GrilleVIR_IBAN_FORMAT.OptionsColumn.ShowCaption = False
        colMT101EnAttenteFrame2GrilleVIR_IBAN_FORMAT.OptionsColumn.ShowInCustomizationForm = False
        colMT101EnAttenteFrame2GrilleVIR_IBAN_FORMAT.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colMT101EnAttenteFrame2GrilleVIR_MODE_REG_TEXT
        '
        colMT101EnAttenteFrame2GrilleVIR_MODE_REG_TEXT.Caption = "VIR_MODE_REG_TEXT"
        ' VIR_MODE_REG_TEXT and VIR_FRAIS_TEXT below are hidden String columns sitting beside
        ' VIR_MODE_REG and VIR_FRAIS; each is read through its own FieldName only.
        colMT101EnAttenteFrame2GrilleVIR_MODE_REG_TEXT.FieldName = "VIR_MODE_REG_TEXT"
        colMT101EnAttenteFrame2GrilleVIR_MODE_REG_TEXT.Name = "colMT101EnAttenteFrame2GrilleVIR_MODE_REG_TEXT"
        colMT101EnAttenteFrame2GrilleVIR_MODE_REG_TEXT.OptionsColumn.AllowEdit = False
        colMT101EnAttenteFrame2GrilleVIR_MODE_REG_TEXT.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_MODE_REG_TEXT.OptionsColumn.AllowIncrementalSearch = False
        colMT101EnAttenteFrame2GrilleVIR_MODE_REG_TEXT.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_MODE_REG_TEXT.OptionsColumn.AllowMove = False
        colMT101EnAttenteFrame2GrilleVIR_MODE_REG_TEXT.OptionsColumn.AllowSize = False
        colMT101EnAttenteFrame2GrilleVIR_MODE_REG_TEXT.OptionsColumn.ReadOnly = True
        colMT101EnAttenteFrame2GrilleVIR_MODE_REG_TEXT.OptionsColumn.ShowCaption = False
        colMT101EnAttenteFrame2GrilleVIR_MODE_REG_TEXT.OptionsColumn.ShowInCustomizationForm = False
        colMT101EnAttenteFrame2GrilleVIR_MODE_REG_TEXT.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colMT101EnAttenteFrame2GrilleVIR_FRAIS_TEXT
        '
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_TEXT.Caption = "VIR_FRAIS_TEXT"
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_TEXT.FieldName = "VIR_FRAIS_TEXT"
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_TEXT.Name = "colMT101EnAttenteFrame2GrilleVIR_FRAIS_TEXT"
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_TEXT.OptionsColumn.AllowEdit = False
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_TEXT.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_TEXT.OptionsColumn.AllowIncrementalSearch = False
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_TEXT.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_TEXT.OptionsColumn.AllowMove = False
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_TEXT.OptionsColumn.AllowSize = False
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_TEXT.OptionsColumn.ReadOnly = True
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_TEXT.OptionsColumn.ShowCaption = False
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_TEXT.OptionsColumn.ShowInCustomizationForm = False
        colMT101EnAttenteFrame2GrilleVIR_FRAIS_TEXT.UnboundType = DevExpress.Data.UnboundColumnType.String
        '
        'colMT101EnAttenteFrame2GrilleVIR_REPERE
        '
        colMT101EnAttenteFrame2GrilleVIR_REPERE.Caption = "Groupe"
        ' VIR_REPERE is the last visible column (index 8) and has the largest starting width after
        ' VIR_RS, at 177 pixels with a floor of 60. Its caption "Groupe" is only a header label:
        ' with the group panel hidden, this column does not group rows.
        colMT101EnAttenteFrame2GrilleVIR_REPERE.FieldName = "VIR_REPERE"
        colMT101EnAttenteFrame2GrilleVIR_REPERE.MinWidth = 60
        colMT101EnAttenteFrame2GrilleVIR_REPERE.Name = "colMT101EnAttenteFrame2GrilleVIR_REPERE"
        colMT101EnAttenteFrame2GrilleVIR_REPERE.OptionsColumn.AllowEdit = False
        colMT101EnAttenteFrame2GrilleVIR_REPERE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colMT101EnAttenteFrame2GrilleVIR_REPERE.Visible = True
        colMT101EnAttenteFrame2GrilleVIR_REPERE.VisibleIndex = 8
        colMT101EnAttenteFrame2GrilleVIR_REPERE.Width = 177
        '
        'colMT101EnAttenteFrame2GrilleVIR_QUALIFIANT_MONTANT_ORDRE
        '
        colMT101EnAttenteFrame2GrilleVIR_QUALIFIANT_MONTANT_ORDRE.Caption = "VIR_QUALIFIANT_MONTANT_ORDRE"
        ' VIR_QUALIFIANT_MONTANT_ORDRE is the last entry in the Columns array and the last hidden
        ' String column; a column added after it would go at this point in all three places where
        ' columns are listed.
        colMT101EnAttenteFrame2GrilleVIR_QUALIFIANT_MONTANT_ORDRE.FieldName = "VIR_QUALIFIANT_MONTANT_ORDRE"
        colMT101EnAttenteFrame2GrilleVIR_QUALIFIANT_MONTANT_ORDRE.Name = "colMT101EnAttenteFrame2GrilleVIR_QUALIFIANT_MONTANT_ORDRE"
        colMT101EnAttenteFrame2GrilleVIR_QUALIFIANT_MONTANT_ORDRE.OptionsColumn.AllowEdit = False
        colMT101EnAttenteFrame2GrilleVIR_QUALIFIANT_MONTANT_ORDRE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_QUALIFIANT_MONTANT_ORDRE.OptionsColumn.AllowIncrementalSearch = False
        colMT101EnAttenteFrame2GrilleVIR_QUALIFIANT_MONTANT_ORDRE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colMT101EnAttenteFrame2GrilleVIR_QUALIFIANT_MONTANT_ORDRE.OptionsColumn.AllowMove = False
        colMT101EnAttenteFrame2GrilleVIR_QUALIFIANT_MONTANT_ORDRE.OptionsColumn.AllowSize = False
        colMT101EnAttenteFrame2GrilleVIR_QUALIFIANT_MONTANT_ORDRE.OptionsColumn.ReadOnly = True
        colMT101EnAttenteFrame2GrilleVIR_QUALIFIANT_MONTANT_ORDRE.OptionsColumn.ShowCaption = False
        colMT101EnAttenteFrame2GrilleVIR_QUALIFIANT_MONTANT_ORDRE.OptionsColumn.ShowInCustomizationForm = False
        colMT101EnAttenteFrame2GrilleVIR_QUALIFIANT_MONTANT_ORDRE.UnboundType = DevExpress.Data.UnboundColumnType.String

        ' The grid joins the panel while still inside initialization, so it is parented before
        ' EndInit applies its settings. The panel's suspended layout means this Add does not
        ' trigger docking until ResumeLayout runs.
        gfrmMainForm.kpFrame2_RFT1.Controls.Add(gcFrame2MT101EnAttente)

        ' EndInit in the same order as BeginInit lets each component apply the settings it
        ' deferred: the grid first, then its view with the columns and sort, then the image
        ' editor.
        CType(gcFrame2MT101EnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2MT101EnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIICBMT101EnAttenteFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) performs the layout that was postponed, so DockStyle.Fill takes
        ' effect at once and the grid fills kpFrame2_RFT1. The column widths are then worked out
        ' against that real size rather than the starting 1043 by 345.
        gfrmMainForm.kpFrame2_RFT1.ResumeLayout(True)

    End Sub

End Module
