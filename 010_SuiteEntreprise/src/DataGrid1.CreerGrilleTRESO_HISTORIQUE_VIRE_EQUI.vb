' Builds at runtime a read-only DevExpress grid that lists balancing transfers, each pairing an
' emitting account with a receiving account and the balances of both before and after. It docks
' the grid into the kpFrame2_TRESOHISTOVIREQUI panel of the main form. The WithEvents fields hold
' the grid control, its single GridView and nine columns, and
' CreerGrilleTRESO_HISTORIQUE_VIRE_EQUI creates and configures them all. No data source is
' assigned here, so the code that binds data has to run after this method has filled the fields,
' and it must supply fields named as in each column's FieldName.
Option Strict Off
Option Explicit On

Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns

Imports DevExpress.Utils
Imports DevExpress.Data
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.Skins

Imports VB = Microsoft.VisualBasic

Partial Module DataGrid1
    ''' <summary>
    ''' These fields are Nothing until the creation routine runs. Being WithEvents, assigning new
    ''' instances to them moves any Handles-based event handlers onto the new objects.
    ''' </summary>
    Friend WithEvents gcFrame2TresorerieHistoriqueVirementEquilibrage As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame2TresorerieHistoriqueVirementEquilibrage As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colTresorerieHistoriqueVirementEquilibrageEmetteur As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTresorerieHistoriqueVirementEquilibrageDestinataire As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTresorerieHistoriqueVirementEquilibrageTyeOpe As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTresorerieHistoriqueVirementEquilibrageMontantOpe As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTresorerieHistoriqueVirementEquilibrageSoldeApresEqui As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTresorerieHistoriqueVirementEquilibrageSoldeInitial As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTresorerieHistoriqueVirementEquilibrageDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTresorerieHistoriqueVirementEquilibrageSoldeInitPivot As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTresorerieHistoriqueVirementEquilibrageSoldeApresEquiPivot As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' Creates every object first, then sets properties inside BeginInit/EndInit and
    ''' SuspendLayout/ResumeLayout brackets, then adds the grid to the panel. Each call creates new
    ''' objects and adds another grid to the panel, and nothing here removes one added earlier.
    ''' </summary>
    Public Sub CreerGrilleTRESO_HISTORIQUE_VIRE_EQUI()

        ''''' GRILLE TRESORERIE HISTORIQUE VIREMENT D'EQUILIBRAGE
        gcFrame2TresorerieHistoriqueVirementEquilibrage = New DevExpress.XtraGrid.GridControl
        gvFrame2TresorerieHistoriqueVirementEquilibrage = New DevExpress.XtraGrid.Views.Grid.GridView
        colTresorerieHistoriqueVirementEquilibrageEmetteur = New DevExpress.XtraGrid.Columns.GridColumn
        colTresorerieHistoriqueVirementEquilibrageDestinataire = New DevExpress.XtraGrid.Columns.GridColumn
        colTresorerieHistoriqueVirementEquilibrageTyeOpe = New DevExpress.XtraGrid.Columns.GridColumn
        colTresorerieHistoriqueVirementEquilibrageMontantOpe = New DevExpress.XtraGrid.Columns.GridColumn
        colTresorerieHistoriqueVirementEquilibrageSoldeApresEqui = New DevExpress.XtraGrid.Columns.GridColumn
        colTresorerieHistoriqueVirementEquilibrageSoldeInitial = New DevExpress.XtraGrid.Columns.GridColumn
        colTresorerieHistoriqueVirementEquilibrageDate = New DevExpress.XtraGrid.Columns.GridColumn
        colTresorerieHistoriqueVirementEquilibrageSoldeInitPivot = New DevExpress.XtraGrid.Columns.GridColumn
        colTresorerieHistoriqueVirementEquilibrageSoldeApresEquiPivot = New DevExpress.XtraGrid.Columns.GridColumn
        ' BeginInit defers the grid's and view's internal processing until EndInit, so properties
        ' that depend on each other (MainView, ViewCollection, columns, SortInfo, GroupCount) can
        ' be set in any order without intermediate recalculation.
        CType(gcFrame2TresorerieHistoriqueVirementEquilibrage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2TresorerieHistoriqueVirementEquilibrage, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Suspends the host panel's layout while the grid is configured and added, so docking is
        ' computed once when ResumeLayout runs at the end.
        General.gfrmMainForm.kpFrame2_TRESOHISTOVIREQUI.SuspendLayout()

        ' gcFrame2TresorerieHistoriqueVirementEquilibrage
        gcFrame2TresorerieHistoriqueVirementEquilibrage.Dock = System.Windows.Forms.DockStyle.Fill
        ' With Dock set to Fill, the panel overrides this location and the size below once the
        ' grid is added, so they only serve as initial values.
        gcFrame2TresorerieHistoriqueVirementEquilibrage.Location = New System.Drawing.Point(0, 0)
        ' The main view must also appear in ViewCollection, which the AddRange below does.
        gcFrame2TresorerieHistoriqueVirementEquilibrage.MainView = gvFrame2TresorerieHistoriqueVirementEquilibrage
        gcFrame2TresorerieHistoriqueVirementEquilibrage.Name = "gcFrame2TresorerieHistoriqueVirementEquilibrage"
        gcFrame2TresorerieHistoriqueVirementEquilibrage.Size = New System.Drawing.Size(1019, 257)
        gcFrame2TresorerieHistoriqueVirementEquilibrage.TabIndex = 3
        gcFrame2TresorerieHistoriqueVirementEquilibrage.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2TresorerieHistoriqueVirementEquilibrage})

        ' gvFrame2TresorerieHistoriqueVirementEquilibrage
        gvFrame2TresorerieHistoriqueVirementEquilibrage.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colTresorerieHistoriqueVirementEquilibrageEmetteur, colTresorerieHistoriqueVirementEquilibrageDestinataire, colTresorerieHistoriqueVirementEquilibrageTyeOpe, colTresorerieHistoriqueVirementEquilibrageMontantOpe, colTresorerieHistoriqueVirementEquilibrageSoldeApresEqui, colTresorerieHistoriqueVirementEquilibrageSoldeInitial, colTresorerieHistoriqueVirementEquilibrageDate, colTresorerieHistoriqueVirementEquilibrageSoldeInitPivot, colTresorerieHistoriqueVirementEquilibrageSoldeApresEquiPivot})
        gvFrame2TresorerieHistoriqueVirementEquilibrage.GridControl = gcFrame2TresorerieHistoriqueVirementEquilibrage
        ' With GroupCount at 1, the first entry of SortInfo (set below) becomes the grouping
        ' column, so rows are grouped by DOS_DATE and that column is shown in group rows rather
        ' than as a cell column.
        gvFrame2TresorerieHistoriqueVirementEquilibrage.GroupCount = 1
        gvFrame2TresorerieHistoriqueVirementEquilibrage.Name = "gvFrame2TresorerieHistoriqueVirementEquilibrage"
        ' Filtering and user grouping are disabled and the group panel is hidden, so the date
        ' grouping set in code cannot be changed or removed from the UI.
        gvFrame2TresorerieHistoriqueVirementEquilibrage.OptionsCustomization.AllowFilter = False
        gvFrame2TresorerieHistoriqueVirementEquilibrage.OptionsCustomization.AllowGroup = False
        gvFrame2TresorerieHistoriqueVirementEquilibrage.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        gvFrame2TresorerieHistoriqueVirementEquilibrage.OptionsView.ShowGroupPanel = False
        gvFrame2TresorerieHistoriqueVirementEquilibrage.OptionsView.ShowIndicator = False
        ' A single descending sort on the date gives the grouping column. Combined with
        ' GroupCount, the most recent date group appears first.
        gvFrame2TresorerieHistoriqueVirementEquilibrage.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colTresorerieHistoriqueVirementEquilibrageDate, DevExpress.Data.ColumnSortOrder.Descending)})
        gvFrame2TresorerieHistoriqueVirementEquilibrage.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder

        ' colTresorerieHistoriqueVirementEquilibrageEmetteur
        colTresorerieHistoriqueVirementEquilibrageEmetteur.Caption = "Cpt. émetteur"
        ' Fields ending in PIVOT feed the columns captioned as emitter (emet.), and fields ending
        ' in ESCLAVE feed those captioned as recipient (dest.).
        colTresorerieHistoriqueVirementEquilibrageEmetteur.FieldName = "DOS_INTITULE_PIVOT"
        colTresorerieHistoriqueVirementEquilibrageEmetteur.Name = "colTresorerieHistoriqueVirementEquilibrageEmetteur"
        colTresorerieHistoriqueVirementEquilibrageEmetteur.OptionsColumn.AllowEdit = False
        colTresorerieHistoriqueVirementEquilibrageEmetteur.Visible = True
        colTresorerieHistoriqueVirementEquilibrageEmetteur.VisibleIndex = 0
        colTresorerieHistoriqueVirementEquilibrageEmetteur.Width = 150

        ' colTresorerieHistoriqueVirementEquilibrageDestinataire
        colTresorerieHistoriqueVirementEquilibrageDestinataire.Caption = "Cpt. destinataire"
        colTresorerieHistoriqueVirementEquilibrageDestinataire.FieldName = "DOS_INTITULE_ESCLAVE"
        colTresorerieHistoriqueVirementEquilibrageDestinataire.Name = "colTresorerieHistoriqueVirementEquilibrageDestinataire"
        colTresorerieHistoriqueVirementEquilibrageDestinataire.OptionsColumn.AllowEdit = False
        colTresorerieHistoriqueVirementEquilibrageDestinataire.Visible = True
        ' Placed after the three emitter columns at indexes 0 to 2, so the emitter block and the
        ' recipient block each read left to right.
        colTresorerieHistoriqueVirementEquilibrageDestinataire.VisibleIndex = 3
        colTresorerieHistoriqueVirementEquilibrageDestinataire.Width = 150

        ' colTresorerieHistoriqueVirementEquilibrageTyeOpe
        colTresorerieHistoriqueVirementEquilibrageTyeOpe.Caption = "Type opé."
        colTresorerieHistoriqueVirementEquilibrageTyeOpe.FieldName = "DOS_TYPE_OPE"
        colTresorerieHistoriqueVirementEquilibrageTyeOpe.Name = "colTresorerieHistoriqueVirementEquilibrageTyeOpe"
        colTresorerieHistoriqueVirementEquilibrageTyeOpe.OptionsColumn.AllowEdit = False
        colTresorerieHistoriqueVirementEquilibrageTyeOpe.Visible = True
        colTresorerieHistoriqueVirementEquilibrageTyeOpe.VisibleIndex = 4
        colTresorerieHistoriqueVirementEquilibrageTyeOpe.Width = 120

        ' colTresorerieHistoriqueVirementEquilibrageMontantOpe
        colTresorerieHistoriqueVirementEquilibrageMontantOpe.AppearanceCell.Options.UseTextOptions = True
        colTresorerieHistoriqueVirementEquilibrageMontantOpe.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colTresorerieHistoriqueVirementEquilibrageMontantOpe.Caption = "Montant opé"
        ' A .NET custom numeric pattern in which the spaces are literal group separators and the
        ' dot is the culture's decimal separator. For example, 1234567.5 shows as 1 234 567.50
        ' EUR. This pattern has twelve integer places, against nine in the balance columns.
        colTresorerieHistoriqueVirementEquilibrageMontantOpe.DisplayFormat.FormatString = "### ### ### ##0.00 EUR"
        colTresorerieHistoriqueVirementEquilibrageMontantOpe.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colTresorerieHistoriqueVirementEquilibrageMontantOpe.FieldName = "DOS_MONTANT"
        colTresorerieHistoriqueVirementEquilibrageMontantOpe.Name = "colTresorerieHistoriqueVirementEquilibrageMontantOpe"
        colTresorerieHistoriqueVirementEquilibrageMontantOpe.OptionsColumn.AllowEdit = False
        ' Declares Decimal as the column's value type, consistent with the numeric display format
        ' above.
        colTresorerieHistoriqueVirementEquilibrageMontantOpe.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        colTresorerieHistoriqueVirementEquilibrageMontantOpe.Visible = True
        colTresorerieHistoriqueVirementEquilibrageMontantOpe.VisibleIndex = 6
        colTresorerieHistoriqueVirementEquilibrageMontantOpe.Width = 82

        ' colTresorerieHistoriqueVirementEquilibrageSoldeApresEqui
        colTresorerieHistoriqueVirementEquilibrageSoldeApresEqui.AppearanceCell.Options.UseTextOptions = True
        colTresorerieHistoriqueVirementEquilibrageSoldeApresEqui.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colTresorerieHistoriqueVirementEquilibrageSoldeApresEqui.Caption = "Solde après (dest.)"
        ' With only nine integer placeholders, digits beyond them are all written at the first
        ' placeholder. For example, 1234567890 shows as 1234 567 890.00 EUR, and only the last two
        ' separators appear.
        colTresorerieHistoriqueVirementEquilibrageSoldeApresEqui.DisplayFormat.FormatString = "### ### ##0.00 EUR"
        colTresorerieHistoriqueVirementEquilibrageSoldeApresEqui.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        ' The recipient's balance after the operation. It sits at index 7, right after the amount
        ' at index 6, so it reads as the result of the initial balance at index 5 plus or minus
        ' that amount.
        colTresorerieHistoriqueVirementEquilibrageSoldeApresEqui.FieldName = "DOS_SOLDE_APRES_EQUI_ESCLAVE"
        colTresorerieHistoriqueVirementEquilibrageSoldeApresEqui.Name = "colTresorerieHistoriqueVirementEquilibrageSoldeApresEqui"
        colTresorerieHistoriqueVirementEquilibrageSoldeApresEqui.OptionsColumn.AllowEdit = False
        colTresorerieHistoriqueVirementEquilibrageSoldeApresEqui.Visible = True
        colTresorerieHistoriqueVirementEquilibrageSoldeApresEqui.VisibleIndex = 7
        colTresorerieHistoriqueVirementEquilibrageSoldeApresEqui.Width = 124

        ' colTresorerieHistoriqueVirementEquilibrageSoldeInitial
        colTresorerieHistoriqueVirementEquilibrageSoldeInitial.AppearanceCell.Options.UseTextOptions = True
        colTresorerieHistoriqueVirementEquilibrageSoldeInitial.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colTresorerieHistoriqueVirementEquilibrageSoldeInitial.Caption = "Solde initial (dest.)"
        colTresorerieHistoriqueVirementEquilibrageSoldeInitial.DisplayFormat.FormatString = "### ### ##0.00 EUR"
        colTresorerieHistoriqueVirementEquilibrageSoldeInitial.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colTresorerieHistoriqueVirementEquilibrageSoldeInitial.FieldName = "DOS_SOLDE_INITIAL_ESCLAVE"
        colTresorerieHistoriqueVirementEquilibrageSoldeInitial.Name = "colTresorerieHistoriqueVirementEquilibrageSoldeInitial"
        colTresorerieHistoriqueVirementEquilibrageSoldeInitial.OptionsColumn.AllowEdit = False
        colTresorerieHistoriqueVirementEquilibrageSoldeInitial.Visible = True
        colTresorerieHistoriqueVirementEquilibrageSoldeInitial.VisibleIndex = 5
        colTresorerieHistoriqueVirementEquilibrageSoldeInitial.Width = 121

        ' colTresorerieHistoriqueVirementEquilibrageDate
        colTresorerieHistoriqueVirementEquilibrageDate.Caption = "Date"
        ' "d" is the short date pattern of the current culture, so the group row text follows the
        ' user's regional settings.
        colTresorerieHistoriqueVirementEquilibrageDate.DisplayFormat.FormatString = "d"
        colTresorerieHistoriqueVirementEquilibrageDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colTresorerieHistoriqueVirementEquilibrageDate.FieldName = "DOS_DATE"
        colTresorerieHistoriqueVirementEquilibrageDate.Name = "colTresorerieHistoriqueVirementEquilibrageDate"
        colTresorerieHistoriqueVirementEquilibrageDate.OptionsColumn.AllowEdit = False
        ' Typed as DateTime so that sorting and grouping by this column compare dates rather than
        ' text.
        colTresorerieHistoriqueVirementEquilibrageDate.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        ' Visible is never set to True and no VisibleIndex is given here. The column only appears
        ' through the date grouping.
        colTresorerieHistoriqueVirementEquilibrageDate.Width = 48

        ' colTresorerieHistoriqueVirementEquilibrageSoldeInitPivot
        colTresorerieHistoriqueVirementEquilibrageSoldeInitPivot.Caption = "Solde initial (emet.)"
        ' Unlike the recipient columns, the two emitter balance columns have no EUR suffix and no
        ' right alignment, so they show bare numbers with the default alignment.
        colTresorerieHistoriqueVirementEquilibrageSoldeInitPivot.DisplayFormat.FormatString = "### ### ##0.00"
        colTresorerieHistoriqueVirementEquilibrageSoldeInitPivot.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colTresorerieHistoriqueVirementEquilibrageSoldeInitPivot.FieldName = "DOS_SOLDE_INITIAL_PIVOT"
        colTresorerieHistoriqueVirementEquilibrageSoldeInitPivot.Name = "colTresorerieHistoriqueVirementEquilibrageSoldeInitPivot"
        colTresorerieHistoriqueVirementEquilibrageSoldeInitPivot.OptionsColumn.AllowEdit = False
        colTresorerieHistoriqueVirementEquilibrageSoldeInitPivot.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        colTresorerieHistoriqueVirementEquilibrageSoldeInitPivot.Visible = True
        colTresorerieHistoriqueVirementEquilibrageSoldeInitPivot.VisibleIndex = 1
        colTresorerieHistoriqueVirementEquilibrageSoldeInitPivot.Width = 118

        ' colTresorerieHistoriqueVirementEquilibrageSoldeApresEquiPivot
        colTresorerieHistoriqueVirementEquilibrageSoldeApresEquiPivot.Caption = "Solde après (emet.)"
        colTresorerieHistoriqueVirementEquilibrageSoldeApresEquiPivot.DisplayFormat.FormatString = "### ### ##0.00"
        colTresorerieHistoriqueVirementEquilibrageSoldeApresEquiPivot.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        ' The emitter's balance after the operation, shown at index 2 next to its initial balance
        ' at index 1.
        colTresorerieHistoriqueVirementEquilibrageSoldeApresEquiPivot.FieldName = "DOS_SOLDE_APRES_EQUI_PIVOT"
        colTresorerieHistoriqueVirementEquilibrageSoldeApresEquiPivot.Name = "colTresorerieHistoriqueVirementEquilibrageSoldeApresEquiPivot"
        colTresorerieHistoriqueVirementEquilibrageSoldeApresEquiPivot.OptionsColumn.AllowEdit = False
        colTresorerieHistoriqueVirementEquilibrageSoldeApresEquiPivot.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        colTresorerieHistoriqueVirementEquilibrageSoldeApresEquiPivot.Visible = True
        colTresorerieHistoriqueVirementEquilibrageSoldeApresEquiPivot.VisibleIndex = 2
        colTresorerieHistoriqueVirementEquilibrageSoldeApresEquiPivot.Width = 123
        ' The grid is added to the panel only after all its columns and options are set, and while
        ' the panel's layout is still suspended.
        General.gfrmMainForm.kpFrame2_TRESOHISTOVIREQUI.Controls.Add(gcFrame2TresorerieHistoriqueVirementEquilibrage)
        ' EndInit on the grid and then on its view applies the deferred settings in one pass,
        ' including building the date groups from SortInfo and GroupCount.
        CType(gcFrame2TresorerieHistoriqueVirementEquilibrage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2TresorerieHistoriqueVirementEquilibrage, System.ComponentModel.ISupportInitialize).EndInit()
        ' Passing True lays out the panel immediately, so the Fill docking resizes the grid to the
        ' panel straight away instead of at the next layout event.
        General.gfrmMainForm.kpFrame2_TRESOHISTOVIREQUI.ResumeLayout(True)
    End Sub

End Module
