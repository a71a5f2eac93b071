' Prints a DevExpress report of prélèvement rows that come from a DataTable, with the report's
' labels filled in code rather than bound to fields. The constructor wraps the table in a DataView
' and sorts it. The report-level BeforePrint handler fills the header labels and makes the Detail
' band repeat once for each view row. Detail_BeforePrint reads the row at intCompteurLigne, fills
' the row labels, adds to the running total and advances the counter. Both handlers share the
' counter and the total, so the report handler must reset them before any Detail pass.
Imports DevExpress.XtraReports.UI
Imports TurboDLL

Public Class XR_PREL_GenerationAuto

    Inherits DevExpress.XtraReports.UI.XtraReport

    ''' <summary>
    ''' Rows are read by position, so this view's sort order decides the print order.
    ''' </summary>
    Private viewDataView As DataView = Nothing
    Private strEquivalent As String = ""
    Private strTri As String = ""
    Private strMois As String = ""
    Private strGroupe As String = ""
    Private strOrdreTri As String = ""
    ''' <summary>
    ''' Position of the next view row for Detail_BeforePrint; it goes back to 0 each time the report
    ''' starts printing.
    ''' </summary>
    Private intCompteurLigne As Integer = 0
    ''' <summary>
    ''' Holds the running sum of PRE_MONTANT, not a count; the count shown comes from
    ''' viewDataView.Count.
    ''' </summary>
    Private dblNbTotalPrel As Double = 0

    Public Sub New(ByVal dTablePP As DataTable, ByVal strEquivalentPP As String, ByVal strTriPP As String, _
                   ByVal strMoisPP As String, ByVal strGroupePP As String, _
                   ByVal strOrdreTriPP As String, ByVal strTabTriPP() As String, ByVal strTabOrdreTriPP() As XRColumnSortOrder)

        Try
            InitializeComponent()
            ' During language administration the constructor stops after InitializeComponent,
            ' which leaves viewDataView as Nothing.
            If gblnAdministrationDesLanguesEnCours = True Then Exit Sub

            viewDataView = New DataView(dTablePP)
            strEquivalent = strEquivalentPP
            strTri = strTriPP
            strMois = strMoisPP
            strGroupe = strGroupePP
            strOrdreTri = strOrdreTriPP

            Me.Name = "XR_PREL_GenerationAuto"

            Try
                ' The sort string is built from the parallel column and direction arrays; if it
                ' fails, a message is shown and the view stays unsorted, so construction still
                ' goes on.
                viewDataView.Sort = strFunctionOrdre(strTabTriPP, strTabOrdreTriPP)
            Catch ex As Exception
                MsgBox("erreur de tri pour la Form :" & Me.Name)
            End Try

            ' Ajout Suite Entreprise
            XrLabel1.Text = gstrNomProduit

            GeneralRechercherControlATraduireEtat(Me)

        Catch ex As Exception
            ' Rethrows with the original message minus its last character, followed by the report
            ' type's short name, which is the text after the last dot of ToString.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try

    End Sub

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")
        lblSoc.Text = Traduire("Société :") & " " & TransformeCStr(viewDataView.Item(0).Item("SOC_NOM"), False, True)
        ' strMois must convert with CDate; otherwise printing fails here.
        lblMois.Text = Traduire("Pour le mois de") & " " & Format(CDate(strMois), "dd/MM/yyyy")

        ' The group header is hidden when no group or "TOUS" is chosen, but the group label text
        ' below is still set.
        If strGroupe = "" Or strGroupe.ToUpper = "TOUS" Then
            GroupHeaderSelectionGroupe.Visible = False
        End If

        lblSelectionGroupe.Text = Traduire("Pour le groupe :") & " " & strGroupe

        Dim strLblTri As String = Traduire("Tri des prélèvements par") & " "
        ' Any other sort column leaves only the prefix in the label.
        Select Case strTri
            Case "PRE_MONTANT"
                strLblTri = strLblTri & Traduire("montant") & " " & strOrdreTri
            Case "PRE_REPERE"
                strLblTri = strLblTri & Traduire("groupe") & " " & strOrdreTri
            Case "PRE_EXECUTION"
                strLblTri = strLblTri & Traduire("date d'exécution") & " " & strOrdreTri
            Case "DEST_CODE"
                strLblTri = strLblTri & Traduire("code destinataire") & " " & strOrdreTri
            Case "PRE_RS"
                strLblTri = strLblTri & Traduire("raison sociale") & " " & strOrdreTri
            Case "PRE_LIBELLE"
                strLblTri = strLblTri & Traduire("libellé") & " " & strOrdreTri
            Case "PRE_REF"
                strLblTri = strLblTri & Traduire("référence") & " " & strOrdreTri
        End Select

        lblSelection.Text = strLblTri

        ' Detail has no bound data source, so it prints Count times. For example, a view with 12
        ' rows runs Detail_BeforePrint 12 times, with the counter going from 0 to 11.
        Detail.RepeatCountOnEmptyDataSource = viewDataView.Count
        Detail.PrintOnEmptyDataSource = True
        intCompteurLigne = 0
        dblNbTotalPrel = 0

    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        lblDEST_CODE.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("DEST_CODE"), False, True)
        lblPRE_REPERE.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("PRE_REPERE"), False, True)

        lblPRE_RS.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("PRE_RS"), False, True)
        lblPRE_AGENCE.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("PRE_AGENCE"), False, True)
        lblPRE_LIBELLE.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("PRE_LIBELLE"), False, True)
        lblPRE_EXECUTION.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("PRE_EXECUTION"), False, True)
        ' TransformeCDbl is given 0 as its fallback value.
        lblPRE_MONTANT.Text = Format(TransformeCDbl(viewDataView.Item(intCompteurLigne).Item("PRE_MONTANT"), 0), "###,###,###,###,###,##0.00") & " EUR "

        lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("PRE_CB"), False, True) & " " & _
                                                     TransformeCStr(viewDataView.Item(intCompteurLigne).Item("PRE_CG"), False, True) & " " & _
                                                     TransformeCStr(viewDataView.Item(intCompteurLigne).Item("PRE_COMPTE"), False, True) & " " & _
                                                     TransformeCStr(viewDataView.Item(intCompteurLigne).Item("PRE_CLERIB"), False, True)

        lblPRE_REF.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("PRE_REF"), False, True)

        ' The total grows with each printed row, so the total label holds a running sum that
        ' reaches the full amount only on the last row.
        dblNbTotalPrel = dblNbTotalPrel + TransformeCDbl(viewDataView.Item(intCompteurLigne).Item("PRE_MONTANT"), 0)
        lblNbTotalPrel.Text = Traduire("Nombre total de prélèvements :") & " " & viewDataView.Count
        ' strEquivalent is compared as text. When it is "True", the total multiplied by 6.55957 is
        ' added with an FRF suffix. For example, 100 gives 655.957, which is shown as 655.96 FRF.
        If strEquivalent = "True" Then
            lblMontantTotal.Text = Traduire("Montant total :") & " " & Format(TransformeCDbl(dblNbTotalPrel, 0), "###,###,###,###,###,##0.00") & " EUR " & _
            Traduire("équivalent à") & " " & _
            Format(TransformeCDbl(TransformeCDbl(dblNbTotalPrel * 6.55957, 0), 0), "###,###,###,###,###,##0.00") & " FRF"
        Else
            lblMontantTotal.Text = Traduire("Montant total :") & " " & Format(TransformeCDbl(dblNbTotalPrel, 0), "###,###,###,###,###,##0.00") & " EUR "
        End If

        ' The counter advances only after the labels are filled, so the next Detail pass reads the
        ' next row.
        intCompteurLigne = intCompteurLigne + 1
    End Sub

End Class
