' Builds a DevExpress report that lists payment requests from a DataTable, reading rows by index
' from a sorted DataView rather than through data binding. The constructor copies the table into
' the view, stores the selection texts and applies the sort. The report-level BeforePrint fills
' the header labels, resets the row counter and total, and sets how many times the detail band
' repeats. Each detail print then reads the row at the counter, adds its amount to the running
' total and advances the counter, so the report-level handler must run before any detail band
' prints.
Imports DevExpress.XtraReports.UI
Imports TurboDLL.General

Public Class XR_SMR_GenerationAuto
    Dim viewDataView As DataView = Nothing
    Dim strTri As String = ""
    Dim strMois As String = ""
    Dim strGroupe As String = ""
    Dim strOrdreTri As String = ""
    ''' <summary>
    ''' Index of the next view row to print; the detail handler advances it once per print.
    ''' </summary>
    Dim intCompteurLigne As Integer = 0
    Dim dblNbTotalPrel As Double = 0

    Public Sub New(ByVal dTablePP As DataTable, ByVal strTriPP As String, ByVal strMoisPP As String, ByVal strGroupePP As String, ByVal strOrdreTriPP As String, _
                   ByVal strTabTriPP() As String, ByVal strTabOrdreTriPP() As XRColumnSortOrder)
        MyBase.New()
        Try
            InitializeComponent()
            ' When the language-administration flag is set, construction stops after the controls
            ' are built, so no data or sort is stored.
            If gblnAdministrationDesLanguesEnCours = True Then Exit Sub

            viewDataView = New DataView(dTablePP)
            strTri = strTriPP
            strMois = strMoisPP
            strGroupe = strGroupePP
            strOrdreTri = strOrdreTriPP

            Me.Name = "XR_SMR_GenerationAuto"
            Try
                ' The sort expression is built from the parallel arrays of column names and
                ' orders; if it fails, only a message is shown and the view keeps the table's
                ' order.
                viewDataView.Sort = strFunctionOrdre(strTabTriPP, strTabOrdreTriPP)
            Catch ex As Exception
                MsgBox("Erreur de tri pour la Form :" & Me.Name)
            End Try

            XrLabel1.Text = gstrNomProduit
            GeneralRechercherControlATraduireEtat(Me)
        Catch _Exception As Exception
            ' Drops the message's last character and appends the class name taken after the last
            ' dot, e.g. "Erreur." becomes "Erreur dans la création de XR_SMR_GenerationAuto".
            Throw New Exception(_Exception.Message.Remove(_Exception.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        ' Resetting here makes each new render start again at row 0 with a total of 0.
        intCompteurLigne = 0
        dblNbTotalPrel = 0
        lblDate.Text = Format(Now(), "dd/MM/yyyy HH:mm")
        ' The company name is read from the first row, so the view needs at least one row here.
        lblSoc.Text = Traduire("Société :") & " " & TransformeCStr(viewDataView(0).Item("SOC_NOM"), False, True)
        ' strMois must be convertible by CDate; it is shown as the full month name and year.
        lblMois.Text = Traduire("Jusqu'au mois de") & " " & Format(CDate(strMois), "MMMM yyyy")
        ' The group header is hidden when no group is given or the group is "TOUS" in any letter
        ' case.
        If strGroupe = "" Or strGroupe.ToUpper = "TOUS" Then GroupHeaderSelectionGroupe.Visible = False
        lblSelectionGroupe.Text = Traduire("Pour le groupe :") & " " & strGroupe
        lblSelection.Text = Traduire("Tri des demandes de réglement par") & " "
        ' A sort column not listed here leaves only the "sorted by" prefix in the label.
        Select Case strTri
            Case "DRE_MONTANT"
                lblSelection.Text &= Traduire("montant") & " " & strOrdreTri
            Case "DRE_REPERE"
                lblSelection.Text &= Traduire("groupe") & " " & strOrdreTri
            Case "DRE_EXECUTION"
                lblSelection.Text &= Traduire("date d'exécution") & " " & strOrdreTri
            Case "DEST_CODE"
                lblSelection.Text &= Traduire("code destinataire") & " " & strOrdreTri
            Case "DRE_RS"
                lblSelection.Text &= Traduire("raison sociale") & " " & strOrdreTri
            Case "DRE_REF_ID"
                lblSelection.Text &= Traduire("référence") & " " & strOrdreTri
            Case "DRE_RI"
                lblSelection.Text &= Traduire("motif") & " " & strOrdreTri
        End Select

        ' With no bound data source, the detail band repeats once per view row, and each repeat
        ' reads the row at intCompteurLigne.
        Detail.RepeatCountOnEmptyDataSource = viewDataView.Count
        Detail.PrintOnEmptyDataSource = True
    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        lblDEST_CODE.Text = TransformeCStr(viewDataView(intCompteurLigne).Item("DEST_CODE"), False, True)
        lblDRE_REPERE.Text = TransformeCStr(viewDataView(intCompteurLigne).Item("DRE_REPERE"), False, True)
        lblDRE_RS.Text = TransformeCStr(viewDataView(intCompteurLigne).Item("DRE_RS"), False, True)
        lblDRE_BQE_NOM.Text = TransformeCStr(viewDataView(intCompteurLigne).Item("DRE_BQE_NOM"), False, True)
        lblDRE_BQE_BIC.Text = TransformeCStr(viewDataView(intCompteurLigne).Item("DRE_BQE_BIC"), False, True)
        lblDRE_REF_ID.Text = TransformeCStr(viewDataView(intCompteurLigne).Item("DRE_REF_ID"), False, True)
        lblDRE_EXECUTION.Text = TransformeCStr(viewDataView(intCompteurLigne).Item("DRE_EXECUTION"), False, True)
        lblDRE_MONTANT.Text = Format(TransformeCDbl(viewDataView(intCompteurLigne).Item("DRE_MONTANT"), 0), "###,###,###,###,###,##0.00") & " EUR "
        ' A non-empty QXBAN is formatted and shown; otherwise the raw IBAN column is shown.
        If IsEmpty(viewDataView(intCompteurLigne).Item("DRE_QXBAN"), True) = False Then
            lbllblDRE_IBAN.Text = GeneralFormaterQXBAN(TransformeCStr(viewDataView(intCompteurLigne).Item("DRE_QXBAN"), False, True), "")
        Else
            lbllblDRE_IBAN.Text = TransformeCStr(viewDataView(intCompteurLigne).Item("DRE_IBAN"), False, True)
        End If
        lblDRE_RI.Text = TransformeCStr(viewDataView(intCompteurLigne).Item("DRE_RI"), False, True)

        dblNbTotalPrel = dblNbTotalPrel + (TransformeCDbl(viewDataView(intCompteurLigne).Item("DRE_MONTANT"), 0))

        ' The total labels are rewritten on every row, so they always reflect the rows printed so
        ' far.
        lblNbTotalSDD.Text = Traduire("Nombre total de demandes de règlement :") & " " & viewDataView.Count
        If gblnAfficherEquivalent Then
            ' The franc figure is the euro total times 6.55957, e.g. 100.00 EUR shows as 655.96
            ' FRF.
            lblMontantTotal.Text = Traduire("Montant total :") & " " & Format(TransformeCDbl(dblNbTotalPrel, 0), "###,###,###,###,###,##0.00") & " EUR  " & Traduire("équivalent à") & " " & Format(TransformeCDbl(TransformeCDbl(dblNbTotalPrel * 6.55957, 0), 0), "###,###,###,###,###,##0.00") & " FRF"
        Else
            lblMontantTotal.Text = Traduire("Montant total :") & " " & Format(TransformeCDbl(dblNbTotalPrel, 0), "###,###,###,###,###,##0.00") & " EUR "
        End If
        intCompteurLigne = intCompteurLigne + 1
    End Sub
End Class
