' Lets the user maintain cash-pooling balancing groups (GROUPE_EQUILIBRAGE), the VIR_EQUI accounts
' attached to them as pivot ('P') or slave ('E'), and the transfer-type and change-hour options.
' Load fills three DataTables (pivots, accounts, groups), then derives the pivot labels, each
' account's INFO text and the options. Selecting a group filters the account grid so that the
' group's own pivot account is hidden. Creating or deleting a group writes to the database at once
' and reloads by calling the Load handler with a Nothing sender. Grid edits stay in memory until
' the form closes with OK, when every group and account row is written in one transaction and the
' options are saved.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports TurboDLL

Public Class FormParametrageCashPooling
    Inherits DevExpress.XtraEditors.XtraForm
#Region "std"
    ''' <summary>
    ''' Every VIR_EQUI row plus the computed INFO and DOS_BBAN_IBAN columns; the group totals and
    ''' the save routine read it.
    ''' </summary>
    Dim DataTableBENEF As DataTable
    ''' <summary>
    ''' Sorted view over DataTableBENEF that the account grid binds to; it carries the "DOS_CODE
    ''' &lt;&gt; pivot" filter and is recreated by RemplirBenef, so the filter must be set again
    ''' after each reload.
    ''' </summary>
    Dim DataViewBenef As DataView
    Dim DataTableGroupe As DataTable
    ''' <summary>
    ''' Only VIR_EQUI rows that have a group and are marked 'P'; RemplirDetailComptePivot reads the
    ''' selected group's pivot from here.
    ''' </summary>
    Dim DataTablePivot As DataTable
    ''' <summary>
    ''' Focus flags, switched in pairs by the Enter handlers so that at most one is True.
    ''' </summary>
    Dim blnIsGridControlBENEF_Focused As Boolean = False
    Dim blnIsGridControlPivot_Focused As Boolean = False
