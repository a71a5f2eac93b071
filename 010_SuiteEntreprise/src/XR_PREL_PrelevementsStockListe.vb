' Lays out a DevExpress report listing withdrawals from a DataTable, split into groups by the
' value of one sort column, each with a subtotal and running totals. The constructor wraps the
' table in a DataView and sorts it. The report's BeforePrint resets the shared counters and counts
' the groups, which sets how many times Detail repeats. Each Detail pass finds the next group,
' sets how many rows DetailListe repeats and fills the subtotal and total labels. Each DetailListe
' pass prints the view row at a shared index and advances it, so the output depends on the order
' in which the report raises these events.
Imports TurboDLL

Public Class XR_PREL_PrelevementsStockListe

    Dim viewDataView As DataView = Nothing
    Dim strSocNom As String = ""
    Dim strEquivalent As String = ""
    Dim strTri As String = ""
    Dim strOrdreTri As String = ""
    Dim strRecherche As String = ""

    Public Sub New(ByVal dTablePP As DataTable, ByVal strSocNomPP As String, ByVal strEquivalentPP As String, ByVal strTriPP As String, ByVal strOrdreTriPP As String, ByVal strRecherchePP As String, ByVal strTabTriPP() As String, ByVal strTabOrdreTriPP() As DevExpress.XtraReports.UI.XRColumnSortOrder)
        Try
            'designer
            Call InitializeComponent()
            ' In language administration mode the rest is skipped, so the fields keep their empty
            ' defaults and the view stays Nothing.
            If gblnAdministrationDesLanguesEnCours Then Exit Sub

            'init vars
            viewDataView = New DataView(dTablePP)
            strSocNom = strSocNomPP
            strEquivalent = strEquivalentPP
            strTri = strTriPP
            strOrdreTri = strOrdreTriPP
            strRecherche = strRecherchePP
            'nom de l'etat utile lors de la présentation des données à l'utilisateur
            Me.Name = "XR_PREL_PrelevementsStockListe"
            'traitement du tri a la volee
            Try
                ' A bad sort expression only shows a message box, and the report goes on with the
                ' view in table order.
                viewDataView.Sort = strFunctionOrdre(strTabTriPP, strTabOrdreTriPP)
            Catch excep As Exception
                MsgBox("erreur de tri pour la Form :" & Me.Name)
            End Try

            Text26.Text = gstrNomProduit
            Call GeneralRechercherControlATraduireEtat(Me)

        Catch ex As Exception
            ' Rethrows with the original message minus its last character, followed by the class's
            ' simple name taken after the last dot of ToString.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub
    ''' <summary>
    ''' Number of groups, meaning runs of equal sort-column values in view order, and used as the
    ''' Detail band's repeat count.
    ''' </summary>
    Dim intCompteurTRI As Integer = 0
    Private Sub Me_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        'init
        intCompteurTRI = 0
        ' Resets the field, not the local of the same name declared below, so every print run
        ' starts group detection from scratch.
        Me.strTRIPrecedent = "-1"
        intPositionOperationTraitee = -1
        intCompteurCompteurTRI = 0
        dblTotalMontant = 0
        ' Row index shared with DetailListe_BeforePrint; resetting it here restarts row output at
        ' the top of the view.
        intCompteurLigne = 0
        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")
        lblSoc.Text = Traduire("Société :") & " " & strSocNom
        'recherche
        If Not strRecherche = "" Then
            GroupHeaderRecherche.Visible = True
        Else
            GroupHeaderRecherche.Visible = False
        End If

        'Calcul du nombre d'itération sur le critère de Tri
        Dim strTRIPrecedent As String = "-1"
        Dim dRowView As DataRowView
        ' Counts each change of value between consecutive rows: sort-column values A, A, B, B give
        ' 2, while A, B, A gives 3.
        For Each dRowView In viewDataView
            If Not TransformeCStr(dRowView.Item(strTri), False, True) = strTRIPrecedent OrElse strTRIPrecedent = "-1" Then
                strTRIPrecedent = TransformeCStr(dRowView.Item(strTri), False, True)
                intCompteurTRI += 1
            End If
        Next
        'Mise en place du nombre d'itération du DetailReport
        Detail.RepeatCountOnEmptyDataSource = intCompteurTRI
        'Demande l'execution du DetailReport même si aucun enreg n'est retourné
        Detail.PrintOnEmptyDataSource = True
    End Sub
    ''' <summary>
    ''' State carried from one Detail pass to the next: the current group value, its rows, and the
    ''' view position where it started.
    ''' </summary>
    Dim strTRIPrecedent As String = "-1"
    Dim tabDataRowEnTraitement() As System.Data.DataRow = Nothing
    Dim intPositionOperationTraitee As Integer = -1
    Dim intCompteurCompteurTRI As Integer = 0
    Dim intTotalNbVir As Integer = 0
    Dim dblTotalMontant As Double = 0
    Private Sub Detail_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        intCompteurCompteurTRI += 1

        'gestion du SousTotal
        Dim intCompteurTotalE As Integer
        ' Scans from the first row each pass and stops at the first row that differs from the
        ' previous group value and lies past the last processed position. For values A, A, B, pass
        ' 1 takes index 0 (A) and pass 2 skips indexes 0 and 1 and takes index 2 (B).
        For intCompteurTotalE = 0 To viewDataView.Count - 1
            If Not TransformeCStr(viewDataView.Item(intCompteurTotalE).Item(strTri), False, True) = strTRIPrecedent OrElse strTRIPrecedent = "-1" Then
                If intCompteurTotalE > intPositionOperationTraitee Then
                    strTRIPrecedent = TransformeCStr(viewDataView.Item(intCompteurTotalE).Item(strTri), False, True)
                    intPositionOperationTraitee = intCompteurTotalE

                    'test du critere
                    If strTri = "PRE_EXECUTION" Then
                        ' An empty converted date means a null cell, so those rows are matched
                        ' with "is NULL" rather than an equality filter.
                        If strTRIPrecedent = "" Then
                            tabDataRowEnTraitement = viewDataView.Table.Select(strTri & " is NULL")
                        Else
                            tabDataRowEnTraitement = viewDataView.Table.Select(strTri & " = " & FormaterDate(strTRIPrecedent, False))
                        End If
                    ElseIf strTri = "PRE_MONTANT" Then
                        ' Single quotes are doubled so the value stays one string literal in the
                        ' Select filter expression.
                        tabDataRowEnTraitement = viewDataView.Table.Select(strTri & " = '" & strTRIPrecedent.Replace("'", "''") & "'")
                    Else
                        tabDataRowEnTraitement = viewDataView.Table.Select(strTri & " = '" & strTRIPrecedent.Replace("'", "''") & "'")
                    End If
                    ' Table.Select searches the whole underlying table, not just consecutive view
                    ' rows, so the count is every row holding this value.
                    DetailListe.RepeatCountOnEmptyDataSource = tabDataRowEnTraitement.Length

                    Dim dblSousTotalMontant As Double = 0
                    Dim intCompteur As Integer
                    For intCompteur = 0 To tabDataRowEnTraitement.Length - 1
                        ' Non-numeric or null amounts count as 0 in the subtotal.
                        dblSousTotalMontant = dblSousTotalMontant + TransformeCDbl(tabDataRowEnTraitement(intCompteur).Item("PRE_MONTANT"), 0)
                    Next
                    Dim strTriEnTC As String = ""
                    Dim strPrelevements As String = " " & Traduire("prélèvement")
                    Select Case strTri
                        Case "PRE_EXECUTION"
                            strTriEnTC = Traduire("pour cette exécution")
                        Case "DEST_CODE"
                            strTriEnTC = Traduire("code destinataire")
                        Case "PRE_RS"
                            strTriEnTC = Traduire("destinataire")
                        Case "PRE_LIBELLE"
                            strTriEnTC = Traduire("libellé")
                        Case "PRE_REF"
                            strTriEnTC = Traduire("référence")
                    End Select
                    If viewDataView.Count > 1 Then strPrelevements = " " & Traduire("prélèvements")
                    ' The subtotal shows the matched row count and the summed amount in EUR, with
                    ' thousands separators and two decimals.
                    lblSousTotal.Text = Traduire("Sous-total") & " " & strTriEnTC & " : " & tabDataRowEnTraitement.Length & " " & Traduire("pour") & " " & Format(dblSousTotalMontant, "###,###,###,###,###,##0.00") & " EUR"
                    'gestion des totaux
                    dblTotalMontant = dblTotalMontant + dblSousTotalMontant

                    ' The overall count is the whole view's row count, whichever group is
                    ' printing.
                    lblTotal_1.Text = Traduire("Nombre total de prélèvements :") & " " & viewDataView.Count

                    Dim strTransfert As String = Traduire("Montant total :") & " " & Format(dblTotalMontant, "###,###,###,###,###,##0.00") & " EUR "
                    ' When strEquivalent converts to True, the running total is multiplied by a
                    ' fixed factor and added again in FRF; CBool throws if the string is not a
                    ' boolean.
                    If CBool(strEquivalent) Then strTransfert &= " " & Traduire("équivalent à") & " " & Format(dblTotalMontant * 6.55957, "###,###,###,###,###,##0.00") & " FRF"

                    lblTotal_2.Text = strTransfert

                    Exit For
                End If
            End If
        Next

    End Sub

    Dim intCompteurLigne As Integer = 0
    Private Sub DetailListe_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailListe.BeforePrint
        ' Reads the view row at the shared index, which is correct only if DetailListe passes run
        ' in view order and add up to the view's row count.
        lblDEST_CODE.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("DEST_CODE"), False, True)
        lblPRE_RS.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("PRE_RS"), False, True)
        lblPRE_MONTANT.Text = Format(TransformeCDbl(viewDataView.Item(intCompteurLigne).Item("PRE_MONTANT"), 0), "###,###,###,###,###,##0.00") & " EUR "
        lblPRE_LIBELLE.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("PRE_LIBELLE"), False, True)
        lblPRE_REF.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("PRE_REF"), False, True)
        ' Null or empty execution dates print blank, and other values are formatted as
        ' day/month/year.
        If TransformeCStr(viewDataView.Item(intCompteurLigne).Item("PRE_EXECUTION"), False, True) = "" Then
            lblPRE_EXECUTION.Text = ""
        Else
            lblPRE_EXECUTION.Text = Format(viewDataView.Item(intCompteurLigne).Item("PRE_EXECUTION"), "dd/MM/yyyy")
        End If

        ' Advanced after every printed row; nothing else resets it until the next print run.
        intCompteurLigne += 1
    End Sub

    ''' <summary>
    ''' Visibility is set again here, matching the rule in the report's BeforePrint.
    ''' </summary>
    Private Sub GroupHeaderRecherche_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeaderRecherche.BeforePrint
        If strRecherche = "" Then
            GroupHeaderRecherche.Visible = False
        Else
            GroupHeaderRecherche.Visible = True
        End If
        ' "TOUS" stands for all dates, "Non renseignée" for rows without an execution date, and
        ' any other search text is shown as the execution date itself.
        If strRecherche = "TOUS" Then
            lblRecherche.Text = Traduire("Pour toutes les dates d'exécution")
        ElseIf strRecherche = "Non renseignée" Then
            lblRecherche.Text = Traduire("Pour les prélèvements sans date d'exécution")
        Else
            lblRecherche.Text = Traduire("Pour les prélèvements à exécution du") & " " & strRecherche
        End If
    End Sub
    Private Sub GroupHeaderSelection_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeaderSelection.BeforePrint
        'traitement de la section GroupeHeader SELECTION de la requette
        Dim strSelection As String = Traduire("Tri des prélèvements par") & " "
        ' The heading names the sort column and appends the sort-order text as given; a column not
        ' in this list leaves only the lead-in text.
        Select Case strTri
            Case "PRE_MONTANT"
                strSelection &= Traduire("montant") & " " & strOrdreTri
            Case "PRE_EXECUTION"
                strSelection &= Traduire("date d'exécution") & " " & strOrdreTri
            Case "DEST_CODE"
                strSelection &= Traduire("code destinataire") & " " & strOrdreTri
            Case "PRE_RS"
                strSelection &= Traduire("raison sociale") & " " & strOrdreTri
            Case "PRE_LIBELLE"
                strSelection &= Traduire("libellé") & " " & strOrdreTri
            Case "PRE_REF"
                strSelection &= Traduire("référence") & " " & strOrdreTri
        End Select
        lblSelection.Text = strSelection
    End Sub
    Private Sub GroupFooterSousTotal_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupFooterSousTotal.BeforePrint
        ' And binds tighter than Or here, so the subtotal footer is hidden for every amount sort,
        ' or for an execution-date sort with a search text.
        If strTri = "PRE_MONTANT" Or strTri = "PRE_EXECUTION" And Not strRecherche = "" Then
            GroupFooterSousTotal.Visible = False
        Else
            GroupFooterSousTotal.Visible = True
        End If
    End Sub

End Class
