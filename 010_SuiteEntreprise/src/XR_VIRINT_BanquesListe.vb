' Prints a list of banks from a DataTable passed to the constructor. The constructor sorts the
' table through a DataView and keeps the title and sort text. Before printing, the report's
' BeforePrint resets a row counter and makes the Detail band repeat once per table row. Each
' DetailReportListe BeforePrint then advances the counter and fills the labels from that view row,
' so the view's sort sets the print order.
Imports System.Drawing.Printing

Public Class XR_VIRINT_BanquesListe

    Private viewDataView As DataView = Nothing

    ''' <summary>
    ''' Index of the view row being printed. It starts at -1 so the first increment gives 0.
    ''' </summary>
    Private intNumeroLigne As Integer = -1

    Private strTitre As String = ""
    Private strTri As String = ""

    Public Sub New(ByVal dTablePP As DataTable, ByVal strTitrePP As String, ByVal strTriPP As String, _
      ByVal strTabTriPP() As String, ByVal strTabOrdreTriPP() As DevExpress.XtraReports.UI.XRColumnSortOrder)

        MyBase.New()

        Try
            Me.InitializeComponent()

            ' In language administration mode the constructor stops here, so no DataView, title or
            ' sort text is set.
            If TurboDLL.General.gblnAdministrationDesLanguesEnCours Then Exit Sub

            strTri = strTriPP
            strTitre = strTitrePP

            viewDataView = New DataView(dTablePP)

            Me.Name = "XR_VIRINT_BanquesListe"

            Try
                '   tri à la volée
                viewDataView.Sort = General.strFunctionOrdre(strTabTriPP, strTabOrdreTriPP)
            Catch ex3 As Exception
                ' A sort error is only reported, and construction goes on with the rows in table
                ' order.
                MsgBox("erreur de tri pour la Form :" & Me.Name)
            End Try

            Text12.Text = TurboDLL.General.gstrNomProduit

            ' traduction des libellés
            TurboDLL.General.GeneralRechercherControlATraduireEtat(Me)
        Catch ex As Exception
            ' Drops the last character of the inner message and appends the class name found after
            ' the last dot of ToString.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & _
                        " dans la création de " & Me.ToString().Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try

    End Sub

    Private Sub Me_BeforePrint(ByVal sender As Object, _
           ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint

        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")

        lblTitre_Value.Text = strTitre

        ' Reset on each print pass so the rows start again at 0.
        intNumeroLigne = -1

        ' The repeat count comes from the underlying table, but the rows are read through the
        ' sorted view.
        Detail.RepeatCountOnEmptyDataSource = viewDataView.Table.Rows.Count
        Detail.PrintOnEmptyDataSource = True

    End Sub

    Private Sub lblTri_BeforePrint(ByVal sender As Object, _
           ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblTri.BeforePrint

        lblTri.Text = strTri

    End Sub


    Private Sub DetailReportListe_BeforePrint(ByVal sender As Object, _
            ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailReportListe.BeforePrint

        intNumeroLigne += 1

        lblNom_Value.Text = viewDataView(intNumeroLigne).Item("BQE_NOM").ToString
        lblPays_Value.Text = viewDataView(intNumeroLigne).Item("BQE_CODEPAYS").ToString
        lblBic_Value.Text = viewDataView(intNumeroLigne).Item("BQE_BIC").ToString

        ' AD1, AD2 and AD3 are joined with " - " and blank parts are left out. For example, AD1 "1
        ' rue", AD2 "" and AD3 "Lyon" give "1 rue - Lyon".
        Dim strAd As String = ""
        '       Adresse
        strAd = IIf(viewDataView(intNumeroLigne).Item("BQE_AD1").ToString.Trim = "", "", viewDataView(intNumeroLigne).Item("BQE_AD1").ToString).ToString & IIf(viewDataView(intNumeroLigne).Item("BQE_AD2").ToString.Trim = "", "", IIf(viewDataView(intNumeroLigne).Item("BQE_AD1").ToString <> "", " - ", "").ToString & viewDataView(intNumeroLigne).Item("BQE_AD2").ToString).ToString
        strAd = strAd & IIf(viewDataView(intNumeroLigne).Item("BQE_AD3").ToString.Trim = "", "", IIf(viewDataView(intNumeroLigne).Item("BQE_AD2").ToString = "" AndAlso (viewDataView(intNumeroLigne).Item("BQE_AD1").ToString = "" OrElse viewDataView(intNumeroLigne).Item("BQE_AD2").ToString <> ""), "", " - ").ToString & viewDataView(intNumeroLigne).Item("BQE_AD3").ToString).ToString

        lblAdresse_Value.Text = strAd

    End Sub

End Class