#End Region
#Region "fonctions"
    ''' <summary>
    ''' InitializeComponent must run first so that the icon, logo and child controls exist before
    ''' the form is handed, as root control, to the TurboDLL routine.
    ''' </summary>
    Public Sub New()

        ' Cet appel est requis par le concepteur Windows Form.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.Icon = General.IconeSuiteEntreprise
        LogoGroupeBP.Image = General.LogoBandeau

        Dim ctrl As Control = Me
        TurboDLL.General.GeneralRechercherControlATraduire(ctrl)
    End Sub
    ''' <summary>
    ''' A Nothing sender marks an internal reload (new or deleted group): it skips the sync call and
    ''' the pivot check and only refills the data and the display.
    ''' </summary>
    Private Sub FormParametrageCashPooling_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If sender IsNot Nothing Then
            ' Runs before the pivot query so that the query reads VIR_EQUI after this call.
            Call Trésorerie.CheckSyncDOMICILIATION_SOCIETE_et_VIR_EQUI()
            Dim dtPivot As DataTable = BaseDeDonnees.RecupererDonneesBase( _
                                        "SELECT * " & _
                                        "FROM VIR_EQUI " & _
                                        "WHERE DOS_PIVOT_ESCLAVE = 'P'", _
                                        AccesModules.ListeModule.ModuleReleve.BDD(), True)

            ' If pivot JALLEVIO is enabled, no JALLEVIO pivot is configured and at least one
            ' VIR_EQUI row is marked 'P', the pivot dialog opens. The form closes if no pivot is
            ' configured once the dialog returns.
            If AccesModules.AccesModule.NumeroSerie.Pivot_BP AndAlso General.IsComptePivotBP() = False AndAlso dtPivot IsNot Nothing AndAlso dtPivot.Rows.Count > 0 Then
                Call Alerte1.AlerteAfficherMessage(5921, "", "", "")
                Using FormParamPivot As New FormParametrageComptePivot(Nothing)
                    FormParamPivot.ShowDialog()
                End Using
                ' Checked again after the dialog because the dialog, opened without a group id, is
                ' where the pivot gets configured.
                If General.IsComptePivotBP() = False Then
                    Me.Close()
                    Exit Sub
                End If
            End If
        End If


        ' RemplirGrille must come first: it creates DataTableGroupe and DataViewBenef and selects
        ' the first group, which all the following calls read; AffichageGrille comes last because
        ' it tests that selection.
        Call RemplirGrille()
        Call RemplirDetailComptePivot()
        Call UpdateInfoCompteBenef()
        Call RemplirOptions()
        Call AffichageGrille()
        btnValider.AllowFocus = False
        GridViewBENEF.AllowMultiEdit = True
        ' Leaves no account row focused; GridViewGroupe_FocusedRowChanged returns early while no
        ' account row is focused.
        GridViewBENEF.FocusedRowHandle = -1
    End Sub
    ''' <summary>
    ''' The new row gets a fixed name and no pivot; the full reload re-reads GROUPE_EQUILIBRAGE, so
    ''' its generated ID is not needed here.
    ''' </summary>
    Private Sub btnNouveauGroupe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNouveauGroupe.Click
        Dim StrReq As String = "INSERT INTO GROUPE_EQUILIBRAGE (GROUP_NAME) VALUES ('NOUVEAU GROUPE')"
        Call BaseDeDonnees.ExecuterRequete(StrReq, AccesModules.ListeModule.ModuleReleve.BDD())

        Call FormParametrageCashPooling_Load(Nothing, Nothing)
    End Sub
    Private Sub btnSupprimerGroupe_Click(sender As System.Object, e As System.EventArgs) Handles btnSupprimerGroupe.Click
        Call SupprimerGroupe()
    End Sub
    Private Sub GridControlPivot_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        blnIsGridControlPivot_Focused = True
        blnIsGridControlBENEF_Focused = False
    End Sub
    Private Sub GridControlBENEF_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridControlBENEF.Enter
        blnIsGridControlPivot_Focused = False
        blnIsGridControlBENEF_Focused = True
    End Sub
    ''' <summary>
    ''' An empty account table cancels closing whatever the DialogResult; otherwise only OK writes
    ''' the grids and options, and any other result drops the in-memory edits.
    ''' </summary>
    Private Sub FormParametrageCashPooling_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If DataTableBENEF IsNot Nothing AndAlso DataTableBENEF.Rows.Count = 0 Then
            If DataTableBENEF.Rows.Count = 0 Then
                Alerte1.AlerteAfficherMessage(8961, "", "", "")
            End If
            e.Cancel = True
            Return
        End If

        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            MettreAJourBDD()
            SaveOptions()
        End If
    End Sub
    Private Sub GridViewBENEF_CellValueChanged(sender As System.Object, e As CellValueChangedEventArgs) Handles GridViewBENEF.CellValueChanged
        ' Commits the edited cell to its DataRow right away, so a change to DOS_A_EQUILIBRER is
        ' seen at once by CustomRowCellEdit and later by MettreAJourBDD.
        GridViewBENEF.UpdateCurrentRow()
    End Sub
    ''' <summary>
    ''' Bands rows by visible index parity, so the banding follows sorting, filtering and grouping:
    ''' visible rows 0, 2, 4 stay transparent and rows 1, 3, 5 turn lavender.
    ''' </summary>
    Private Sub GridViewBENEF_RowStyle(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles GridViewBENEF.RowStyle
        Dim Reste As Integer = 0
        Math.DivRem(GridViewBENEF.GetVisibleIndex(e.RowHandle), 2, Reste)
        If Reste = 0 Then
            e.Appearance.BackColor = Color.Transparent
        Else
            e.Appearance.BackColor = Color.Lavender
        End If
    End Sub
    ''' <summary>
    ''' Text that does not parse as a time leaves the warning as it was.
    ''' </summary>
    Private Sub TextEditAvant_TextChanged(sender As Object, e As EventArgs) Handles TextEditAvant.TextChanged
        Dim Dates As DateTime
        If Not DateTime.TryParse(TextEditAvant.Text, Dates) Then
            Return
        End If
        If Dates.Hour < 0 Then
            TextEditAvant.Text = "00:00"
        ElseIf Dates.Hour > 23 Then
            TextEditAvant.Text = "23:59"
        End If
        ' The warning shows when the hour is outside 9 to 17: "11:00" hides it, "17:59" hides it
        ' (hour 17), "18:00" shows it.
        PictureEditWarning.Visible = Not (Dates.Hour >= 9 AndAlso Dates.Hour <= 17)
    End Sub
    ''' <summary>
    ''' Works on the first selected group row, so a group must be selected; the dialog gets that
    ''' group's ID, then the group row, the INFO texts and the pivot labels are refreshed from the
    ''' database.
    ''' </summary>
    Private Sub SimpleButtonParametrerComptePivot_Click(sender As Object, e As EventArgs) Handles SimpleButtonParametrerComptePivot.Click
        Using FormParamPivot As New FormParametrageComptePivot(GridViewGroupe.GetDataRow(GridViewGroupe.GetSelectedRows(0))("ID").ToString())
            FormParamPivot.ShowDialog()
        End Using

        Call UpdateGroupe(GridViewGroupe.GetDataRow(GridViewGroupe.GetSelectedRows(0))("ID").ToString())
        Call UpdateInfoCompteBenef()
        Call RemplirDetailComptePivot()
    End Sub
    Private Sub GridViewGroupe_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles GridViewGroupe.CellValueChanged

        ' Only a name edit is committed immediately; other columns are left to the grid's own row
        ' commit.
        If e.Column.FieldName = "GROUP_NAME" Then
            GridViewGroupe.UpdateCurrentRow()
            Return
        End If

    End Sub
    ''' <summary>
    ''' A negative handle means no data row (none or a group row) is focused, so there is nothing to
    ''' filter on.
    ''' </summary>
    Private Sub GridViewGroupe_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles GridViewGroupe.FocusedRowChanged
        If GridViewGroupe.FocusedRowHandle < 0 Then
            Return
        End If
        If GridViewBENEF.GetFocusedDataRow() Is Nothing Then
            Return
        End If
        GridViewBENEF.RefreshData()
        ' DOS_CODE is compared unquoted, as a number: with pivot 1234 the filter becomes "DOS_CODE
        ' <> 1234", which hides the pivot from its own account list.
        If GridViewGroupe.GetFocusedDataRow()("DOS_CPT_PIVOT") IsNot System.DBNull.Value Then
            DataViewBenef.RowFilter = "DOS_CODE <> " & GridViewGroupe.GetFocusedDataRow()("DOS_CPT_PIVOT").ToString()
        Else
            DataViewBenef.RowFilter = ""
        End If

        UpdateInfoCompteBenef()
        RemplirDetailComptePivot()
    End Sub
    ''' <summary>
    ''' DOS_PIED_COMPTE gets the editable editor only on rows whose DOS_A_EQUILIBRER is True; every
    ''' other data row gets RepositoryItemTextEditPasSaissisable; other columns keep their default
    ''' editor.
    ''' </summary>
    Private Sub GridViewBENEF_CustomRowCellEdit(sender As Object, e As CustomRowCellEditEventArgs) Handles GridViewBENEF.CustomRowCellEdit
        If e.RowHandle >= 0 AndAlso e.Column.FieldName = "DOS_PIED_COMPTE" AndAlso CType(GridViewBENEF.GetDataRow(e.RowHandle)("DOS_A_EQUILIBRER"), Boolean) Then
            e.RepositoryItem = Me.RepositoryItemTextEditPIED_COMPTE
        ElseIf e.RowHandle >= 0 AndAlso e.Column.FieldName = "DOS_PIED_COMPTE" Then
            e.RepositoryItem = Me.RepositoryItemTextEditPasSaissisable
        End If
    End Sub
    ''' <summary>
    ''' Builds one UPDATE per group row and one per account row and sends them all through
    ''' ExecuterTransaction as one batch.
    ''' </summary>
    Private Sub MettreAJourBDD()
        Dim ListeCompteFilial As New List(Of String)
        Dim RequeteSQL As String
        Dim ListRequeteSql() As String = {}
        Dim DataRow As DataRow
        RequeteSQL = ""
        For Each DataRow In DataTableGroupe.Rows
            Dim CptPivot As String = DataRow("DOS_CPT_PIVOT").ToString()
            ' An empty or DBNull pivot (DBNull.ToString gives "") is written as SQL NULL instead
            ' of an empty value.
            If CptPivot = "" Then CptPivot = "NULL"
            ' Apostrophes in the group name are doubled so the name stays inside its SQL string
            ' literal.
            RequeteSQL = "UPDATE GROUPE_EQUILIBRAGE SET GROUP_NAME = '" & DataRow("GROUP_NAME").ToString().Replace("'", "''") & "', DOS_CPT_PIVOT = " & CptPivot & " WHERE ID = " & DataRow("ID").ToString()

            ' ReDim Preserve with the current Length grows the array by one: a length of 2 becomes
            ' 3 and the new query goes into index 2.
            ReDim Preserve ListRequeteSql(ListRequeteSql.Length)
            ListRequeteSql(ListRequeteSql.Length - 1) = RequeteSQL
        Next


        For Each DataRow In DataTableBENEF.Rows
            ' A balanced account also has EQUI_INTRA_SOC reset to False; an unbalanced one keeps
            ' its value. In both branches any pivot flag other than "P", including empty, is
            ' written as 'E'.
            If CType(DataRow("DOS_A_EQUILIBRER"), Boolean) Then
                RequeteSQL = "UPDATE VIR_EQUI SET " & _
                                     "DOS_PIED_COMPTE = " & BaseDeDonnees.FormaterMontantSQL(DataRow("DOS_PIED_COMPTE").ToString()) & ", " & _
                                     "DOS_PIVOT_ESCLAVE = '" & If(DataRow("DOS_PIVOT_ESCLAVE").ToString() = "P", "P", "E") & "', DOS_A_EQUILIBRER = True, EQUI_INTRA_SOC = False " & _
                                     "WHERE DOS_CODE = " & DataRow("DOS_CODE").ToString()

            Else
                RequeteSQL = "UPDATE VIR_EQUI SET " & _
                     "DOS_PIED_COMPTE = " & BaseDeDonnees.FormaterMontantSQL(DataRow("DOS_PIED_COMPTE").ToString()) & ", " & _
                     "DOS_PIVOT_ESCLAVE = '" & If(DataRow("DOS_PIVOT_ESCLAVE").ToString() = "P", "P", "E") & "', DOS_A_EQUILIBRER = False " & _
                     "WHERE DOS_CODE = " & DataRow("DOS_CODE").ToString()
            End If
            ReDim Preserve ListRequeteSql(ListRequeteSql.Length)
            ListRequeteSql(ListRequeteSql.Length - 1) = RequeteSQL
            ListeCompteFilial.Add(DataRow("DOS_CODE").ToString())
        Next
        Call BaseDeDonnees.ExecuterTransaction(ListRequeteSql, AccesModules.ListeModule.ModuleReleve.BDD())
    End Sub
    ''' <summary>
    ''' Pivots and accounts load first because each group's totals are read from DataTableBENEF.
    ''' </summary>
    Private Sub RemplirGrille()
        RemplirPivots()
        RemplirBenef()
        'GROUPE

        DataTableGroupe = BaseDeDonnees.RecupererDonneesBase("SELECT * FROM GROUPE_EQUILIBRAGE", AccesModules.ListeModule.ModuleReleve.BDD(), True)
        If DataTableGroupe IsNot Nothing Then
            ' Computed display columns; they exist only in memory and MettreAJourBDD never writes
            ' them.
            DataTableGroupe.Columns.Add(New DataColumn("SOLDE_COMPTE_PIVOT", GetType(Decimal)))
            DataTableGroupe.Columns.Add(New DataColumn("SOLDE_TOTAL", GetType(Decimal)))
            DataTableGroupe.Columns.Add(New DataColumn("NB_CPT_FILIALE", GetType(Int32)))

            For Each DataRow As DataRow In DataTableGroupe.Rows
                Dim SoldePivot As Object = Nothing
                ' The pivot balance is SOLDE_VALEUR_PREV from TRESO_GENERALE, or 0 when no row is
                ' found; a group without a pivot leaves SOLDE_COMPTE_PIVOT as DBNull.
                If DataRow("DOS_CPT_PIVOT") IsNot System.DBNull.Value Then
                    SoldePivot = BaseDeDonnees.RecupererDonneeChamp(AccesModules.ListeModule.ModuleReleve.BDD(), "TRESO_GENERALE", "SOLDE_VALEUR_PREV", "DOS_CODE = " & DataRow("DOS_CPT_PIVOT").ToString())
                    If SoldePivot IsNot Nothing Then
                        DataRow("SOLDE_COMPTE_PIVOT") = CType(SoldePivot, Decimal)
                    Else
                        DataRow("SOLDE_COMPTE_PIVOT") = 0
                    End If
                End If


                ' Nothing gives 0 for these value types. Every VIR_EQUI row with this ID_GROUPE
                ' counts, the pivot included, even when it has no balance row: balances 100 and
                ' -40 plus one account without a balance give SOLDE_TOTAL 60 and NB_CPT_FILIALE 3.
                Dim SoldeTotal As Decimal = Nothing
                Dim NbCompteFiliales As Integer = Nothing
                For Each DataRowBenef As DataRow In DataTableBENEF.Select("ID_GROUPE =" & DataRow("ID").ToString())
                    Dim Solde As Object = BaseDeDonnees.RecupererDonneeChamp(AccesModules.ListeModule.ModuleReleve.BDD(), "TRESO_GENERALE", "SOLDE_VALEUR_PREV", "DOS_CODE = " & DataRowBenef("DOS_CODE").ToString())
                    If Solde IsNot Nothing Then SoldeTotal += CType(Solde, Decimal)
                    NbCompteFiliales += 1
                Next
                DataRow("SOLDE_TOTAL") = SoldeTotal
                DataRow("NB_CPT_FILIALE") = NbCompteFiliales
            Next
            ' The first group is selected and its pivot filter applied here, because the
            ' FocusedRowChanged handler returns early while no account row is focused.
            If DataTableGroupe.Rows.Count > 0 Then
                GridControlGroupe.DataSource = DataTableGroupe
                GridViewGroupe.SelectRow(0)
                If DataTableGroupe.Rows(0)("DOS_CPT_PIVOT") IsNot System.DBNull.Value Then
                    DataViewBenef.RowFilter = "DOS_CODE <> " & DataTableGroupe.Rows(0)("DOS_CPT_PIVOT").ToString()
                End If
            End If
        End If

        ' Bound even when there are no groups; UpdateInfoCompteBenef and AffichageGrille then hide
        ' every row with the filter "DOS_CODE = -1".
        GridControlBENEF.DataSource = DataViewBenef
        GridViewBENEF.ExpandAllGroups()
    End Sub
    ''' <summary>
    ''' Replaces both the table and the view, so any earlier RowFilter is lost; callers rebind the
    ''' grid and set the filter again.
    ''' </summary>
    Public Sub RemplirBenef()
        DataTableBENEF = BaseDeDonnees.RecupererDonneesBase("SELECT * FROM VIR_EQUI", AccesModules.ListeModule.ModuleReleve.BDD(), True)
        If DataTableBENEF IsNot Nothing Then
            DataTableBENEF.Columns.Add("INFO")
            DataTableBENEF.Columns.Add("DOS_BBAN_IBAN")
            For Each DataRow As DataRow In DataTableBENEF.Rows
                ' A non-empty IBAN is formatted in mode 0; otherwise the RIB and country code are
                ' formatted in mode 2.
                If DataRow("DOS_IBAN").ToString() <> "" Then
                    DataRow("DOS_BBAN_IBAN") = General.GeneralFormaterIbanBban(CStr(DataRow("DOS_IBAN").ToString()), 0)
                Else
                    DataRow("DOS_BBAN_IBAN") = General.GeneralFormaterIbanBban(DataRow("DOS_RIB"), 2, DataRow("DOS_CODEPAYS"))
                End If
            Next
            DataViewBenef = New DataView(DataTableBENEF, "", "DOS_INTITULE ASC", DataViewRowState.CurrentRows)
        End If
    End Sub
    ''' <summary>
    ''' Reloaded together with RemplirBenef so that the pivot labels match the accounts.
    ''' </summary>
    Public Sub RemplirPivots()
        DataTablePivot = BaseDeDonnees.RecupererDonneesBase("SELECT * FROM VIR_EQUI WHERE ID_GROUPE IS NOT NULL AND DOS_PIVOT_ESCLAVE = 'P'", AccesModules.ListeModule.ModuleReleve.BDD(), True)

        If DataTablePivot IsNot Nothing Then
            DataTablePivot.Columns.Add("DOS_BBAN_IBAN")
            For Each DataRow As DataRow In DataTablePivot.Rows
                If DataRow("DOS_IBAN").ToString() <> "" Then
                    DataRow("DOS_BBAN_IBAN") = General.GeneralFormaterIbanBban(CStr(DataRow("DOS_IBAN").ToString()), 0)
                Else
                    DataRow("DOS_BBAN_IBAN") = General.GeneralFormaterIbanBban(DataRow("DOS_RIB"), 2, DataRow("DOS_CODEPAYS"))
                End If
            Next
        End If

    End Sub
    Private Sub RemplirDetailComptePivot()
        If GridViewGroupe.SelectedRowsCount > 0 Then
            ' Looks up the pivot for the first selected group by its ID; with no selection the
            ' labels are cleared instead.
            Dim Result() As DataRow = DataTablePivot.Select( _
                "ID_GROUPE = " & GridViewGroupe.GetDataRow(GridViewGroupe.GetSelectedRows()(0))("ID").ToString())

            If Result.Length > 0 Then
                lblComptePivot_value.Text = Result(0)("DOS_INTITULE").ToString()
                lblBanque_Value.Text = Result(0)("DOS_BANQUE").ToString()
                lblIbanBban_Value.Text = Result(0)("DOS_BBAN_IBAN").ToString()
            End If
        Else
            lblComptePivot_value.Text = ""
            lblBanque_Value.Text = ""
            lblIbanBban_Value.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Rewrites every account's INFO text for the selected group. The first matching rule wins:
    ''' intra-company, member of this group, slave of another group, pivot of another group, none. A
    ''' pivot of the selected group therefore reads "Appartient à ce groupe".
    ''' </summary>
    Private Sub UpdateInfoCompteBenef()
        If DataTableBENEF Is Nothing Then
            Exit Sub
        End If
        If DataTableGroupe Is Nothing OrElse DataTableGroupe.Rows.Count = 0 Then
            ' With no group, "DOS_CODE = -1" hides every account row.
            GridViewBENEF.ActiveFilterString = "DOS_CODE = -1"
            GridViewBENEF.RefreshData()
            Exit Sub
        End If
        Dim IdGroupe As String = GridViewGroupe.GetDataRow(GridViewGroupe.GetSelectedRows()(0))("ID").ToString()
        For Each DataRow As DataRow In DataTableBENEF.Rows
            ' EQUI_INTRA_SOC goes through its string form, so the column must hold a value that
            ' converts to Boolean.
            If CType(DataRow("EQUI_INTRA_SOC").ToString(), Boolean) Then
                DataRow("INFO") = "INTRA SOCIÉTÉ"
            ElseIf DataRow("ID_GROUPE").ToString() = IdGroupe Then
                DataRow("INFO") = "Appartient à ce groupe"
            ElseIf DataRow("DOS_PIVOT_ESCLAVE").ToString() = "E" And DataRow("ID_GROUPE").ToString().Trim().Length > 0 Then
                ' The group name is looked up in DataTableGroupe by the account's ID_GROUPE.
                DataRow("INFO") = "Appartient au groupe " & DataTableGroupe.Select("ID = " & DataRow("ID_GROUPE").ToString())(0)("GROUP_NAME").ToString()
            ElseIf DataRow("DOS_PIVOT_ESCLAVE").ToString() = "P" And DataRow("ID_GROUPE").ToString().Trim().Length > 0 Then
                DataRow("INFO") = "Pivot du groupe " & DataTableGroupe.Select("ID = " & DataRow("ID_GROUPE").ToString())(0)("GROUP_NAME").ToString()
            Else
                DataRow("INFO") = "N'appartient à aucun groupe"
            End If
        Next
        GridViewBENEF.RefreshData()

    End Sub
    ''' <summary>
    ''' Reads the three options from PARAM_DIVERS. A transfer type outside the three combo values
    ''' falls back to that combo's default; a missing hour defaults to "11:00", and setting the text
    ''' fires TextChanged, which updates the warning.
    ''' </summary>
    Private Sub RemplirOptions()

        Dim param As New TurboDLL.General.Chaine(AccesModules.ListeModule.ModuleReleve.BDD(), "PARAM_DIVERS", "PARAM_DIVERS", True)
        If param.IsClePresente("EQUI_TYPE_AVANT") Then
            Dim valeur As String = param.GetValeur("EQUI_TYPE_AVANT")
            If valeur <> "Virement SEPA" And valeur <> "V.S.O.T. (Vir. Trésorerie)" And valeur <> "Virement normal" Then valeur = "Virement SEPA"
            ComboBoxEditAvant.SelectedItem = valeur
        Else
            ComboBoxEditAvant.SelectedItem = "Virement SEPA"
        End If

        If param.IsClePresente("EQUI_TYPE_APRES") Then
            Dim valeur As String = param.GetValeur("EQUI_TYPE_APRES")
            If valeur <> "Virement SEPA" And valeur <> "V.S.O.T. (Vir. Trésorerie)" And valeur <> "Virement normal" Then valeur = "V.S.O.T. (Vir. Trésorerie)"
            ComboBoxEditApres.SelectedItem = valeur
        Else
            ComboBoxEditApres.SelectedItem = "V.S.O.T. (Vir. Trésorerie)"
        End If

        If param.IsClePresente("EQUI_HEURE_CHGT") Then
            TextEditAvant.Text = param.GetValeur("EQUI_HEURE_CHGT")
        Else
            TextEditAvant.Text = "11:00"
        End If

    End Sub
    ''' <summary>
    ''' Each key is removed first, then added with the current value, so one value per key is kept;
    ''' called only on an OK close, after MettreAJourBDD.
    ''' </summary>
    Private Sub SaveOptions()
        Dim param As New TurboDLL.General.Chaine(AccesModules.ListeModule.ModuleReleve.BDD(), "PARAM_DIVERS", "PARAM_DIVERS", True)
        If param.IsClePresente("EQUI_TYPE_AVANT") Then
            param.Remove("EQUI_TYPE_AVANT")
        End If
        param.Add("EQUI_TYPE_AVANT", ComboBoxEditAvant.SelectedItem.ToString())

        If param.IsClePresente("EQUI_TYPE_APRES") Then
            param.Remove("EQUI_TYPE_APRES")
        End If
        param.Add("EQUI_TYPE_APRES", ComboBoxEditApres.SelectedItem.ToString())

        If param.IsClePresente("EQUI_HEURE_CHGT") Then
            param.Remove("EQUI_HEURE_CHGT")
        End If
        param.Add("EQUI_HEURE_CHGT", CStr(TextEditAvant.Text))

    End Sub
    ''' <summary>
    ''' Re-reads the group from the database after the pivot dialog, copies its pivot into the
    ''' in-memory row and recomputes that group's balances and account count in the same way as
    ''' RemplirGrille.
    ''' </summary>
    Public Sub UpdateGroupe(ByVal strIdGroupe As String)
        Dim RowNewPivot As DataRow = BaseDeDonnees.RecupererDonneesDataRow("SELECT * FROM GROUPE_EQUILIBRAGE WHERE ID = " & strIdGroupe, AccesModules.ListeModule.ModuleReleve.BDD())

        For Each DataRowGroupe As DataRow In DataTableGroupe.Select("ID = " & strIdGroupe)
            DataRowGroupe("DOS_CPT_PIVOT") = RowNewPivot("DOS_CPT_PIVOT")

            Dim SoldePivot As Object = BaseDeDonnees.RecupererDonneeChamp(AccesModules.ListeModule.ModuleReleve.BDD(), "TRESO_GENERALE", "SOLDE_VALEUR_PREV", "DOS_CODE = " & DataRowGroupe("DOS_CPT_PIVOT").ToString())
            If SoldePivot IsNot Nothing Then
                DataRowGroupe("SOLDE_COMPTE_PIVOT") = CType(SoldePivot, Decimal)
            Else
                DataRowGroupe("SOLDE_COMPTE_PIVOT") = 0
            End If

            Dim SoldeTotal As Decimal = Nothing
            Dim NbCompteFiliales As Integer = Nothing
            For Each DataRowBenef As DataRow In DataTableBENEF.Select("ID_GROUPE =" & DataRowGroupe("ID").ToString())
                Dim Solde As Object = BaseDeDonnees.RecupererDonneeChamp(AccesModules.ListeModule.ModuleReleve.BDD(), "TRESO_GENERALE", "SOLDE_VALEUR_PREV", "DOS_CODE = " & DataRowBenef("DOS_CODE").ToString())
                If Solde IsNot Nothing Then SoldeTotal += CType(Solde, Decimal)
                NbCompteFiliales += 1
            Next
            DataRowGroupe("SOLDE_TOTAL") = SoldeTotal
            DataRowGroupe("NB_CPT_FILIALE") = NbCompteFiliales

        Next

        ' Reloads pivots and accounts so the grids show VIR_EQUI as now stored; the new view must
        ' be rebound and filtered again on the group's pivot.
        RemplirPivots()
        RemplirBenef()
        GridControlBENEF.DataSource = DataViewBenef
        GridViewBENEF.ExpandAllGroups()

        GridViewBENEF.RefreshData()
        If RowNewPivot("DOS_CPT_PIVOT") IsNot System.DBNull.Value Then
            DataViewBenef.RowFilter = "DOS_CODE <> " & RowNewPivot("DOS_CPT_PIVOT").ToString()
        End If
        GridViewGroupe.RefreshData()

    End Sub
    ''' <summary>
    ''' Without a group or a selection, shows the two no-group labels, hides every account row and
    ''' disables deletion; otherwise the labels are hidden and deletion is enabled.
    ''' </summary>
    Private Sub AffichageGrille()
        If DataTableGroupe Is Nothing OrElse DataTableGroupe.Rows.Count = 0 OrElse GridViewGroupe.SelectedRowsCount = 0 Then
            lblNoGroup1.Visible = True
            lblNoGroup2.Visible = True
            GridViewBENEF.ActiveFilterString = "DOS_CODE = -1"
            btnSupprimerGroupe.Enabled = False
        Else
            lblNoGroup1.Visible = False
            lblNoGroup2.Visible = False
            btnSupprimerGroupe.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Acts only when exactly one group is selected. It deletes the group and detaches its
    ''' accounts, set back to 'E' with no group, in one transaction, then reloads; the reload
    ''' re-reads the database, so unsaved grid edits are replaced.
    ''' </summary>
    Private Sub SupprimerGroupe()
        If GridViewGroupe.SelectedRowsCount <> 1 Then
            Exit Sub
        End If
        Dim dataRow As DataRow = GridViewGroupe.GetDataRow(GridViewGroupe.GetSelectedRows()(0))
        Dim RequeteSQL As String
        Dim ListRequeteSql() As String = {}

        RequeteSQL = "DELETE FROM GROUPE_EQUILIBRAGE WHERE ID = " & dataRow("ID").ToString()
        ReDim Preserve ListRequeteSql(ListRequeteSql.Length)
        ListRequeteSql(ListRequeteSql.Length - 1) = RequeteSQL

        RequeteSQL = "UPDATE VIR_EQUI SET DOS_PIVOT_ESCLAVE = 'E', ID_GROUPE = NULL WHERE ID_GROUPE = " & dataRow("ID").ToString()
        ReDim Preserve ListRequeteSql(ListRequeteSql.Length)
        ListRequeteSql(ListRequeteSql.Length - 1) = RequeteSQL

        BaseDeDonnees.ExecuterTransaction(ListRequeteSql, AccesModules.ListeModule.ModuleReleve.BDD())
        Call FormParametrageCashPooling_Load(Nothing, Nothing)

    End Sub
#End Region

End Class
