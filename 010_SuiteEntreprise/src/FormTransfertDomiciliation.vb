' Moves bank domiciliation rows of the currently selected company to another company chosen by the
' user. Load fills the left grid with the current company's accounts, and an empty copy of that
' table backs the right grid. Double-clicks and the select and deselect buttons move rows between
' the two tables. A target company must be picked to enable validation. Closing with OK writes one
' UPDATE per row in the right grid as a single transaction, while Escape closes with Cancel and
' writes nothing.
Imports System.Data.SqlClient

Public Class FormTransfertDomiciliation

    ''' <summary>
    ''' Set once by the constructor and read only in Load, where it chooses which of the two account
    ''' queries fills the left grid.
    ''' </summary>
    Private blnIsCompteEnDevise As Boolean = False

    Public Sub New(Optional ByVal blnIsCompteEnDevisePP As Boolean = False)

        ' Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

        'Icone de SE
        Me.Icon = General.IconeSuiteEntreprise

        ' Stored before Load runs, so the query choice there sees the caller's value.
        blnIsCompteEnDevise = blnIsCompteEnDevisePP

        TurboDLL.General.GeneralRechercherControlATraduire(Me)

    End Sub

    Private Sub UpdateNbCompte()
        ' Called after every move between the tables so that both labels match the current grid
        ' row counts.
        Me.lblNbCompte1.Text = GridView1.RowCount & " " & TurboDLL.General.Traduire("compte(s)")
        Me.lblNbCompte2.Text = GridView2.RowCount & " " & TurboDLL.General.Traduire("compte(s)")
    End Sub

