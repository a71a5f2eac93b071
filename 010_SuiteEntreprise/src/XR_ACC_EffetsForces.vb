' Prints one detail band per row of the DataTable given to the constructor. The band is not bound
' to a data source: the report-level print handler sets the band to repeat once per row and resets
' a row counter. Each band pass reads the row at that counter into its labels, then advances it.
Imports TurboDLL.General

Public Class XR_ACC_EffetsForces

    Private dTable As DataTable = Nothing
    Private intCompteurLigne As Integer = 0

    Sub New(ByVal dTablePP As DataTable)
        MyBase.New()
        Try
            InitializeComponent()

            dTable = dTablePP
            ' déclarations propres à l'état
            Text11.Text = gstrNomProduit

            GeneralRechercherControlATraduireEtat(Me)

        Catch ex As System.Exception
            ' The rethrown message drops the original's last character and appends the class's
            ' short name, e.g. "Erreur." becomes "Erreur dans la création de XR_ACC_EffetsForces".
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")
        ' Resetting the counter means a reprint starts again at row 0.
        intCompteurLigne = 0
        Detail.RepeatCountOnEmptyDataSource = dTable.Rows.Count
        Detail.PrintOnEmptyDataSource = True
    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        ' The counter must stay in step with the repeat count set before printing, so pass n reads
        ' row n.
        lblContProfil.Text = TransformeCStr(dTable.Rows(intCompteurLigne)("CONT_PROFIL"), False, True)
        lblContDate.Text = TransformeCStr(dTable.Rows(intCompteurLigne)("CONT_DATE"), False, True)
        lblCliCode.Text = TransformeCStr(dTable.Rows(intCompteurLigne)("CLI_CODE"), False, True)
        ' Amounts are grouped by thousands with two decimals, e.g. 1234.5 prints as 1,234.50, with
        ' the culture's separators.
        lblEffMontant.Text = Format(TransformeCDbl(dTable.Rows(intCompteurLigne)("EFF_MONTANT"), 0), "###,###,###,###,###,##0.00")
        lblRisque.Text = TransformeCStr(dTable.Rows(intCompteurLigne)("RISQUE"), False, True)
        lblEffEtat.Text = TransformeCStr(dTable.Rows(intCompteurLigne)("EFF_ETAT"), False, True)

        intCompteurLigne += 1
    End Sub

End Class
