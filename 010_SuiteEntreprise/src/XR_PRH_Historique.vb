' Prints an action history from the DataTable given to the constructor, read through a DataView
' rather than data binding. The report's BeforePrint resets a shared row index and repeats the
' Detail band once per view row. Each Details BeforePrint advances that index and copies the row's
' date, action type, action text and profile name into labels.
Imports System.Drawing.Printing
Imports TurboDLL

Public Class XR_PRH_Historique
    Dim viewDataView As DataView = Nothing
    ''' <summary>
    ''' -1 means no row yet, so the first increment lands on row 0.
    ''' </summary>
    Dim intIndexLigne As Integer = -1

    Public Sub New(ByVal dtAction As DataTable)
        MyBase.New()

        Try
            Call InitializeComponent()

            If TurboDLL.General.gblnAdministrationDesLanguesEnCours Then Exit Sub

            viewDataView = New DataView(dtAction)

            Name = "XR_PRH_Historique"

            XrLabel1.Text = TurboDLL.General.gstrNomProduit

            TurboDLL.General.GeneralRechercherControlATraduireEtat(Me)

        Catch ex As Exception

            ' Drops the message's last character and appends the text after the last dot of
            ' Me.ToString.
            Throw New System.Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & _
                                       Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

    Private Sub XR_PRH_Historique_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles MyBase.BeforePrint

        ' Resetting on each print run makes a second preview restart at row 0.
        intIndexLigne = -1
        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")
        ' With 5 view rows, the band prints 5 times even though no data source is bound.
        Detail.RepeatCountOnEmptyDataSource = viewDataView.Count
        Detail.PrintOnEmptyDataSource = True

    End Sub

    Private Sub Details_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Details.BeforePrint
        intIndexLigne += 1

        ' Calls past the last row leave the labels unchanged.
        If intIndexLigne >= viewDataView.Count Then Exit Sub

        ' CDate cannot convert DBNull, so rows with no date print a blank date.
        If viewDataView(intIndexLigne).Item("DATEHEURE") Is DBNull.Value Then
            lblDateAction_Value.Text = ""
        Else
            lblDateAction_Value.Text = CDate(viewDataView(intIndexLigne).Item("DATEHEURE")).ToString
        End If

        lblAction_Value.Text = viewDataView(intIndexLigne).Item("TYPE_ACTION").ToString
        lblLibelleAction_Value.Text = viewDataView(intIndexLigne).Item("ACTION_EFFECTUEE").ToString
        lblProfil_Value.Text = viewDataView(intIndexLigne).Item("NOM_PROFIL").ToString
    End Sub
End Class
