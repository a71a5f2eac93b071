' Builds at runtime the DevExpress grid that lists balancing transfers and places it in the main
' form's panel kpFrame2_TRESOVIREQUI. The procedure first creates every control and editor, then
' opens an ISupportInitialize block and suspends the panel's layout, and then configures the grid,
' its view, its columns and its editors. It closes by adding the grid to the panel, ending
' initialization and resuming layout. The module-level fields hold these objects, so they stay
' Nothing until the procedure has run. gfrmMainForm, with its panel and cmsGCFrame2 menu, must
' already exist, and each call adds a new grid to the panel.
Partial Module DataGrid1

    ' Déclaration de la grille des groupes de comptes (trésorerie)
    Friend WithEvents gvFrame2TresorerieGroupeCompte As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' Columns and repository editors of the account-group grid; this procedure does not create
    ''' them, so they remain Nothing until assigned somewhere else.
    ''' </summary>
    Friend WithEvents colGroupeDeCompteNomGroupe As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGroupeDeCompteTypeEqui As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGroupeDeCompteDosCodePivot As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGroupeDeCompteDosIntitulePivot As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGroupeDeCompteDosBbanIban As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents rilueFrame2TresorerieGroupeCompteTypeCompte As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents riceFrame2TresorerieGroupeCompteTypeGroupe As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents colGroupeDeCompteNbCompte As DevExpress.XtraGrid.Columns.GridColumn

    '
    ' === Création de la grille des virements permettant l'équilibrage
    '
    Private Sub CreerGrilleTRESO_VIREMENTS_EQUILIBRAGE()

        ' Creation de la grille
        gcFrame2TresorerieVirementsEquilibrage = New DevExpress.XtraGrid.GridControl
        ' Every object is created before any property is set, because the configuration below
        ' links them to each other through MainView, ColumnEdit, RepositoryItems and SortInfo.
        gvFrame2TresorerieVirementsEquilibrage = New DevExpress.XtraGrid.Views.Grid.GridView
        colTresorerieVirementsEquilibrageTypeOperation = New DevExpress.XtraGrid.Columns.GridColumn
        ricbTresorerieVirementsEquilibrageTypeOpe = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        colTresorerieVirementsEquilibrageMontantOperation = New DevExpress.XtraGrid.Columns.GridColumn
        riteTresorerieVirementsEquilibrageMontant = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        colTresorerieVirementsEquilibrageNomEmetteur = New DevExpress.XtraGrid.Columns.GridColumn
        colTresorerieVirementsEquilibrageNomDest = New DevExpress.XtraGrid.Columns.GridColumn
        colTresorerieVirementsEquilibrageGroupe = New DevExpress.XtraGrid.Columns.GridColumn
        ' BeginInit defers each component's internal setup until the matching EndInit calls at the
        ' end, so the order in which properties are assigned in between does not matter.
        CType(gcFrame2TresorerieVirementsEquilibrage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2TresorerieVirementsEquilibrage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ricbTresorerieVirementsEquilibrageTypeOpe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(riteTresorerieVirementsEquilibrageMontant, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Suspending the host panel's layout avoids repeated re-layout while the grid is built;
        ' ResumeLayout at the end balances this call.
        gfrmMainForm.kpFrame2_TRESOVIREQUI.SuspendLayout()
        '
        'gcFrame2TresorerieVirementsEquilibrage
        '
        gcFrame2TresorerieVirementsEquilibrage.Dock = System.Windows.Forms.DockStyle.Fill
        ' With Dock set to Fill, the panel's client area overrides this Location and the Size
        ' below, so they act only as initial values.
        gcFrame2TresorerieVirementsEquilibrage.Location = New System.Drawing.Point(0, 0)
        gcFrame2TresorerieVirementsEquilibrage.MainView = gvFrame2TresorerieVirementsEquilibrage
        gcFrame2TresorerieVirementsEquilibrage.Name = "gcFrame2TresorerieVirementsEquilibrage"
        ' Registering the two editors with the grid lets the columns below use them as ColumnEdit
        ' for in-place editing.
        gcFrame2TresorerieVirementsEquilibrage.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {ricbTresorerieVirementsEquilibrageTypeOpe, riteTresorerieVirementsEquilibrageMontant})
        gcFrame2TresorerieVirementsEquilibrage.Size = New System.Drawing.Size(1153, 472)
        gcFrame2TresorerieVirementsEquilibrage.TabIndex = 1
        gcFrame2TresorerieVirementsEquilibrage.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2TresorerieVirementsEquilibrage})
        ' The context menu is the main form's cmsGCFrame2 instance, shared rather than created
        ' here.
        gcFrame2TresorerieVirementsEquilibrage.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        '
        'gvFrame2TresorerieVirementsEquilibrage
        '
        gvFrame2TresorerieVirementsEquilibrage.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        gvFrame2TresorerieVirementsEquilibrage.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colTresorerieVirementsEquilibrageTypeOperation, colTresorerieVirementsEquilibrageMontantOperation, colTresorerieVirementsEquilibrageNomEmetteur, colTresorerieVirementsEquilibrageNomDest, colTresorerieVirementsEquilibrageGroupe})
        gvFrame2TresorerieVirementsEquilibrage.GridControl = gcFrame2TresorerieVirementsEquilibrage
        ' A GroupCount of 1 groups rows by the first column in SortInfo, which is ID_GROUPE, so
        ' transfers appear in one group per group id, in ascending order. With AllowGroup off and
        ' the group panel hidden, the user cannot change this grouping.
        gvFrame2TresorerieVirementsEquilibrage.GroupCount = 1
        gvFrame2TresorerieVirementsEquilibrage.Name = "gvFrame2TresorerieVirementsEquilibrage"
        gvFrame2TresorerieVirementsEquilibrage.OptionsCustomization.AllowFilter = False
        gvFrame2TresorerieVirementsEquilibrage.OptionsCustomization.AllowGroup = False
        ' Several rows can be selected at once, so any code that reads the selection must handle
        ' more than one row.
        gvFrame2TresorerieVirementsEquilibrage.OptionsSelection.MultiSelect = True
        gvFrame2TresorerieVirementsEquilibrage.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        gvFrame2TresorerieVirementsEquilibrage.OptionsView.ShowGroupPanel = False
        gvFrame2TresorerieVirementsEquilibrage.OptionsView.ShowIndicator = False
        gvFrame2TresorerieVirementsEquilibrage.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colTresorerieVirementsEquilibrageGroupe, DevExpress.Data.ColumnSortOrder.Ascending)})
        ' This is the second assignment of BorderStyle on the view, and it is the one that takes
        ' effect: the view has no border.
        gvFrame2TresorerieVirementsEquilibrage.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        '
        'colTresorerieVirementsEquilibrageTypeOperation
        '
        colTresorerieVirementsEquilibrageTypeOperation.AppearanceCell.Options.UseTextOptions = True
        colTresorerieVirementsEquilibrageTypeOperation.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        colTresorerieVirementsEquilibrageTypeOperation.AppearanceHeader.Options.UseTextOptions = True
        colTresorerieVirementsEquilibrageTypeOperation.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        colTresorerieVirementsEquilibrageTypeOperation.Caption = "Type opé."
        colTresorerieVirementsEquilibrageTypeOperation.ColumnEdit = ricbTresorerieVirementsEquilibrageTypeOpe
        colTresorerieVirementsEquilibrageTypeOperation.FieldName = "TYPE_OPE"
        colTresorerieVirementsEquilibrageTypeOperation.Name = "colTresorerieVirementsEquilibrageTypeOperation"
        colTresorerieVirementsEquilibrageTypeOperation.Visible = True
        ' The VisibleIndex values give the on-screen order: emitter account (0), operation type
        ' (1), destination account (2), amount (3). The ID_GROUPE column has no index and is not
        ' shown as a column.
        colTresorerieVirementsEquilibrageTypeOperation.VisibleIndex = 1
        colTresorerieVirementsEquilibrageTypeOperation.Width = 110
        '
        'ricbTresorerieVirementsEquilibrageTypeOpe
        '
        ricbTresorerieVirementsEquilibrageTypeOpe.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' The four captions are the only values the editor offers. HideTextEditor blocks free
        ' typing, so the cell can hold only one of these strings, stored in TYPE_OPE.
        ricbTresorerieVirementsEquilibrageTypeOpe.Items.AddRange(New Object() {"Virement SEPA", "V.S.O.T. (Vir. Trésorerie)", "Virement normal", "Aucune opération"})
        ricbTresorerieVirementsEquilibrageTypeOpe.Name = "ricbTresorerieVirementsEquilibrageTypeOpe"
        ricbTresorerieVirementsEquilibrageTypeOpe.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'colTresorerieVirementsEquilibrageMontantOperation
        '
        colTresorerieVirementsEquilibrageMontantOperation.AppearanceCell.Options.UseTextOptions = True
        colTresorerieVirementsEquilibrageMontantOperation.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colTresorerieVirementsEquilibrageMontantOperation.Caption = "Montant"
        colTresorerieVirementsEquilibrageMontantOperation.ColumnEdit = riteTresorerieVirementsEquilibrageMontant
        ' Spaces in this custom numeric format are output as literal separators, and two decimals
        ' are always shown. For example, 1234567.5 is displayed as "1 234 567.50".
        colTresorerieVirementsEquilibrageMontantOperation.DisplayFormat.FormatString = "### ### ##0.00"
        colTresorerieVirementsEquilibrageMontantOperation.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colTresorerieVirementsEquilibrageMontantOperation.FieldName = "MONTANT"
        colTresorerieVirementsEquilibrageMontantOperation.Name = "colTresorerieVirementsEquilibrageMontantOperation"
        colTresorerieVirementsEquilibrageMontantOperation.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        colTresorerieVirementsEquilibrageMontantOperation.Visible = True
        colTresorerieVirementsEquilibrageMontantOperation.VisibleIndex = 3
        colTresorerieVirementsEquilibrageMontantOperation.Width = 83
        '
        'riteTresorerieVirementsEquilibrageMontant
        '
        riteTresorerieVirementsEquilibrageMontant.AutoHeight = False
        ' The Numeric mask limits input to numbers, and MaxLength caps the text at 12 characters.
        ' AutoHeight off lets the editor take the cell's height instead of its own.
        riteTresorerieVirementsEquilibrageMontant.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        riteTresorerieVirementsEquilibrageMontant.MaxLength = 12
        riteTresorerieVirementsEquilibrageMontant.Name = "riteTresorerieVirementsEquilibrageMontant"
        '
        'colTresorerieVirementsEquilibrageNomEmetteur
        '
        colTresorerieVirementsEquilibrageNomEmetteur.Caption = "Compte Emetteur"
        colTresorerieVirementsEquilibrageNomEmetteur.FieldName = "NOM_CPT_EMETTEUR"
        colTresorerieVirementsEquilibrageNomEmetteur.Name = "colTresorerieVirementsEquilibrageNomEmetteur"
        ' The account names are read-only. Only the operation type and the amount columns leave
        ' AllowEdit at its default, so they are the only cells a user can change.
        colTresorerieVirementsEquilibrageNomEmetteur.OptionsColumn.AllowEdit = False
        colTresorerieVirementsEquilibrageNomEmetteur.Visible = True
        colTresorerieVirementsEquilibrageNomEmetteur.VisibleIndex = 0
        colTresorerieVirementsEquilibrageNomEmetteur.Width = 150
        '
        'colTresorerieVirementsEquilibrageNomDest
        '
        colTresorerieVirementsEquilibrageNomDest.Caption = "Compte Destinataire"
        colTresorerieVirementsEquilibrageNomDest.FieldName = "NOM_CPT_DEST"
        colTresorerieVirementsEquilibrageNomDest.Name = "colTresorerieVirementsEquilibrageNomDest"
        colTresorerieVirementsEquilibrageNomDest.OptionsColumn.AllowEdit = False
        colTresorerieVirementsEquilibrageNomDest.Visible = True
        colTresorerieVirementsEquilibrageNomDest.VisibleIndex = 2
        colTresorerieVirementsEquilibrageNomDest.Width = 153
        '
        'colTresorerieVirementsEquilibrageGroupe
        '
        colTresorerieVirementsEquilibrageGroupe.Caption = " "
        colTresorerieVirementsEquilibrageGroupe.FieldName = "ID_GROUPE"
        colTresorerieVirementsEquilibrageGroupe.Name = "colTresorerieVirementsEquilibrageGroupe"
        colTresorerieVirementsEquilibrageGroupe.OptionsColumn.AllowEdit = False
        '
        'Add to a panel
        '
        gfrmMainForm.kpFrame2_TRESOVIREQUI.Controls.Add(gcFrame2TresorerieVirementsEquilibrage)
        CType(gcFrame2TresorerieVirementsEquilibrage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2TresorerieVirementsEquilibrage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ricbTresorerieVirementsEquilibrageTypeOpe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(riteTresorerieVirementsEquilibrageMontant, System.ComponentModel.ISupportInitialize).EndInit()
        ' Passing True makes the panel perform the pending layout at once, so the docked grid
        ' fills it right away.
        gfrmMainForm.kpFrame2_TRESOVIREQUI.ResumeLayout(True)

    End Sub

    ''' <summary>
    ''' WithEvents lets Handles clauses in the module bind to these objects' events. The objects
    ''' themselves come only from CreerGrilleTRESO_VIREMENTS_EQUILIBRAGE.
    ''' </summary>
    Friend WithEvents gcFrame2TresorerieVirementsEquilibrage As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame2TresorerieVirementsEquilibrage As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colTresorerieVirementsEquilibrageTypeOperation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ricbTresorerieVirementsEquilibrageTypeOpe As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents colTresorerieVirementsEquilibrageMontantOperation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents riteTresorerieVirementsEquilibrageMontant As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents colTresorerieVirementsEquilibrageNomEmetteur As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTresorerieVirementsEquilibrageNomDest As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTresorerieVirementsEquilibrageGroupe As DevExpress.XtraGrid.Columns.GridColumn
End Module
