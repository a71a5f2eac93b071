' Handles BeforePrint for the report's detail, group-header and group-footer bands. Nearly every
' handler only hides its own band as it is about to print. The card-operation group header, detail
' and footer instead fill labels from rows of viewDataView. Those three share the row cursor
' intCompteurLigne, and each advances it by one before reading, so the print order decides which
' row each band shows: header, then each detail repeat, then footer. The header also sets the
' detail band's repeat count from the number of rows that share the current ID_RELEVE.
Imports DevExpress.XtraReports.UI
Imports System.Drawing.Printing
Imports TurboDLL.General

Partial Class XR_REL_InfosComplementaires
    Inherits DevExpress.XtraReports.UI.XtraReport

#Region "Operation 21"

    ''' <summary>
    ''' Setting Visible to False inside the band's own BeforePrint hides the band each time it would
    ''' print, whatever the data. Every handler below that only touches Visible follows this
    ''' pattern, and none of them moves intCompteurLigne.
    ''' </summary>
    Private Sub DetailCODE_OPERATION21_CODE_ENREGISTREMENT34_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailCODE_OPERATION21_CODE_ENREGISTREMENT34.BeforePrint

        DetailCODE_OPERATION21_CODE_ENREGISTREMENT34.Visible = False

    End Sub

#End Region

#Region "Operation 20"

    Private Sub DetailCODE_OPERATION20_CODE_ENREGISTREMENT34_CODE_OPERATION77_CODE_ENREGISTREMENT34_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailCODE_OPERATION20_CODE_ENREGISTREMENT34_CODE_OPERATION77_CODE_ENREGISTREMENT34.BeforePrint

        DetailCODE_OPERATION20_CODE_ENREGISTREMENT34_CODE_OPERATION77_CODE_ENREGISTREMENT34.Visible = False

    End Sub

#End Region

#Region "Operation 23"

    Private Sub DetailCODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_ENREGISTREMENT34_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailCODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_ENREGISTREMENT34.BeforePrint

        DetailCODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_ENREGISTREMENT34.Visible = False

    End Sub

#End Region

    Private Sub DetailCODE_OPERATION41_CODE_ENREGISTREMENT34_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailCODE_OPERATION41_CODE_ENREGISTREMENT34.BeforePrint

        DetailCODE_OPERATION41_CODE_ENREGISTREMENT34.Visible = False

    End Sub

#Region "Operation CB"

    Private Sub DetailCODE_OPERATION_CB_CODE_ENREGISTREMENT33_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailCODE_OPERATION_CB_CODE_ENREGISTREMENT33.BeforePrint

        ' Advances before reading, so the first detail line reads the row after the header's row
        ' and each repeat moves one row further.
        intCompteurLigne = intCompteurLigne + 1

        lblECR_DATE2_13.Text = TransformeCStr(viewDataView(intCompteurLigne).Item("ECR_DATE2"), False, True)
        lblECR_LIBELLE3_13_.Text = TransformeCStr(viewDataView(intCompteurLigne).Item("ECR_LIBELLE3"), False, True)
        ' Any value other than "D" or "C" leaves the label empty.
        If TransformeCStr(viewDataView(intCompteurLigne).Item("ECR_LIBELLE2"), False, True) = "D" Then
            lblECR_LIBELLE2_13_.Text = "Débit"
        ElseIf TransformeCStr(viewDataView(intCompteurLigne).Item("ECR_LIBELLE2"), False, True) = "C" Then
            lblECR_LIBELLE2_13_.Text = "Crédit"
        Else
            lblECR_LIBELLE2_13_.Text = ""
        End If
        ' Amounts use thousands grouping and two decimals, with the row's ECR_MONNAIE appended.
        ' For example, 1234.5 with EUR gives "1,234.50 EUR" under a culture with comma grouping
        ' and a point decimal.
        lblECR_MONTANT_ECR_MONNAIE13.Text = Format(TransformeCDbl(viewDataView(intCompteurLigne).Item("ECR_MONTANT"), 0), "###,###,###,###,###,##0.00") + " " + TransformeCStr(viewDataView(intCompteurLigne).Item("ECR_MONNAIE"), False, True)
        ' MONTANT_TOTAL is read from the same row as ECR_MONTANT, so each detail line shows
        ' whatever total that row carries.
        lblMONTANT_TOTAL_ECR_MONNAIE13.Text = Format(TransformeCDbl(viewDataView(intCompteurLigne).Item("MONTANT_TOTAL"), 0), "###,###,###,###,###,##0.00") + " " + TransformeCStr(viewDataView(intCompteurLigne).Item("ECR_MONNAIE"), False, True)

    End Sub

#End Region

#Region "Autres Operations"

    ''' <summary>
    ''' The Handles clause must match the band's field name exactly, so renaming the band without
    ''' updating this clause stops compilation.
    ''' </summary>
    Private Sub DetailCODE_OPERATION60_CODE_OPERATION61_CODE_OPERATION20_CODE_OPERATION81_CODE_OPERATION80_CODE_OPERATION88_CODE_OPERATION21_CODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_OPERATION41_CODE_ENREGISTREMENT34_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailCODE_OPERATION60_CODE_OPERATION61_CODE_OPERATION20_CODE_OPERATION81_CODE_OPERATION80_CODE_OPERATION88_CODE_OPERATION21_CODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_OPERATION41_CODE_ENREGISTREMENT34.BeforePrint

        DetailCODE_OPERATION60_CODE_OPERATION61_CODE_OPERATION20_CODE_OPERATION81_CODE_OPERATION80_CODE_OPERATION88_CODE_OPERATION21_CODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_OPERATION41_CODE_ENREGISTREMENT34.Visible = False

    End Sub

    Private Sub DetailCODE_OPERATION60_CODE_OPERATION81_CODE_OPERATION80_CODE_OPERATION21_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailCODE_OPERATION60_CODE_OPERATION81_CODE_OPERATION80_CODE_OPERATION21_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR.BeforePrint

        DetailCODE_OPERATION60_CODE_OPERATION81_CODE_OPERATION80_CODE_OPERATION21_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR.Visible = False

    End Sub

    Private Sub DetailCODE_OPERATION61_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailCODE_OPERATION61_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR.BeforePrint

        DetailCODE_OPERATION61_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR.Visible = False

    End Sub

    Private Sub DetailCODE_OPERATION88_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR__BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailCODE_OPERATION88_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR_.BeforePrint

        DetailCODE_OPERATION88_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR_.Visible = False

    End Sub

#End Region

#Region "RuptureOperation"

    ''' <summary>
    ''' Hidden headers do not advance intCompteurLigne. Only the card-operation header, detail and
    ''' footer consume rows of viewDataView.
    ''' </summary>
    Private Sub GroupHeaderCODE_OPERATION_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeaderCODE_OPERATION.BeforePrint

        GroupHeaderCODE_OPERATION.Visible = False

    End Sub

    Private Sub GroupHeaderCODE_OPERATION_60_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeaderCODE_OPERATION_60.BeforePrint

        GroupHeaderCODE_OPERATION_60.Visible = False

    End Sub

    Private Sub GroupHeaderCODE_OPERATION61_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeaderCODE_OPERATION61.BeforePrint

        GroupHeaderCODE_OPERATION61.Visible = False

    End Sub

    Private Sub GroupHeaderCODE_OPERATION81_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeaderCODE_OPERATION81.BeforePrint

        GroupHeaderCODE_OPERATION81.Visible = False

    End Sub

    Private Sub GroupHeaderCODE_OPERATION81strblnInfosComplFalse_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeaderCODE_OPERATION81strblnInfosComplFalse.BeforePrint

        GroupHeaderCODE_OPERATION81strblnInfosComplFalse.Visible = False

    End Sub

    Private Sub GroupHeaderCODE_OPERATION81strblnInfosComplTrue_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeaderCODE_OPERATION81strblnInfosComplTrue.BeforePrint

        GroupHeaderCODE_OPERATION81strblnInfosComplTrue.Visible = False

    End Sub

    Private Sub GroupHeaderCODE_OPERATION80_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeaderCODE_OPERATION80.BeforePrint

        GroupHeaderCODE_OPERATION80.Visible = False

    End Sub

    Private Sub GroupHeaderCODE_OPERATION88_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeaderCODE_OPERATION88.BeforePrint

        GroupHeaderCODE_OPERATION88.Visible = False

    End Sub

    Private Sub GroupHeaderCODE_OPERATION21_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeaderCODE_OPERATION21.BeforePrint

        GroupHeaderCODE_OPERATION21.Visible = False

    End Sub

    Private Sub GroupHeaderCODE_OPERATION20_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeaderCODE_OPERATION20.BeforePrint

        GroupHeaderCODE_OPERATION20.Visible = False

    End Sub

    Private Sub GroupHeaderCODE_OPERATION23_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeaderCODE_OPERATION23.BeforePrint

        GroupHeaderCODE_OPERATION23.Visible = False

    End Sub

    Private Sub GroupHeaderCODE_OPERATION63_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeaderCODE_OPERATION63.BeforePrint

        GroupHeaderCODE_OPERATION63.Visible = False

    End Sub

    Private Sub GroupHeaderCODE_OPERATION83_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeaderCODE_OPERATION83.BeforePrint

        GroupHeaderCODE_OPERATION83.Visible = False

    End Sub

    Private Sub GroupHeaderCODE_OPERATION41_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeaderCODE_OPERATION41.BeforePrint

        GroupHeaderCODE_OPERATION41.Visible = False

    End Sub

    ''' <summary>
    ''' Runs before the card-operation detail lines. It advances the shared cursor onto this
    ''' header's row, then counts every row in viewDataView whose ID_RELEVE matches that row's, the
    ''' current row included.
    ''' </summary>
    Private Sub GroupHeaderCODE_OPERATION_CB_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeaderCODE_OPERATION_CB.BeforePrint

        intCompteurLigne = intCompteurLigne + 1

        Dim lngCompteur As Integer = 0
        ' The scan covers the whole array, not only the rows after the cursor. Rows whose
        ' ID_RELEVE converts to the same integer count as the same group.
        For I As Integer = 0 To viewDataView.Length - 1
            If TransformeCInt(viewDataView(I).Item("ID_RELEVE"), 0) = TransformeCInt(viewDataView(intCompteurLigne).Item("ID_RELEVE"), 0) Then
                lngCompteur = lngCompteur + 1
            End If
        Next
        ' Two matching rows are held back from the detail repeats, one for this header's advance
        ' and one for GroupFooterCB33's. For example, 6 rows sharing ID_RELEVE with the header on
        ' row h give 4 detail lines reading rows h+1 through h+4, and the footer then reads row
        ' h+5.
        DetailCODE_OPERATION_CB_CODE_ENREGISTREMENT33.RepeatCountOnEmptyDataSource = lngCompteur - 2
        ' RepeatCountOnEmptyDataSource applies when the band prints on an empty data source, so
        ' this flag is set together with it.
        DetailCODE_OPERATION_CB_CODE_ENREGISTREMENT33.PrintOnEmptyDataSource = True

    End Sub

    Private Sub GroupHeaderCODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_OPERATION60_CODE_OPERATION61_CODE_OPERATION21_CODE_OPERATION20_CODE_OPERATION81_CODE_OPERATION80_CODE_OPERATION88_CODE_OPERATION41_CODE_OPERATION_CB_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeaderCODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_OPERATION60_CODE_OPERATION61_CODE_OPERATION21_CODE_OPERATION20_CODE_OPERATION81_CODE_OPERATION80_CODE_OPERATION88_CODE_OPERATION41_CODE_OPERATION_CB.BeforePrint

        GroupHeaderCODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_OPERATION60_CODE_OPERATION61_CODE_OPERATION21_CODE_OPERATION20_CODE_OPERATION81_CODE_OPERATION80_CODE_OPERATION88_CODE_OPERATION41_CODE_OPERATION_CB.Visible = False

    End Sub

