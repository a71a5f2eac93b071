' Lets the user create or edit a validation rule, one VALID_SERVICE row (company, account,
' operation type, double-signature amount), and choose the profiles in VALID_VALIDEUR that
' validate it. The constructor that takes an id puts the form in edit mode. Load fills the three
' lookups and the profile list, then, in edit mode, loads the rule and moves its validators from
' ListProfilsDispo to ListValideur. Nothing is written until the form closes: FormClosing turns an
' OK, Retry or Ignore result into SQL run in one transaction, and Retry or Ignore then keep the
' form open for the next rule. strIdService is shared state: Nothing means the next save inserts,
' and a value means it updates that rule.
Imports TurboDLL

Public Class FormRegleSmartphone
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variables globales"
    ''' <summary>
    ''' Set while Load fills the combos so that UpdateFiltreCompte skips the EditValueChanged raised
    ''' by lueSociete. RemplirComboSociete runs before RemplirComboCompte, so without this flag the
    ''' filter would be set on a dvComptes that is still Nothing.
    ''' </summary>
    Dim blnIsInitialisation As Boolean = False
    ''' <summary>
    ''' Account rows behind lueCompte; UpdateFiltreCompte changes its RowFilter to follow the chosen
    ''' company.
    ''' </summary>
    Dim dvComptes As DataView = Nothing

    ''' <summary>
    ''' Id of the rule being edited, kept as text and concatenated into the queries. FormClosing
    ''' sets it after an insert and clears it again for Retry and Ignore.
    ''' </summary>
    Dim strIdService As String = Nothing

#End Region
    Public Sub New()
        InitializeComponent()
        Me.Icon = General.IconeSuiteEntreprise
        LogoEvreRa.Image = General.LogoBandeau
        TurboDLL.General.GeneralRechercherControlATraduire(CType(Me, Control))
    End Sub
    Public Sub New(ByVal strIDServicePP As String)
        InitializeComponent()
        Me.Icon = General.IconeSuiteEntreprise
        LogoEvreRa.Image = General.LogoBandeau
        TurboDLL.General.GeneralRechercherControlATraduire(CType(Me, Control))
        strIdService = strIDServicePP
    End Sub

    Private Sub FormRegleParapheur_Load(sender As Object, e As EventArgs) Handles Me.Load
        blnIsInitialisation = True
        RemplirComboSociete()
        RemplirComboCompte()
        RemplirComboTypeOpe()
        RemplirListeProfil()
        blnIsInitialisation = False

        'Modification
        If strIdService IsNot Nothing Then
            Dim myRowService As DataRow = TurboDLL.BaseDeDonnees.RecupererDonneesDataRow("SELECT * FROM VALID_SERVICE WHERE ID_SERVICE = " & strIdService, AccesModules.ListeModule.ModuleTSS.BDD, Nothing, True, -1, Nothing, Nothing)
            Dim myRowValideur As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT PROFIL_SE FROM VALID_VALIDEUR WHERE ID_SERVICE = " & strIdService, AccesModules.ListeModule.ModuleTSS.BDD, True, Nothing, -1, Nothing, Nothing)

            ' A stored code of 0 means all companies and maps to -1, the "--TOUTES--" row:
            ' SOC_CODE 0 selects that row, and SOC_CODE 12 selects company 12. The company must be
            ' set before the account, because the change reaches UpdateFiltreCompte (the flag is
            ' off by now) and filters dvComptes, so the account set next is among the shown rows.
            If CDbl(myRowService("SOC_CODE").ToString()) = 0 Then lueSociete.EditValue = -1 Else : lueSociete.EditValue = CInt(myRowService("SOC_CODE"))
            If CDbl(myRowService("DOS_CODE").ToString()) = 0 Then lueCompte.EditValue = -1 Else : lueCompte.EditValue = CInt(myRowService("DOS_CODE"))
            ' A stored "0" operation is shown as "*"; any other value selects the operation with
            ' that code.
            If myRowService("TYPE_OPERATION").ToString() = "0" Then lueOperation.EditValue = "*" Else : lueOperation.EditValue = myRowService("TYPE_OPERATION").ToString()
            ' A non-zero amount turns double signature on; the amount is copied into txtMontant
            ' either way.
            ckeMontantDoubleSignature.Checked = CDbl(myRowService("MONTANT").ToString()) <> 0
            txtMontant.EditValue = myRowService("MONTANT").ToString()

            ' Each existing validator is moved out of the available list, so a profile sits in
            ' only one of the two lists.
            For Each myRow As DataRow In myRowValideur.Rows
                ListValideur.Items.Add(myRow.Item(0))
                ListProfilsDispo.Items.Remove(myRow.Item(0))
            Next
        End If
    End Sub

    Private Sub FormRegleSmartphone_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' A rule needs at least one validator: closing with an empty ListValideur is refused
        ' unless the result is Cancel.
        If ListValideur.Items.Count = 0 AndAlso DialogResult <> System.Windows.Forms.DialogResult.Cancel Then
            AlerteAfficherMessage(89690, "", "", "")
            e.Cancel = True
        Else
            Dim strRequete As String = Nothing

            'Ajout Validation par profil
            If Me.DialogResult = Windows.Forms.DialogResult.OK OrElse Me.DialogResult = Windows.Forms.DialogResult.Retry OrElse Me.DialogResult = Windows.Forms.DialogResult.Ignore Then
                ' Only OK, Retry and Ignore save; any other result closes without writing. An
                ' amount that does not parse keeps the form open before any transaction is opened.
                Dim strMontant As String = MontantSql()
                If strMontant Is Nothing Then
                    e.Cancel = True
                    AlerteAfficherMessage(8974, "", "", "")
                    Exit Sub
                End If
                ' The rule and its validators are written in one transaction, which the requests
                ' below join: a step that fails rolls back the steps before it (an edited rule keeps
                ' its validators, a new rule is not left without any) and the form stays open.
                Dim strIdServiceAvant As String = strIdService
                If Not BaseDeDonnees.OuvrirTransaction(AccesModules.ListeModule.ModuleTSS.BDD) Then e.Cancel = True : AlerteAfficherMessage(8974, "", "", "") : Exit Sub
                If strIdService Is Nothing Then
                    'Creation de la règle
                    strRequete = "INSERT INTO VALID_SERVICE (SOC_CODE,DOS_CODE,TYPE_OPERATION,MONTANT) VALUES (" & TurboDLL.General.TransformeCStr(If(lueSociete.ItemIndex = 0, 0, lueSociete.EditValue), False, True) & "," & TurboDLL.General.TransformeCStr(If(lueCompte.ItemIndex = 0, 0, lueCompte.EditValue), False, True) & "," & TurboDLL.General.TransformeCStr(If(lueOperation.ItemIndex = 0, "0", "'" & TurboDLL.General.TransformeCStr(lueOperation.EditValue, False, True) & "'"), False, True) & "," & strMontant & ");"
                    ' The first row of each combo ("--TOUTES--" or the first operation) is written
                    ' as 0, and other operations are written as a quoted code. ExecuterRequete
                    ' returns -1 on failure, which rolls back and keeps the form open.
                    Dim idS As Integer = BaseDeDonnees.ExecuterRequete(strRequete, AccesModules.ListeModule.ModuleTSS.BDD, False, Nothing, True, -1, Nothing)

                    If idS = -1 Then
                        BaseDeDonnees.RecupererTransaction(AccesModules.ListeModule.ModuleTSS.BDD).Rollback()
                        e.Cancel = True
                        AlerteAfficherMessage(8974, "", "", "")
                        Exit Sub
                    Else
                        ' The new rule's id is read as the greatest ID_SERVICE (ordered ID_SERVICE
                        ' DESC), and the validator inserts below use it.
                        strIdService = CStr(BaseDeDonnees.RecupererDonneeChamp(AccesModules.ListeModule.ModuleTSS.BDD, "VALID_SERVICE", "ID_SERVICE", "", "ID_SERVICE DESC", Nothing))
                    End If
                Else
                    ' On edit, the validators are deleted first and then re-inserted from
                    ' ListValideur after the UPDATE, in the transaction opened above.
                    Dim idSS As Integer = BaseDeDonnees.ExecuterRequete("DELETE FROM VALID_VALIDEUR WHERE ID_SERVICE = " & strIdService, AccesModules.ListeModule.ModuleTSS.BDD, False, Nothing, True, -1, Nothing)

                    If idSS = -1 Then
                        BaseDeDonnees.RecupererTransaction(AccesModules.ListeModule.ModuleTSS.BDD).Rollback()
                        e.Cancel = True
                        AlerteAfficherMessage(8974, "", "", "")
                        Exit Sub
                    Else
                        'Modification
                        strRequete = "UPDATE VALID_SERVICE SET SOC_CODE = " & TurboDLL.General.TransformeCStr(If(lueSociete.ItemIndex = 0, 0, lueSociete.EditValue), False, True) & ", DOS_CODE = " & TurboDLL.General.TransformeCStr(If(lueCompte.ItemIndex = 0, 0, lueCompte.EditValue), False, True) & ", TYPE_OPERATION = " & TurboDLL.General.TransformeCStr(If(lueOperation.ItemIndex = 0, "0", "'" & TurboDLL.General.TransformeCStr(lueOperation.EditValue, False, True) & "'"), False, True) & ", MONTANT = " & strMontant & " WHERE ID_SERVICE = " & strIdService
                    End If

                    ' The UPDATE uses the same mapping as the insert. Because it runs in the same
                    ' transaction, a failure here also undoes the delete above.
                    Dim idS As Integer = BaseDeDonnees.ExecuterRequete(strRequete, AccesModules.ListeModule.ModuleTSS.BDD, False, Nothing, True, -1, Nothing)

                    If idS = -1 Then
                        BaseDeDonnees.RecupererTransaction(AccesModules.ListeModule.ModuleTSS.BDD).Rollback()
                        e.Cancel = True
                        AlerteAfficherMessage(8974, "", "", "")
                        Exit Sub
                    End If
                End If

                ' Holds one INSERT per profile in ListValideur, with apostrophes doubled inside
                ' the quoted name: a profile named A'B is written as 'A''B'.
                Dim myListValideur As New List(Of String)

                For Each myValideur As String In ListValideur.Items
                    strRequete = "INSERT INTO VALID_VALIDEUR (ID_SERVICE,PROFIL_SE) VALUES (" & strIdService & ",'" & myValideur.Replace("'", "''") & "')"
                    myListValideur.Add(strRequete)
                Next
                ' All validator rows are inserted in the transaction of the rule, which is then
                ' written. If either fails, nothing is kept (CommitTransaction rolls back itself) and a
                ' new rule's id, rolled back with it, is dropped.
                If BaseDeDonnees.ExecuterTransaction(myListValideur.ToArray, AccesModules.ListeModule.ModuleTSS.BDD) = -1 OrElse Not BaseDeDonnees.CommitTransaction(AccesModules.ListeModule.ModuleTSS.BDD) Then
                    If BaseDeDonnees.RecupererTransaction(AccesModules.ListeModule.ModuleTSS.BDD) IsNot Nothing Then BaseDeDonnees.RecupererTransaction(AccesModules.ListeModule.ModuleTSS.BDD).Rollback()
                    ' Restores the id held before the save, so that saving again re-inserts a
                    ' rolled-back new rule rather than updating an id that was never kept.
                    strIdService = strIdServiceAvant
                    e.Cancel = True
                    AlerteAfficherMessage(8974, "", "", "")
                    Exit Sub
                End If

                ' Retry keeps every field and validator but clears the id, so the next save
                ' inserts a copy as a new rule.
                If Me.DialogResult = Windows.Forms.DialogResult.Retry Then 'Enregistrer puis dupliquer
                    ' Ajout rapide de règles
                    e.Cancel = True
                    AlerteAfficherMessage(11176, "", "", "")
                    strIdService = Nothing
                ElseIf Me.DialogResult = Windows.Forms.DialogResult.Ignore Then 'Enregistrer puis nouveau
                    e.Cancel = True
                    ' Resetting the company to "--TOUTES--" also resets and disables the account
                    ' through UpdateFiltreCompte. The validators return to the end of the
                    ' available list, and the amount and its check box are kept.
                    lueSociete.ItemIndex = 0
                    lueOperation.ItemIndex = 0
                    For Each strItem As String In ListValideur.Items
                        ListProfilsDispo.Items.Add(strItem)
                    Next
                    ListValideur.Items.Clear()
                    strIdService = Nothing
                End If
            End If
        End If
    End Sub

    Private Sub lueSociete_EditValueChanged(sender As Object, e As EventArgs) Handles lueSociete.EditValueChanged
        UpdateFiltreCompte()
    End Sub

    Private Sub ckeMontantDoubleSignature_CheckedChanged(sender As Object, e As EventArgs) Handles ckeMontantDoubleSignature.CheckedChanged
        ' The amount can be typed only while double signature is checked; MontantSql ignores it
        ' otherwise.
        txtMontant.Enabled = ckeMontantDoubleSignature.Checked
    End Sub

    ''' <summary>
    ''' Returns the amount as SQL text: "0" when double signature is off or the box is blank, the
    ''' parsed amount in invariant form otherwise, and Nothing if the text does not parse. The
    ''' current culture is tried first, then the invariant one: under a culture with comma decimals,
    ''' "1234,5" and "1234.5" both give "1234.5".
    ''' </summary>
    Private Function MontantSql() As String
        Dim strMontant As String = TurboDLL.General.TransformeCStr(txtMontant.EditValue, False, True).Trim()
        If Not ckeMontantDoubleSignature.Checked OrElse strMontant = "" Then Return "0"
        Dim decMontant As Decimal
        If Decimal.TryParse(strMontant, Globalization.NumberStyles.Number, Globalization.CultureInfo.CurrentCulture, decMontant) OrElse Decimal.TryParse(strMontant, Globalization.NumberStyles.Number, Globalization.CultureInfo.InvariantCulture, decMontant) Then
            Return decMontant.ToString(Globalization.CultureInfo.InvariantCulture)
        End If
        Return Nothing
    End Function

    Private Sub AjouterAuPanier_Click(sender As Object, e As EventArgs) Handles AjouterAuPanier.Click
        ' The selected items are gathered first and removed in a second loop, since removing them
        ' from ListProfilsDispo while walking its SelectedItems would change the collection being
        ' enumerated.
        Dim listItem As New List(Of String)

        'ajout desp profils sélectionnés dans l'autre liste
        For Each myItem As String In ListProfilsDispo.SelectedItems
            ListValideur.Items.Add(myItem)
            listItem.Add(myItem)
        Next

        'suppression desp profils sélectionnés
        For Each myItem As String In listItem
            ListProfilsDispo.Items.Remove(myItem)
        Next
    End Sub

    Private Sub RetirerDuPanier_Click(sender As Object, e As EventArgs) Handles RetirerDuPanier.Click
        ' Uses the same two-pass move in the other direction; returned profiles go to the end of
        ' ListProfilsDispo.
        Dim listItem As New List(Of String)

        'ajout profils sélectionnés dans l'autre liste
        For Each myItem As String In ListValideur.SelectedItems
            ListProfilsDispo.Items.Add(myItem)
            listItem.Add(myItem)
        Next

        'suppression profils sélectionnés
        For Each myItem As String In listItem
            ListValideur.Items.Remove(myItem)
        Next
    End Sub

    Private Sub ListProfilsDispo_DoubleClick(sender As Object, e As EventArgs) Handles ListProfilsDispo.DoubleClick
        ' Moves the current selection through the button handler, which ignores its arguments.
        AjouterAuPanier_Click(Nothing, Nothing)
    End Sub

    Private Sub ListValideur_DoubleClick(sender As Object, e As EventArgs) Handles ListValideur.DoubleClick
        RetirerDuPanier_Click(Nothing, Nothing)
    End Sub

    Private Sub RemplirComboSociete()
        ' The "--TOUTES--" row with code -1 goes first, so ItemIndex 0 means all companies, and
        ' FormClosing saves that choice as 0. Setting ItemIndex raises EditValueChanged, which
        ' UpdateFiltreCompte skips during initialisation.
        Dim dTSociete As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT SOC_CODE, SOC_NOM FROM SOCIETE ORDER BY SOC_NOM ASC", AccesModules.ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)
        If dTSociete IsNot Nothing Then
            Dim myRow As DataRow = dTSociete.NewRow
            myRow("SOC_CODE") = -1
            myRow("SOC_NOM") = "--TOUTES--"
            dTSociete.Rows.InsertAt(myRow, 0)
        End If

        lueSociete.Properties.DataSource = dTSociete
        lueSociete.ItemIndex = 0
    End Sub

    Private Sub RemplirComboCompte()
        ' The starting filter "DOS_CODE = -1" shows only the "--TOUTES--" row until a company is
        ' chosen. That row is filled by position (SOC_CODE and DOS_CODE -1, then the label), and
        ' its DOS_CODE of -1 keeps it visible under every company filter.
        dvComptes = New DataView(BaseDeDonnees.RecupererDonneesBase("SELECT SOC_CODE, DOS_CODE, DOS_INTITULE FROM DOMICILIATION_SOCIETE ORDER BY DOS_INTITULE ASC", AccesModules.ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing), "DOS_CODE = -1", "", DataViewRowState.CurrentRows)
        Dim myRow As DataRow = dvComptes.Table.NewRow
        myRow(0) = -1
        myRow(1) = -1
        myRow(2) = "--TOUTES--"
        dvComptes.Table.Rows.InsertAt(myRow, 0)

        lueCompte.Properties.DataSource = dvComptes
        lueCompte.ItemIndex = 0
    End Sub

    Private Sub RemplirComboTypeOpe()
        Dim dT As New DataTable
        dT.Columns.Add("EXTENSION")
        dT.Columns.Add("LIBELLE")
        ' This instance is created only to get each operation's label from
        ' RetourneLibelleOperation.
        Dim myFormAccueil As New FormAccueilParamParapheur

        ' Adds one row per entry of losOperationsDuParapheur, in list order. EXTENSION holds the
        ' code stored in TYPE_OPERATION, and the first row is the one saved as 0.
        For Each strItem As String In ParapheurValideur.losOperationsDuParapheur
            Dim myRow As DataRow = dT.NewRow
            myRow("EXTENSION") = strItem
            myRow("LIBELLE") = myFormAccueil.RetourneLibelleOperation(strItem)

            dT.Rows.Add(myRow)
        Next

        lueOperation.Properties.DataSource = dT
        lueOperation.ItemIndex = 0
    End Sub

    Private Sub UpdateFiltreCompte()
        If blnIsInitialisation Then Exit Sub
        ' For example, company 12 gives "SOC_CODE = 12 OR DOS_CODE = -1": that company's accounts
        ' plus the "--TOUTES--" row. With -1 only that row remains, so the account is reset to it
        ' and the combo is disabled.
        dvComptes.RowFilter = "SOC_CODE = " & TurboDLL.General.TransformeCStr(lueSociete.EditValue, False, True) & " OR DOS_CODE = -1"
        If CDbl(TurboDLL.General.TransformeCStr(lueSociete.EditValue, False, True)) = -1 Then lueCompte.ItemIndex = 0 : lueCompte.Enabled = False Else lueCompte.Enabled = True
    End Sub

    Private Sub RemplirListeProfil()
        ' Every profile is listed here; Load then removes those that already validate the rule
        ' being edited.
        Dim proProfil As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT * FROM VALID_PROFIL", AccesModules.ListeModule.ModuleTSS.BDD, True, Nothing, -1, Nothing, Nothing)
        For Each myRow As DataRow In proProfil.Rows
            ListProfilsDispo.Items.Add(myRow.Item("PROFIL_SE"))
        Next
    End Sub


End Class
