' Builds a read-only, multi-select DevExpress grid at run time and docks it into the main form's
' kpFrame3_51 panel. Each row shows a currency, a start and end date, an opening and closing
' balance, an entry count and a RIB/IBAN, plus a hidden DOS_NBDECIMALE value. The grid, its view
' and its columns are kept in module-level WithEvents fields shared with the rest of the Details
' module. CreerDetailREL_FICHIERS_A_INTEGRER_RELEVE must run before any code reads those fields,
' and only after gfrmMainForm and its kpFrame3_51 panel exist.
Partial Module Details

#Region "FRAME 3 : Choix des comptes en banque"

    ''' <summary>
    ''' These fields are declared WithEvents so the grid, view and column events can be wired with
    ''' Handles clauses. They stay Nothing until CreerDetailREL_FICHIERS_A_INTEGRER_RELEVE assigns
    ''' them, so any code that runs earlier finds no grid.
    ''' </summary>
    Friend WithEvents gcFrame3ReleveFichiersAIntegrer As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame3ReleveFichiersAIntegrer As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gvFrame3ReleveFichiersAIntegrerEcrituresComptables As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' The eight column fields below each map to the data field named in their FieldName; seven are
    ''' shown, and DOS_NBDECIMALE is kept hidden.
    ''' </summary>
    Friend WithEvents colReleveFichiersAIntegrerFrame3GrilleMONNAIE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveFichiersAIntegrerFrame3GrilleDATE_DEBUT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveFichiersAIntegrerFrame3GrilleANCIEN_SOLDE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveFichiersAIntegrerFrame3GrilleNB_ECRITURE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveFichiersAIntegrerFrame3GrilleDATE_FIN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveFichiersAIntegrerFrame3GrilleNOUVEAU_SOLDE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveFichiersAIntegrerFrame3GrilleRIBIBAN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReleveFichiersAIntegrerFrame3GrilleDOS_NBDECIMALE As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' Each call creates new instances, reassigns the module fields and adds another grid to
    ''' kpFrame3_51. A second call therefore leaves the first grid in the panel while the fields
    ''' point only at the new one.
    ''' </summary>
    Public Sub CreerDetailREL_FICHIERS_A_INTEGRER_RELEVE()

        ' Every object is created before any property is set, because the column array and the
        ' view references passed further down must not be Nothing.
        gcFrame3ReleveFichiersAIntegrer = New DevExpress.XtraGrid.GridControl
        gvFrame3ReleveFichiersAIntegrer = New DevExpress.XtraGrid.Views.Grid.GridView
        colReleveFichiersAIntegrerFrame3GrilleMONNAIE = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveFichiersAIntegrerFrame3GrilleDATE_DEBUT = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveFichiersAIntegrerFrame3GrilleANCIEN_SOLDE = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveFichiersAIntegrerFrame3GrilleNB_ECRITURE = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveFichiersAIntegrerFrame3GrilleDATE_FIN = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveFichiersAIntegrerFrame3GrilleNOUVEAU_SOLDE = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveFichiersAIntegrerFrame3GrilleRIBIBAN = New DevExpress.XtraGrid.Columns.GridColumn
        colReleveFichiersAIntegrerFrame3GrilleDOS_NBDECIMALE = New DevExpress.XtraGrid.Columns.GridColumn
        ' BeginInit on both the grid and the view defers their internal setup while dozens of
        ' properties are assigned, so the view is not rebuilt after each one. The matching EndInit
        ' calls come only after the grid is placed in the panel.
        CType(gcFrame3ReleveFichiersAIntegrer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame3ReleveFichiersAIntegrer, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The host panel's layout is suspended until ResumeLayout(True) at the end, so docking is
        ' worked out once, with the grid already added.
        gfrmMainForm.kpFrame3_51.SuspendLayout()
        'gcFrame3ReleveFichiersAIntegrer
        gcFrame3ReleveFichiersAIntegrer.Dock = System.Windows.Forms.DockStyle.Fill
        ' Because Dock is Fill, this location and the 989 by 310 size are only starting values;
        ' once layout resumes, the panel's size sets the grid's real bounds.
        gcFrame3ReleveFichiersAIntegrer.Location = New System.Drawing.Point(0, 0)
        ' The view is set as MainView and added to ViewCollection, and its GridControl property
        ' points back to this control, which ties the pair together in both directions.
        gcFrame3ReleveFichiersAIntegrer.MainView = gvFrame3ReleveFichiersAIntegrer
        gcFrame3ReleveFichiersAIntegrer.Margin = New System.Windows.Forms.Padding(0)
        gcFrame3ReleveFichiersAIntegrer.Name = "gcFrame3ReleveFichiersAIntegrer"
        gcFrame3ReleveFichiersAIntegrer.Size = New System.Drawing.Size(989, 310)
        gcFrame3ReleveFichiersAIntegrer.TabIndex = 11
        gcFrame3ReleveFichiersAIntegrer.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame3ReleveFichiersAIntegrer})
        'gvFrame3ReleveFichiersAIntegrer
        gvFrame3ReleveFichiersAIntegrer.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' AddRange fixes the columns' order in the collection, and VisibleIndex below fixes the
        ' display order. Both run Devise, start date, old balance, count, end date, new balance
        ' and RIB, with DOS_NBDECIMALE last and not visible.
        gvFrame3ReleveFichiersAIntegrer.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colReleveFichiersAIntegrerFrame3GrilleMONNAIE, colReleveFichiersAIntegrerFrame3GrilleDATE_DEBUT, colReleveFichiersAIntegrerFrame3GrilleANCIEN_SOLDE, colReleveFichiersAIntegrerFrame3GrilleNB_ECRITURE, colReleveFichiersAIntegrerFrame3GrilleDATE_FIN, colReleveFichiersAIntegrerFrame3GrilleNOUVEAU_SOLDE, colReleveFichiersAIntegrerFrame3GrilleRIBIBAN, colReleveFichiersAIntegrerFrame3GrilleDOS_NBDECIMALE})
        gvFrame3ReleveFichiersAIntegrer.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        gvFrame3ReleveFichiersAIntegrer.GridControl = gcFrame3ReleveFichiersAIntegrer
        gvFrame3ReleveFichiersAIntegrer.Name = "gvFrame3ReleveFichiersAIntegrer"
        gvFrame3ReleveFichiersAIntegrer.NewItemRowText = "Aucun élément n'est sélectionné"
        ' Incremental search lets the user type the start of a value in the focused column to jump
        ' to the first matching row. Typing is free for this because Editable is False and no edit
        ' starts.
        gvFrame3ReleveFichiersAIntegrer.OptionsBehavior.AllowIncrementalSearch = True
        ' Editable False, together with AllowEdit False on every column, makes the grid
        ' display-only; its values change only through the data it is bound to.
        gvFrame3ReleveFichiersAIntegrer.OptionsBehavior.Editable = False
        ' This version string is stored with any saved layout of the view. Raising it when the
        ' column set changes lets restore code tell old layouts apart.
        gvFrame3ReleveFichiersAIntegrer.OptionsLayout.LayoutVersion = "1"
        gvFrame3ReleveFichiersAIntegrer.OptionsSelection.EnableAppearanceFocusedCell = False
        ' MultiSelect lets the user pick several rows at once, so code that reads the selection
        ' should expect zero, one or many rows, not just the focused one.
        gvFrame3ReleveFichiersAIntegrer.OptionsSelection.MultiSelect = True
        gvFrame3ReleveFichiersAIntegrer.OptionsView.ShowGroupPanel = False
        gvFrame3ReleveFichiersAIntegrer.OptionsView.ShowIndicator = False
        gvFrame3ReleveFichiersAIntegrer.OptionsCustomization.AllowFilter = False
        gvFrame3ReleveFichiersAIntegrer.PaintStyleName = "Skin"
        ' Rows start sorted by DATE_DEBUT in ascending order, so the earliest period comes first;
        ' clicking another header replaces this sort.
        gvFrame3ReleveFichiersAIntegrer.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colReleveFichiersAIntegrerFrame3GrilleDATE_DEBUT, DevExpress.Data.ColumnSortOrder.Ascending)})
        gvFrame3ReleveFichiersAIntegrer.ViewCaption = "Portefeuille"

        'colReleveFichiersAIntegrerFrame3GrilleMONNAIE
        colReleveFichiersAIntegrerFrame3GrilleMONNAIE.Caption = "Devise"
        ' MONNAIE keeps a fixed 60-pixel width: FixedWidth leaves it out when the view stretches
        ' columns, and AllowSize False stops the user from dragging it.
        colReleveFichiersAIntegrerFrame3GrilleMONNAIE.FieldName = "MONNAIE"
        colReleveFichiersAIntegrerFrame3GrilleMONNAIE.MinWidth = 60
        colReleveFichiersAIntegrerFrame3GrilleMONNAIE.Name = "colReleveFichiersAIntegrerFrame3GrilleMONNAIE"
        colReleveFichiersAIntegrerFrame3GrilleMONNAIE.OptionsColumn.AllowEdit = False
        colReleveFichiersAIntegrerFrame3GrilleMONNAIE.OptionsColumn.AllowSize = False
        colReleveFichiersAIntegrerFrame3GrilleMONNAIE.OptionsColumn.FixedWidth = True
        ' UnboundType declares the kind of value each column holds: String here, then DateTime,
        ' Decimal or Integer on the columns below, matching what each caption shows.
        colReleveFichiersAIntegrerFrame3GrilleMONNAIE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colReleveFichiersAIntegrerFrame3GrilleMONNAIE.Visible = True
        colReleveFichiersAIntegrerFrame3GrilleMONNAIE.VisibleIndex = 0
        colReleveFichiersAIntegrerFrame3GrilleMONNAIE.Width = 60
        'colReleveFichiersAIntegrerFrame3GrilleDATE_DEBUT
        colReleveFichiersAIntegrerFrame3GrilleDATE_DEBUT.Caption = "Date début"
        ' Format "d" with FormatType DateTime shows only the current culture's short date, so any
        ' time-of-day part is not displayed.
        colReleveFichiersAIntegrerFrame3GrilleDATE_DEBUT.DisplayFormat.FormatString = "d"
        colReleveFichiersAIntegrerFrame3GrilleDATE_DEBUT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colReleveFichiersAIntegrerFrame3GrilleDATE_DEBUT.FieldName = "DATE_DEBUT"
        colReleveFichiersAIntegrerFrame3GrilleDATE_DEBUT.MinWidth = 80
        colReleveFichiersAIntegrerFrame3GrilleDATE_DEBUT.Name = "colReleveFichiersAIntegrerFrame3GrilleDATE_DEBUT"
        colReleveFichiersAIntegrerFrame3GrilleDATE_DEBUT.OptionsColumn.AllowEdit = False
        colReleveFichiersAIntegrerFrame3GrilleDATE_DEBUT.UnboundType = DevExpress.Data.UnboundColumnType.[DateTime]
        colReleveFichiersAIntegrerFrame3GrilleDATE_DEBUT.Visible = True
        colReleveFichiersAIntegrerFrame3GrilleDATE_DEBUT.VisibleIndex = 1
        colReleveFichiersAIntegrerFrame3GrilleDATE_DEBUT.Width = 80
        'colReleveFichiersAIntegrerFrame3GrilleANCIEN_SOLDE
        colReleveFichiersAIntegrerFrame3GrilleANCIEN_SOLDE.AppearanceCell.Options.UseTextOptions = True
        ' Balances are right-aligned in both cell and header so the digits line up under the
        ' caption. Format "n" adds group separators and the culture's default two decimals, so
        ' 1234.5 shows as 1,234.50 under an English culture.
        colReleveFichiersAIntegrerFrame3GrilleANCIEN_SOLDE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colReleveFichiersAIntegrerFrame3GrilleANCIEN_SOLDE.AppearanceHeader.Options.UseTextOptions = True
        colReleveFichiersAIntegrerFrame3GrilleANCIEN_SOLDE.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colReleveFichiersAIntegrerFrame3GrilleANCIEN_SOLDE.Caption = "Ancien solde"
        colReleveFichiersAIntegrerFrame3GrilleANCIEN_SOLDE.DisplayFormat.FormatString = "n"
        colReleveFichiersAIntegrerFrame3GrilleANCIEN_SOLDE.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colReleveFichiersAIntegrerFrame3GrilleANCIEN_SOLDE.FieldName = "ANCIEN_SOLDE"
        colReleveFichiersAIntegrerFrame3GrilleANCIEN_SOLDE.MinWidth = 85
        colReleveFichiersAIntegrerFrame3GrilleANCIEN_SOLDE.Name = "colReleveFichiersAIntegrerFrame3GrilleANCIEN_SOLDE"
        colReleveFichiersAIntegrerFrame3GrilleANCIEN_SOLDE.OptionsColumn.AllowEdit = False
        colReleveFichiersAIntegrerFrame3GrilleANCIEN_SOLDE.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        colReleveFichiersAIntegrerFrame3GrilleANCIEN_SOLDE.Visible = True
        colReleveFichiersAIntegrerFrame3GrilleANCIEN_SOLDE.VisibleIndex = 2
        colReleveFichiersAIntegrerFrame3GrilleANCIEN_SOLDE.Width = 153
        'colReleveFichiersAIntegrerFrame3GrilleNB_ECRITURE
        colReleveFichiersAIntegrerFrame3GrilleNB_ECRITURE.AppearanceCell.Options.UseTextOptions = True
        ' NB_ECRITURE holds an integer count but is aligned Near (left), unlike the right-aligned
        ' balances on either side of it.
        colReleveFichiersAIntegrerFrame3GrilleNB_ECRITURE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colReleveFichiersAIntegrerFrame3GrilleNB_ECRITURE.Caption = "Nbre écritures"
        colReleveFichiersAIntegrerFrame3GrilleNB_ECRITURE.FieldName = "NB_ECRITURE"
        colReleveFichiersAIntegrerFrame3GrilleNB_ECRITURE.MinWidth = 95
        colReleveFichiersAIntegrerFrame3GrilleNB_ECRITURE.Name = "colReleveFichiersAIntegrerFrame3GrilleNB_ECRITURE"
        colReleveFichiersAIntegrerFrame3GrilleNB_ECRITURE.OptionsColumn.AllowEdit = False
        colReleveFichiersAIntegrerFrame3GrilleNB_ECRITURE.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        colReleveFichiersAIntegrerFrame3GrilleNB_ECRITURE.Visible = True
        colReleveFichiersAIntegrerFrame3GrilleNB_ECRITURE.VisibleIndex = 3
        colReleveFichiersAIntegrerFrame3GrilleNB_ECRITURE.Width = 95
        'colReleveFichiersAIntegrerFrame3GrilleDATE_FIN
        colReleveFichiersAIntegrerFrame3GrilleDATE_FIN.Caption = "Date fin"
        colReleveFichiersAIntegrerFrame3GrilleDATE_FIN.DisplayFormat.FormatString = "d"
        colReleveFichiersAIntegrerFrame3GrilleDATE_FIN.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colReleveFichiersAIntegrerFrame3GrilleDATE_FIN.FieldName = "DATE_FIN"
        ' A MinWidth of 65 against a starting width of 69 lets this column shrink by only four
        ' pixels.
        colReleveFichiersAIntegrerFrame3GrilleDATE_FIN.MinWidth = 65
        colReleveFichiersAIntegrerFrame3GrilleDATE_FIN.Name = "colReleveFichiersAIntegrerFrame3GrilleDATE_FIN"
        colReleveFichiersAIntegrerFrame3GrilleDATE_FIN.OptionsColumn.AllowEdit = False
        colReleveFichiersAIntegrerFrame3GrilleDATE_FIN.UnboundType = DevExpress.Data.UnboundColumnType.[DateTime]
        colReleveFichiersAIntegrerFrame3GrilleDATE_FIN.Visible = True
        colReleveFichiersAIntegrerFrame3GrilleDATE_FIN.VisibleIndex = 4
        colReleveFichiersAIntegrerFrame3GrilleDATE_FIN.Width = 69
        'colReleveFichiersAIntegrerFrame3GrilleNOUVEAU_SOLDE
        colReleveFichiersAIntegrerFrame3GrilleNOUVEAU_SOLDE.AppearanceCell.Options.UseTextOptions = True
        colReleveFichiersAIntegrerFrame3GrilleNOUVEAU_SOLDE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colReleveFichiersAIntegrerFrame3GrilleNOUVEAU_SOLDE.AppearanceHeader.Options.UseTextOptions = True
        colReleveFichiersAIntegrerFrame3GrilleNOUVEAU_SOLDE.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colReleveFichiersAIntegrerFrame3GrilleNOUVEAU_SOLDE.Caption = "Nouveau solde"
        ' Same right alignment and "n" format as the old balance, so both balances line up; a
        ' value of -250 shows as -250.00 under an English culture.
        colReleveFichiersAIntegrerFrame3GrilleNOUVEAU_SOLDE.DisplayFormat.FormatString = "n"
        colReleveFichiersAIntegrerFrame3GrilleNOUVEAU_SOLDE.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colReleveFichiersAIntegrerFrame3GrilleNOUVEAU_SOLDE.FieldName = "NOUVEAU_SOLDE"
        colReleveFichiersAIntegrerFrame3GrilleNOUVEAU_SOLDE.MinWidth = 100
        colReleveFichiersAIntegrerFrame3GrilleNOUVEAU_SOLDE.Name = "colReleveFichiersAIntegrerFrame3GrilleNOUVEAU_SOLDE"
        colReleveFichiersAIntegrerFrame3GrilleNOUVEAU_SOLDE.OptionsColumn.AllowEdit = False
        colReleveFichiersAIntegrerFrame3GrilleNOUVEAU_SOLDE.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        colReleveFichiersAIntegrerFrame3GrilleNOUVEAU_SOLDE.Visible = True
        colReleveFichiersAIntegrerFrame3GrilleNOUVEAU_SOLDE.VisibleIndex = 5
        colReleveFichiersAIntegrerFrame3GrilleNOUVEAU_SOLDE.Width = 137

        ' This column is named for RIB/IBAN but reads the data field "RIB". With AllowSize False,
        ' its 395-pixel width, the widest in the grid, stays as set.
        colReleveFichiersAIntegrerFrame3GrilleRIBIBAN.Caption = "RIB / IBAN"
        colReleveFichiersAIntegrerFrame3GrilleRIBIBAN.FieldName = "RIB"
        colReleveFichiersAIntegrerFrame3GrilleRIBIBAN.MinWidth = 80
        colReleveFichiersAIntegrerFrame3GrilleRIBIBAN.Name = "colReleveFichiersAIntegrerFrame3GrilleRIBIBAN"
        colReleveFichiersAIntegrerFrame3GrilleRIBIBAN.OptionsColumn.AllowEdit = False
        colReleveFichiersAIntegrerFrame3GrilleRIBIBAN.OptionsColumn.AllowSize = False
        ' Custom sort mode makes the view raise CustomColumnSort for this column, so when the user
        ' sorts by it, the row order comes from that event's handler rather than from a plain
        ' comparison of values.
        colReleveFichiersAIntegrerFrame3GrilleRIBIBAN.SortMode = DevExpress.XtraGrid.ColumnSortMode.Custom
        colReleveFichiersAIntegrerFrame3GrilleRIBIBAN.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        colReleveFichiersAIntegrerFrame3GrilleRIBIBAN.Visible = True
        colReleveFichiersAIntegrerFrame3GrilleRIBIBAN.VisibleIndex = 6
        colReleveFichiersAIntegrerFrame3GrilleRIBIBAN.Width = 395
        'colReleveFichiersAIntegrerFrame3GrilleDOS_NBDECIMALE
        colReleveFichiersAIntegrerFrame3GrilleDOS_NBDECIMALE.Caption = "DOS_NBDECIMALE"
        ' DOS_NBDECIMALE is never made visible and is hidden from the customization form, so the
        ' user cannot bring it on screen. It stays in the column set so each row's value can still
        ' be read through the view.
        colReleveFichiersAIntegrerFrame3GrilleDOS_NBDECIMALE.FieldName = "DOS_NBDECIMALE"
        colReleveFichiersAIntegrerFrame3GrilleDOS_NBDECIMALE.Name = "colReleveFichiersAIntegrerFrame3GrilleDOS_NBDECIMALE"
        colReleveFichiersAIntegrerFrame3GrilleDOS_NBDECIMALE.OptionsColumn.AllowEdit = False
        colReleveFichiersAIntegrerFrame3GrilleDOS_NBDECIMALE.OptionsColumn.AllowFocus = False
        colReleveFichiersAIntegrerFrame3GrilleDOS_NBDECIMALE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        colReleveFichiersAIntegrerFrame3GrilleDOS_NBDECIMALE.OptionsColumn.AllowIncrementalSearch = False
        colReleveFichiersAIntegrerFrame3GrilleDOS_NBDECIMALE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        colReleveFichiersAIntegrerFrame3GrilleDOS_NBDECIMALE.OptionsColumn.AllowMove = False
        colReleveFichiersAIntegrerFrame3GrilleDOS_NBDECIMALE.OptionsColumn.AllowSize = False
        colReleveFichiersAIntegrerFrame3GrilleDOS_NBDECIMALE.OptionsColumn.FixedWidth = True
        colReleveFichiersAIntegrerFrame3GrilleDOS_NBDECIMALE.OptionsColumn.ReadOnly = True
        colReleveFichiersAIntegrerFrame3GrilleDOS_NBDECIMALE.OptionsColumn.ShowCaption = False
        colReleveFichiersAIntegrerFrame3GrilleDOS_NBDECIMALE.OptionsColumn.ShowInCustomizationForm = False
        colReleveFichiersAIntegrerFrame3GrilleDOS_NBDECIMALE.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        ' The grid joins the panel before EndInit, so the deferred initialization runs with the
        ' grid already parented and docked.
        gfrmMainForm.kpFrame3_51.Controls.Add(gcFrame3ReleveFichiersAIntegrer)
        CType(gcFrame3ReleveFichiersAIntegrer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame3ReleveFichiersAIntegrer, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) lays the panel out at once, sizing the docked grid to fill it.
        gfrmMainForm.kpFrame3_51.ResumeLayout(True)
    End Sub

#End Region

End Module
