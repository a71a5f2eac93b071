''' <summary>
''' Lets the user review and edit, per bank and per operation code, the day offset, calculation mode
''' and quota flag stored in DECALAGE_INTEGRATION_PREV. On load, the bank and operation lists are
''' read first, because the offsets grid is built from them: it gets a placeholder row (ID -1) for
''' every bank and real operation pair that has no stored row yet. The two lookups then filter that
''' grid through UpdateFiltre. Row handles captured on row click are replayed when an editor opens,
''' so one edit can be copied to several rows. When the form closes with OK, every row is written
''' back in one transaction.
''' </summary>
Public Class FormParametrageDateIntegration
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Bank lookup source, with "-TOUTES-" always as the first row; ChargerLesDecalages skips that
    ''' row when creating placeholders.
    ''' </summary>
    Private dtBanque As DataTable = Nothing
    ''' <summary>
    ''' Operations from the BPEURO base, plus synthetic rows with negative codes: -1 for "-TOUTES-"
    ''' and -2, -3, and so on for operation groups.
    ''' </summary>
    Private dtOperation As DataTable = Nothing
    ''' <summary>
    ''' Grid source. Its RowFilter only hides rows; saving walks the whole underlying Table,
    ''' filtered-out rows included.
    ''' </summary>
    Private dvListeDecalage As DataView = Nothing
    ''' <summary>
    ''' Grid row handles that were selected at the last row click; ShownEditor reselects them and
    ''' the edit handlers copy values to them.
    ''' </summary>
    Private lstRowHandle As New List(Of Integer)
    ''' <summary>
    ''' Row whose editor was opened last; stays -1 until an editor is shown.
    ''' </summary>
    Private intFocusRowHandle As Integer = -1
    ''' <summary>
    ''' Which repository editor was entered before the current editor closes; None means the edit is
    ''' treated as a day offset edit in HiddenEditor.
    ''' </summary>
    Private currentRepository As RepositoryName = RepositoryName.None
    ''' <summary>
    ''' Value of the focused row when the editor was entered; each change event flips it so it
    ''' tracks the editor's new value.
    ''' </summary>
    Private strFirstModeCalcul As String = Nothing
    Private blnFirstQuota As Boolean = False

    Private Enum RepositoryName
        RepositoryItemComboBoxModeCalcul
        RepositoryItemComboBoxQuota
        None
    End Enum

    Public Sub New()
        InitializeComponent()
        Me.Icon = IconeSuiteEntreprise
        TurboDLL.General.GeneralRechercherControlATraduire(Me)
    End Sub

    ''' <summary>
    ''' Order matters: ChargerLesDecalages iterates dtBanque and dtOperation, so both must be loaded
    ''' first.
    ''' </summary>
    Private Sub FormParametrageDateIntegration_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ChargerLesBanques()
        ChargerLesOperations()
        ChargerLesDecalages()
    End Sub

    Private Sub GridViewDate_CustomDrawCell(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridViewDate.CustomDrawCell
        ' Example: 3 shows "décalage à J + 3", -2 shows "décalage à J - 2" and 0 shows "décalage à
        ' J".
        If e.Column.FieldName = "NB_J_DECALAGE" AndAlso Not (e.CellValue Is Nothing) Then
            e.DisplayText = "décalage à J" & IIf(CInt(e.CellValue) > 0, " + " & CInt(e.CellValue), IIf(CInt(e.CellValue) = 0, "", " - " & Math.Abs(CInt(e.CellValue))).ToString).ToString
        End If
        ' When the global option is on, the label is prefixed with its code, read from the
        ' underlying row, as "code - label".
        If gblnUtiliseCodeOperationEtLibelle Then
            If e.Column.FieldName = "ECR_LIBOPE" AndAlso Not (e.CellValue Is Nothing) Then
                e.DisplayText = GridViewDate.GetDataRow(e.RowHandle).Item("ECR_CODEOPE").ToString & " - " & e.CellValue.ToString
            End If
        End If
    End Sub

    Private Sub LookUpEditBanque_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LookUpEditBanque.EditValueChanged
        UpdateFiltre()
    End Sub
    Private Sub LookUpEditTypeOpe_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LookUpEditTypeOpe.EditValueChanged
        UpdateFiltre()
    End Sub

    Private Sub GridViewDate_ShownEditor(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridViewDate.ShownEditor
        ' If the edited row was not part of the remembered selection, the remembered rows are
        ' dropped, so the edit only touches the focused row.
        If Not lstRowHandle.Contains(GridViewDate.FocusedRowHandle) Then
            lstRowHandle.Clear()
        End If

        GridViewDate.BeginSelection()
        For Each intRow As Integer In lstRowHandle
            GridViewDate.SelectRow(intRow)
        Next
        GridViewDate.EndSelection()
        ' Recorded so HiddenEditor and the change handlers know which row the editor itself
        ' writes.
        intFocusRowHandle = GridViewDate.FocusedRowHandle
    End Sub

    Private Sub GridViewDate_RowClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles GridViewDate.RowClick
        ' Rebuilds the snapshot from the grid selection on every click; a selection made without a
        ' row click is only picked up at the next click.
        lstRowHandle.Clear()
        For Each intRow As Integer In GridViewDate.GetSelectedRows()
            lstRowHandle.Add(intRow)
        Next
    End Sub

    Private Sub GridViewDate_HiddenEditor(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridViewDate.HiddenEditor
        ' Only a close with no mode or quota editor entered is handled; those editors copy their
        ' values live through their own change handlers.
        Select Case currentRepository
            Case RepositoryName.None
                ' Modifier le décalage de chaque ligne en fonction de son Débit/Crédit
                Dim dblNb_J_Decalage As Decimal = Math.Abs(CDec(GridViewDate.GetRowCellValue(intFocusRowHandle, "NB_J_DECALAGE")))
                Dim drOperation() As DataRow = General.SelectionTable(dtOperation, "ECR_CODEOPE = '" & GridViewDate.GetRowCellValue(intFocusRowHandle, "ECR_CODEOPE").ToString & "'", "")
                ' If the operation is both debit and credit, or neither, the focused row keeps the
                ' sign the user typed.
                If drOperation.Length > 0 Then
                    If CBool(drOperation(0).Item("DEBIT")) AndAlso Not CBool(drOperation(0).Item("CREDIT")) Then
                        GridViewDate.SetRowCellValue(intFocusRowHandle, "NB_J_DECALAGE", -1 * dblNb_J_Decalage)
                    ElseIf Not CBool(drOperation(0).Item("DEBIT")) AndAlso CBool(drOperation(0).Item("CREDIT")) Then
                        GridViewDate.SetRowCellValue(intFocusRowHandle, "NB_J_DECALAGE", dblNb_J_Decalage)
                    End If
                End If
                ' Appliquer le décalage à toutes les lignes sélectionnées
                Dim strCodeOpeFocus As String = GridViewDate.GetRowCellValue(intFocusRowHandle, "ECR_CODEOPE").ToString
                ' Rows with a negative handle are skipped. For the other rows, the operation
                ' lookup is redone only when the code differs from the previous row's code. A row
                ' whose operation is both or neither debit and credit gets the positive magnitude.
                For Each intRow As Integer In lstRowHandle
                    If intRow >= 0 Then
                        Dim dblDecalage As Decimal = dblNb_J_Decalage
                        If strCodeOpeFocus <> GridViewDate.GetRowCellValue(intRow, "ECR_CODEOPE").ToString Then
                            drOperation = General.SelectionTable(dtOperation, "ECR_CODEOPE = '" & GridViewDate.GetRowCellValue(intRow, "ECR_CODEOPE").ToString & "'", "")
                            strCodeOpeFocus = GridViewDate.GetRowCellValue(intRow, "ECR_CODEOPE").ToString
                        End If
                        If drOperation.Length > 0 Then
                            If CBool(drOperation(0).Item("DEBIT")) AndAlso Not CBool(drOperation(0).Item("CREDIT")) Then
                                dblDecalage = -1 * dblNb_J_Decalage
                            ElseIf Not CBool(drOperation(0).Item("DEBIT")) AndAlso CBool(drOperation(0).Item("CREDIT")) Then
                                dblDecalage = dblNb_J_Decalage
                            End If
                        End If
                        GridViewDate.SetRowCellValue(intRow, "NB_J_DECALAGE", dblDecalage)
                    End If
                Next
        End Select
        ' Reset so the next editor close defaults to day offset handling unless a mode or quota
        ' editor is entered again.
        currentRepository = RepositoryName.None
    End Sub

    Private Sub RepositoryItemComboBoxModeCalcul_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RepositoryItemComboBoxModeCalcul.Enter
        currentRepository = RepositoryName.RepositoryItemComboBoxModeCalcul
        ' Snapshot of the original value; EditValueChanged derives the new value by toggling this.
        strFirstModeCalcul = CStr(GridViewDate.GetFocusedRowCellValue("MODE_CALCUL"))
    End Sub
    Private Sub RepositoryItemCheckEditQuota_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RepositoryItemCheckEditQuota.Enter
        currentRepository = RepositoryName.RepositoryItemComboBoxQuota
        blnFirstQuota = CBool(GridViewDate.GetFocusedRowCellValue("QUOTA"))
    End Sub

    ''' <summary>
    ''' Runs only for an OK result. Every row is saved, changed or not: placeholder rows (ID -1)
    ''' become INSERTs and stored rows become UPDATEs by ID.
    ''' </summary>
    Private Sub FormParametrageDateIntegration_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            Dim frm As New FormAttenteInfinieUtilisateur
            frm.Show()
            Dim lstRequete As New List(Of String)
            Dim strRequete As String = ""
            ' Modification des lignes
            For Each drModif As DataRow In dvListeDecalage.Table.Rows
                If CDbl(drModif.Item("ID").ToString) = -1 Then
                    strRequete = String.Format("INSERT INTO DECALAGE_INTEGRATION_PREV (DOS_BANQUE,ECR_CODEOPE,NB_J_DECALAGE, MODE_CALCUL, QUOTA) VALUES ('{0}','{1}',{2},'{3}',{4})", _
                                               drModif.Item("DOS_BANQUE").ToString.Replace("'", "''"), _
                                               drModif.Item("ECR_CODEOPE").ToString, _
                                               drModif.Item("NB_J_DECALAGE").ToString, _
                                               drModif.Item("MODE_CALCUL").ToString, _
                                               CBool(drModif.Item("QUOTA").ToString))
                Else
                    strRequete = String.Format("UPDATE DECALAGE_INTEGRATION_PREV SET NB_J_DECALAGE = {0}, MODE_CALCUL = '{1}', QUOTA = {2} WHERE ID = {3}", _
                                               drModif.Item("NB_J_DECALAGE").ToString, _
                                               drModif.Item("MODE_CALCUL").ToString, _
                                               CBool(drModif.Item("QUOTA").ToString), _
                                               drModif.Item("ID").ToString)
                End If
                lstRequete.Add(strRequete)
            Next
            ' All statements run in one transaction on the ModuleReleve base. Afterwards, the
            ' Releves offsets list is reset, all-account balance calculation is re-enabled and a
            ' new QuotaManager replaces the current one.
            TurboDLL.BaseDeDonnees.ExecuterTransaction(lstRequete, TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD, Nothing)
            Releves.ReleveReinitialiserListeDecalage()
            TurboDLL.Releve.ReleveActiverCalculSoldesToutCompte()
            TurboDLL.Releve.currentQuotaManager = New TurboDLL.Releve.QuotaManager()
            frm.Close()
        End If
    End Sub
    Private Sub btnToutSelectionner_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnToutSelectionner.Click
        ' Only selects grid rows; lstRowHandle is not updated until a row click.
        GridViewDate.SelectAll()
    End Sub

    Private Sub RepositoryItemCheckEditQuota_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RepositoryItemCheckEditQuota.CheckedChanged
        ' Flipping the entry value gives the box's new state. For example, entered True then
        ' clicked gives False, which is copied to every remembered row except the focused one,
        ' which the editor writes itself.
        blnFirstQuota = Not blnFirstQuota
        For Each intRowHandle As Integer In lstRowHandle
            If intRowHandle >= 0 AndAlso intRowHandle <> intFocusRowHandle Then
                GridViewDate.SetRowCellValue(intRowHandle, "QUOTA", blnFirstQuota)
            End If
        Next
    End Sub

    Private Sub RepositoryItemComboBoxModeCalcul_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RepositoryItemComboBoxModeCalcul.EditValueChanged
        ' Only two modes exist here, so any value other than "Calendaire" toggles to "Calendaire".
        ' For example, entering on "Ouvré" and changing gives "Calendaire" for the other
        ' remembered rows.
        If strFirstModeCalcul = "Calendaire" Then
            strFirstModeCalcul = "Ouvré"
        Else
            strFirstModeCalcul = "Calendaire"
        End If
        For Each intRowHandle As Integer In lstRowHandle
            If intRowHandle >= 0 AndAlso intRowHandle <> intFocusRowHandle Then
                GridViewDate.SetRowCellValue(intRowHandle, "MODE_CALCUL", strFirstModeCalcul)
            End If
        Next
    End Sub

    Public Sub ChargerLesBanques()
        Dim strRequete As String = "SELECT DOS_BANQUE FROM DOMICILIATION_SOCIETE ORDER BY DOS_BANQUE ASC"
        Dim dt As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequete, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)
        Dim lstBanques As New List(Of String)
        If Not dt Is Nothing Then
            For Each dr As DataRow In dt.Rows
                ' Bank names are trimmed and deduplicated, and blank names are dropped, so each
                ' bank appears once in the lookup.
                If Not lstBanques.Contains(dr.Item("DOS_BANQUE").ToString.Trim) AndAlso dr.Item("DOS_BANQUE").ToString.Trim.Length > 0 Then
                    lstBanques.Add(dr.Item("DOS_BANQUE").ToString.Trim)
                End If
            Next
        End If

        dtBanque = New DataTable
        dtBanque.Columns.Add("DOS_BANQUE")
        Dim drBanque As DataRow = dtBanque.NewRow
        drBanque.Item("DOS_BANQUE") = "-TOUTES-"
        dtBanque.Rows.Add(drBanque)
        For Each strBanque As String In lstBanques
            drBanque = dtBanque.NewRow
            drBanque.Item("DOS_BANQUE") = strBanque
            dtBanque.Rows.Add(drBanque)
        Next
        LookUpEditBanque.Properties.DataSource = dtBanque
        ' Setting the value raises EditValueChanged, so UpdateFiltre runs here before the offsets
        ' view exists.
        LookUpEditBanque.EditValue = "-TOUTES-"
    End Sub

    Public Sub ChargerLesOperations()
        Dim strRequete As String = "SELECT ECR_LIBOPE,ECR_CODEOPE,DEBIT,CREDIT FROM OPERATION ORDER BY ECR_LIBOPE ASC"
        dtOperation = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequete, TurboDLL.BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)

        ' Ajout de toutes les opérations + les groupes d'opérations
        If Not dtOperation Is Nothing Then
            Dim dr As DataRow = dtOperation.NewRow
            dr.Item("ECR_LIBOPE") = "-TOUTES-"
            dr.Item("ECR_CODEOPE") = -1
            ' The "-TOUTES-" row sits at index 0 with code -1, which UpdateFiltre treats as no
            ' operation filter.
            dtOperation.Rows.InsertAt(dr, 0)

            ' Groups are read in descending order and each is inserted at index 1, which reverses
            ' them. Groups A, B, C arrive as C, B, A and get -2, -3, -4; they end up listed A(-4),
            ' B(-3), C(-2) right after "-TOUTES-".
            strRequete = "SELECT LIB_GROUPE_OPE FROM GROUPE_OPERATION ORDER BY LIB_GROUPE_OPE DESC"
            Dim dtGroupe As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequete, TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, -1, Nothing, Nothing)
            Dim intNumLigne As Integer = -2
            For Each drGroupe As DataRow In dtGroupe.Rows
                dr = dtOperation.NewRow
                dr.Item("ECR_LIBOPE") = "- " & drGroupe.Item("LIB_GROUPE_OPE").ToString & " -"
                dr.Item("ECR_CODEOPE") = intNumLigne
                dtOperation.Rows.InsertAt(dr, 1)
                intNumLigne -= 1
            Next
        End If
        LookUpEditTypeOpe.Properties.DataSource = dtOperation
        LookUpEditTypeOpe.EditValue = "-1"
    End Sub
    Public Sub ChargerLesDecalages()
        Dim dtDecalage As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT * FROM DECALAGE_INTEGRATION_PREV", TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, -1, Nothing, Nothing)

        ' Display-only column, filled below from dtOperation and used for the final sort.
        dtDecalage.Columns.Add("ECR_LIBOPE")
        dvListeDecalage = New DataView(dtDecalage)
        ' This two-key sort is required by the Find call below, which looks up rows by bank and
        ' code in that order.
        dvListeDecalage.Sort = "DOS_BANQUE ASC, ECR_CODEOPE ASC"

        ' Ajout des opérations ne possédant aucun paramétrage dans la table DECALAGE_INTEGRATION_PREV
        For Each drBanque As DataRow In dtBanque.Rows
            If drBanque.Item("DOS_BANQUE").ToString <> "-TOUTES-" Then
                For Each drOperation As DataRow In dtOperation.Rows
                    ' Only real operations (code 0 or more) get placeholders; the synthetic
                    ' "-TOUTES-" and group rows are excluded.
                    If Not drOperation.Item("ECR_CODEOPE") Is DBNull.Value AndAlso TurboDLL.General.TransformeCInt(drOperation.Item("ECR_CODEOPE"), 0D) >= 0 AndAlso _
                       dvListeDecalage.Find(New Object() {drBanque.Item("DOS_BANQUE").ToString, drOperation.Item("ECR_CODEOPE")}) = -1 Then
                        ' Ajout de la ligne à la table
                        Dim dr As DataRow = dvListeDecalage.Table.NewRow
                        ' ID -1 marks a row not yet stored, which FormClosing turns into an
                        ' INSERT. The defaults are offset 0, "Calendaire" and quota on.
                        dr.Item("ID") = -1
                        dr.Item("DOS_BANQUE") = drBanque.Item("DOS_BANQUE").ToString
                        dr.Item("ECR_CODEOPE") = drOperation.Item("ECR_CODEOPE")
                        dr.Item("NB_J_DECALAGE") = 0
                        dr.Item("MODE_CALCUL") = "Calendaire"
                        dr.Item("QUOTA") = True
                        dvListeDecalage.Table.Rows.Add(dr)
                    End If
                Next
            End If
        Next

        ' Maj des champs ECR_LIBOPE
        For Each dr As DataRowView In dvListeDecalage
            If Not dr.Item("ECR_CODEOPE") Is DBNull.Value Then
                ' Besides setting the label, stored offsets are re-signed from the operation: for
                ' example, a stored 4 on a debit-only operation becomes -4.
                Dim drOperation() As DataRow = General.SelectionTable(dtOperation, "ECR_CODEOPE = '" & dr.Item("ECR_CODEOPE").ToString & "'", "")
                If drOperation.Length > 0 AndAlso TurboDLL.General.TransformeCStr(drOperation(0).Item("ECR_LIBOPE"), False, True) <> "-TOUTES-" Then
                    dr.Item("ECR_LIBOPE") = drOperation(0).Item("ECR_LIBOPE")
                    If TurboDLL.General.TransformeCBool(drOperation(0).Item("DEBIT")) AndAlso Not TurboDLL.General.TransformeCBool(drOperation(0).Item("CREDIT")) Then
                        dr.Item("NB_J_DECALAGE") = -1 * Math.Abs(CInt(dr.Item("NB_J_DECALAGE")))
                    ElseIf Not TurboDLL.General.TransformeCBool(drOperation(0).Item("DEBIT")) AndAlso TurboDLL.General.TransformeCBool(drOperation(0).Item("CREDIT")) Then
                        dr.Item("NB_J_DECALAGE") = Math.Abs(CInt(dr.Item("NB_J_DECALAGE")))
                    End If
                End If
            End If
        Next

        ' Re-sorted by label for display once Find is no longer needed.
        dvListeDecalage.Sort = "ECR_LIBOPE ASC"
        GridControlDate.DataSource = dvListeDecalage

        UpdateFiltre()
    End Sub
    Private Sub UpdateFiltre()
        Dim strFiltre As String = ""

        ' Filters are joined with AND. "-TOUTES-" for the bank, or a Nothing value, adds no bank
        ' condition.
        If Not LookUpEditBanque.EditValue Is Nothing AndAlso LookUpEditBanque.EditValue.ToString <> "-TOUTES-" Then
            strFiltre = "DOS_BANQUE = '" & LookUpEditBanque.EditValue.ToString.Replace("'", "''") & "'"
        End If
        If Not LookUpEditTypeOpe.EditValue Is Nothing Then
            ' A code of 0 or more is a real operation, -1 means all operations, and anything below
            ' -1 is a group row built in ChargerLesOperations.
            If CInt(LookUpEditTypeOpe.EditValue) >= 0 Then
                If strFiltre.Length > 0 Then
                    strFiltre &= " AND "
                End If
                strFiltre &= "ECR_CODEOPE = '" & LookUpEditTypeOpe.EditValue.ToString & "'"
            ElseIf CInt(LookUpEditTypeOpe.EditValue) < -1 Then
                ' Groupes d'opérations
                If LookUpEditTypeOpe.Text.Substring(1, LookUpEditTypeOpe.Text.Length - 2).Trim = "Divers débit" OrElse LookUpEditTypeOpe.Text.Substring(1, LookUpEditTypeOpe.Text.Length - 2).Trim = "Divers crédit" Then
                    Dim strWhere As String = String.Empty
                    Dim strRequete As String = "SELECT ECR_CODEOPE FROM GROUPE_OPERATION "
                    If LookUpEditTypeOpe.Text.Substring(1, LookUpEditTypeOpe.Text.Length - 2).Trim = "Divers débit" Then
                        strRequete &= "WHERE DEBIT_CREDIT = True "
                    Else
                        strRequete &= "WHERE DEBIT_CREDIT = False "
                    End If
                    strRequete &= "AND ECR_CODEOPE IS NOT NULL"
                    Dim dt As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequete, TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, -1, Nothing, Nothing)
                    If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
                        If strFiltre.Length > 0 Then
                            strFiltre &= " AND "
                        End If
                        strFiltre &= " ECR_CODEOPE IN ("
                        Dim blnPremiereBoucle As Boolean = True
                        ' Builds a comma-separated IN list from the returned codes; if the query
                        ' returns no rows, no operation condition is added.
                        For Each drInTheDt As DataRow In dt.Rows
                            If Not blnPremiereBoucle Then
                                strFiltre &= ", "
                            End If
                            strFiltre &= drInTheDt.Item("ECR_CODEOPE").ToString
                            blnPremiereBoucle = False
                        Next
                        strFiltre &= ")"
                    End If
                Else
                    ' For any other group, only the first returned code goes into the IN list.
                    Dim dt As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT ECR_CODEOPE FROM GROUPE_OPERATION WHERE LIB_GROUPE_OPE = '" & LookUpEditTypeOpe.Text.Substring(1, LookUpEditTypeOpe.Text.Length - 2).Trim.Replace("'", "''") & "'", TurboDLL.BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)
                    If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
                        If strFiltre.Length > 0 Then
                            strFiltre &= " AND "
                        End If
                        strFiltre &= " ECR_CODEOPE IN ("
                        strFiltre &= dt.Rows(0).Item("ECR_CODEOPE").ToString
                        strFiltre &= ")"
                    End If
                End If
            End If
        End If

        ' Guarded because ChargerLesBanques triggers this method before ChargerLesDecalages has
        ' created the view.
        If Not dvListeDecalage Is Nothing Then dvListeDecalage.RowFilter = strFiltre

        GridViewDate.ExpandAllGroups()
    End Sub
End Class
