' Prints a list of SEPA direct debits from a DataTable that is never bound to the report as a data
' source. The constructor wraps the table in a sorted DataView and stores the selection strings.
' The report's BeforePrint fills the header, resets the row counter and running total, and tells
' the detail band to repeat once per view row. Each Detail_BeforePrint reads the row at the
' counter, fills the labels, adds to the total and then advances the counter, so the reset must
' happen before the first detail pass.
Imports System.Drawing.Printing
Imports DevExpress.XtraReports.UI

Public Class XR_SDD_GenerationAuto
    ''' <summary>
    ''' Set and sorted in the constructor, then read by position in both BeforePrint handlers.
    ''' </summary>
    Dim viewDataView As DataView = Nothing

    Dim strTri As String = ""
    Dim strMois As String = ""
    Dim strGroupe As String = ""
    Dim strOrdreTri As String = ""

    ''' <summary>
    ''' Index of the next view row to print; each detail pass reads this row and then increments it.
    ''' </summary>
    Dim intCompteurLigne As Integer = 0
    ''' <summary>
    ''' Running sum of DD_MONTANT over the rows printed so far.
    ''' </summary>
    Dim dblNbTotalPrel As Double = 0

    Public Sub New(ByVal dTablePP As DataTable _
                   , ByVal strTriPP As String _
                   , ByVal strMoisPP As String _
                   , ByVal strGroupePP As String _
                   , ByVal strOrdreTriPP As String _
                   , ByVal strTabTriPP() As String _
                   , ByVal strTabOrdreTriPP() As XRColumnSortOrder)
        Try
            'Cet appel est requis par le Concepteur d'état.
            InitializeComponent()
            'Ajoutez une initialisation quelconque après l'appel InitializeComponent().
            If TurboDLL.General.gblnAdministrationDesLanguesEnCours = True Then
                Exit Sub
            End If

            viewDataView = New DataView(dTablePP)

            strTri = strTriPP
            strMois = strMoisPP
            strGroupe = strGroupePP
            strOrdreTri = strOrdreTriPP

            Me.Name = "XR_SDD_GenerationAuto"
            Try
                ' If the sort string is rejected, a message is shown and the view keeps the
                ' table's order; construction carries on.
                viewDataView.Sort = General.strFunctionOrdre(strTabTriPP, strTabOrdreTriPP)
            Catch ex As Exception
                MsgBox("Erreur de tri pour la Form :" & Me.Name)
            End Try

            XrLabel1.Text = TurboDLL.General.gstrNomProduit

            Call TurboDLL.General.GeneralRechercherControlATraduireEtat(Me)

        Catch ex As Exception
            ' Drops the last character of the inner message and appends the class name taken after
            ' the last dot of ToString, e.g. "Bad value." becomes "Bad value dans la création de
            ' XR_SDD_GenerationAuto".
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & _
                                                        Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

    Private Sub Me_BeforePrint(ByVal sender As Object _
                         , ByVal e As System.Drawing.Printing.PrintEventArgs) _
                         Handles MyBase.BeforePrint

        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")
        ' Reads the company from the first row; an empty view leaves only the caption.
        If viewDataView.Count > 0 Then lblSoc.Text = TurboDLL.General.Traduire("Société :") & " " & TurboDLL.General.TransformeCStr(viewDataView.Item(0)("SOC_NOM"), False, True) Else lblSoc.Text = TurboDLL.General.Traduire("Société :")
        ' strMois must convert with CDate; the label shows the full month name and the year in the
        ' current culture.
        lblMois.Text = TurboDLL.General.Traduire("Jusqu'au mois de") & " " & Format(CDate(strMois), "MMMM yyyy")

        ' The group header is hidden when the group is empty or "TOUS" in any case, though its
        ' label is still filled.
        If strGroupe = "" Or strGroupe.ToUpper = "TOUS" Then GroupHeaderSelectionGroupe.Visible = False
        lblSelectionGroupe.Text = TurboDLL.General.Traduire("Pour le groupe :") & " " & strGroupe

        Dim strSelection As String = TurboDLL.General.Traduire("Tri des prélèvements SEPA par") & " "
        ' A sort key not listed here leaves the caption with only its prefix.
        Select Case strTri
            Case "DD_MONTANT"
                strSelection = strSelection & TurboDLL.General.Traduire("montant") & " " & strOrdreTri
            Case "DD_REPERE"
                strSelection = strSelection & TurboDLL.General.Traduire("groupe") & " " & strOrdreTri
            Case "DD_EXECUTION"
                strSelection = strSelection & TurboDLL.General.Traduire("date d'exécution") & " " & strOrdreTri
            Case "DEST_CODE"
                strSelection = strSelection & TurboDLL.General.Traduire("code destinataire") & " " & strOrdreTri
            Case "DD_RS"
                strSelection = strSelection & TurboDLL.General.Traduire("raison sociale") & " " & strOrdreTri
            Case "DD_REF_ID"
                strSelection = strSelection & TurboDLL.General.Traduire("référence") & " " & strOrdreTri
            Case "DD_RI"
                strSelection = strSelection & TurboDLL.General.Traduire("motif") & " " & strOrdreTri
        End Select
        lblSelection.Text = strSelection

        ' Resetting here makes each render start again at row 0 with a zero total.
        intCompteurLigne = 0
        dblNbTotalPrel = 0
        ' With no data source, the detail band prints once per view row; an empty view prints no
        ' detail rows.
        Detail.RepeatCountOnEmptyDataSource = viewDataView.Count
        Detail.PrintOnEmptyDataSource = True
    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As Object ,ByVal e As System.Drawing.Printing.PrintEventArgs) _
                                Handles Detail.BeforePrint

        lblDEST_CODE.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne)("DEST_CODE"), False, True)
        lblDD_REPERE.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne)("DD_REPERE"), False, True)
        lblDD_RS.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne)("DD_RS"), False, True)
        lblDD_BQE_NOM.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne)("DD_BQE_NOM"), False, True)
        lblDD_BQE_BIC.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne)("DD_BQE_BIC"), False, True)
        lblDD_REF_ID.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne)("DD_REF_ID"), False, True)
        lblDD_EXECUTION.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne)("DD_EXECUTION"), False, True)
        ' A missing amount becomes 0; the value is shown with grouping and two decimals, e.g.
        ' 1234.5 gives "1,234.50 EUR" under an English culture.
        lblDD_MONTANT.Text = Format(TurboDLL.General.TransformeCDbl(viewDataView.Item(intCompteurLigne)("DD_MONTANT"), 0), "###,###,###,###,###,##0.00") & " EUR "
        lbllblDD_IBAN.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne)("DD_IBAN"), False, True)
        lblDD_RI.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne)("DD_RI"), False, True)

        ' The total grows as each row prints, so only the last row's pass leaves the grand total
        ' in the label.
        dblNbTotalPrel = dblNbTotalPrel + TurboDLL.General.TransformeCDbl(viewDataView.Item(intCompteurLigne)("DD_MONTANT"), 0)

        ' Uses the whole view count, not the counter, so it is the same on every row.
        lblNbTotalSDD.Text = TurboDLL.General.Traduire("Nombre total de prélèvements :") & " " & viewDataView.Count

        ' When the flag is set, the total is also multiplied by 6.55957 and shown as FRF.
        If General.gblnAfficherEquivalent Then
            lblMontantTotal.Text = TurboDLL.General.Traduire("Montant total :") & " " & Format(TurboDLL.General.TransformeCDbl(dblNbTotalPrel, 0), "###,###,###,###,###,##0.00") & " EUR  " & TurboDLL.General.Traduire("équivalent à") & " " & Format(TurboDLL.General.TransformeCDbl(TurboDLL.General.TransformeCDbl(dblNbTotalPrel * 6.55957, 0), 0), "###,###,###,###,###,##0.00") & " FRF"
        Else
            lblMontantTotal.Text = TurboDLL.General.Traduire("Montant total :") & " " & Format(TurboDLL.General.TransformeCDbl(dblNbTotalPrel, 0), "###,###,###,###,###,##0.00") & " EUR "
        End If

        ' Advancing after the reads makes the next detail pass use the following row.
        intCompteurLigne = intCompteurLigne + 1
    End Sub

End Class
