' Prints one detail band per row of a supplied table, filling labels by hand from a row counter
' instead of through data binding. The constructor keeps the table as a view, along with the
' total, client code and a flag choosing between two column sets. The report's BeforePrint sets
' the header, resets the counter and makes the detail band repeat once per table row. Each detail
' BeforePrint then reads the row at the counter and advances it.
Imports DevExpress.XtraReports.UI
Public Class XR_PORT_HistoriqueClient
    Inherits DevExpress.XtraReports.UI.XtraReport

    Private viewDataView As DataView = Nothing
    Private strTotal As String = ""
    Private strCodeClient As String = ""
    Private blnIsPortefeuille As Boolean = False
    Private intCompteurLigne As Integer = 0


    Public Sub New(ByVal dTablePP As DataTable, ByVal strTotalPP As String, ByVal strCodeClientPP As String, Optional ByVal blnIsPortefeuillePP As Boolean = True)
        MyBase.New()


        Try
            Me.InitializeComponent()
            ' Returns right after the layout is built, leaving every stored field at its default.
            If TurboDLL.General.gblnAdministrationDesLanguesEnCours = True Then
                Exit Sub
            End If

            strTotal = strTotalPP
            strCodeClient = strCodeClientPP
            blnIsPortefeuille = blnIsPortefeuillePP
            viewDataView = New System.Data.DataView(dTablePP)

            Me.Name = "XR_PORT_HistoriqueClient"
            Me.Text26.Text = TurboDLL.General.gstrNomProduit
            TurboDLL.General.GeneralRechercherControlATraduireEtat(Me)

        Catch ex As Exception
            ' Rethrows with the original message minus its last character, plus the class name
            ' taken after the last dot.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try

    End Sub

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles MyBase.BeforePrint
        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")
        ' Resetting here makes a second print start again at row 0.
        intCompteurLigne = 0

        If blnIsPortefeuille = False Then
            lblEtat.Visible = False
            lblREMIS.Visible = False
            lblDateEcheance.Text = "Date exécution"
        End If

        lblCodeClient.Text = strCodeClient
        lblTotal.Text = "Montant total (EUR) : " & strTotal

        ' With no data source, the band repeats Rows.Count times; with 3 rows, the detail handler
        ' runs with counters 0, 1 and 2.
        Detail.RepeatCountOnEmptyDataSource = viewDataView.Table.Rows.Count
        Detail.PrintOnEmptyDataSource = True
    End Sub


    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        ' For example, 1234.5 formats to "1,234.50" (separators follow the current culture),
        ' followed by " EUR " or the row's DEVISE value.
        lblEFF_MONTANT.Text = Format(TurboDLL.General.TransformeCDbl(viewDataView(intCompteurLigne)(If(blnIsPortefeuille, "EFF_MONTANT", "MONTANT")), 0.0), "###,###,###,###,###,##0.00") & If(blnIsPortefeuille, " EUR ", TurboDLL.General.TransformeCStr(viewDataView(intCompteurLigne)("DEVISE"), False, True))
        If blnIsPortefeuille = True Then
            lblEFF_CREATION.Text = TurboDLL.General.TransformeCStr(viewDataView(intCompteurLigne)("EFF_CREATION"), False, True)
        Else
            lblEFF_CREATION.Text = TurboDLL.General.TransformeCDateTime(viewDataView(intCompteurLigne)("DATE_CREATION")).ToShortDateString
        End If
        If blnIsPortefeuille = True Then
            lblEFF_ECHEANCE.Text = TurboDLL.General.TransformeCStr(viewDataView(intCompteurLigne)("EFF_ECHEANCE"), False, True)
        Else
            lblEFF_ECHEANCE.Text = TurboDLL.General.TransformeCDateTime(viewDataView(intCompteurLigne)("DATE_EXECUTION")).ToShortDateString
        End If

        If blnIsPortefeuille = True Then lblREMIS.Text = TurboDLL.General.TransformeCStr(viewDataView(intCompteurLigne)("REMIS"), False, True)

        ' Must run after every read above, so that the next band reads the next row.
        intCompteurLigne = intCompteurLigne + 1

    End Sub
End Class
