' Two print handlers build a financial report grouped by bank or, when blnParSociete is set, by
' company. Detail_BeforePrint advances intBanqueCourante, filters dt into dvComptes for the
' current key, clears the seven-slot totals, and counts distinct codes to set how often
' DetailListeSocietes repeats. GroupHeaderSociete_BeforePrint reads the same index and view to
' caption the header and alternate its background colour.
Partial Public Class XR_REL_SituationFinanciere
    Inherits DevExpress.XtraReports.UI.XtraReport

    Private Sub Detail_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        ' The index is advanced before it is read, so each detail uses the element one past the
        ' previous value.
        intBanqueCourante = intBanqueCourante + 1
        Dim i As Integer
        If blnParSociete = True Then
            i = 0
            dvComptes = New DataView(dt, "SOC_CODE = '" & strSocietes(intBanqueCourante) & "'", _
                                     "DOS_INTITULE ASC", DataViewRowState.CurrentRows)
            If dvComptes.Count > 0 Then
                ' Both totals arrays are cleared only when the filter finds rows.
                For n = 0 To 6
                    dblTotauxComptable(n) = 0
                    dblTotauxValeur(n) = 0
                Next
                ' The view is sorted by DOS_INTITULE, so a code recurring after another is counted
                ' again, e.g. A,B,A gives 3.
                i = 1
                Dim strCode As String = dvComptes(intCompteCourant).Item("DOS_CODE").ToString

                strSOC_CODECourant = strCode
                For Each dv As DataRowView In dvComptes
                    If dv("DOS_CODE").ToString <> strCode Then
                        i = i + 1
                        strCode = dv("DOS_CODE")
                    End If
                Next
                DetailReport.Visible = True
            Else
                DetailReport.Visible = False
            End If
            ' With no rows i stays 0, so the list repeats zero times.
            DetailListeSocietes.RepeatCountOnEmptyDataSource = i
        Else
            i = 0
            ' Doubling single quotes keeps a bank name with an apostrophe a valid filter.
            dvComptes = New DataView(dt, "DOS_BANQUE = '" & strBanques(intBanqueCourante).Replace("'", "''") & "'", _
                                     "SOC_CODE ASC", DataViewRowState.CurrentRows)
            If dvComptes.Count > 0 Then
                For n = 0 To 6
                    dblTotauxComptable(n) = 0
                    dblTotauxValeur(n) = 0
                Next
                i = 1
                ' Sorting by SOC_CODE groups equal codes, so S1,S1,S2 gives 2.
                Dim strCode As String = dvComptes(intCompteCourant).Item("SOC_CODE").ToString

                strSOC_CODECourant = strCode
                For Each dv As DataRowView In dvComptes
                    If dv("SOC_CODE").ToString <> strCode Then
                        i = i + 1
                        strCode = dv("SOC_CODE")
                    End If
                Next
                DetailReport.Visible = True
            Else
                DetailReport.Visible = False
            End If
            DetailListeSocietes.RepeatCountOnEmptyDataSource = i
        End If
    End Sub


  
    Private Sub GroupHeaderSociete_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeaderBanque.BeforePrint
        If blnParSociete = True Then
            ' The company name comes from the first matching row; with none the label is blank.
            Dim drSociete() As DataRow = General.SelectionTable(dvComptes.ToTable, "SOC_CODE = '" & strSocietes(intBanqueCourante) & "'", "")
            If drSociete.Length > 0 Then
                lblBanque_Value.Text = drSociete(0).Item("SOC_NOM").ToString
            Else
                lblBanque_Value.Text = ""
            End If
        Else
            lblBanque_Value.Text = strBanques(intBanqueCourante)
        End If

        XrTableRowWhiteSpace.BackColor = IIf(blnAlternanceCouleur = True, Color.LightGray, Color.White)
        XrTableBanque.BackColor = IIf(blnAlternanceCouleur = True, Color.LightGray, Color.White)

        ' Flipping after painting makes successive headers alternate grey and white.
        blnAlternanceCouleur = Not (blnAlternanceCouleur)
    End Sub

End Class
