' Prints SEPA transfers grouped by company, with per-company and overall subtotals. The
' constructor wraps the given table in a view sorted by company, then beneficiary, execution and
' amount. The report's BeforePrint counts the companies so the outer band repeats once per
' company. Each outer band picks the next company and sets how many times the inner list band
' repeats. Each inner band then prints the next row of the sorted view, using a cursor shared
' across all companies.
Option Strict Off
Option Explicit On

Imports TurboDLL.General

Public Class XR_SCT_VirementsAExec

    ''' <summary>
    ''' Sorted view read by every print handler; the sort keeps each company's rows contiguous,
    ''' which the grouping logic depends on.
    ''' </summary>
    Dim viewDataView As DataView = Nothing
    Dim strTitre As String = ""
    Dim strEquivalent As String = ""
    Dim strblnVirInt As String = ""
    Dim intCompteurSOC_CODE As Integer = 0
    Dim tabDataRowEnTraitement() As DataRow = Nothing

    ''' <summary>
    ''' Company code and first-row index of the group printed last; -1 means no group has been
    ''' printed yet.
    ''' </summary>
    Dim intSOC_CODEPrecedent As Integer = -1
    Dim intPositionOperationTraitee As Integer = -1

    ''' <summary>
    ''' Number of company bands printed so far; compared with intCompteurSOC_CODE to detect the last
    ''' company.
    ''' </summary>
    Dim intCompteurCompteurSOC_CODE As Integer = 0


    Dim intTotalNbVir As Integer = 0
    Dim dblTotalMontant As Double = 0

    Public Sub New(ByVal dTablePP As DataTable, ByVal strTitrePP As String, ByVal strEquivalentPP As String, ByVal strblnVirIntPP As String)
        Try

            'Cet appel est requis pour le Concepteur Windows Form.
            InitializeComponent()
            'Code requis par le Concepteur.
            If gblnAdministrationDesLanguesEnCours = True Then Return


            ' When the language-administration flag returns early above, the view stays Nothing
            ' and none of the setup below runs.
            viewDataView = New DataView(dTablePP)

            strTitre = strTitrePP
            strEquivalent = strEquivalentPP
            strblnVirInt = strblnVirIntPP


            Me.Name = "XR_SCT_VirementsAExec"
            'trie pour la méthode d'ordonnancement
            Try
                viewDataView.Sort = "SOC_CODE ASC, BENEF_CODE ASC, CT_EXECUTION ASC, CT_MONTANT ASC"
            Catch ex As Exception
                MsgBox("erreur de tri pour la Form :" & Me.Name)
            End Try

            Text11.Text = gstrNomProduit
            GeneralRechercherControlATraduireEtat(Me)




        Catch ex As Exception
            ' Rethrows with the original message minus its last character, followed by the class's
            ' short name.
            Throw (New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1)))
        End Try
    End Sub
    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        lblDate.Text = Format(Now(), "dd/MM/yyyy HH:mm")

        lblTitre.Text = strTitre

        ' The flags arrive as the strings "True" and "False". The FRF subtotal shows only for
        ' non-internal transfers when the equivalent is requested.
        If strblnVirInt = "True" Then lblSousTotalMontant.Visible = False Else lblSousTotalMontant.Visible = True
        If strblnVirInt = "False" And strEquivalent = "True" Then lblSousTotalEqu.Visible = True Else lblSousTotalEqu.Visible = False
        ' Reads row 0, so the view must hold at least one row.
        lblSocNom.Text = Traduire("Société :") & " " & TransformeCStr(viewDataView(0).Item("SOC_NOM"), False, True)


        'compte des sociétés
        Dim intSOC_CODE_EnCours As Integer = -1
        Dim dataDataRowView As DataRowView
        ' Because the view is sorted, each change of code starts a new company. Rows with an empty
        ' SOC_CODE are not counted.
        For Each dataDataRowView In viewDataView
            If TransformeCStr(dataDataRowView.Item("SOC_CODE"), False, True) <> "" Then
                If TransformeCInt(dataDataRowView.Item("SOC_CODE"), 0) <> intSOC_CODE_EnCours Or intSOC_CODE_EnCours = -1 Then
                    intSOC_CODE_EnCours = TransformeCInt(dataDataRowView.Item("SOC_CODE"), 0)
                    intCompteurSOC_CODE += 1
                End If
            End If
        Next
        ' The band has no data source, so it repeats once per counted company.
        Me.Detail.RepeatCountOnEmptyDataSource = intCompteurSOC_CODE
        Me.Detail.PrintOnEmptyDataSource = True

    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        intCompteurCompteurSOC_CODE += 1

        ' This picks the first row whose code differs from the previous group and lies past its
        ' first row. For sorted codes 1,1,2,2,2,5, successive calls pick index 0 (2 rows), then
        ' index 2 (3 rows), then index 5 (1 row).
        For intCompteur As Integer = 0 To viewDataView.Count - 1
            If TransformeCInt(viewDataView(intCompteur).Item("SOC_CODE"), 0) <> intSOC_CODEPrecedent Or intSOC_CODEPrecedent = -1 Then
                If intCompteur > intPositionOperationTraitee Then
                    intSOC_CODEPrecedent = TransformeCInt(viewDataView(intCompteur).Item("SOC_CODE"), 0)
                    intPositionOperationTraitee = intCompteur
                    ' Selecting from the underlying table ignores the sort order. These rows are
                    ' used only for the count and sum.
                    tabDataRowEnTraitement = viewDataView.Table.Select("SOC_CODE = " & intSOC_CODEPrecedent)

                    Me.DetailListe.RepeatCountOnEmptyDataSource = tabDataRowEnTraitement.Length


                    ' A company with no name stops here, before its subtotals and the running
                    ' totals are updated.
                    If TransformeCStr(tabDataRowEnTraitement(0).Item("SOC_NOM"), False, True) = "" Then Exit For

                    Dim dblTotalMontantDetail As Double = 0
                    For intCompteurDT As Integer = 0 To tabDataRowEnTraitement.Length - 1
                        dblTotalMontantDetail += TransformeCDbl(tabDataRowEnTraitement(intCompteurDT).Item("CT_MONTANT"), 0)
                    Next

                    lblSousTotalNbVir.Text = Traduire("Nombre de virements SEPA sélectionnés pour cette société :") & " " & tabDataRowEnTraitement.Length
                    lblSousTotalMontant.Text = Traduire("Montant :") & " " & Format(dblTotalMontantDetail, "###,###,###,###,###,##0.00") & " EUR"
                    ' Multiplies the EUR subtotal by the fixed factor to get the FRF figure.
                    lblSousTotalEqu.Text = Traduire("équivalent à :") & " " & Format(dblTotalMontantDetail * 6.55957, "###,###,###,###,###,##0.00") & " FRF"

                    ' Running totals accumulate as each company prints, so the final values appear
                    ' after the last company.
                    intTotalNbVir += tabDataRowEnTraitement.Length
                    lblTotalNbVir.Text = Traduire("Nombre de virements SEPA (toutes sociétés) :") & " " & intTotalNbVir
                    dblTotalMontant += dblTotalMontantDetail
                    lblTotalMontant.Text = Traduire("Montant :") & " " & Format(dblTotalMontant, "###,###,###,###,###,##0.00") & " EUR"
                    lblTotalEqu.Text = Traduire("équivalent à :") & " " & Format(dblTotalMontant * 6.55957, "###,###,###,###,###,##0.00") & " FRF"

                    Exit For
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Row cursor into the sorted view. It is never reset, so it continues from one company's rows
    ''' to the next.
    ''' </summary>
    Dim intCompteurLigne As Integer = 0
    Private Sub Detail1_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailListe.BeforePrint


        ' Hides the page break after the last company's rows, so no blank page follows.
        If intCompteurSOC_CODE = intCompteurCompteurSOC_CODE Then
            Me.DetailSautDePage.Visible = False
        Else
            Me.DetailSautDePage.Visible = True
        End If

        lblBenefCode.Text = TransformeCStr(viewDataView(intCompteurLigne).Item("BENEF_CODE"), False, True)
        lblCtRs.Text = TransformeCStr(viewDataView(intCompteurLigne).Item("CT_RS"), False, True)
        lblCtMontant.Text = Format(TransformeCDbl(viewDataView(intCompteurLigne).Item("CT_MONTANT"), 0), "###,###,###,###,###,##0.00") & " EUR "
        lblCtExecution.Text = TransformeCStr(viewDataView(intCompteurLigne).Item("CT_EXECUTION"), False, True)
        intCompteurLigne += 1

        ' Loads the next row's company name ahead of time so the next group header shows it. The
        ' check avoids reading past the last row.
        If intCompteurLigne < viewDataView.Count Then
            lblSocNom.Text = Traduire("Société :") & " " & TransformeCStr(viewDataView(intCompteurLigne).Item("SOC_NOM"), False, True)
        End If


    End Sub


End Class
