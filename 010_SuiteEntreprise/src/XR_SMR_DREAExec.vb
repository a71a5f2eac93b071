' Prints a DevExpress report of settlement requests grouped by company (SOC_CODE), with a detail
' line per request, a per-company count and EUR total with an optional FRF equivalent, and running
' totals across all companies. The constructor wraps the table in a sorted DataView. The report's
' BeforePrint resets the shared counters and counts the companies to set how often Detail repeats.
' Each Detail pass picks the next company, sets how many DetailListe rows follow and updates
' subtotals and totals. DetailListe then walks the view row by row through the shared
' intCompteurLigne.
Imports DevExpress.XtraReports.UI
Imports TurboDLL.General

Public Class XR_SMR_DREAExec
    ''' <summary>
    ''' Every handler indexes this view by position, so its sort order decides which rows belong to
    ''' which company.
    ''' </summary>
    Dim viewDataView As DataView = Nothing
    Dim strTitre As String = ""
    Dim strEquivalent As String = ""
    ''' <summary>
    ''' Compared to the exact strings "True" and "False"; any other value shows the EUR subtotal and
    ''' hides the FRF one.
    ''' </summary>
    Dim strblnVirInt As String = ""
    Dim intCompteurSOC_CODE As Integer = 0
    '
    Dim tabDataRowEnTraitement() As DataRow = Nothing
    ''' <summary>
    ''' -1 means no company taken yet; Detail_BeforePrint moves it to the company it is handling.
    ''' </summary>
    Dim intSOC_CODEPrecedent As Integer = -1
    ''' <summary>
    ''' Index of the first row of the last company taken; a later company is accepted only past this
    ''' index, so no group is taken twice.
    ''' </summary>
    Dim intPositionOperationTraitee As Integer = -1
    ''' <summary>
    ''' Detail bands printed so far; equal to intCompteurSOC_CODE only while the last company
    ''' prints.
    ''' </summary>
    Dim intCompteurCompteurSOC_CODE As Integer = 0
    '
    Dim intTotalNbVir As Integer = 0
    Dim dblTotalMontant As Double = 0.0
    ''' <summary>
    ''' Next view row for DetailListe; it runs across all companies without resetting.
    ''' </summary>
    Dim intCompteurLigne As Integer = 0

    Public Sub New(ByVal dTablePP As DataTable, ByVal strTitrePP As String, ByVal strEquivalentPP As String, _
                    ByVal strblnVirIntPP As String)

        MyBase.New()
        Try

            'This call is required by the Windows Form Designer.
            InitializeComponent()

            'Add any initialization after the InitializeComponent() call
            If gblnAdministrationDesLanguesEnCours Then Exit Sub
            viewDataView = New DataView(dTablePP)
            strTitre = strTitrePP
            strEquivalent = strEquivalentPP
            strblnVirInt = strblnVirIntPP

            Me.Name = "XR_SMR_DREAExec"
            Try
                ' Sorting on SOC_CODE first keeps each company's rows together, which the
                ' sequential read in DetailListe relies on.
                viewDataView.Sort = "SOC_CODE ASC, DEST_CODE ASC, DRE_EXECUTION ASC, DRE_MONTANT ASC"
            Catch ex As Exception
                MsgBox("erreur de tri pour la Form :" & Me.Name)
            End Try

            Text11.Text = gstrNomProduit

            GeneralRechercherControlATraduireEtat(Me)

        Catch ex As Exception
            ' Drops the last character of the original message and appends the class name taken
            ' after the last dot of ToString.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint

        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")

        lblTitre.Text = strTitre

        If strblnVirInt = "True" Then
            lblSousTotalMontant.Visible = False
        Else
            lblSousTotalMontant.Visible = True
        End If

        If strblnVirInt = "False" And strEquivalent = "True" Then
            lblSousTotalEqu.Visible = True
        Else
            lblSousTotalEqu.Visible = False
        End If

        ' Reads row 0, so the view must hold at least one row.
        lblSocNom.Text = Traduire("Société :") & " " & TransformeCStr(viewDataView.Item(0).Item("SOC_NOM"))

        'calcul du nombre de Soc_code pour le repeat de Detail
        Dim intSOC_CODEPrecedent As Integer = -1
        intCompteurSOC_CODE = 0
        intCompteurCompteurSOC_CODE = 0
        Me.intSOC_CODEPrecedent = -1
        intPositionOperationTraitee = -1
        intTotalNbVir = 0
        dblTotalMontant = 0
        intCompteurLigne = 0
        Dim monDataRowView As DataRowView
        ' Counts changes of SOC_CODE in sorted order, e.g. codes 5,5,7 give 2; rows with an empty
        ' SOC_CODE are skipped.
        For Each monDataRowView In viewDataView
            If TransformeCStr(monDataRowView.Item("SOC_CODE")) <> "" Then
                If TransformeCInt(monDataRowView.Item("SOC_CODE")) <> intSOC_CODEPrecedent Or intSOC_CODEPrecedent = -1 Then
                    intSOC_CODEPrecedent = TransformeCInt(monDataRowView.Item("SOC_CODE"))
                    intCompteurSOC_CODE = intCompteurSOC_CODE + 1
                End If
            End If
        Next
        ' The report has no data source, so Detail prints once per counted company.
        Detail.RepeatCountOnEmptyDataSource = intCompteurSOC_CODE
        Detail.PrintOnEmptyDataSource = True
    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        intCompteurCompteurSOC_CODE = intCompteurCompteurSOC_CODE + 1
        For intIndex As Integer = 0 To viewDataView.Count - 1
            ' With codes 5,5,7: the first pass takes index 0 (company 5); the second skips index 1
            ' (still 5) and takes index 2 (company 7).
            If TransformeCInt(viewDataView.Item(intIndex).Item("SOC_CODE")) <> intSOC_CODEPrecedent Or intSOC_CODEPrecedent = -1 Then
                If intIndex > intPositionOperationTraitee Then
                    intSOC_CODEPrecedent = TransformeCInt(viewDataView.Item(intIndex).Item("SOC_CODE"))
                    intPositionOperationTraitee = intIndex
                    ' Rows come from the unsorted table and serve only for the count and sum, not
                    ' for display.
                    tabDataRowEnTraitement = viewDataView.Table.Select("SOC_CODE = " & intSOC_CODEPrecedent)
                    DetailListe.RepeatCountOnEmptyDataSource = tabDataRowEnTraitement.Length
                    ' Leaves before the subtotals, so the labels keep the previous company's
                    ' values while the row count is already set.
                    If TransformeCStr(tabDataRowEnTraitement(0).Item("SOC_NOM")) = "" Then
                        Exit For
                    End If
                    Dim dblSomme As Double = 0
                    For n As Integer = 0 To tabDataRowEnTraitement.Length - 1
                        dblSomme = dblSomme + TransformeCDbl(tabDataRowEnTraitement(n).Item("DRE_MONTANT"))
                    Next

                    lblSousTotalNbVir.Text = Traduire("Nombre de demandes de règlement sélectionnés pour cette société :") & " " & tabDataRowEnTraitement.Length
                    lblSousTotalMontant.Text = Traduire("Montant :") & " " & Format(dblSomme, "###,###,###,###,###,##0.00") & " EUR"
                    ' The FRF figure is the EUR sum multiplied by 6.55957.
                    lblSousTotalEqu.Text = Traduire("équivalent à :") & " " & Format(dblSomme * 6.55957, "###,###,###,###,###,##0.00") & " FRF"
                    ' Totals add up across Detail passes and are reset only in Me_BeforePrint.
                    intTotalNbVir += tabDataRowEnTraitement.Length
                    lblTotalNbVir.Text = Traduire("Nombre de demandes de règlement (toutes sociétés) :") & " " & intTotalNbVir
                    dblTotalMontant += dblSomme
                    lblTotalMontant.Text = Traduire("Montant :") & " " & Format(dblTotalMontant, "###,###,###,###,###,##0.00") & " EUR"
                    lblTotalEqu.Text = Traduire("équivalent à :") & " " & Format(dblTotalMontant * 6.55957, "###,###,###,###,###,##0.00") & " FRF"

                    Exit For
                End If
            End If
        Next

    End Sub

    Private Sub Detail1_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailListe.BeforePrint

        ' Hides the page break while the last company prints, so none follows it.
        If intCompteurSOC_CODE = intCompteurCompteurSOC_CODE Then
            DetailSautDePage.Visible = False
        Else
            DetailSautDePage.Visible = True
        End If

        lblBenefCode.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("DEST_CODE"))
        lblCtRs.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("DRE_RS"))
        lblCtMontant.Text = Format(TransformeCDbl(viewDataView.Item(intCompteurLigne).Item("DRE_MONTANT")), "###,###,###,###,###,##0.00") & " EUR "
        lblCtExecution.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("DRE_EXECUTION"))

        intCompteurLigne += 1
        ' After the last row intCompteurLigne equals Count; otherwise the company label is set
        ' from the next row.
        If intCompteurLigne < viewDataView.Count Then
            lblSocNom.Text = Traduire("Société :") & " " & TransformeCStr(viewDataView.Item(intCompteurLigne).Item("SOC_NOM"))
        End If
    End Sub

End Class
