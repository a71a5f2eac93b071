' Prints a list of banks from a DataTable. The constructor wraps the table in a DataView, sorts
' it, and keeps the title and sort caption. The report's BeforePrint resets a row counter, fills
' the header and sets the Detail band to repeat once per table row. Each Detail BeforePrint then
' reads the next view row into labels and advances the counter.
Imports DevExpress.XtraReports.UI

Public Class XR_SCT_BanquesListe
    Inherits DevExpress.XtraReports.UI.XtraReport
    Dim viewDataView As DataView = Nothing
    Dim strTri As String = ""
    Dim strTitre As String = ""
    Dim strTabTri() As String
    Dim strTabOrdreTri() As XRColumnSortOrder
    Dim intCompteurLigne As Integer = 0
    Public Sub New(ByVal dTablePP As DataTable, ByVal strTriPP As String, ByVal stTitrePP As String, ByVal strTabTriPP() As String, ByVal strTabOrdreTriPP() As XRColumnSortOrder)
        MyBase.New()
        ' This call is required by the Windows Form Designer.
        Try
            InitializeComponent()
            ' When this global flag is set, construction stops here, so the view, title and sort
            ' fields stay unset.
            If TurboDLL.General.gblnAdministrationDesLanguesEnCours Then Exit Sub
            Me.viewDataView = New DataView(dTablePP)
            strTitre = stTitrePP
            strTri = strTriPP
            strTabTri = strTabTriPP
            strTabOrdreTri = strTabOrdreTriPP
            Me.Name = "XR_SCT_BanquesListe"
            Try
                'Application du tri de la form
                viewDataView.Sort = General.strFunctionOrdre(strTabTri, strTabOrdreTri)
            Catch ex As Exception
                ' A sort failure only shows a message; the report continues with the view
                ' unsorted.
                MsgBox("erreur de tri pour la Form :" & Me.Name)
            End Try
            Text10.Text = TurboDLL.General.gstrNomProduit

            TurboDLL.General.GeneralRechercherControlATraduireEtat(Me)

        Catch ex As Exception
            ' Drops the last character of the inner message and appends the class name after its
            ' last dot, for example "Échec." becomes "Échec dans la création de
            ' XR_SCT_BanquesListe".
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        ' Resetting here makes every print run start again at view row 0.
        intCompteurLigne = 0
        lblDate.Text = Format(Now(), "dd/MM/yyyy HH:mm")
        lblTitre.Text = strTitre
        lblTri.Text = strTri
        ' The view has no filter, so its count equals the table's and indexes 0 to Count-1 stay
        ' valid.
        Detail.RepeatCountOnEmptyDataSource = viewDataView.Table.Rows.Count
        Detail.PrintOnEmptyDataSource = True
    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        ' The row comes from the sorted view by counter, so the detail lines follow the sort
        ' order.
        lblBqeNom.Text = TurboDLL.General.TransformeCStr(viewDataView(intCompteurLigne)("BQE_NOM"), False, True)
        lblPaysBanqueBqeCodepays.Text = TurboDLL.General.TransformeCStr(viewDataView(intCompteurLigne)("PAYS_BANQUE"), False, True) & TurboDLL.General.TransformeCStr(viewDataView(intCompteurLigne)("BQE_CODEPAYS"), False, True)
        lblBqeBic.Text = TurboDLL.General.TransformeCStr(viewDataView(intCompteurLigne)("BQE_BIC"), False, True)
        ' This relies on Detail printing once per repeat, in order.
        intCompteurLigne += 1
    End Sub
End Class
