' On load, the form reads recipient markers, mandates and recipients from the SEPA direct debit
' module database and joins them in memory into one table bound to the grid. Each marker row gets
' its recipient code and, when it has a mandate id, that mandate's ICS and reference. When a
' MANDAT_REF cell editor opens, its combo box is refilled with a fixed set of choices.
Imports TurboDLL
Public Class FormRapprochementMandatsGroupes

    Private Sub FormRapprochementMandatsGroupes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = General.IconeSuiteEntreprise
        Dim dtListingRapprochementGroupe As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT ID_DEST, DEST_REPERE, DEST_RI, DEST_REF_ID, ID_MANDAT FROM REPERE_DESTINATAIRE", AccesModules.ListeModule.ModuleSEPADebitDirect.BDD, True, Nothing, -1, Nothing, Nothing)
        Dim dtMandats As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT ID_MANDAT, MANDAT_REF, MANDAT_ICS, DOD_CODE FROM MANDAT", AccesModules.ListeModule.ModuleSEPADebitDirect.BDD, True, Nothing, -1, Nothing, Nothing)
        Dim dtDestinataire As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT ID_DEST, DEST_CODE FROM DESTINATAIRE", AccesModules.ListeModule.ModuleSEPADebitDirect.BDD, True, Nothing, -1, Nothing, Nothing)
        ' Untyped columns that receive the joined values, one row per REPERE_DESTINATAIRE row.
        Dim dtDonnee As DataTable = New DataTable
        With dtDonnee.Columns
            .Add("DEST_CODE")
            .Add("DEST_REF_ID")
            .Add("DEST_RI")
            .Add("MANDAT_ICS")
            .Add("MANDAT_REF")
            .Add("DEST_REPERE")
        End With

        Dim drRow As DataRow
        Dim drDonnee As DataRow
        For Each drRow In dtListingRapprochementGroupe.Rows
            drDonnee = dtDonnee.NewRow
            ' The filter is built by concatenating the ID, so ID_DEST 12 gives "ID_DEST = 12". If
            ' no DESTINATAIRE row matches, indexing the empty result with (0) throws.
            drDonnee("DEST_CODE") = dtDestinataire.Select("ID_DEST = " & drRow("ID_DEST").ToString)(0)("DEST_CODE")
            drDonnee("DEST_REF_ID") = drRow("DEST_REF_ID")
            drDonnee("DEST_RI") = drRow("DEST_RI")
            ' An empty ID_MANDAT yields an empty string. Otherwise a matching MANDAT row must
            ' exist, or (0) throws. The same lookup runs again on the next line for MANDAT_REF.
            drDonnee("MANDAT_ICS") = If(TurboDLL.General.IsEmpty(drRow("ID_MANDAT"), True), "", dtMandats.Select("ID_MANDAT = " & drRow("ID_MANDAT").ToString)(0)("MANDAT_ICS"))
            drDonnee("MANDAT_REF") = If(TurboDLL.General.IsEmpty(drRow("ID_MANDAT"), True), "", dtMandats.Select("ID_MANDAT = " & drRow("ID_MANDAT").ToString)(0)("MANDAT_REF"))
            drDonnee("DEST_REPERE") = drRow("DEST_REPERE")
            dtDonnee.Rows.Add(drDonnee)
        Next

        Me.GridControl1.DataSource = dtDonnee

        Dim lstMandatsRapproches As New List(Of String)

    End Sub

    Private Sub GridView1_ShownEditor(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.ShownEditor
        Dim gridView As DevExpress.XtraGrid.Views.Grid.GridView = sender

        If gridView.FocusedColumn.FieldName = "MANDAT_REF" Then
            Dim rowView As DataRowView = gridView.GetRow(gridView.FocusedRowHandle)
            ' The focused column's editor must be a ComboBoxEdit for this assignment to succeed.
            Dim cbe As DevExpress.XtraEditors.ComboBoxEdit = gridView.ActiveEditor

            ' Clearing first keeps the list from growing each time the editor opens.
            cbe.Properties.Items.Clear()
            cbe.Properties.Items.Add("1")
            cbe.Properties.Items.Add("2")
            cbe.Properties.Items.Add("3")
            cbe.Properties.Items.Add("4")
            cbe.Properties.Items.Add("5")

            Dim fieldName As Object = gridView.GetRowCellValue(gridView.FocusedRowHandle, "Parameter")

        End If
    End Sub

End Class