#End Region

    ''' <summary>
    ''' Closes the card-operation group: it advances the cursor once more, to the row after the last
    ''' detail line, and fills every total label from that row.
    ''' </summary>
    Private Sub GroupFooterCB33_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupFooterCB33.BeforePrint

        intCompteurLigne = intCompteurLigne + 1

        ' Only EUR rows with strblnEquivalent true get the extra FRF amount. And evaluates both
        ' operands, so CBool(strblnEquivalent) runs on every footer, whatever the currency.
        If TransformeCStr(viewDataView(intCompteurLigne).Item("ECR_MONNAIE"), False, True) = "EUR" And CBool(strblnEquivalent) Then
            ' The total is multiplied by 6.55957 and shown with an FRF suffix and a trailing
            ' space. For example, MONTANT_TOTAL 100 gives "100.00 EUR Equivalent à 655.96 FRF ",
            ' since 655.957 rounds to two decimals.
            lblMontantTotalCB33.Text = Format(TransformeCDbl(viewDataView(intCompteurLigne).Item("MONTANT_TOTAL"), 0), "###,###,###,###,###,##0.00") + " " + TransformeCStr(viewDataView(intCompteurLigne).Item("ECR_MONNAIE"), False, True) + " Equivalent à " + Format(TransformeCDbl(TransformeCDbl(viewDataView(intCompteurLigne).Item("MONTANT_TOTAL"), 0) * 6.55957, 0), "###,###,###,###,###,##0.00") + " FRF "
        Else
            lblMontantTotalCB33.Text = Format(TransformeCDbl(viewDataView(intCompteurLigne).Item("MONTANT_TOTAL"), 0), "###,###,###,###,###,##0.00") + " " + TransformeCStr(viewDataView(intCompteurLigne).Item("ECR_MONNAIE"), False, True)
        End If
        ' The debit, credit and both commission totals all take ECR_MONNAIE from the same footer
        ' row and use the same two-decimal grouping as the main total.
        lblMontantDebitCB33.Text = Format(TransformeCDbl(viewDataView(intCompteurLigne).Item("MONTANT_DEBITS"), 0), "###,###,###,###,###,##0.00") + " " + TransformeCStr(viewDataView(intCompteurLigne).Item("ECR_MONNAIE"), False, True)
        lblMontantCreditCB33.Text = Format(TransformeCDbl(viewDataView(intCompteurLigne).Item("MONTANT_CREDITS"), 0), "###,###,###,###,###,##0.00") + " " + TransformeCStr(viewDataView(intCompteurLigne).Item("ECR_MONNAIE"), False, True)
        lblMontantCommDebitCB33.Text = Format(TransformeCDbl(viewDataView(intCompteurLigne).Item("MONTANT_COMM_DEBITS"), 0), "###,###,###,###,###,##0.00") + " " + TransformeCStr(viewDataView(intCompteurLigne).Item("ECR_MONNAIE"), False, True)
        lblMontantCommCreditCB33.Text = Format(TransformeCDbl(viewDataView(intCompteurLigne).Item("MONTANT_COMM_CREDITS"), 0), "###,###,###,###,###,##0.00") + " " + TransformeCStr(viewDataView(intCompteurLigne).Item("ECR_MONNAIE"), False, True)

    End Sub
End Class
