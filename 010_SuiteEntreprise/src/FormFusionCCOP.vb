' Shows the accounts from a supplied table beside one new IBAN so the user can pick which old
' account it matches after a bank merger. The constructor copies chosen columns into a local table
' bound to the grid. OK puts the selected row's old IBAN in Tag and Quit puts "exit" there, so Tag
' carries the outcome back to the caller.
Imports DevExpress.XtraEditors.Controls
Imports System.Drawing


Public Class FormFusionCCOP

    Dim dt As System.Data.DataTable = Nothing

    Public Sub New(ByVal dtDonnees As System.Data.DataTable, ByVal iban As String, ByVal AncienSolde As Decimal, ByVal dteRel As Date, Optional ByVal NouveauSolde As Decimal = 0)
        Me.InitializeComponent()

        GridViewCompte.GroupPanelText = "Nous n'arrivons pas a determiner le compte correspondant suite a une fusion de votre banque. Veuillez le selectionner."
        GridControlBanque.MainView = GridViewCompte

        Me.Icon = General.IconeSuiteEntreprise

        dt = New DataTable
        dt.Columns.Add("Lib_compte")
        dt.Columns.Add("Ancien_Iban")
        dt.Columns.Add("Ancien_Solde")
        dt.Columns.Add("Nouvel_Iban")
        dt.Columns.Add("Nouveau_Solde")
        Dim i As Integer = 0
        Dim dr As DataRow

        For Each dr In dtDonnees.Rows

            dt.Rows.Add()
            ' Source columns are read by position (9 label, 16 old IBAN, 26 old balance as text),
            ' while every row gets the same new IBAN and new balance.
            dt.Rows(i)(0) = dr(9)
            dt.Rows(i)(1) = dr(16)
            dt.Rows(i)(2) = dr(26).ToString
            dt.Rows(i)(3) = iban
            dt.Rows(i)(4) = NouveauSolde
            i = i + 1
        Next

        GridControlBanque.DataSource = dt

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Dim tabSelect As Integer()
        Dim AncienIBAN As Object = ""
        tabSelect = GridViewCompte.GetSelectedRows()
        If tabSelect Is Nothing OrElse tabSelect.Length = 0 Then
            ' With nothing selected, DialogResult is reset to None so a modal form stays open and
            ' Tag is left unchanged.
            Me.DialogResult = System.Windows.Forms.DialogResult.None
            Exit Sub
        End If
        ' If several rows are selected, only the first one counts.
        AncienIBAN = GridViewCompte.GetRowCellValue(tabSelect(0), "Ancien_Iban")

        Me.Tag = AncienIBAN

    End Sub

    Private Sub FormFusionCCOP_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnQuitter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuitter.Click
        ' This marker lets the caller tell Quit apart from a chosen IBAN.
        Me.Tag = "exit"
    End Sub
End Class