#Region "Evénements"

    Private Sub FormTransfertDomiciliation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Alerte1.AlerteAfficherMessage(59302, "", "", "")
        txtSociete1.Text = TurboDLL.General.gstrSocieteSelectionne

        Dim dt1 As DataTable
        Dim strRequete1 As String = Nothing

        ' Without the flag, the query keeps French accounts whose currency is EUR or empty. With
        ' it, the query keeps accounts with a non-empty currency that is not EUR or whose country
        ' code is not FR. For example, an EUR account with country BE appears only in the second
        ' mode. A NULL currency matches neither query.
        If Not blnIsCompteEnDevise Then
            strRequete1 = "SELECT DOS_CODE,DOS_INTITULE,SOC_CODE,DOS_BANQUE,DOS_AGENCE,DOS_CB,DOS_CG,DOS_COMPTE," &
                "DOS_CLERIB,DOS_IBAN,DOS_DEVISE FROM DOMICILIATION_SOCIETE " &
                " WHERE DOMICILIATION_SOCIETE.SOC_CODE = " & General.gintSocieteSelectionne &
                " AND (DOMICILIATION_SOCIETE.DOS_DEVISE='EUR' OR DOMICILIATION_SOCIETE.DOS_DEVISE='')" &
                " AND DOMICILIATION_SOCIETE.DOS_CODEPAYS='FR'" &
                " ORDER BY DOMICILIATION_SOCIETE.DOS_INTITULE;"
        Else
            strRequete1 = "SELECT DOMICILIATION_SOCIETE.DOS_CODE, DOMICILIATION_SOCIETE.DOS_INTITULE, DOMICILIATION_SOCIETE.DOS_CB , DOMICILIATION_SOCIETE.DOS_CG, DOMICILIATION_SOCIETE.DOS_COMPTE, DOMICILIATION_SOCIETE.DOS_CLERIB, DOMICILIATION_SOCIETE.DOS_IBAN, DOMICILIATION_SOCIETE.DOS_BANQUE, DOMICILIATION_SOCIETE.DOS_AGENCE, DOMICILIATION_SOCIETE.DOS_DEVISE FROM DOMICILIATION_SOCIETE WHERE DOMICILIATION_SOCIETE.SOC_CODE = " & General.gintSocieteSelectionne &
                " AND DOMICILIATION_SOCIETE.DOS_DEVISE IS NOT NULL" &
                " AND DOMICILIATION_SOCIETE.DOS_DEVISE<>''" &
                " AND (DOMICILIATION_SOCIETE.DOS_DEVISE<>'EUR' OR DOMICILIATION_SOCIETE.DOS_CODEPAYS<>'FR')" &
                " ORDER BY DOMICILIATION_SOCIETE.DOS_INTITULE;"
        End If

        dt1 = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequete1,
                                                 TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD(),
                                                 True, Nothing, -1, Nothing, Nothing)
        ' The display column is computed client-side. It holds the stored IBAN when there is one;
        ' otherwise it holds the bank code, branch code, account number and RIB key concatenated
        ' and passed to GeneralFormaterIbanBban.
        dt1.Columns.Add(New DataColumn("BBAN_IBAN"))
        For Each row As DataRow In dt1.Rows
            If Not TurboDLL.General.IsEmpty(row("DOS_IBAN"), True) Then
                row("BBAN_IBAN") = row("DOS_IBAN")
            Else
                row("BBAN_IBAN") = General.GeneralFormaterIbanBban(
                    TurboDLL.General.TransformeCStr(row("DOS_CB"), False, True) &
                    TurboDLL.General.TransformeCStr(row("DOS_CG"), False, True) &
                    TurboDLL.General.TransformeCStr(row("DOS_COMPTE"), False, True) &
                    TurboDLL.General.TransformeCStr(row("DOS_CLERIB"), False, True), 2,
                    "FR")
            End If
        Next row

        ' Clone copies the schema, including the added BBAN_IBAN column, but no rows. This keeps
        ' both tables column-compatible so ImportRow can move rows in either direction.
        Dim dt2 As DataTable = dt1.Clone

        GridControl1.DataSource = dt1
        GridControl2.DataSource = dt2

        UpdateNbCompte()

        ' The current company is excluded, so the target list offers only other companies.
        Dim dt3 As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT SOC_CODE, SOC_NOM " &
                                                       "FROM SOCIETE " &
                                                       "WHERE SOC_CODE <> " & General.gintSocieteSelectionne,
                                                       TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD(),
                                                       True, Nothing, -1, Nothing, Nothing)
        LookUpEditSociete2.Properties.DataSource = dt3

    End Sub

    'Permet de forcer la validation du formulaire si valider ou annuler
    Private Sub FormTransfertDomiciliation_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Only an OK result writes to the database. Escape and any other close skip the update.
        If Me.DialogResult = System.Windows.Forms.DialogResult.OK Then
            Try
                Dim liste As New List(Of String)
                ' The right grid's view holds exactly the rows the user moved there, so only those
                ' accounts are transferred.
                Dim dv2 As DataView = DirectCast(GridView2.DataSource, DataView)
                For Each drv2 As DataRowView In dv2
                    'Création de la requête de transfert du compte
                    liste.Add("UPDATE DOMICILIATION_SOCIETE SET SOC_CODE = " & TurboDLL.General.TransformeCStr(LookUpEditSociete2.EditValue, False, True) & " WHERE DOS_CODE = " & TurboDLL.General.TransformeCStr(drv2("DOS_CODE"), False, True))
                Next drv2

                ' A negative return is treated as failure. The alert shows all statements joined
                ' by line breaks, and the close is cancelled so the user's selection is kept.
                If TurboDLL.BaseDeDonnees.ExecuterTransaction(liste, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD(), Nothing) < 0 Then
                    Alerte1.AlerteAfficherMessage(8108, String.Join(vbCrLf, liste), "")
                    e.Cancel = True
                End If
            Catch ex As Exception
                ' Any exception is reported, and the close is cancelled so the form stays open.
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                e.Cancel = True
            End Try
        End If
    End Sub

    Private Sub GridView1_SelectionChanged(ByVal sender As Object, ByVal e As DevExpress.Data.SelectionChangedEventArgs) Handles GridView1.SelectionChanged
        ' The move button is usable only when at least one row is selected in the left grid.
        btnSelect.Enabled = GridView1.SelectedRowsCount > 0
    End Sub

    Private Sub GridView2_SelectionChanged(ByVal sender As Object, ByVal e As DevExpress.Data.SelectionChangedEventArgs) Handles GridView2.SelectionChanged
        btnDeselect.Enabled = GridView2.SelectedRowsCount > 0
    End Sub

    Private Sub GridView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.DoubleClick
        ' A double-click with no focused row, for example on an empty grid, does nothing.
        If GridView1.GetFocusedDataRow Is Nothing Then Exit Sub
        Dim dv1 As DataView = DirectCast(GridView2.DataSource, DataView)
        ' A copy is imported into the right table first, and then the original row is removed from
        ' the left table.
        dv1.Table.ImportRow(GridView1.GetFocusedDataRow)
        Dim dv2 As DataView = DirectCast(GridView1.DataSource, DataView)
        dv2.Table.Rows.Remove(GridView1.GetFocusedDataRow)
        UpdateNbCompte()
    End Sub

    Private Sub GridView2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.DoubleClick
        ' The mirror of the left double-click: the focused row goes back from the right table to
        ' the left one.
        If GridView2.GetFocusedDataRow Is Nothing Then Exit Sub
        Dim dv1 As DataView = DirectCast(GridView1.DataSource, DataView)
        dv1.Table.ImportRow(GridView2.GetFocusedDataRow)
        Dim dv2 As DataView = DirectCast(GridView2.DataSource, DataView)
        dv2.Table.Rows.Remove(GridView2.GetFocusedDataRow)
        UpdateNbCompte()
    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        'Mémorisation des lignes sélectionnées
        Dim lstLignes As New List(Of DataRow)
        ' Selected rows are turned into DataRow references before any removal. Row handles are
        ' positions in the view, so removing rows inside this loop could make later handles point
        ' at other rows.
        For Each idx As Integer In GridView1.GetSelectedRows()
            lstLignes.Add(GridView1.GetDataRow(idx))
        Next idx


        Dim dv1 As DataView = DirectCast(GridView2.DataSource, DataView)
        Dim dv2 As DataView = DirectCast(GridView1.DataSource, DataView)
        For Each dr As DataRow In lstLignes
            dv1.Table.ImportRow(dr)
            dv2.Table.Rows.Remove(dr)
        Next

        UpdateNbCompte()
    End Sub

    Private Sub btnDeselect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDeselect.Click
        'Mémorisation des lignes sélectionnées
        Dim lstLignes As New List(Of DataRow)
        ' Same two-step collect-then-move as the select button, but from the right table back to
        ' the left one.
        For Each idx As Integer In GridView2.GetSelectedRows()
            lstLignes.Add(GridView2.GetDataRow(idx))
        Next idx


        Dim dv1 As DataView = DirectCast(GridView1.DataSource, DataView)
        Dim dv2 As DataView = DirectCast(GridView2.DataSource, DataView)
        For Each dr As DataRow In lstLignes
            dv1.Table.ImportRow(dr)
            dv2.Table.Rows.Remove(dr)
        Next

        UpdateNbCompte()
    End Sub

    Private Sub LookUpEditSociete2_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LookUpEditSociete2.EditValueChanged
        ' Validation is enabled only when a target company is set, which gives the UPDATE
        ' statements a SOC_CODE value.
        btnValider.Enabled = LookUpEditSociete2.EditValue IsNot Nothing
    End Sub

    Private Sub AppuiSurEchap(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Escape
                    ' DialogResult is set to Cancel before Close so that FormClosing skips the
                    ' transfer.
                    Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
                    Me.Close()
            End Select
        Catch ex As Exception
        End Try
    End Sub

#End Region

End Class
