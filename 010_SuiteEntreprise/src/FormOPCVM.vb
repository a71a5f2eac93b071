' Builds a placement proposal for the cash sitting above the pivot account's floor. The cash is
' split between SICAV subscriptions or redemptions and term deposits, shown in editable grids and
' saved on validation. PropositionOperationsSicav reloads the pivot row through
' InitialisationPivot, rebuilds the PortefeuilleExcedent portfolio and replaces DataTableOPCVM,
' while PropositionOperationsDAT appends one deposit row to DataTableDAT, sized from forecast
' entries. drPivot is the shared state: its SOLDE_APRES_PLACEMENT column is moved by every
' proposal and edit, and RecalculerSoldePivot works by diffing the grid against the
' lastDataTableOpe snapshot, so that snapshot must be refreshed whenever the table is rebuilt. The
' history tab loads past fund operations on first view and can print a letter for one date group.
Option Explicit On

Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports VB = Microsoft.VisualBasic
Imports TurboDLL
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraTab
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports System.Drawing

Public Class FormOPCVM
    ' Liste des opérations
    Private DataTableOPCVM As New DataTable
    ''' <summary>
    ''' Created once in InitialisationDataTable and then kept, so the grid binding made at load
    ''' stays valid and new deposits appear through Rows.Add.
    ''' </summary>
    Private DataTableDAT As New DataTable
    ''' <summary>
    ''' Stays Nothing until the history tab is first selected; that Nothing test is what makes the
    ''' history query run only once.
    ''' </summary>
    Private DataTableHistorique As DataTable = Nothing

    ' Pivot
    Private drPivot As DataRow = Nothing

    ''' <summary>
    ''' Returns whatever table the field holds now; PropositionOperationsSicav swaps in a new table,
    ''' so a reference read before a new proposal keeps pointing at the old rows.
    ''' </summary>
    Public ReadOnly Property DataTableOPCVMProposees() As DataTable
        Get
            Return DataTableOPCVM
        End Get
    End Property

    Public ReadOnly Property DataTableDATProposes() As DataTable
        Get
            Return DataTableDAT
        End Get
    End Property

    ''' <summary>
    ''' Created by PropositionOperationsSicav, which Load runs, so the grid handlers can look up
    ''' solutions in it and MiseAJourCompteTitre can save it.
    ''' </summary>
    Private portefeuille As PortefeuilleExcedent
    ' Liste des solutions de placements que l'on peut proposer
    Private listeSolutionsDePlacements As New List(Of SolutionPlacement)

    ' Permet de savoir ce qu'il y avait avant de modifier quoi que ce soit.
    Private lastDataTableOpe As DataTable = Nothing

    ''' <summary>
    ''' GeneralRechercherControlATraduire receives the form after InitializeComponent, so the
    ''' controls it is given already exist.
    ''' </summary>
    Public Sub New()
        InitializeComponent()

        Me.Icon = General.IconeSuiteEntreprise
        TurboDLL.General.GeneralRechercherControlATraduire(Me)
    End Sub

    Private Sub FormOPCVM_Load( _
    ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles MyBase.Load
        ' When a statement regeneration is needed, a modal wait form for the
        ' REL_TABLEAU_DE_TRESORERIE_DETAILLE module must close before the rest of the loading
        ' continues.
        If Releve.ReleveGenerationNecessaire() Then
            Dim form As New FormAttenteUtilisateur(AccesModules.ListeModule.ModuleReleve.REL_TABLEAU_DE_TRESORERIE_DETAILLE, False, False)
            form.ShowDialog()
        End If
        Me.GridViewOPCVM.FocusedRowHandle = 0
        ' Initialiser la les datables qui vont récupérer les informations de l'utilsiateur
        InitialisationDataTable()

        ' Initialiser la BDD avec les données par défauts
        Dim dt As DataTable = BaseDeDonnees.RecupererDonneesBase( _
            "SELECT * FROM PORTEFEUILLE_SOLUTION", AccesModules.ListeModule.ModuleReleve.BDD(), True)

        ' A Nothing result skips this branch; only an existing but empty solution table shows
        ' message 1136 and opens the settings form so solutions can be defined before any
        ' proposal.
        If Not dt Is Nothing AndAlso dt.Rows.Count = 0 Then
            Alerte1.AlerteAfficherMessage(1136)

            Using form As New FormParametrageOPCVM(-1)
                form.ShowDialog()
            End Using

            ' With the Pivot_BP serial option, the form closes right after the settings form when
            ' the current account is not the pivot account; Return keeps the rest of Load from
            ' running on a closing form.
            If AccesModules.AccesModule.NumeroSerie.Pivot_BP AndAlso Not General.IsComptePivotBP() Then
                Me.Close()
                Return
            End If
        End If
        ' Also reached when solutions already exist: message 5921 asks for an account choice, and
        ' the form closes if the pivot account is still not the current one afterwards.
        If AccesModules.AccesModule.NumeroSerie.Pivot_BP AndAlso Not General.IsComptePivotBP() Then
            Alerte1.AlerteAfficherMessage(5921)
            Using form As New FormChoixCompte()
                form.ShowDialog()
            End Using
            If Not General.IsComptePivotBP() Then
                Me.Close()
                Return
            End If
        End If

        ' This first binding of DataTableOPCVM is replaced inside PropositionOperationsSicav,
        ' which builds a new table and rebinds it; the DAT binding made here stays.
        Me.GridControlOpcvm.DataSource = DataTableOPCVM
        Me.GridControlDAT.DataSource = DataTableDAT

        PropositionOperationsSicav()
        ' Focusing row 0 is skipped when the proposal produced no fund rows.
        If Me.DataTableOPCVM.Rows.Count > 0 Then
            Me.GridViewOPCVM.FocusedRowHandle = 0
        End If

        UpdateDetails()
    End Sub

    ''' <summary>
    ''' The settings form may change the solutions, so the proposal is rebuilt from the database
    ''' afterwards, which discards every manual edit made in the fund grid.
    ''' </summary>
    Private Sub Parametrage_Click( _
            ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles Parametrage.Click
        Using form As New FormParametrageOPCVM(-1)
            form.ShowDialog()
        End Using
        PropositionOperationsSicav()
    End Sub

    ''' <summary>
    ''' Same rebuild as after the settings form: the fund grid and the pivot balances are recomputed
    ''' from scratch, deducting the deposits already in the DAT grid.
    ''' </summary>
    Private Sub SimpleButtonRefresh_Click( _
            ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles SimpleButtonRefreshOPCVM.Click
        ' Récupérer la liste des solutions composant le portefeuille
        PropositionOperationsSicav()
    End Sub

    ''' <summary>
    ''' Runs the save steps in order: history, then the portfolio through portefeuille.Save, then
    ''' one INSERT per proposed deposit.
    ''' </summary>
    Private Sub Valider_Click( _
        ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Valider.Click
        MiseAJourHistorique()
        MiseAJourCompteTitre()
        MiseAJourDAT()
    End Sub

    Private Sub btnLettreSelect_Click( _
        ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles btnLettreSelect.Click

        ImpressionLettreSelectionnee()
    End Sub

    ''' <summary>
    ''' Adds one deposit row and lowers SOLDE_APRES_PLACEMENT by its amount. When the user answers
    ''' Yes to message 6953 the fund proposal is rebuilt; that rebuild subtracts every DAT amount
    ''' from the sum to place, so the funds then only use what the deposits leave.
    ''' </summary>
    Private Sub SimpleButtonAddLineDAT_Click( _
            ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles SimpleButtonAddLineDAT.Click

        ' Determiner de quoi remplir
        PropositionOperationsDAT()
        Me.GridViewDAT.RefreshData()
        UpdateDetails()
        If Alerte1.AlerteAfficherMessage(6953) = MsgBoxResult.Yes Then
            PropositionOperationsSicav()
        End If
    End Sub

    ''' <summary>
    ''' Acts only when exactly one row is selected, matching the enabled state set in
    ''' GridViewDAT_FocusedRowChanged; the counters are refreshed afterwards.
    ''' </summary>
    Private Sub SimpleButtonDeleteDAT_Click( _
            ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles SimpleButtonDeleteDAT.Click

        If Me.GridViewDAT.GetSelectedRows.Length = 1 Then
            Me.GridViewDAT.DeleteSelectedRows()
            Me.GridViewDAT.RefreshData()
            UpdateDetails()
        End If
    End Sub

    ''' <summary>
    ''' During CellValueChanging the new value is not yet in the row, so the handler writes e.Value
    ''' into the underlying DataRow itself and derives MONTANT from it: NB_ACHAT 12 at PRIX 105.50
    ''' gives 1266. GetDataSourceRowIndex maps the focused view handle to the table index, which
    ''' differs from the handle once the grid is sorted or filtered.
    ''' </summary>
    Private Sub GridView_CellValueChanging( _
        ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) _
        Handles GridViewOPCVM.CellValueChanging
        Dim dr As DataRow = Me.DataTableOPCVM.Rows(Me.GridViewOPCVM.GetDataSourceRowIndex(Me.GridViewOPCVM.FocusedRowHandle))

        Select Case e.Column.FieldName
            Case "NB_ACHAT"
                dr("MONTANT") = TurboDLL.General.TransformeCDec((e.Value).ToString) * _
                                TurboDLL.General.TransformeCDec(dr("PRIX").ToString)
                dr("NB_ACHAT") = e.Value.ToString
            Case "TYPE_OPE"
                dr("TYPE_OPE") = e.Value.ToString
        End Select

        ' Recalculer le prix
        Me.GridViewOPCVM.UpdateCurrentRow()

        ' Must follow the row update: the recalculation compares the table against the snapshot,
        ' so the new quantity or type has to be in the row already.
        RecalculerSoldePivot()
        UpdateDetails()
    End Sub

    Private Sub GridViewHisto_CustomDrawGroupRow( _
            ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectCustomDrawEventArgs) _
            Handles GridViewHisto.CustomDrawGroupRow

        ' GetDataRowHandleByGroupRowHandle gives the group's first data row, whose DATE_ENTREE
        ' display text then labels the whole group.
        Dim helper As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridGroupRowInfo = CType(e.Info, DevExpress.XtraGrid.Views.Grid.ViewInfo.GridGroupRowInfo)
        Dim dataHadle As Integer = Me.GridViewHisto.GetDataRowHandleByGroupRowHandle(e.RowHandle)

        ' Seulement s'il s'agit de la colonne "n° groupe"
        If helper.Column.FieldName = "DATE_ENTREE" Then
            ' Tronque la date !
            Dim strValue As String = Me.GridViewHisto.GetRowCellDisplayText(dataHadle, "DATE_ENTREE")
            ' Appends the child count with a plural s above one, e.g. "( 1 opération ) :" or "( 3
            ' opérations ) :".
            helper.GroupText = strValue & " ( " & _
             Me.GridViewHisto.GetChildRowCount(e.RowHandle) & " opération" & _
             VB.IIf(Me.GridViewHisto.GetChildRowCount(e.RowHandle) > 1, "s", "").ToString & _
             " ) :"
        End If
    End Sub

    ''' <summary>
    ''' Changing the type normalises the row: "Aucune opération" zeroes quantity and amount, and
    ''' "Rachat" caps the quantity at the units available for that SICAV in the portfolio. No cap
    ''' applies when GetSolution finds no matching solution.
    ''' </summary>
    Private Sub RepositoryItemComboBoxTypeOpe_EditValueChanged( _
        ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles RepositoryItemComboBoxTypeOpe.EditValueChanged

        If Me.GridViewOPCVM.GetFocusedRowCellDisplayText("TYPE_OPE") = "Aucune opération" Then
            Me.GridViewOPCVM.SetRowCellValue(Me.GridViewOPCVM.FocusedRowHandle, "NB_ACHAT", 0)
            Me.GridViewOPCVM.SetRowCellValue(Me.GridViewOPCVM.FocusedRowHandle, "MONTANT", 0)
        ElseIf Me.GridViewOPCVM.GetFocusedRowCellDisplayText("TYPE_OPE") = "Rachat" Then
            Dim placement As SolutionPlacement = portefeuille.GetSolution(Me.DataTableOPCVM.Rows(Me.GridViewOPCVM.GetFocusedDataSourceRowIndex)("ID_SICAV").ToString)
            ' si solde dispo defini
            If Not placement Is Nothing _
                AndAlso TurboDLL.General.TransformeCInt(Me.GridViewOPCVM.GetFocusedRowCellDisplayText("NB_ACHAT").ToString) > placement.NbDispo Then
                Me.GridViewOPCVM.SetFocusedRowCellValue("NB_ACHAT", placement.NbDispo)
            End If
        End If

        ' Recalculer le prix
        Me.GridViewOPCVM.UpdateCurrentRow()

        RecalculerSoldePivot()
        UpdateDetails()
    End Sub

    ''' <summary>
    ''' Colours come from the row's TYPE_OPE text. The type cell is black for no operation, green
    ''' for a subscription (yellow on a selected row) and red for anything else. Other cells are
    ''' gray on rows with no operation; on a selected row they are white, except the focused cell,
    ''' which stays black.
    ''' </summary>
    Private Sub GridView_CustomDrawCell(
        ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) _
        Handles GridViewOPCVM.CustomDrawCell
        If e.Column.FieldName = "TYPE_OPE" Then
            If e.DisplayText = "Aucune opération" Then
                e.Appearance.ForeColor = Color.Black
            ElseIf e.DisplayText = "Souscription" Then
                If Me.GridViewOPCVM.IsRowSelected(e.RowHandle) Then
                    e.Appearance.ForeColor = Color.Yellow
                Else
                    e.Appearance.ForeColor = Color.Green
                End If
            Else
                e.Appearance.ForeColor = Color.Red
            End If
        Else
            If GridViewOPCVM.GetRowCellDisplayText(e.RowHandle, "TYPE_OPE") = "Aucune opération" Then
                e.Appearance.ForeColor = Color.Gray
            Else
                If Me.GridViewOPCVM.IsRowSelected(e.RowHandle) AndAlso _
                    Me.GridViewOPCVM.FocusedColumn Is e.Column Then
                    e.Appearance.ForeColor = Color.Black
                ElseIf Me.GridViewOPCVM.IsRowSelected(e.RowHandle) Then
                    e.Appearance.ForeColor = Color.White
                Else
                    e.Appearance.ForeColor = Color.Black
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The spin editor is one repository item shared by every row, so its MaxValue is set on each
    ''' entry: the available units for a redemption, otherwise 99999999, which also clears a cap
    ''' left over from a redemption row.
    ''' </summary>
    Private Sub RepositoryItemSpinEditQuantite_Enter( _
            ByVal sender As Object, ByVal e As EventArgs) _
            Handles RepositoryItemSpinEditQuantite.Enter
        If Me.GridViewOPCVM.GetFocusedRowCellDisplayText("TYPE_OPE") = "Rachat" Then
            Dim placement As SolutionPlacement = portefeuille.GetSolution(Me.DataTableOPCVM.Rows(Me.GridViewOPCVM.GetFocusedDataSourceRowIndex)("ID_SICAV").ToString)
            ' si solde dispo defini
            If Not placement Is Nothing Then
                RepositoryItemSpinEditQuantite.MaxValue = placement.NbDispo
            End If
        Else
            RepositoryItemSpinEditQuantite.MaxValue = 99999999
        End If
    End Sub

    ''' <summary>
    ''' On leaving, an over-large redemption quantity is clamped again and MONTANT is recomputed
    ''' from the clamped value: with 40 units available, 55 typed at PRIX 10 becomes 40 and 400.
    ''' </summary>
    Private Sub RepositoryItemSpinEditQuantite_Leave( _
            ByVal sender As Object, ByVal e As EventArgs) _
            Handles RepositoryItemSpinEditQuantite.Leave

        If Me.GridViewOPCVM.GetFocusedRowCellDisplayText("TYPE_OPE") = "Rachat" Then
            Dim placement As SolutionPlacement = portefeuille.GetSolution(Me.DataTableOPCVM.Rows(Me.GridViewOPCVM.GetFocusedDataSourceRowIndex)("ID_SICAV").ToString)
            ' si solde dispo defini
            If Not placement Is Nothing _
                AndAlso TurboDLL.General.TransformeCInt(Me.GridViewOPCVM.GetFocusedRowCellDisplayText("NB_ACHAT")) > placement.NbDispo Then

                Me.GridViewOPCVM.SetFocusedRowCellValue("NB_ACHAT", placement.NbDispo)
                Me.GridViewOPCVM.SetFocusedRowCellValue("MONTANT", TurboDLL.General.TransformeCDec(Me.GridViewOPCVM.GetFocusedRowCellDisplayText("NB_ACHAT")) * TurboDLL.General.TransformeCDec(Me.GridViewOPCVM.GetFocusedRowCellValue("PRIX")))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Group rows have negative handles, so the letter button is enabled only after a date group
    ''' header is clicked; ImpressionLettreSelectionnee reads the selected group row from that.
    ''' </summary>
    Private Sub GridViewHisto_RowClick( _
            ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) _
            Handles GridViewHisto.RowClick

        ' pas de ligne
        Me.btnLettreSelect.Enabled = e.RowHandle < 0
    End Sub

    ''' <summary>
    ''' Kept in step with SimpleButtonDeleteDAT_Click, which also requires exactly one selected row.
    ''' </summary>
    Private Sub GridViewDAT_FocusedRowChanged( _
            ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) _
            Handles GridViewDAT.FocusedRowChanged

        Me.SimpleButtonDeleteDAT.Enabled = Me.GridViewDAT.GetSelectedRows.Length = 1
    End Sub

    ''' <summary>
    ''' Commits the edited value to DataTableDAT straight away, so the bound table holds it before
    ''' MiseAJourDAT reads the rows.
    ''' </summary>
    Private Sub GridViewDAT_CellValueChanged( _
            ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) _
            Handles GridViewDAT.CellValueChanged
        Me.GridViewDAT.UpdateCurrentRow()
    End Sub

    ''' <summary>
    ''' DUREE_DAT holds months for DAT deposits and days for every other type (see
    ''' PropositionOperationsDAT), so the editor matches that unit. Negative handles, such as group
    ''' or new-item rows, keep the default editor.
    ''' </summary>
    Private Sub GridViewDAT_CustomRowCellEdit( _
            ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) _
            Handles GridViewDAT.CustomRowCellEdit

        If e.RowHandle >= 0 AndAlso e.Column.FieldName = "DUREE_DAT" _
            AndAlso Me.GridViewDAT.GetDataRow(e.RowHandle).Item("TYPE_DEPOT").ToString = "DAT" Then

            e.RepositoryItem = Me.RepositoryItemSpinEditMois
        ElseIf e.RowHandle >= 0 AndAlso e.Column.FieldName = "DUREE_DAT" Then
            e.RepositoryItem = Me.RepositoryItemSpinEditJour
        End If
    End Sub

    ''' <summary>
    ''' Shows the same unit as the editor: 6 on a DAT row reads "6 mois", 20 on a CDN row reads "20
    ''' jours".
    ''' </summary>
    Private Sub GridViewDAT_CustomDrawCell( _
            ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) _
            Handles GridViewDAT.CustomDrawCell

        If e.RowHandle >= 0 AndAlso e.Column.FieldName = "DUREE_DAT" _
                AndAlso Me.GridViewDAT.GetDataRow(e.RowHandle).Item("TYPE_DEPOT").ToString = "DAT" Then

            e.DisplayText = e.CellValue.ToString + " mois"
        ElseIf e.RowHandle >= 0 AndAlso e.Column.FieldName = "DUREE_DAT" Then
            e.DisplayText = e.CellValue.ToString + " jours"
        End If
    End Sub

    ''' <summary>
    ''' History is loaded on the first switch to the history tab, without INIT entries and with the
    ''' newest first; later switches reuse the same table.
    ''' </summary>
    Private Sub XtraTabControl_SelectedPageChanging( _
        ByVal sender As Object, ByVal e As TabPageChangingEventArgs) _
        Handles XtraTabControl.SelectedPageChanging

        If DataTableHistorique Is Nothing AndAlso _
           e.Page.Name = "XtraTabPageHistorique" Then

            DataTableHistorique = BaseDeDonnees.RecupererDonneesBase( _
                    "SELECT * FROM HISTO_SICAV WHERE TYPE_OPE <> 'INIT' ORDER BY DATE_ENTREE DESC", _
                    AccesModules.ListeModule.ModuleReleve.BDD(), True)
            Me.GridControlHisto.DataSource = DataTableHistorique

            Me.GridViewHisto.RefreshData()
            Me.GridViewHisto.ExpandAllGroups()
        End If
    End Sub

    ''' <summary>
    ''' Help: records the excess-placement node, points the help parameters at the #PlacerExcedent
    ''' topic and hands the request on to the main form.
    ''' </summary>
    Private Sub Help( _
    ByVal sender As Object, _
    ByVal hlpevent As System.Windows.Forms.HelpEventArgs) _
    Handles Me.HelpRequested

        General.gstrNoeudSelectionne = AccesModules.ListeModule.ModuleTresorerie.TRESO_PLACEMENT_EXCEDENT
        Aide.AideMajParametres("-1", "#PlacerExcedent", General.gstrNoeudSelectionne)
        General.gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)

    End Sub
    ''' <summary>
    ''' Defines the columns the grids and RecalculerSoldePivot rely on. TYPE_OPE and NB_ACHAT are
    ''' untyped string columns, which is why quantities are parsed with TransformeCInt wherever they
    ''' are compared or multiplied.
    ''' </summary>
    Private Sub InitialisationDataTable()
        ' initialisation de la table de résultat des SICAV
        DataTableOPCVM = New DataTable
        DataTableOPCVM.Columns.Add(New DataColumn("ID_SICAV"))
        DataTableOPCVM.Columns.Add(New DataColumn("NOM_SICAV"))
        DataTableOPCVM.Columns.Add(New DataColumn("PRIX", GetType(System.Decimal)))
        DataTableOPCVM.Columns.Add(New DataColumn("TYPE_OPE"))
        DataTableOPCVM.Columns.Add(New DataColumn("SENS_OPE", GetType(System.Int32)))
        DataTableOPCVM.Columns.Add(New DataColumn("NB_ACHAT"))
        DataTableOPCVM.Columns.Add(New DataColumn("CODE_VALEUR"))
        DataTableOPCVM.Columns.Add(New DataColumn("MONTANT", GetType(System.Decimal)))
        DataTableOPCVM.Columns.Add(New DataColumn("FRAIS", GetType(System.Decimal)))


        ' initialisation de la table de résultat des DAT
        DataTableDAT = New DataTable
        ' DATE_FIN_DAT, INTERET_DAT and TYPE_DEPOT stay in memory only; MiseAJourDAT inserts just
        ' start date, amount, duration, rate and account.
        DataTableDAT.Columns.Add(New DataColumn("ID_DAT"))
        DataTableDAT.Columns.Add(New DataColumn("NUM_COMPTE_DAT"))
        DataTableDAT.Columns.Add(New DataColumn("DATE_DEBUT_DAT", GetType(System.DateTime)))
        DataTableDAT.Columns.Add(New DataColumn("DUREE_DAT", GetType(System.Int32)))
        DataTableDAT.Columns.Add(New DataColumn("MONTANT_DAT", GetType(System.Decimal)))
        DataTableDAT.Columns.Add(New DataColumn("TAUX_DAT", GetType(System.Decimal)))
        DataTableDAT.Columns.Add(New DataColumn("DATE_FIN_DAT", GetType(System.DateTime)))
        DataTableDAT.Columns.Add(New DataColumn("INTERET_DAT", GetType(System.Decimal)))
        DataTableDAT.Columns.Add(New DataColumn("TYPE_DEPOT"))
    End Sub

    Private Sub InitialisationDataTableHistorique()
        ' initialisation de la table de résultat des SICAV
        DataTableHistorique = New DataTable
        DataTableHistorique.Columns.Add(New DataColumn("ID_ENTREE", GetType(System.Int32)))
        DataTableHistorique.Columns.Add(New DataColumn("DATE_ENTREE", GetType(System.DateTime)))
        DataTableHistorique.Columns.Add(New DataColumn("COMPTE_TITRE"))
        DataTableHistorique.Columns.Add(New DataColumn("ID_SICAV", GetType(System.Int32)))
        DataTableHistorique.Columns.Add(New DataColumn("NOM_SICAV"))
        DataTableHistorique.Columns.Add(New DataColumn("PRIX", GetType(System.Decimal)))
        DataTableHistorique.Columns.Add(New DataColumn("CODE_VALEUR"))
        DataTableHistorique.Columns.Add(New DataColumn("TAUX", GetType(System.Decimal)))
        DataTableHistorique.Columns.Add(New DataColumn("FRAIS", GetType(System.Decimal)))
        DataTableHistorique.Columns.Add(New DataColumn("NB_ACHAT", GetType(System.Int32)))
        DataTableHistorique.Columns.Add(New DataColumn("DOS_CODE_PIVOT", GetType(System.Int32)))
        DataTableHistorique.Columns.Add(New DataColumn("DOS_INTITULE_PIVOT"))
        DataTableHistorique.Columns.Add(New DataColumn("DOS_BANQUE_PIVOT"))
        DataTableHistorique.Columns.Add(New DataColumn("DOS_BBAN_IBAN_PIVOT"))
        DataTableHistorique.Columns.Add(New DataColumn("ID_CONTACT", GetType(System.Int32)))
        DataTableHistorique.Columns.Add(New DataColumn("NOM_CONTACT"))
        DataTableHistorique.Columns.Add(New DataColumn("GENRE_CONTACT"))
        DataTableHistorique.Columns.Add(New DataColumn("SOCIETE_CONTACT"))
        DataTableHistorique.Columns.Add(New DataColumn("NUM_FAX_CONTACT"))
        DataTableHistorique.Columns.Add(New DataColumn("SOLDE_AU_DERNIER_CALCUL"))
        DataTableHistorique.Columns.Add(New DataColumn("MONTANT"))
        DataTableHistorique.Columns.Add(New DataColumn("TYPE_OPE"))
    End Sub

    ''' <summary>
    ''' Reloads the pivot account row (DOS_PIVOT_ESCLAVE = 'P') and adds working columns to its
    ''' table. Both balances start from the account balance at Now, so each call discards any
    ''' earlier adjustment of SOLDE_APRES_PLACEMENT.
    ''' </summary>
    Private Sub InitialisationPivot()
        'RECUPERATION DU PIVOT
        drPivot = TurboDLL.BaseDeDonnees.RecupererDonneesDataRow(
        "SELECT * FROM VIR_EQUI WHERE DOS_PIVOT_ESCLAVE = 'P'", AccesModules.ListeModule.ModuleReleve.BDD())
        drPivot.Table.Columns.Add("SOLDE_VALEUR_PREV", System.Type.GetType("System.Decimal"))
        drPivot.Table.Columns.Add("SOLDE_APRES_PLACEMENT", System.Type.GetType("System.Decimal"))
        drPivot.Table.Columns.Add("BBAN_IBAN")

        Dim leSolde As Decimal = General.RecupererSoldeCompte( _
                            drPivot("DOS_CODE").ToString, Now)

        drPivot.Item("SOLDE_VALEUR_PREV") = leSolde
        ' SOLDE_APRES_PLACEMENT is the running balance that later proposals and edits move; it
        ' starts with no operation applied.
        drPivot.Item("SOLDE_APRES_PLACEMENT") = drPivot.Item("SOLDE_VALEUR_PREV")

        ' An empty IBAN falls back to formatting DOS_RIB with DOS_CODEPAYS.
        If drPivot.Item("DOS_IBAN").ToString <> "" Then
            drPivot.Item("BBAN_IBAN") = General.GeneralFormaterIbanBban(drPivot.Item("DOS_IBAN").ToString)
        Else
            drPivot.Item("BBAN_IBAN") = General.GeneralFormaterIbanBban(drPivot.Item("DOS_RIB"), _
                                                                        2, drPivot.Item("DOS_CODEPAYS"))
        End If

    End Sub

    ''' <summary>
    ''' Persists the portfolio, which RecalculerSoldePivot keeps in step with the grid through
    ''' UpdateOperation.
    ''' </summary>
    Private Sub MiseAJourCompteTitre()
        portefeuille.Save()
    End Sub

    ''' <summary>
    ''' Applies only the change since the previous call. Each row is matched by ID_SICAV to the
    ''' lastDataTableOpe snapshot, a differing pair moves SOLDE_APRES_PLACEMENT, and the snapshot is
    ''' replaced afterwards, so unchanged rows cost nothing and one edit is never counted twice. An
    ''' empty table returns early without touching the snapshot or the portfolio.
    ''' </summary>
    Private Sub RecalculerSoldePivot()
        If Not DataTableOPCVM Is Nothing Then
            If DataTableOPCVM.Rows.Count = 0 Then Return
            ' Recalculer le solde pivot
            Dim soldeIntermediaire As Decimal = TurboDLL.General.TransformeCDec(drPivot("SOLDE_APRES_PLACEMENT").ToString)

            For Each drOpeCourant As DataRow In DataTableOPCVM.Rows
                For Each drOpeCourantAvant As DataRow In lastDataTableOpe.Rows
                    If drOpeCourant("ID_SICAV").ToString = drOpeCourantAvant("ID_SICAV").ToString Then
                        If drOpeCourant("TYPE_OPE").ToString <> drOpeCourantAvant("TYPE_OPE").ToString OrElse drOpeCourant("NB_ACHAT").ToString <> drOpeCourantAvant("NB_ACHAT").ToString Then
                            ' Type changed: both quantities count, since the old operation is
                            ' undone and the new one applied. Rachat 10 turned into Souscription
                            ' 10 at PRIX 100 moves the balance by -(10+10)×100 = -2000: 1000 given
                            ' back from the sale and 1000 spent on the purchase.
                            If drOpeCourant("TYPE_OPE").ToString <> drOpeCourantAvant("TYPE_OPE").ToString Then
                                Dim nbTotal As Integer = TurboDLL.General.TransformeCInt(drOpeCourant("NB_ACHAT").ToString) + TurboDLL.General.TransformeCInt(drOpeCourantAvant("NB_ACHAT").ToString)
                                ' The balance goes down when the row becomes a subscription, or
                                ' leaves a redemption for a type other than Rachat; every other
                                ' type change raises it.
                                If drOpeCourant("TYPE_OPE").ToString = "Souscription" OrElse (drOpeCourant("TYPE_OPE").ToString <> "Rachat" AndAlso drOpeCourantAvant("TYPE_OPE").ToString = "Rachat") Then
                                    soldeIntermediaire = soldeIntermediaire - nbTotal * TurboDLL.General.TransformeCDec(drOpeCourant("PRIX").ToString)
                                Else
                                    soldeIntermediaire = soldeIntermediaire + nbTotal * TurboDLL.General.TransformeCDec(drOpeCourant("PRIX").ToString)
                                End If
                            Else
                                ' Same type, new quantity: only the difference counts. A
                                ' subscription going from 5 to 8 units at PRIX 100 lowers the
                                ' balance by 300, and a redemption doing the same raises it by
                                ' 300.
                                Dim valAbsolue As Integer = Math.Abs(TurboDLL.General.TransformeCInt(drOpeCourant("NB_ACHAT").ToString) - TurboDLL.General.TransformeCInt(drOpeCourantAvant("NB_ACHAT").ToString))

                                If drOpeCourant("TYPE_OPE").ToString = "Souscription" Then
                                    If TurboDLL.General.TransformeCInt(drOpeCourantAvant("NB_ACHAT").ToString) < TurboDLL.General.TransformeCInt(drOpeCourant("NB_ACHAT").ToString) Then
                                        soldeIntermediaire = soldeIntermediaire - valAbsolue * TurboDLL.General.TransformeCDec(drOpeCourant("PRIX").ToString)
                                    Else
                                        soldeIntermediaire = soldeIntermediaire + valAbsolue * TurboDLL.General.TransformeCDec(drOpeCourant("PRIX").ToString)
                                    End If
                                Else
                                    If drOpeCourant("TYPE_OPE").ToString = "Rachat" Then
                                        If TurboDLL.General.TransformeCInt(drOpeCourantAvant("NB_ACHAT").ToString) < TurboDLL.General.TransformeCInt(drOpeCourant("NB_ACHAT").ToString) Then
                                            soldeIntermediaire = soldeIntermediaire + valAbsolue * TurboDLL.General.TransformeCDec(drOpeCourant("PRIX").ToString)
                                        Else
                                            soldeIntermediaire = soldeIntermediaire - valAbsolue * TurboDLL.General.TransformeCDec(drOpeCourant("PRIX").ToString)
                                        End If
                                    Else
                                        ' For any other type whose quantity changed, the row is
                                        ' put back to its snapshot type and quantity.
                                        drOpeCourant("TYPE_OPE") = drOpeCourantAvant("TYPE_OPE").ToString
                                        drOpeCourant("NB_ACHAT") = drOpeCourantAvant("NB_ACHAT").ToString

                                        If drOpeCourantAvant("TYPE_OPE").ToString = "Souscription" Then
                                            soldeIntermediaire = soldeIntermediaire - valAbsolue * TurboDLL.General.TransformeCDec(drOpeCourantAvant("PRIX").ToString)
                                        Else
                                            soldeIntermediaire = soldeIntermediaire + drOpeCourantAvant("NB_ACHAT").ToString * TurboDLL.General.TransformeCDec(drOpeCourantAvant("PRIX").ToString)
                                        End If
                                    End If
                                End If
                            End If

                            ' Leaves the inner loop once the matching changed snapshot row has
                            ' been handled; a match with no change keeps the scan going.
                            Exit For
                        End If
                    End If
                Next
            Next

            drPivot.Item("SOLDE_APRES_PLACEMENT") = soldeIntermediaire

            ' Copy takes the values as they now stand, so the next call measures only later edits.
            lastDataTableOpe = DataTableOPCVM.Copy

            portefeuille.UpdateOperation(Me.DataTableOPCVM)
        End If
    End Sub

    Sub MiseAJourHistorique()
    End Sub

    ''' <summary>
    ''' Labels show the floor, the balance and the balance after placement in EUR. Each balance
    ''' turns red when it is below DOS_PIED_COMPTE, e.g. a floor of 10,000 against 8,500 after
    ''' placement. Any exception, such as a Nothing pivot row, stops the update at that point with
    ''' no error shown.
    ''' </summary>
    Private Sub RemplirDetailPivot()

        Try
            Me.lblPiedCompte_Value.Text = TurboDLL.General.FormaterMontant(drPivot.Item("DOS_PIED_COMPTE").ToString, 2) & " EUR"
            Me.lblSoldeAvant_Value.Text = TurboDLL.General.FormaterMontant(drPivot.Item("SOLDE_VALEUR_PREV").ToString, 2) & " EUR"
            Me.lblSoldeApres_Value.Text = TurboDLL.General.FormaterMontant(drPivot.Item("SOLDE_APRES_PLACEMENT").ToString, 2) & " EUR"
            If TurboDLL.General.TransformeCDec(drPivot.Item("DOS_PIED_COMPTE").ToString) > TurboDLL.General.TransformeCDec(drPivot.Item("SOLDE_APRES_PLACEMENT").ToString) Then
                lblSoldeApres_Value.ForeColor = Color.Red
            Else
                lblSoldeApres_Value.ForeColor = Color.Black
            End If
            If TurboDLL.General.TransformeCDec(drPivot.Item("DOS_PIED_COMPTE").ToString) > TurboDLL.General.TransformeCDec(drPivot.Item("SOLDE_VALEUR_PREV").ToString) Then
                lblSoldeAvant_Value.ForeColor = Color.Red
            Else
                lblSoldeAvant_Value.ForeColor = Color.Black
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Counts fund rows with a real operation and a positive quantity: Souscription 5, Rachat 0 and
    ''' Aucune give 1, and zero or one take the singular wording. The deposit count is the DAT row
    ''' count, then the pivot labels are refreshed.
    ''' </summary>
    Private Sub UpdateDetails()
        Dim nbTotal As Integer = 0
        Dim drs As DataRow() = DataTableOPCVM.Select("TYPE_OPE <> 'Aucune opération'")

        For Each drOpeCourant As DataRow In drs
            If TurboDLL.General.TransformeCInt(drOpeCourant("NB_ACHAT").ToString) > 0 Then
                nbTotal += 1
            End If
        Next
        Me.lblNbOpe.Text = nbTotal & VB.IIf(nbTotal <= 1, " opération", " opérations").ToString & " de placement de sicav"
        nbTotal = DataTableDAT.Rows.Count
        Me.lblNbOperationsDAT.Text = nbTotal & VB.IIf(nbTotal <= 1, " opération", " opérations").ToString & " de dépots à terme"
        RemplirDetailPivot()
    End Sub

    Private Sub UpdateInfoRowDAT(ByVal intRowHandle As Integer)
        If intRowHandle >= 0 Then
            ' Mise à jour de la ligne courante sélectionnée (intRowHandle)
            Dim dr As DataRow
            dr = DataTableDAT.Rows(Me.GridViewDAT.GetDataSourceRowIndex(intRowHandle))

            If Not dr.IsNull("DATE_DEBUT_DAT") AndAlso Not dr.IsNull("DUREE_DAT") Then
                dr("DATE_FIN_DAT") = CDate(dr("DATE_DEBUT_DAT")).AddMonths(CInt(dr("DUREE_DAT")))
            End If

            If Not dr.IsNull("DUREE_DAT") AndAlso Not dr.IsNull("TAUX_DAT") _
                AndAlso Not dr.IsNull("MONTANT_DAT") Then

                dr("INTERET_DAT") = CDec(dr("MONTANT_DAT")) * _
                    Math.Pow(1 + CDec(dr("TAUX_DAT")) / 100 / 12, CInt(dr("DUREE_DAT"))) - CDec(dr("MONTANT_DAT"))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds one INSERT per deposit row and sends them all to ExecuterTransaction in a single
    ''' call; an empty DAT table sends an empty array. NUM_COMPTE_DAT goes through TransformeCDec
    ''' and an invariant ToString, so an account text of "0000" is written as 0.
    ''' </summary>
    Sub MiseAJourDAT()
        Dim strSQL As String = ""
        Dim aStrSQL() As String = New String() {}

        Dim drDAT As DataRow
        For Each drDAT In DataTableDAT.Rows
            ' Une insertion dans la table DEPOTS_A_TERME
            strSQL = String.Format("INSERT INTO DEPOTS_A_TERME " & _
                            "(DATE_DEBUT_DAT, MONTANT_DAT, DUREE_DAT, TAUX_DAT, NUM_COMPTE_DAT) " & _
                            "VALUES ({0},{1},{2},{3},{4})",
                            TurboDLL.General.FormaterDate(CDate(drDAT.Item("DATE_DEBUT_DAT")), False),
                            BaseDeDonnees.FormaterMontantSQL(drDAT.Item("MONTANT_DAT").ToString),
                            drDAT.Item("DUREE_DAT").ToString,
                            BaseDeDonnees.FormaterMontantSQL(drDAT.Item("TAUX_DAT").ToString),
                            TurboDLL.General.TransformeCDec(drDAT.Item("NUM_COMPTE_DAT").ToString).ToString(System.Globalization.CultureInfo.InvariantCulture))
            ' ReDim Preserve with the current length as upper bound adds one slot, which receives
            ' the new statement.
            ReDim Preserve aStrSQL(aStrSQL.Length)
            aStrSQL(aStrSQL.Length - 1) = strSQL
        Next

        ' All statements go through one ExecuterTransaction call rather than one call per deposit.
        TurboDLL.BaseDeDonnees.ExecuterTransaction(aStrSQL, AccesModules.ListeModule.ModuleReleve.BDD())
    End Sub

    ''' <summary>
    ''' Order matters: the pivot is reloaded first so SOLDE_VALEUR_PREV is current, and the
    ''' portfolio is rebuilt before the sum is placed. The sum to place is the balance above the
    ''' floor minus every proposed deposit, e.g. 120,000 - 20,000 - 50,000 = 50,000.
    ''' </summary>
    Sub PropositionOperationsSicav()
        ' initialisation du pivot
        Me.InitialisationPivot()

        portefeuille = New PortefeuilleExcedent(BaseDeDonnees.RecupererDonneesBase( _
                            "SELECT * FROM PORTEFEUILLE_SOLUTION", AccesModules.ListeModule.ModuleReleve.BDD(), True))

        ' Calcul du solde qui doit être placé
        Dim solde As Decimal = TurboDLL.General.TransformeCDec(drPivot("SOLDE_VALEUR_PREV").ToString) - _
                                    TurboDLL.General.TransformeCDec(drPivot("DOS_PIED_COMPTE").ToString)

        ' Déduire ce qui va partir en DAT
        Dim drDAT As DataRow
        For Each drDAT In DataTableDAT.Rows
            ' Each deposit row needs a MONTANT_DAT value; CDec of DBNull throws.
            solde -= CDec(drDAT("MONTANT_DAT"))
        Next
        ' This screen predates the placement groups: its portfolio is the solutions of no group
        ' (-1, read back below), the whole sum goes to fund units (no split) and its term deposits
        ' are its own (PropositionOperationsDAT), so no deposit minimum can be reached.
        Dim dtGroupe As New DataTable
        For Each strColonne As String In {"ID", "TYPE_REPARTITION", "DOS_CPT_PLACEMENT", "CDN_MONTANT_MIN", "CDN_DUREE_MIN", "CDN_DUREE_PAS", "BMT_MONTANT_MIN", "BMT_DUREE_MIN", "BMT_DUREE_PAS", "DAT_MONTANT_MIN", "DAT_DUREE_MIN", "DAT_DUREE_PAS"}
            ' Only the *_MONTANT_MIN columns are Decimal; every other group column, ID included,
            ' is a String.
            dtGroupe.Columns.Add(strColonne, If(strColonne.EndsWith("_MONTANT_MIN"), GetType(Decimal), GetType(String)))
        Next
        ' The group row exists only as this DataRowView, which PlacerMonArgentAuMieux reads;
        ' DOS_CPT_PLACEMENT ties it to the pivot account.
        Dim drvGroupe As DataRowView = dtGroupe.DefaultView.AddNew()
        drvGroupe("ID") = "-1"
        drvGroupe("TYPE_REPARTITION") = ""
        drvGroupe("DOS_CPT_PLACEMENT") = drPivot("DOS_CODE").ToString
        For Each strType As String In {"CDN", "BMT", "DAT"}
            drvGroupe(strType & "_MONTANT_MIN") = Decimal.MaxValue
        Next
        portefeuille.PlacerMonArgentAuMieux(solde, drvGroupe)

        ' Récupérer la liste des solutions composant le portefeuille
        solde = portefeuille(-1)

        ' Replaces the table object rather than filling the existing one, so the grid has to be
        ' rebound right after.
        DataTableOPCVM = portefeuille.OperationsToDataTable(PlacementExcedent.TypePlacementExcedent.Sicav)

        ' The snapshot must equal the new table, or the first edit would be measured against rows
        ' from an earlier proposal.
        Me.lastDataTableOpe = Me.DataTableOPCVM.Copy
        ' The after-placement balance set next is the value portefeuille returns for -1, added to
        ' the account balance.
        GridControlOpcvm.DataSource = DataTableOPCVM
        GridViewOPCVM.RefreshData()

        ' Mise à jour du solde pivot
        Me.drPivot("SOLDE_APRES_PLACEMENT") = solde + TurboDLL.General.TransformeCDec(Me.drPivot("SOLDE_VALEUR_PREV").ToString)

        UpdateDetails()
    End Sub

    ''' <summary>
    ''' Proposes one deposit of the cash above the floor not already in deposits, running until the
    ''' forecast balance would first drop below that amount. The wait form is closed in Finally, so
    ''' it also goes away when a query or conversion throws.
    ''' </summary>
    Sub PropositionOperationsDAT()
        ' Récupération des échéances prévisionnelles.
        Dim frm As New FormAttenteInfinieUtilisateur("Analyse des prévisions ...", "")
        frm.Show()
        Try

        Dim strCodePivot As String = drPivot.Item("DOS_CODE").ToString
        Dim strSQL As String
        ' Only future entries of the pivot account, ordered by value date, so the loop below walks
        ' the balance forward in time.
        strSQL = "SELECT * FROM ECRITURE WHERE ECR_DATEVAL > " & _
                TurboDLL.General.FormaterDate(Now, False) & " AND DOS_CODE = " & strCodePivot & " ORDER BY ECR_DATEVAL ASC"
        Dim dtSQL As DataTable = BaseDeDonnees.RecupererDonneesBase( _
            strSQL, AccesModules.ListeModule.ModuleReleve.BDD(), True)

        ' solde starts as the cash above the floor; nouveauSolde is that cash minus the existing
        ' deposits, which is the amount of the new deposit.
        Dim solde As Decimal = CDec(drPivot.Item("SOLDE_VALEUR_PREV")) - CDec(drPivot.Item("DOS_PIED_COMPTE"))
        Dim nouveauSolde As Decimal = solde

        Dim drDAT As DataRow = Nothing
        For Each drDAT In DataTableDAT.Rows
            nouveauSolde -= CDec(drDAT("MONTANT_DAT"))
        Next

        Dim dr As DataRow
        Dim drFinal As DataRow = Nothing
        ' Walks the forecast: with 80,000 available and no deposit yet, entries of +5,000 then
        ' -10,000 give 85,000 (kept as drFinal) then 75,000 (below 80,000, stop), so the deposit
        ' matures on the first entry's value date. If the first entry already drops below, or
        ' there is no entry, drFinal stays Nothing and no row is added.
        For Each dr In dtSQL.Rows
            solde += CDec(dr.Item("ECR_MONTANT_TRANSMIS"))

            If solde < nouveauSolde Then
                Exit For
            End If
            drFinal = dr
        Next
        drDAT = Me.DataTableDAT.NewRow
        Dim dateEcheance As System.DateTime
        Dim nbMois As Integer
        If Not drFinal Is Nothing Then
            dateEcheance = CDate(drFinal("ECR_DATEVAL"))
            ' nbMois holds a day count at this point; it becomes a month count only in the DAT
            ' branch.
            nbMois = CInt((CDate(drFinal("ECR_DATEVAL")) - Now).TotalDays)

            ' DAT wins whenever it qualifies (30 days or more and at least 50,000), so CDN is
            ' chosen only for 150,000 or more over fewer than 30 days; 200,000 over 90 days
            ' becomes a DAT. The DAT duration is the calendar month difference, e.g. month 3 to
            ' month 9 of the same year gives 6.
            If nbMois >= 30 AndAlso nouveauSolde >= 50000 Then
                drDAT("TYPE_DEPOT") = "DAT"
                nbMois = (dateEcheance.Year - Now.Year) * 12 + dateEcheance.Month - Now.Month
            ElseIf nouveauSolde >= 150000 AndAlso nbMois <= 365 Then
                drDAT("TYPE_DEPOT") = "CDN"
            Else
                ' Any other case gets the "?" type and keeps its day count.
                drDAT("TYPE_DEPOT") = "?"
            End If

            drDAT("ID_DAT") = -1
            drDAT("NUM_COMPTE_DAT") = "0000"
            ' The deposit starts the day after today and ends on the value date of the chosen
            ' forecast entry.
            drDAT("DATE_DEBUT_DAT") = Now.AddDays(1)
            drDAT("DUREE_DAT") = nbMois
            drDAT("MONTANT_DAT") = nouveauSolde
            drDAT("DATE_FIN_DAT") = dateEcheance

            ' The after-placement balance drops by the deposit amount at once, independent of the
            ' fund proposal.
            drPivot.Item("SOLDE_APRES_PLACEMENT") = CDec(drPivot.Item("SOLDE_APRES_PLACEMENT")) - nouveauSolde

            DataTableDAT.Rows.Add(drDAT)
            UpdateDetails()
        End If

        Finally
            frm.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Merges one operation into the fund table, keyed by ID_SICAV, and moves SOLDE_APRES_PLACEMENT
    ''' by the full incoming amount (quantity × price): down for a subscription, up otherwise,
    ''' whatever netting happens in the row.
    ''' </summary>
    Public Sub AddUpdateNewOperation(ByVal strIdSicav As String, ByVal strNomSicav As String,
                                        ByVal strCodeValeur As String, ByVal strPrix As String,
                                        ByVal strFrais As String, ByVal strTypeOpe As String,
                                        ByVal sensOpe As FormOPCVM.SensOperation,
                                        ByVal intNbAchat As Integer, ByVal decMontant As Decimal)
        Dim rows() As DataRow = DataTableOPCVM.Select("ID_SICAV = " & strIdSicav)

        'si la SICAV n'est pas présente dans la liste
        If rows.Length = 0 Then
            Dim row As DataRow

            'ajout à la liste
            row = DataTableOPCVM.NewRow
            row("ID_SICAV") = strIdSicav
            row("NOM_SICAV") = strNomSicav
            row("CODE_VALEUR") = strCodeValeur
            row("PRIX") = strPrix
            row("FRAIS") = strFrais
            row("TYPE_OPE") = strTypeOpe
            row("SENS_OPE") = sensOpe
            row("NB_ACHAT") = intNbAchat

            ' MONTANT is quantity times the price text, e.g. 25 × "100" = 2500.
            row("MONTANT") = TurboDLL.General.TransformeCDec(intNbAchat * TurboDLL.General.TransformeCDec(strPrix))

            DataTableOPCVM.Rows.Add(row)

            ' Only Souscription lowers the balance; Rachat and Aucune both raise it.
            If sensOpe = SensOperation.Souscription Then
                ' Mettre à jour le solde de sortie !
                drPivot("SOLDE_APRES_PLACEMENT") = TurboDLL.General.TransformeCDec(drPivot("SOLDE_APRES_PLACEMENT").ToString) - TurboDLL.General.TransformeCDec(row.Item("MONTANT").ToString)
            Else
                drPivot("SOLDE_APRES_PLACEMENT") = TurboDLL.General.TransformeCDec(drPivot("SOLDE_APRES_PLACEMENT").ToString) + TurboDLL.General.TransformeCDec(row.Item("MONTANT").ToString)
            End If
            Exit Sub
        End If

        'si la sicav est présente dans la liste

        Dim drOpe As DataRow = rows(0)

        'si le sens de l'opération actuelle est à 0 (souscription)
        If sensOpe = SensOperation.Souscription Then
            'si le sens de l'opération présente est à 0 (souscription)
            If CDbl(drOpe("SENS_OPE").ToString) = 0 Then
                ' Same direction: the quantities add up and MONTANT is recomputed at the incoming
                ' price.
                drOpe("NB_ACHAT") = TurboDLL.General.TransformeCDec(drOpe("NB_ACHAT").ToString) + intNbAchat
                drOpe("MONTANT") = TurboDLL.General.TransformeCDec(drOpe("NB_ACHAT").ToString) * TurboDLL.General.TransformeCDec(strPrix)

                'si le nombre d'actions présentes est supérieur au nombre d'actions achetés
            Else
                ' Opposite direction with a larger existing quantity: the existing operation
                ' shrinks and keeps its direction.
                If CInt(drOpe("NB_ACHAT").ToString) > intNbAchat Then
                    drOpe("NB_ACHAT") = TurboDLL.General.TransformeCDec(drOpe("NB_ACHAT").ToString) - intNbAchat
                    drOpe("MONTANT") = TurboDLL.General.TransformeCDec(drOpe("NB_ACHAT").ToString) * TurboDLL.General.TransformeCDec(strPrix)
                Else
                    ' Otherwise the incoming operation outweighs the existing one and the row
                    ' flips. An existing Rachat 10 met by Souscription 25 leaves 15 units of
                    ' Souscription; met by Souscription 10 it leaves 0 and "Aucune opération". A
                    ' row with SENS_OPE -1 also lands here and, holding 0 units, becomes the
                    ' incoming operation.
                    drOpe("NB_ACHAT") = -1 * (TurboDLL.General.TransformeCDec(drOpe("NB_ACHAT").ToString) - intNbAchat)
                    drOpe("MONTANT") = TurboDLL.General.TransformeCDec(drOpe("NB_ACHAT").ToString) * TurboDLL.General.TransformeCDec(strPrix)
                    drOpe("SENS_OPE") = IIf(TurboDLL.General.TransformeCDec(drOpe("NB_ACHAT").ToString) = 0, SensOperation.Aucune, SensOperation.Souscription)
                    drOpe("TYPE_OPE") = IIf(TurboDLL.General.TransformeCDec(drOpe("NB_ACHAT").ToString) = 0, "Aucune opération", strTypeOpe)
                End If
            End If

            ' The pivot moves by the whole incoming quantity: 25 units at 100 lower it by 2500,
            ' and the earlier redemption of 10 had raised it by 1000, so the net -1500 matches the
            ' 15 units left.
            Dim montant As Decimal = intNbAchat * TurboDLL.General.TransformeCDec(strPrix)
            ' Mettre à jour le solde de sortie !
            drPivot("SOLDE_APRES_PLACEMENT") = TurboDLL.General.TransformeCDec(drPivot("SOLDE_APRES_PLACEMENT").ToString) - montant

            'si le sens de l'opération actuelle est à 1 (Rachat)
        Else
            'si le sens de l'opération présente est à 1 (rachat)
            If CDbl(drOpe("SENS_OPE").ToString) = 1 Then
                ' Mirror of the subscription branch, with redemption as the incoming direction.
                drOpe("NB_ACHAT") = TurboDLL.General.TransformeCDec(drOpe("NB_ACHAT").ToString) + intNbAchat
                drOpe("MONTANT") = TurboDLL.General.TransformeCDec(drOpe("NB_ACHAT").ToString) * TurboDLL.General.TransformeCDec(strPrix)

                'si le nombre d'actions présentes est supérieur au nombre d'actions vendues
            Else
                If CInt(drOpe("NB_ACHAT").ToString) > intNbAchat Then
                    drOpe("NB_ACHAT") = TurboDLL.General.TransformeCDec(drOpe("NB_ACHAT").ToString) - intNbAchat
                    drOpe("MONTANT") = TurboDLL.General.TransformeCDec(drOpe("NB_ACHAT").ToString) * TurboDLL.General.TransformeCDec(strPrix)
                Else
                    drOpe("NB_ACHAT") = -1 * (TurboDLL.General.TransformeCDec(drOpe("NB_ACHAT").ToString) - intNbAchat)
                    drOpe("MONTANT") = TurboDLL.General.TransformeCDec(drOpe("NB_ACHAT").ToString) * TurboDLL.General.TransformeCDec(strPrix)
                    drOpe("SENS_OPE") = IIf(TurboDLL.General.TransformeCDec(drOpe("NB_ACHAT").ToString) = 0, SensOperation.Aucune, SensOperation.Rachat)
                    drOpe("TYPE_OPE") = IIf(TurboDLL.General.TransformeCDec(drOpe("NB_ACHAT").ToString) = 0, "Aucune opération", strTypeOpe)
                End If
            End If

            Dim montant As Decimal = intNbAchat * TurboDLL.General.TransformeCDec(strPrix)
            ' Mettre à jour le solde de sortie !
            drPivot.Item("SOLDE_APRES_PLACEMENT") = TurboDLL.General.TransformeCDec(drPivot.Item("SOLDE_APRES_PLACEMENT").ToString) + montant
        End If
    End Sub

    ''' <summary>
    ''' When called from btnLettreSelect, the button is enabled only after a date group in the
    ''' history grid is clicked, so GetSelectedRows(0) is a group row and the history table has been
    ''' loaded.
    ''' </summary>
    Public Sub ImpressionLettreSelectionnee()
        If Me.DataTableHistorique.Rows.Count > 0 Then
            If DataTableOPCVM Is Nothing Then InitialisationDataTable()

            ' The date comes from the display text of the group's first data row; all history rows
            ' with that DATE_ENTREE are then gathered.
            Dim dateListe As DateTime = DateTime.Parse(Me.GridViewHisto.GetRowCellDisplayText(Me.GridViewHisto.GetDataRowHandleByGroupRowHandle(Me.GridViewHisto.GetSelectedRows(0)), "DATE_ENTREE"))

            Dim dv As New DataView(DataTableHistorique, _
                    "DATE_ENTREE = " & TurboDLL.General.FormaterDate(dateListe, False), "", _
                    DataViewRowState.CurrentRows)

            Dim drCourant As DataRow
            ' Clone copies only the columns, so the letter data takes the fund table's layout
            ' without its rows; that is why the table is created first if missing.
            Dim dt As DataTable = DataTableOPCVM.Clone
            Dim dr As DataRowView
            For Each dr In dv
                drCourant = dt.NewRow
                drCourant("ID_SICAV") = dr("ID_SICAV").ToString
                drCourant("NOM_SICAV") = dr("NOM_SICAV").ToString
                drCourant("CODE_VALEUR") = dr("CODE_VALEUR").ToString
                drCourant("PRIX") = dr("PRIX").ToString
                drCourant("FRAIS") = dr("FRAIS").ToString
                drCourant("TYPE_OPE") = dr("TYPE_OPE").ToString
                drCourant("NB_ACHAT") = dr("NB_ACHAT").ToString
                drCourant("MONTANT") = TurboDLL.General.FormaterMontant(dr("MONTANT").ToString, 2)
                dt.Rows.Add(drCourant)
            Next

            ' demande de preview d'une lettre
            Dim rep As XtraReport = Impression.CreerReportDocumentREL_SICAV(dt, dateListe)

            ' si un rapport a été préparé
            If Not IsNothing(rep) Then
                ' on affiche l'écran d'aperçu
                Impression.gfrmImpressionDevExpress = New FormImpressionDevExpress()
                ' A new preview form is stored in Impression.gfrmImpressionDevExpress each time
                ' before the report is shown.
                Impression.gfrmImpressionDevExpress.ShowPreview(rep)
            End If
        Else
            ' Message 1133 is shown when the history holds no rows.
            Alerte1.AlerteAfficherMessage(1133)
        End If
    End Sub

    ''' <summary>
    ''' The values match the 0 and 1 tests on SENS_OPE in AddUpdateNewOperation; -1 marks a row with
    ''' no operation.
    ''' </summary>
    Public Enum SensOperation
        Souscription = 0
        Rachat = 1
        Aucune = -1
    End Enum

    ''' <summary>
    ''' The DAT grid stores TYPE_DEPOT as the texts "DAT", "CDN" and "?", not as these values.
    ''' </summary>
    Public Enum TypeDepot
        Indetermine = 0
        DAT = 1
        CDN = 2
    End Enum

End Class
