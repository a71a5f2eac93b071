' Sets up the DevExpress chart on this form: its titles, bar series, date pickers, zoom indicator
' and Y-axis overdraft shading, according to the portfolio or statement node chosen in
' General.gstrNoeudSelectionne. Each case reads values that the rest of the class or other modules
' have already filled in (intParametre1, dblParametre1, maDataTable, objTableFinale, intIDComptes,
' strCheminFichier), together with the object array returned by
' Recherche.RechercheRecupererElementRecherche, whose meaning depends on the position of each
' element. The method also writes shared state that later handlers use: datesInitiales,
' nbDonneesGraph, dblMontantTotal and strDevise. While it runs, the blnActiverEvent flag is held
' False, so the changes it makes to pickers, combo box and check box happen with the flag down.
' The flag is set back to True only at the end.
Imports TurboDLL
Imports System.Drawing.Text
Imports DevExpress.XtraCharts
Imports System.Drawing.Drawing2D
Imports System.IO
Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting
Imports TurboDLL.AccesModules.ListeModule

Partial Public Class FormGraphique
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Builds the chart layout for the current node. Every branch clears the title collection
    ''' before adding its titles, so a new call replaces the titles of the last one instead of
    ''' stacking them. If the node matches no case, the chart is left untouched, and the flag is
    ''' still set back to True on exit.
    ''' </summary>
    Private Sub InitialiserChart()
        ' Lowered for the whole body. Only the normal end of the method raises it again, so on the
        ' single-date early exit below it stays False while the form closes.
        blnActiverEvent = False

        ' Each case builds a different set of titles. The history and treasury cases also set the
        ' date pickers and the zoom.
        Select Case General.gstrNoeudSelectionne
            Case ModulePortefeuille.PORT_CLIENTS

                ' Client-risk view: four stacked titles, left-aligned, in bold Tahoma 10: a
                ' caption, the selected company name, a dated caption, and the client count held
                ' in intParametre1.
                Dim p_chartTitre1 As New ChartTitle
                With p_chartTitre1
                    .Text = "Répartition des clients par risque"
                    .Font = New Font("Tahoma", 10, FontStyle.Bold)
                    .Alignment = StringAlignment.Near
                    .Antialiasing = False
                End With

                Dim p_chartTitre2 As New ChartTitle
                With p_chartTitre2
                    .Text = "Société : " & TurboDLL.General.gstrSocieteSelectionne
                    .Font = New Font("Tahoma", 10, FontStyle.Bold)
                    .Alignment = StringAlignment.Near
                    .Antialiasing = False
                End With

                Dim p_chartTitre21 As New ChartTitle
                With p_chartTitre21
                    .Text = "Répartition des clients par risque au " & Date.Today.ToShortDateString
                    .Font = New Font("Tahoma", 10, FontStyle.Bold)
                    .Alignment = StringAlignment.Near
                    .Antialiasing = False
                End With

                Dim p_chartTitre3 As New ChartTitle
                With p_chartTitre3
                    .Text = "Nombre total de clients : " & intParametre1
                    .Font = New Font("Tahoma", 10, FontStyle.Bold)
                    .Alignment = StringAlignment.Near
                    .Antialiasing = False
                End With

                ' A fifth title with the weighted index is added only when the global flag equals
                ' 1 and dblParametre1 is strictly positive. For example, with the flag at 1 and
                ' dblParametre1 at 0, only the four base titles are shown. And does not
                ' short-circuit here, so all three operands are evaluated.
                If (General.gintIndicePondereCoface = 1) And IsNumeric(dblParametre1) And dblParametre1 > 0 Then
                    Dim p_chartTitre4 As New ChartTitle
                    With p_chartTitre4
                        .Text = "Indice pondéré : " & dblParametre1
                        .Font = New Font("Tahoma", 10, FontStyle.Bold)
                        .Alignment = StringAlignment.Near
                        .Antialiasing = False
                    End With
                    ' The title collection is emptied first, so that titles left from an earlier
                    ' call on the same control are removed before the new set is added in display
                    ' order.
                    ChartControl1.Titles.Clear()
                    ChartControl1.Titles.AddRange(
                                 New ChartTitle() {p_chartTitre1, p_chartTitre2, p_chartTitre21, p_chartTitre3, p_chartTitre4})
                Else
                    ChartControl1.Titles.Clear()
                    ChartControl1.Titles.AddRange(
                                 New ChartTitle() {p_chartTitre1, p_chartTitre2, p_chartTitre21, p_chartTitre3})
                End If


            ' Remittance history: the first and last remittance dates of the selected company are
            ' read from the database and become the initial range of the date pickers and the
            ' chart.
            Case ModulePortefeuille.PORT_HISTORIQUE

                Dim p_StrSql As String
                Dim p_TableDates As DataTable
                ' The company code is concatenated into the SQL as an integer. Only remittances
                ' that have at least one bill for that company are counted, because of the inner
                ' join on REE_NUM.
                p_StrSql = "SELECT MIN(REE_DATE) as DATE_MIN " _
                    & " FROM REMISE_EFFET INNER JOIN EFFET ON REMISE_EFFET.REE_NUM=EFFET.REE_NUM " _
                    & " WHERE REMISE_EFFET.REE_NUM IS NOT NULL " _
                    & " AND EFFET.SOC_CODE=" & General.gintSocieteSelectionne & " ;"

                p_TableDates = New DataTable
                ' The DataTable made just above is replaced right away by the result of the query.
                ' MIN returns a single row whose value is DBNull when no remittance matches, and
                ' that case falls back to today.
                p_TableDates = BaseDeDonnees.RecupererDonneesBase(p_StrSql, ModulePortefeuille.BDD, True, Nothing, -1, Nothing, Nothing)
                If p_TableDates.Rows(0)("DATE_MIN") IsNot DBNull.Value AndAlso p_TableDates IsNot Nothing AndAlso p_TableDates.Rows.Count <> 0 Then
                    ' CDate is applied only to a non-null value, so a company with no remittances
                    ' gets today's date instead of a cast error.
                    datesInitiales(0) = CDate(p_TableDates.Rows(0)("DATE_MIN"))
                Else
                    datesInitiales(0) = Date.Today
                End If


                ' Same join and filter as the MIN query, this time for the latest remittance date.
                p_StrSql = "SELECT MAX(REE_DATE) as DATE_MAX" _
                        & " FROM REMISE_EFFET INNER JOIN EFFET ON REMISE_EFFET.REE_NUM=EFFET.REE_NUM" _
                        & " WHERE REMISE_EFFET.REE_NUM IS NOT NULL" _
                        & " AND EFFET.SOC_CODE=" & General.gintSocieteSelectionne & " ;"

                p_TableDates = Nothing
                p_TableDates = BaseDeDonnees.RecupererDonneesBase(p_StrSql, ModulePortefeuille.BDD, True, Nothing, -1, Nothing, Nothing)
                ' Null MAX also falls back to today. So a company with no remittances at all ends
                ' with both bounds equal to today, and the equality test below catches that case.
                If p_TableDates.Rows(0)("DATE_MAX") IsNot DBNull.Value AndAlso p_TableDates IsNot Nothing AndAlso p_TableDates.Rows.Count <> 0 Then
                    datesInitiales(1) = CDate(p_TableDates.Rows(0)("DATE_MAX"))
                Else
                    datesInitiales(1) = Date.Today
                End If

                ' A range of zero days cannot be drawn or zoomed. The user is told, and the form
                ' closes, before any title or picker is set. Return happens through Exit Sub, so
                ' blnActiverEvent is not raised again.
                If datesInitiales(0) = datesInitiales(1) Then
                    MsgBox("Le graphique ne peut pas s'afficher quand il n'y a qu'une seule date.")
                    Me.Close()
                    Exit Sub
                Else

                    ' The flag is set True only while the two pickers are assigned, and then put
                    ' back to the value it had, which is False here because the method cleared it
                    ' on entry.
                    Dim p_activeEvent As Boolean = blnActiverEvent
                    blnActiverEvent = True
                    ' DateSerial rebuilds each date from its year, month and day, which drops any
                    ' time-of-day part that came from the database value.
                    dtpDebut.DateTime = DateSerial(datesInitiales(0).Year, datesInitiales(0).Month, datesInitiales(0).Day)
                    dtpFin.DateTime = DateSerial(datesInitiales(1).Year, datesInitiales(1).Month, datesInitiales(1).Day)
                    blnActiverEvent = p_activeEvent
                End If

                ' History titles: company, a caption dated today, the remittance count from
                ' intParametre1 with the date span just found, and the total amount in
                ' dblParametre1 formatted to two decimals.
                Dim p_chartTitre1 As New ChartTitle
                With p_chartTitre1
                    .Text = "Société : " & TurboDLL.General.gstrSocieteSelectionne
                    .Font = New Font("Tahoma", 10, FontStyle.Bold)
                    .Alignment = StringAlignment.Near
                    .Antialiasing = False
                End With

                Dim p_chartTitre2 As New ChartTitle
                With p_chartTitre2
                    .Text = "Historique des remises au " & Date.Today.ToShortDateString
                    .Font = New Font("Tahoma", 10, FontStyle.Bold)
                    .Alignment = StringAlignment.Near
                    .Antialiasing = False
                End With

                Dim p_chartTitre3 As New ChartTitle
                With p_chartTitre3
                    .Text = intParametre1 & " remises historisées pour la période du " & datesInitiales(0).ToShortDateString & " au " & datesInitiales(1).ToShortDateString
                    .Font = New Font("Tahoma", 10, FontStyle.Bold)
                    .Alignment = StringAlignment.Near
                    .Antialiasing = False
                End With

                Dim p_chartTitre4 As New ChartTitle
                With p_chartTitre4
                    .Text = "pour un montant total de " & TurboDLL.General.FormaterMontant(dblParametre1, 2) & " EUR"
                    .Font = New Font("Tahoma", 10, FontStyle.Bold)
                    .Alignment = StringAlignment.Near
                    .Antialiasing = False
                End With

                ' Replaces any earlier titles with the four history titles, in this order.
                ChartControl1.Titles.Clear()
                ChartControl1.Titles.AddRange(New ChartTitle() {p_chartTitre1, p_chartTitre2, p_chartTitre3, p_chartTitre4})


                ' nbDonneesGraph holds the span in whole days. For example, a first remittance 10
                ' days before the last one gives 10. Since the two dates differ at this point, the
                ' value is never 0.
                Me.Text = "Historique des remises"
                nbDonneesGraph = DateDiff(DateInterval.Day, datesInitiales(0), datesInitiales(1))

                ' The zoom starts at 0% here, because the pickers cover the whole available span.
                TrackBar1.Value = 0
                lblZoom.Text = "0%"

                If blnCasSpecial = False Then Exit Select

            Case ModulePortefeuille.PORT_EN_COURS_CC


                ' The chart layout comes from the file name part of strCheminFichier; the
                ' directory is ignored. Three names are recognised, and any other name adds
                ' neither series nor titles in this case.
                If IO.Path.GetFileName(strCheminFichier) = "15.xcxyd.xml" Then
                    Dim p_Serie1 As Series = Nothing
                    Dim p_Serie2 As Series = Nothing
                    Dim p_Serie3 As Series = Nothing

                    ' Three empty bar series, one per risk level. They are added to the control's
                    ' series collection, which this case does not clear beforehand.
                    p_Serie1 = New Series("Risque faible", ViewType.Bar)
                    p_Serie2 = New Series("Risque moyen", ViewType.Bar)
                    p_Serie3 = New Series("Risque fort", ViewType.Bar)

                    ' The series are added in this order (low, medium, high), which sets their
                    ' order in the series collection and the legend.
                    ChartControl1.Series.Add(p_Serie1)
                    ChartControl1.Series.Add(p_Serie2)
                    ChartControl1.Series.Add(p_Serie3)
                    'Indique si certaines sociétés n'ont pas rammené leurs remises à temps
                    Dim p_objArrayResults() As Object = Recherche.RechercheRecupererElementRecherche

                    'Chart affichage du titre principal
                    Dim p_chartTitre1 As New ChartTitle
                    ' Base titles for the outstanding-amount view: company, a caption dated today,
                    ' and the total held in dblParametre1.
                    With p_chartTitre1
                        .Text = "Société : " & TurboDLL.General.gstrSocieteSelectionne
                        .Font = New Font("Tahoma", 10, FontStyle.Bold)
                        .Alignment = StringAlignment.Near
                        .Antialiasing = False
                    End With
                    Dim p_chartTitre2 As New ChartTitle
                    With p_chartTitre2
                        .Text = "Répartition de l'encours trié par risque au " & Date.Today.ToShortDateString
                        .Font = New Font("Tahoma", 10, FontStyle.Bold)
                        .Alignment = StringAlignment.Near
                        .Antialiasing = False
                    End With
                    Dim p_chartTitre3 As New ChartTitle
                    With p_chartTitre3
                        .Text = "Encours total : " & TurboDLL.General.FormaterMontant(dblParametre1, 2) & " EUR"
                        .Font = New Font("Tahoma", 10, FontStyle.Bold)
                        .Alignment = StringAlignment.Near
                        .Antialiasing = False
                    End With
                    ' Replaces any earlier titles with the three base titles. The optional lines
                    ' below are appended after them.
                    ChartControl1.Titles.Clear()
                    ChartControl1.Titles.AddRange(New ChartTitle() {p_chartTitre1, p_chartTitre2, p_chartTitre3})
                    'si certaines sociétés n'ont pas rammené leurs remises à temps
                    If CBool(p_objArrayResults(1)) Then
                        ' Elements 1, 2 and 3 of the search result are flags, and elements 5, 6
                        ' and 7 the matching amounts. Each flag that is true appends one line,
                        ' always in this order: not remitted, remitted and not due, remitted and
                        ' due.
                        Dim p_chartTitre5 As New ChartTitle
                        With p_chartTitre5
                            ' The amount is turned into a string before formatting. A flag that is
                            ' true with a null amount element would make ToString fail here.
                            .Text = "- non remis : " & TurboDLL.General.FormaterMontant(p_objArrayResults(5).ToString, 2) & " EUR"
                            .Font = New Font("Tahoma", 10, FontStyle.Bold)
                            .Alignment = StringAlignment.Near
                            .Antialiasing = False
                        End With
                        ChartControl1.Titles.AddRange(New ChartTitle() {p_chartTitre5})
                    End If

                    If CBool(p_objArrayResults(2)) Then
                        Dim p_chartTitre6 As New ChartTitle
                        With p_chartTitre6
                            .Text = "- remis et non échus : " & TurboDLL.General.FormaterMontant(p_objArrayResults(6).ToString, 2) & " EUR"
                            .Font = New Font("Tahoma", 10, FontStyle.Bold)
                            .Alignment = StringAlignment.Near
                            .Antialiasing = False
                        End With
                        ChartControl1.Titles.AddRange(New ChartTitle() {p_chartTitre6})
                    End If

                    If CBool(p_objArrayResults(3)) Then
                        Dim p_chartTitre7 As New ChartTitle
                        With p_chartTitre7
                            .Text = "- remis et échus : " & TurboDLL.General.FormaterMontant(p_objArrayResults(7).ToString, 2) & " EUR"
                            .Font = New Font("Tahoma", 10, FontStyle.Bold)
                            .Alignment = StringAlignment.Near
                            .Antialiasing = False
                        End With
                        ChartControl1.Titles.AddRange(New ChartTitle() {p_chartTitre7})
                    End If

                ElseIf IO.Path.GetFileName(strCheminFichier) = "131.xcxyd.xml" Then

                    ' Same series and titles as the first file name. The two branches differ only
                    ' in the name they match.
                    Dim p_Serie1 As Series = Nothing
                    Dim p_Serie2 As Series = Nothing
                    Dim p_Serie3 As Series = Nothing

                    p_Serie1 = New Series("Risque faible", ViewType.Bar)
                    p_Serie2 = New Series("Risque moyen", ViewType.Bar)
                    p_Serie3 = New Series("Risque fort", ViewType.Bar)

                    ' Three risk-level bar series again, added in the same order as in the first
                    ' branch.
                    ChartControl1.Series.Add(p_Serie1)
                    ChartControl1.Series.Add(p_Serie2)
                    ChartControl1.Series.Add(p_Serie3)
                    'Indique si certaines sociétés n'ont pas rammené leurs remises à temps
                    Dim p_objArrayResults() As Object = Recherche.RechercheRecupererElementRecherche
                    'Chart affichage du titre principal
                    Dim p_chartTitre1 As New ChartTitle
                    ' Same three base titles as in the first branch: company, caption dated today,
                    ' total from dblParametre1.
                    With p_chartTitre1
                        .Text = "Société : " & TurboDLL.General.gstrSocieteSelectionne
                        .Font = New Font("Tahoma", 10, FontStyle.Bold)
                        .Alignment = StringAlignment.Near
                        .Antialiasing = False
                    End With
                    Dim p_chartTitre2 As New ChartTitle
                    With p_chartTitre2
                        .Text = "Répartition de l'encours trié par risque au " & Date.Today.ToShortDateString
                        .Font = New Font("Tahoma", 10, FontStyle.Bold)
                        .Alignment = StringAlignment.Near
                        .Antialiasing = False
                    End With
                    Dim p_chartTitre3 As New ChartTitle
                    With p_chartTitre3
                        .Text = "Encours total : " & TurboDLL.General.FormaterMontant(dblParametre1, 2) & " EUR"
                        .Font = New Font("Tahoma", 10, FontStyle.Bold)
                        .Alignment = StringAlignment.Near
                        .Antialiasing = False
                    End With
                    ' Replaces any earlier titles with the three base titles. The optional lines
                    ' below are appended after them.
                    ChartControl1.Titles.Clear()
                    ChartControl1.Titles.AddRange(New ChartTitle() {p_chartTitre1, p_chartTitre2, p_chartTitre3})
                    'si certaines sociétés n'ont pas rammené leurs remises à temps
                    If CBool(p_objArrayResults(1)) Then
                        ' Same flag and amount positions as in the first branch (1, 2, 3 for the
                        ' flags; 5, 6, 7 for the amounts).
                        Dim p_chartTitre5 As New ChartTitle
                        With p_chartTitre5
                            .Text = "- non remis : " & TurboDLL.General.FormaterMontant(p_objArrayResults(5).ToString, 2) & " EUR"
                            .Font = New Font("Tahoma", 10, FontStyle.Bold)
                            .Alignment = StringAlignment.Near
                            .Antialiasing = False
                        End With
                        ChartControl1.Titles.AddRange(New ChartTitle() {p_chartTitre5})
                    End If

                    If CBool(p_objArrayResults(2)) Then
                        Dim p_chartTitre6 As New ChartTitle
                        With p_chartTitre6
                            .Text = "- remis et non échus : " & TurboDLL.General.FormaterMontant(p_objArrayResults(6).ToString, 2) & " EUR"
                            .Font = New Font("Tahoma", 10, FontStyle.Bold)
                            .Alignment = StringAlignment.Near
                            .Antialiasing = False
                        End With
                        ChartControl1.Titles.AddRange(New ChartTitle() {p_chartTitre6})
                    End If

                    If CBool(p_objArrayResults(3)) Then
                        Dim p_chartTitre7 As New ChartTitle
                        With p_chartTitre7
                            .Text = "- remis et échus : " & TurboDLL.General.FormaterMontant(p_objArrayResults(7).ToString, 2) & " EUR"
                            .Font = New Font("Tahoma", 10, FontStyle.Bold)
                            .Alignment = StringAlignment.Near
                            .Antialiasing = False
                        End With
                        ChartControl1.Titles.AddRange(New ChartTitle() {p_chartTitre7})
                    End If

                ElseIf IO.Path.GetFileName(strCheminFichier) = "1311.xcxyd.xml" Then

                    'Indique si certaines sociétés n'ont pas rammené leurs remises à temps
                    Dim p_objArrayResults() As Object = Recherche.RechercheRecupererElementRecherche
                    'Chart affichage du titre principal
                    Dim p_chartTitre1 As New ChartTitle
                    ' For this third file name no series are created. Only the same base titles
                    ' and optional breakdown lines are built.
                    With p_chartTitre1
                        .Text = "Société : " & TurboDLL.General.gstrSocieteSelectionne
                        .Font = New Font("Tahoma", 10, FontStyle.Bold)
                        .Alignment = StringAlignment.Near
                        .Antialiasing = False
                    End With
                    Dim p_chartTitre2 As New ChartTitle
                    With p_chartTitre2
                        .Text = "Répartition de l'encours trié par risque au " & Date.Today.ToShortDateString
                        .Font = New Font("Tahoma", 10, FontStyle.Bold)
                        .Alignment = StringAlignment.Near
                        .Antialiasing = False
                    End With
                    Dim p_chartTitre3 As New ChartTitle
                    With p_chartTitre3
                        .Text = "Encours total : " & TurboDLL.General.FormaterMontant(dblParametre1, 2) & " EUR"
                        .Font = New Font("Tahoma", 10, FontStyle.Bold)
                        .Alignment = StringAlignment.Near
                        .Antialiasing = False
                    End With
                    ' Replaces any earlier titles with the three base titles. The optional lines
                    ' below are appended after them.
                    ChartControl1.Titles.Clear()
                    ChartControl1.Titles.AddRange(New ChartTitle() {p_chartTitre1, p_chartTitre2, p_chartTitre3})
                    'si certaines sociétés n'ont pas rammené leurs remises à temps
                    If CBool(p_objArrayResults(1)) Then
                        ' Same flag and amount positions as in the other two branches.
                        Dim p_chartTitre5 As New ChartTitle
                        With p_chartTitre5
                            .Text = "- non remis : " & TurboDLL.General.FormaterMontant(p_objArrayResults(5).ToString, 2) & " EUR"
                            .Font = New Font("Tahoma", 10, FontStyle.Bold)
                            .Alignment = StringAlignment.Near
                            .Antialiasing = False
                        End With
                        ChartControl1.Titles.AddRange(New ChartTitle() {p_chartTitre5})
                    End If

                    If CBool(p_objArrayResults(2)) Then
                        Dim p_chartTitre6 As New ChartTitle
                        With p_chartTitre6
                            .Text = "- remis et non échus : " & TurboDLL.General.FormaterMontant(p_objArrayResults(6).ToString, 2) & " EUR"
                            .Font = New Font("Tahoma", 10, FontStyle.Bold)
                            .Alignment = StringAlignment.Near
                            .Antialiasing = False
                        End With
                        ChartControl1.Titles.AddRange(New ChartTitle() {p_chartTitre6})
                    End If

                    If CBool(p_objArrayResults(3)) Then
                        Dim p_chartTitre7 As New ChartTitle
                        With p_chartTitre7
                            .Text = "- remis et échus : " & TurboDLL.General.FormaterMontant(p_objArrayResults(7).ToString, 2) & " EUR"
                            .Font = New Font("Tahoma", 10, FontStyle.Bold)
                            .Alignment = StringAlignment.Near
                            .Antialiasing = False
                        End With
                        ChartControl1.Titles.AddRange(New ChartTitle() {p_chartTitre7})
                    End If

                End If
                ' The form caption changes only when blnCasSpecial is False. Otherwise the caption
                ' stays as it was.
                If blnCasSpecial = False Then Me.Text = "Répartition de l'encours trié par risque"
            ' Outstanding amount by client: risk series, the summed MONTANT column, and titles
            ' taken from the search result.
            Case ModulePortefeuille.PORT_RISQUE_CLIENT


                ' Three bar series, one per risk level, added in the same order as in the previous
                ' case.
                Dim p_Serie1 As Series = Nothing
                Dim p_Serie2 As Series = Nothing
                Dim p_Serie3 As Series = Nothing

                p_Serie1 = New Series("Risque faible", ViewType.Bar)
                p_Serie2 = New Series("Risque moyen", ViewType.Bar)
                p_Serie3 = New Series("Risque fort", ViewType.Bar)

                ChartControl1.Series.Add(p_Serie1)
                ChartControl1.Series.Add(p_Serie2)
                ChartControl1.Series.Add(p_Serie3)


                Dim p_ligne As DataRow()
                ' Select with no filter returns every row of maDataTable.
                p_ligne = maDataTable.Select
                'récupération du montant total de l'encours
                For Each myDataRow As DataRow In p_ligne
                    ' Each MONTANT value is added to dblMontantTotal, which is not reset here, so
                    ' any value it already holds is kept. For example, rows of 100 and 250 add 350
                    ' to it. A DBNull in MONTANT would fail the implicit conversion to Double.
                    Dim p_montant As Double = myDataRow("MONTANT")
                    dblMontantTotal = dblMontantTotal + p_montant
                Next

                ' In this case, element 0 of the search result is the weighted index and element 1
                ' the total outstanding amount.
                Dim p_objArrayResults() As Object = Recherche.RechercheRecupererElementRecherche
                'Chart affichage du titre principal
                Dim p_chartTitre1 As New ChartTitle
                With p_chartTitre1
                    .Text = "Répartition de l'encours trié par client"
                    .Font = New Font("Tahoma", 10, FontStyle.Bold)
                    .Alignment = StringAlignment.Near
                    .Antialiasing = False
                End With

                ' The company title sits between the caption and the dated caption.
                Dim p_chartTitre2 As New ChartTitle
                With p_chartTitre2
                    .Text = "Société : " & TurboDLL.General.gstrSocieteSelectionne
                    .Font = New Font("Tahoma", 10, FontStyle.Bold)
                    .Alignment = StringAlignment.Near
                    .Antialiasing = False
                End With

                Dim p_chartTitre21 As New ChartTitle
                With p_chartTitre21
                    .Text = "Répartition de l'encours trié par client au " & Date.Today.ToShortDateString
                    .Font = New Font("Tahoma", 10, FontStyle.Bold)
                    .Alignment = StringAlignment.Near
                    .Antialiasing = False
                End With

                Dim p_chartTitre3 As New ChartTitle
                With p_chartTitre3
                    ' The total shown comes from the search result, not from dblMontantTotal just
                    ' computed.
                    .Text = "Encours total : " & TurboDLL.General.FormaterMontant(p_objArrayResults(1), 2) & " EUR"
                    .Font = New Font("Tahoma", 10, FontStyle.Bold)
                    .Alignment = StringAlignment.Near
                    .Antialiasing = False
                End With

                ' The weighted-index title is added only when the global flag equals 1 and element
                ' 0 is numeric. When it is present, it is placed before the total title rather
                ' than after it.
                If (General.gintIndicePondereCoface = 1) And IsNumeric(p_objArrayResults(0)) Then
                    Dim p_chartTitre4 As New ChartTitle
                    With p_chartTitre4
                        .Text = "Indice pondéré de l'encours : " & TurboDLL.General.FormaterMontant(p_objArrayResults(0), 2)
                        .Font = New Font("Tahoma", 10, FontStyle.Bold)
                        .Alignment = StringAlignment.Near
                        .Antialiasing = False
                    End With
                    ChartControl1.Titles.Clear()
                    ChartControl1.Titles.AddRange(
                                 New ChartTitle() {p_chartTitre1, p_chartTitre2, p_chartTitre21, p_chartTitre4, p_chartTitre3})
                Else
                    ' Without the index, four titles remain and the total comes last.
                    ChartControl1.Titles.Clear()
                    ChartControl1.Titles.AddRange(
                                 New ChartTitle() {p_chartTitre1, p_chartTitre2, p_chartTitre21, p_chartTitre3})
                End If
                ' Forces a redraw so that the new series and titles appear at once.
                ChartControl1.Refresh()
            ' Treasury table: elements 9, 10 and 11 of the search result choose the balances to
            ' draw, elements 7 and 8 give the period, and element 12 chooses between a
            ' single-account view and a consolidated one.
            Case ModuleReleve.REL_TABLEAU_DE_TRESORERIE

                Dim p_objArrayResults() As Object = Recherche.RechercheRecupererElementRecherche

                ' The palette name chooses both the chart colours and, through
                ' AfficherMasquerCourbeDuTableauTresorerie, which curves are shown. It stays
                ' Nothing when no combination below matches.
                Dim paletteName As String = Nothing

                ' Every legend panel is hidden first. Each branch then shows only the panels for
                ' the curves it keeps.
                pnlLegendeSoldeValeur.Visible = False
                pnlLegendeSoldeValeurPrev.Visible = False
                pnlLegendeSoldeComptable.Visible = False
                pnlLegendeSoldeComptablePrev.Visible = False

                If CBool(p_objArrayResults(9)) AndAlso CBool(p_objArrayResults(10)) AndAlso Not CBool(p_objArrayResults(11)) Then
                    cboSoldes.SelectedIndex = 2
                    chkPrev.Checked = False
                    paletteName = "SoldeValeur_SoldeComptable"
                    pnlLegendeSoldeComptable.Visible = True
                    pnlLegendeSoldeValeur.Visible = True

                ElseIf CBool(p_objArrayResults(9)) AndAlso Not CBool(p_objArrayResults(10)) AndAlso Not CBool(p_objArrayResults(11)) Then
                    ' Only element 9 is true: selector index 0, no forecast. Index 0 matches the
                    ' value balance, 1 the accounting balance and 2 both, following the palettes
                    ' chosen in these branches.
                    cboSoldes.SelectedIndex = 0
                    chkPrev.Checked = False
                    paletteName = "SoldeValeur"
                    pnlLegendeSoldeValeur.Visible = True
                ElseIf Not CBool(p_objArrayResults(9)) AndAlso CBool(p_objArrayResults(10)) AndAlso Not CBool(p_objArrayResults(11)) Then
                    ' Only element 10 is true: selector index 1, accounting balance alone, no
                    ' forecast.
                    cboSoldes.SelectedIndex = 1
                    chkPrev.Checked = False
                    paletteName = "SoldeComptable"
                    pnlLegendeSoldeComptable.Visible = True
                ElseIf CBool(p_objArrayResults(9)) AndAlso CBool(p_objArrayResults(10)) AndAlso CBool(p_objArrayResults(11)) Then
                    ' All three flags are true: both balances plus their forecasts, so all four
                    ' legend panels are visible.
                    cboSoldes.SelectedIndex = 2
                    chkPrev.Checked = True
                    paletteName = "SoldeValeur_SoldeComptable_Prev"
                    pnlLegendeSoldeComptable.Visible = True
                    pnlLegendeSoldeComptablePrev.Visible = True
                    pnlLegendeSoldeValeur.Visible = True
                    pnlLegendeSoldeValeurPrev.Visible = True

                ElseIf CBool(p_objArrayResults(9)) AndAlso Not CBool(p_objArrayResults(10)) AndAlso CBool(p_objArrayResults(11)) Then
                    ' Elements 9 and 11 are true: value balance with its forecast, selector index
                    ' 0.
                    cboSoldes.SelectedIndex = 0
                    chkPrev.Checked = True
                    paletteName = "SoldeValeur_Prev"
                    pnlLegendeSoldeValeur.Visible = True
                    pnlLegendeSoldeValeurPrev.Visible = True
                ElseIf Not CBool(p_objArrayResults(9)) AndAlso CBool(p_objArrayResults(10)) AndAlso CBool(p_objArrayResults(11)) Then
                    ' Elements 10 and 11 are true: accounting balance with its forecast, selector
                    ' index 1. If all three flags are false, or only 11 is true, no branch runs:
                    ' the palette stays Nothing and every legend stays hidden.
                    cboSoldes.SelectedIndex = 1
                    chkPrev.Checked = True
                    paletteName = "SoldeComptable_Prev"
                    pnlLegendeSoldeComptable.Visible = True
                    pnlLegendeSoldeComptablePrev.Visible = True
                End If

                ' The same palette name is then passed to the routine that shows or hides the
                ' curves, so the colours and the visible curves stay in step.
                ChartControl1.PaletteName = paletteName


                'AFFICHER LES COURBES 
                AfficherMasquerCourbeDuTableauTresorerie(paletteName)

                ' Elements 7 and 8 are read as dates by implicit conversion. They set the visible
                ' period and the title text.
                Dim p_dateDebut As Date = p_objArrayResults(7)
                Dim p_dateFin As Date = p_objArrayResults(8)
                ' The flag is already False at this point, so saving it and restoring it leaves it
                ' False. The pickers are assigned with the flag down.
                Dim p_dtActivation As Boolean = blnActiverEvent

                blnActiverEvent = False
                dtpDebut.DateTime = DateSerial(p_dateDebut.Year, p_dateDebut.Month, p_dateDebut.Day)
                dtpFin.DateTime = DateSerial(p_dateFin.Year, p_dateFin.Month, p_dateFin.Day)

                blnActiverEvent = p_dtActivation

                ' TryCast returns Nothing if the diagram is not an XYDiagram, and the next line
                ' would then fail. The code relies on the designer setting an XY diagram.
                Dim p_diagram As XYDiagram = TryCast(ChartControl1.Diagram, XYDiagram)
                ' The visible X range is exactly the selected period. Scrolling may go 8 days past
                ' it on each side.
                p_diagram.EnableScrolling = True
                p_diagram.AxisX.Range.MinValue = dtpDebut.DateTime
                p_diagram.AxisX.Range.MaxValue = dtpFin.DateTime
                p_diagram.AxisX.Range.ScrollingRange.Auto = False
                ' DateSerial accepts a day outside the month and carries it over. For example, day
                ' 3 minus 8 gives day -5, which DateSerial moves back into the previous month, and
                ' day 28 plus 8 moves forward into the next month.
                p_diagram.AxisX.Range.ScrollingRange.MinValue = DateSerial(dtpDebut.DateTime.Year, dtpDebut.DateTime.Month, dtpDebut.DateTime.Day - 8)
                p_diagram.AxisX.Range.ScrollingRange.MaxValue = DateSerial(dtpFin.DateTime.Year, dtpFin.DateTime.Month, dtpFin.DateTime.Day + 8)

                ' Builds an IN list from every element of intIDComptes. For example, {4, 7, 9}
                ' gives "IN (4, 7, 9)". Element 0 is always included, and a single-element array
                ' needs no loop.
                Dim p_requeteTitre As String = "SELECT DOS_INTITULE, DOS_AGENCE, DOS_MONTANT_DECOUVERT, DOS_DEVISE FROM DOMICILIATION_SOCIETE WHERE DOS_CODE IN (" & intIDComptes(0).ToString
                If intIDComptes.Length > 1 Then
                    Dim p_boucle As Integer = 0
                    For p_boucle = 1 To intIDComptes.Length - 1
                        p_requeteTitre = p_requeteTitre & ", " & intIDComptes(p_boucle)
                    Next
                End If
                ' Rows are sorted by account label. From here on Rows(0) is the account whose
                ' label sorts first, which matches intIDComptes(0) only when one account is
                ' queried.
                p_requeteTitre = p_requeteTitre & ") ORDER BY DOS_INTITULE;"

                'Récupération de la valeur pour le découvert
                Dim p_tableMontantDecouvert As DataTable
                ' The overdraft limit, label and currency of the accounts are read from the
                ' company database, while the remittance queries above use the portfolio database.
                p_tableMontantDecouvert = BaseDeDonnees.RecupererDonneesBase(p_requeteTitre, ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)

                'Titre 1 : "Evolution des soldes pour la période du xx/xx/xxxx au xx/xx/xxxx
                Dim chartTitre1 As New ChartTitle
                ' First title: the period taken from the search result, formatted as short dates.
                With chartTitre1
                    .Text = "Evolution des soldes pour la période du " & p_dateDebut.ToShortDateString & " au " & p_dateFin.ToShortDateString
                    .Font = New Font("Tahoma", 10, FontStyle.Bold)
                    .Alignment = StringAlignment.Near
                    .Antialiasing = False
                End With

                'Titre 2 : Affichage de la société
                Dim chartTitre2 As New ChartTitle
                ' A negative first identifier stands for a group, not an account. For a group the
                ' company title is left empty but is still added, so title positions stay the
                ' same.
                With chartTitre2
                    If intIDComptes(0) >= 0 Then
                        .Text = "Société : " & p_objArrayResults(0).ToString
                    Else
                        .Text = ""
                    End If
                    .Font = New Font("Tahoma", 10, FontStyle.Bold)
                    .Alignment = StringAlignment.Near
                    .Antialiasing = False
                End With


                ' BeginUpdate and EndUpdate wrap the clear and add, so the title collection is
                ' changed in one batch.
                ChartControl1.Titles.BeginUpdate()
                ChartControl1.Titles.Clear()
                ChartControl1.Titles.AddRange(New ChartTitle() {chartTitre1, chartTitre2})
                ChartControl1.Titles.EndUpdate()

                'Titre 3 et 4 : affichage du compte + ligne sur graphique + découvert autorisé
                If Not CBool(p_objArrayResults(12)) Then

                    ' Single-account display, used when element 12 is false. The strip and line
                    ' that show the overdraft are placed at minus the allowed overdraft of the
                    ' first row.
                    Try
                        ' Only the strips are emptied before one is added, so the new strip is at
                        ' index 0. ConstantLines is not cleared, so index 0 there refers to the
                        ' first line already in the collection.
                        p_diagram.AxisY.Strips.Clear()

                        If intIDComptes(0) >= 0 Then
                            ' Strip from -(limit + 1) to -limit, with its lower limit switched
                            ' off, so everything below minus the limit is shaded. For example, a
                            ' limit of 5000 shades below -5000, and a gold line is drawn at -5000.
                            p_diagram.AxisY.Strips.Add(New Strip("MontantDecouvertAutorise", (-1) * CDbl(p_tableMontantDecouvert.Rows(0)("DOS_MONTANT_DECOUVERT")) - 1, (-1) * CDbl(p_tableMontantDecouvert.Rows(0)("DOS_MONTANT_DECOUVERT"))))
                            p_diagram.AxisY.Strips(0).MinLimit.Enabled = False
                            p_diagram.AxisY.Strips(0).ShowAxisLabel = False
                            p_diagram.AxisY.Strips(0).ShowInLegend = False
                            p_diagram.AxisY.Strips(0).Color = Color.LightYellow

                            ' The line is drawn behind the series, without legend entry or title,
                            ' so only the colour marks the overdraft limit.
                            p_diagram.AxisY.ConstantLines.Add(New ConstantLine("MontantDecouvertAutorise", -CDbl(p_tableMontantDecouvert.Rows(0)("DOS_MONTANT_DECOUVERT"))))
                            p_diagram.AxisY.ConstantLines(0).ShowBehind = True
                            p_diagram.AxisY.ConstantLines(0).ShowInLegend = False
                            p_diagram.AxisY.ConstantLines(0).Title.Visible = False
                            p_diagram.AxisY.ConstantLines(0).LineStyle.DashStyle = DevExpress.XtraCharts.DashStyle.Solid
                            p_diagram.AxisY.ConstantLines(0).Color = Color.Gold

                        End If

                    Catch ex As Exception

                    End Try

                    ' The third title names the account for a positive identifier. Otherwise it
                    ' names the group, whose identifier is the negated value.
                    Dim chartTitre3 As New ChartTitle
                    If intIDComptes(0) >= 0 Then
                        With chartTitre3
                            .Text = "Compte : " & p_tableMontantDecouvert.Rows(0)("DOS_INTITULE").ToString
                        End With
                    Else
                        ' The initial -1 is overwritten by Find, which returns -1 itself when the
                        ' group ID is absent. Indexing the view with -1 then throws.
                        Dim p_intId As Integer = -1
                        ' DataView.Find searches on the sort key, so the sort has to be set to ID
                        ' before the lookup.
                        Trésorerie.DataViewNomGroupe.Sort = "ID ASC"
                        ' A group identifier -3, for example, looks up ID 3 in the group view.
                        p_intId = Trésorerie.DataViewNomGroupe.Find(intIDComptes(0) * -1)
                        With chartTitre3
                            .Text = "Groupe : " & TurboDLL.General.TransformeCStr(Trésorerie.DataViewNomGroupe(p_intId)("GROUP_NAME"), False, True)
                        End With
                    End If
                    ' Font, alignment and antialiasing are set once after the branch, because both
                    ' branches set only the text.
                    chartTitre3.Font = New Font("Tahoma", 10, FontStyle.Bold)
                    chartTitre3.Alignment = StringAlignment.Near
                    chartTitre3.Antialiasing = False

                    ChartControl1.Titles.AddRange(New ChartTitle() {chartTitre3})


                    ' The overdraft title is added only for an account whose limit is not null.
                    ' The minus sign is written as literal text before the formatted positive
                    ' amount, followed by the account currency.
                    If intIDComptes(0) >= 0 AndAlso p_tableMontantDecouvert.Rows(0)("DOS_MONTANT_DECOUVERT") IsNot System.DBNull.Value Then
                        Dim chartTitre5 As New ChartTitle
                        With chartTitre5
                            .Text = " - découvert autorisé (en jaune) : -" & (TurboDLL.General.FormaterMontant(CStr(p_tableMontantDecouvert.Rows(0)("DOS_MONTANT_DECOUVERT")), 2)) & " " & p_tableMontantDecouvert.Rows(0)("DOS_DEVISE").ToString
                            .Font = New Font("Tahoma", 10, FontStyle.Bold)
                            .Alignment = StringAlignment.Near
                            .Antialiasing = False
                        End With
                        ChartControl1.Titles.AddRange(New ChartTitle() {chartTitre5})
                    End If

                Else 'Tous les param sont à true donc pas d'affichage spécifique du compte

                    ' Consolidated display (element 12 true): the same strip and gold line are
                    ' placed at zero instead of at an account limit, so any negative balance is
                    ' shaded.
                    Try
                        p_diagram.AxisY.Strips.Clear()

                        ' Strip from -1 to 0 with its lower limit switched off, so the whole area
                        ' below zero is shaded.
                        p_diagram.AxisY.Strips.Add(New Strip("MontantDecouvertAutorise", -1, 0))
                        p_diagram.AxisY.Strips(0).MinLimit.Enabled = False
                        p_diagram.AxisY.Strips(0).ShowAxisLabel = False
                        p_diagram.AxisY.Strips(0).ShowInLegend = False
                        p_diagram.AxisY.Strips(0).Color = Color.LightYellow

                        p_diagram.AxisY.ConstantLines.Add(New ConstantLine("MontantDecouvertAutorise", 0))
                        p_diagram.AxisY.ConstantLines(0).ShowBehind = True
                        p_diagram.AxisY.ConstantLines(0).ShowInLegend = False
                        p_diagram.AxisY.ConstantLines(0).Title.Visible = False
                        p_diagram.AxisY.ConstantLines(0).LineStyle.DashStyle = DevExpress.XtraCharts.DashStyle.Solid
                        p_diagram.AxisY.ConstantLines(0).Color = Color.Gold

                    Catch ex As Exception

                    End Try
                    ' Element 2 holds the account filter text. The literal "-- TOUS --" means no
                    ' single account was picked in the search.
                    If p_objArrayResults(2).ToString = "-- TOUS --" Then

                        ' With the filter on all accounts but only one row returned, the one
                        ' account is named, with its overdraft line if its limit is not null.
                        If p_tableMontantDecouvert.Rows.Count = 1 Then 'Un seul compte dans la table donc le compte est déjà filtré

                            Dim chartTitre3 As New ChartTitle
                            With chartTitre3
                                .Text = "Compte : " & p_tableMontantDecouvert.Rows(0)("DOS_INTITULE").ToString
                                .Font = New Font("Tahoma", 10, FontStyle.Bold)
                                .Alignment = StringAlignment.Near
                                .Antialiasing = False
                            End With
                            ChartControl1.Titles.AddRange(New ChartTitle() {chartTitre3})

                            If p_tableMontantDecouvert.Rows(0)("DOS_MONTANT_DECOUVERT") IsNot System.DBNull.Value Then
                                Dim chartTitre5 As New ChartTitle
                                With chartTitre5
                                    .Text = " - découvert autorisé (en jaune) : -" & (TurboDLL.General.FormaterMontant(p_tableMontantDecouvert.Rows(0)("DOS_MONTANT_DECOUVERT").ToString, 2)) & " " & p_tableMontantDecouvert.Rows(0)("DOS_DEVISE").ToString
                                    .Font = New Font("Tahoma", 10, FontStyle.Bold)
                                    .Alignment = StringAlignment.Near
                                    .Antialiasing = False
                                End With
                                ChartControl1.Titles.AddRange(New ChartTitle() {chartTitre5})
                            End If
                        Else
                            ' Several rows: the title gives the number of accounts consolidated,
                            ' and no overdraft title is added.
                            Dim chartTitre3 As New ChartTitle
                            With chartTitre3
                                .Text = "Compte : Consolidation sur " & p_tableMontantDecouvert.Rows.Count.ToString & " comptes"
                                .Font = New Font("Tahoma", 10, FontStyle.Bold)
                                .Alignment = StringAlignment.Near
                                .Antialiasing = False
                            End With

                            ChartControl1.Titles.AddRange(New ChartTitle() {chartTitre3})
                        End If
                    Else
                        ' A named account filter is shown exactly as the search passed it, without
                        ' using the query result.
                        Dim chartTitre3 As New ChartTitle
                        With chartTitre3
                            .Text = "Compte : " & p_objArrayResults(2).ToString
                            .Font = New Font("Tahoma", 10, FontStyle.Bold)
                            .Alignment = StringAlignment.Near
                            .Antialiasing = False
                        End With
                        ChartControl1.Titles.AddRange(New ChartTitle() {chartTitre3})
                    End If

                End If

                ' strDevise keeps the currency of the first account in label order. For a group it
                ' is left at whatever value it held before.
                If intIDComptes(0) >= 0 Then
                    strDevise = CStr(p_tableMontantDecouvert.Rows(0)("DOS_DEVISE"))
                End If

                'Titre 5 : Affichage de la banque
                Dim chartTitre4 As New ChartTitle
                ' Bank title from element 4, appended after the account titles in every path.
                With chartTitre4
                    .Text = "Banque : " & p_objArrayResults(4).ToString
                    .Font = New Font("Tahoma", 10, FontStyle.Bold)
                    .Alignment = StringAlignment.Near
                    .Antialiasing = False
                End With
                ChartControl1.Titles.AddRange(New ChartTitle() {chartTitre4})

                'Titre 6 : affichage de la devise
                If CBool(p_objArrayResults(12)) AndAlso p_objArrayResults(5).ToString = "Multi Devise" Then
                    ' Element 5 is the currency text. Consolidated "Multi Devise" results are
                    ' described as converted to EUR.
                    Dim chartTitre6 As New ChartTitle
                    With chartTitre6
                        .Text = "Devise : Consolidation en EUR (en fonction des cours des devises paramétrés)"
                        .Font = New Font("Tahoma", 10, FontStyle.Bold)
                        .Alignment = StringAlignment.Near
                        .Antialiasing = False
                    End With
                    ChartControl1.Titles.AddRange(New ChartTitle() {chartTitre6})
                ElseIf Not CBool(p_objArrayResults(12)) AndAlso p_objArrayResults(5).ToString = "Multi Devise" Then
                    Dim chartTitre6 As New ChartTitle
                    With chartTitre6
                        .Text = "Devise : " & If(intIDComptes(0) >= 0, p_tableMontantDecouvert.Rows(0)("DOS_DEVISE").ToString, "EUR")
                        .Font = New Font("Tahoma", 10, FontStyle.Bold)
                        .Alignment = StringAlignment.Near
                        .Antialiasing = False
                    End With
                    ChartControl1.Titles.AddRange(New ChartTitle() {chartTitre6})
                Else
                    ' Any other currency text is shown as given.
                    Dim chartTitre6 As New ChartTitle
                    With chartTitre6
                        .Text = "Devise : " & p_objArrayResults(5).ToString
                        .Font = New Font("Tahoma", 10, FontStyle.Bold)
                        .Alignment = StringAlignment.Near
                        .Antialiasing = False
                    End With
                    ChartControl1.Titles.AddRange(New ChartTitle() {chartTitre6})
                End If

                'Récupération des dates inf et sup pour le nombre de données total
                If DateDiff(DateInterval.Day, DateSerial(p_dateDebut.Year, p_dateDebut.Month, p_dateDebut.Day), CDate(objTableFinale.Rows(0)("DATE_COMPTABLE"))) >= 0 Then
                    ' datesInitiales(0) takes the earlier of the chosen start and the first
                    ' DATE_COMPTABLE in objTableFinale. A first row on or after the start gives a
                    ' DateDiff of 0 or more, so the start is kept. objTableFinale must have at
                    ' least one row here.
                    datesInitiales(0) = p_dateDebut

                Else
                    datesInitiales(0) = CDate(objTableFinale.Rows(0)("DATE_COMPTABLE"))

                End If

                ' datesInitiales(1) takes the later of the chosen end and the last row's
                ' DATE_COMPTABLE. A last row on or after the end replaces it.
                If DateDiff(DateInterval.Day, DateSerial(p_dateFin.Year, p_dateFin.Month, p_dateFin.Day), CDate(objTableFinale.Rows(objTableFinale.Rows.Count - 1)("DATE_COMPTABLE"))) >= 0 Then
                    datesInitiales(1) = CDate(objTableFinale.Rows(objTableFinale.Rows.Count - 1)("DATE_COMPTABLE"))
                Else
                    datesInitiales(1) = p_dateFin
                End If

                'Calcul du nbr de jours entre datesInitiales(0) et datesInitiales(1)
                Dim p_nbrJours As Integer = DateDiff(DateInterval.Day, DateSerial(datesInitiales(0).Year, datesInitiales(0).Month, datesInitiales(0).Day), DateSerial(datesInitiales(1).Year, datesInitiales(1).Month, datesInitiales(1).Day))

                'Calcul du nbr de jours entre p_dateDebut et p_dateFin
                nbDonneesGraph = DateDiff(DateInterval.Day, DateSerial(p_dateDebut.Year, p_dateDebut.Month, p_dateDebut.Day), DateSerial(p_dateFin.Year, p_dateFin.Month, p_dateFin.Day))

                'Calcul de p_pourcentageZoom : 
                Dim p_PourcentageZoom As Integer
                ' p_nbrJours is the full span in days and nbDonneesGraph the selected span in
                ' days. A zero full span gives a zoom of 0 and avoids dividing by zero.
                If p_nbrJours = 0 Then
                    p_PourcentageZoom = 0
                Else
                    ' Zoom is the share of the full span left out of view. For example, 50
                    ' selected days out of 200 gives 100 - 25 = 75%, and 30 out of 90 gives 33.33,
                    ' which CInt rounds to 33, so 67%. A selection equal to the full span gives
                    ' 0%.
                    p_PourcentageZoom = 100 - CInt((nbDonneesGraph * 100) / p_nbrJours)
                End If

                ' The label and the trackbar show the same percentage. Setting the trackbar value
                ' while the flag is still False keeps it in step with the label.
                lblZoom.Text = p_PourcentageZoom & "%"
                TrackBar1.Value = p_PourcentageZoom

                ' Form caption for the treasury view.
                Me.Text = "Evolution des soldes"

        End Select

        ' The flag is raised only here at the end, after every control has been given its initial
        ' value.
        blnActiverEvent = True
    End Sub


End Class
