' Fills the "Encours" (outstanding balance) charts of the reporting form for the current group,
' where intGroupCourant = -1 means every group. It covers two kinds of holdings: term deposits
' read from Trésorerie.DataViewHistoriqueDAT, and investment funds from
' Trésorerie.PortefeuilleCourant, which is loaded on first use. LoadEncours clears and rebuilds
' every point and series, then sets form fields that other members share: decDatMax, dvDatSorted,
' lstIdDAT, blnNoDAT, blnNoSicav and intNbSeriesEvolutionSicav. It then calls
' LoadEncoursFondPlacement and LoadEvolutionEncoursFondPlacement, runs the resize handler, and
' only then raises blnEncoursLoad.
Imports TurboDLL
Imports TurboDLL.General
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors

Partial Public Class FormReporting
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Encours"

    ''' <summary>
    ''' Rebuilds every Encours chart from scratch, so it can be called again after the group or the
    ''' data changes. The totals pie takes its funds slice from the portfolio's Encours as a whole,
    ''' while the deposit slice and all other charts go through the intGroupCourant filter.
    ''' </summary>
    Public Sub LoadEncours()
        Dim decDAT As Decimal = 0
        Dim decFonds As Decimal = 0
        ' Loads the portfolio from PORTEFEUILLE_SOLUTION only when none is current; later calls
        ' reuse the instance already in Trésorerie.
        If Trésorerie.PortefeuilleCourant Is Nothing Then Trésorerie.PortefeuilleCourant = New PortefeuilleExcedent(BaseDeDonnees.RecupererDonneesBase("SELECT * FROM PORTEFEUILLE_SOLUTION", AccesModules.ListeModule.ModuleReleve.BDD(), True, Nothing, -1, Nothing, Nothing))

        ' Reset so that the loop below recomputes the largest capital among the charted deposits.
        decDatMax = 0

        decFonds = Trésorerie.PortefeuilleCourant.Encours

        ' Sorts current rows by ascending opening date with no row filter, so the numbered point
        ' labels follow chronological order.
        dvDatSorted = New DataView(Trésorerie.DataViewHistoriqueDAT.Table, "", "DATE_OUVERTURE ASC", DataViewRowState.CurrentRows)

        ' Running number put in front of each deposit label, so two deposits of the same type
        ' still get distinct arguments.
        Dim lignes As Integer = 0
        ' Points are cleared first because each call adds them again; without this, repeated loads
        ' would pile up duplicates.
        ChartControlDAT.Series(0).Points.Clear()
        ChartControlDAT.Series(1).Points.Clear()
        ChartControlEncoursTotal.Series(0).Points.Clear()
        ChartControlEncourFondPlacement.Series(0).Points.Clear()
        ChartControlEncourFondPlacement.Series(1).Points.Clear()
        ChartControlEncourFondPlacement.Series(2).Points.Clear()

        ' Both flags are computed before any group filter, so a group that has no deposit or fund
        ' of its own still shows the table layout with empty charts.
        blnNoDAT = dvDatSorted.Count = 0
        TableLayoutPanelDAT.Visible = Not blnNoDAT
        lblAucunDepot.Visible = blnNoDAT
        blnNoSicav = Trésorerie.PortefeuilleCourant.ListeSolutionDePlacement.Count = 0
        TableLayoutPanelSicav.Visible = Not blnNoSicav
        lblAucuneSICAV.Visible = blnNoSicav

        For Each drvDepot As DataRowView In dvDatSorted
            ' ID_GROUPE is turned into a string and compared with the Integer, which relies on VB
            ' implicit conversion.
            If intGroupCourant = -1 OrElse TransformeCStr(drvDepot("ID_GROUPE"), False, True) = intGroupCourant Then
                ' The total counts only open deposits whose opening date has already passed, and
                ' each capital is rounded to 2 decimals before it is added. Open deposits opened
                ' in the future are still charted below but stay out of this total.
                If drvDepot("DATE_CLOS") Is DBNull.Value AndAlso TransformeCDateTime(drvDepot("DATE_OUVERTURE")) <= Now Then decDAT += Math.Round(TransformeCDec(drvDepot("CAPITAL"), Decimal.Zero), 2)

                If drvDepot("DATE_CLOS") Is DBNull.Value Then
                    ' Share of the capital matching the elapsed part of the term. Example: opened
                    ' 30 days ago on a 120-day term with 10000 capital gives 30 / 120 * 10000 =
                    ' 2500. The division is floating point and the result is rounded to Integer.
                    ' If the closure date equals the opening date, the term counts as elapsed and
                    ' the whole capital is used.
                    Dim dureeTerme As Long = DateDiff(DateInterval.Day, TransformeCDateTime(drvDepot("DATE_OUVERTURE")), TransformeCDateTime(drvDepot("DATE_CLOTURE")))
                    ' Nothing clamps the ratio. At 150 days into a 120-day term with 10000 capital
                    ' the value is 12500, and a future opening date gives a negative value.
                    Dim jourNonEcoule As Integer = If(dureeTerme = 0, TransformeCDec(drvDepot("CAPITAL"), Decimal.Zero), DateDiff(DateInterval.Day, TransformeCDateTime(drvDepot("DATE_OUVERTURE")), Now) / dureeTerme * TransformeCDec(drvDepot("CAPITAL"), Decimal.Zero))

                    ' Series 0 holds the elapsed share and series 1 the full capital, under the
                    ' same argument, so the two bars pair up for each deposit.
                    ChartControlDAT.Series(0).Points.Add(New SeriesPoint(lignes & " - " & TransformeCStr(drvDepot("TYPE_DEPOT"), False, True), New Object() {jourNonEcoule}))
                    ChartControlDAT.Series(1).Points.Add(New SeriesPoint(lignes & " - " & TransformeCStr(drvDepot("TYPE_DEPOT"), False, True), New Object() {TransformeCDec(drvDepot("CAPITAL"), Decimal.Zero)}))
                    ' Deposit ids are appended in the same order as the points are added.
                    lstIdDAT.Add(drvDepot("ID"))
                    ' Starts from 0, so negative or zero capitals never set the maximum.
                    If TransformeCDec(drvDepot("CAPITAL"), Decimal.Zero) > decDatMax Then decDatMax = TransformeCDec(drvDepot("CAPITAL"), Decimal.Zero)
                    lignes += 1
                End If
            End If
        Next

        ' The totals pie always has exactly two slices: funds first, then deposits.
        ChartControlEncoursTotal.Series(0).Points.Add(New SeriesPoint("Fonds de placement", New Object() {decFonds}))
        ChartControlEncoursTotal.Series(0).Points.Add(New SeriesPoint("Dépôts à terme", New Object() {decDAT}))

        ChartControlEncoursTotal.Titles(0).Text = "Total : " & FormaterMontant(decDAT + decFonds, 2) & " EUR"

        ' Running sums used only for the titles of the three fund pies.
        Dim decTotalFondsPlacement As Decimal = 0
        Dim decTotalQte As Decimal = 0
        Dim decTotalPrixUnit As Decimal = 0
        For Each sop As SolutionPlacement In Trésorerie.PortefeuilleCourant.ListeSolutionDePlacement
            If intGroupCourant = -1 OrElse sop.IdGroupe = intGroupCourant Then
                ' Market value is unit price times units held. For example, 105.5 × 20 gives 2110.
                decTotalFondsPlacement += sop.Prix * sop.NbDispo
                decTotalQte += sop.NbDispo
                decTotalPrixUnit += sop.Prix

                ' The three series share the fund name as argument. Which of them is visible is
                ' decided later by LoadEncoursFondPlacement.
                ChartControlEncourFondPlacement.Series(0).Points.Add(New SeriesPoint(sop.Name, New Object() {sop.Prix * sop.NbDispo}))
                ChartControlEncourFondPlacement.Series(1).Points.Add(New SeriesPoint(sop.Name, New Object() {sop.NbDispo}))
                ChartControlEncourFondPlacement.Series(2).Points.Add(New SeriesPoint(sop.Name, New Object() {sop.Prix}))
            End If
        Next

        ' Trims the title list down to its last entry and puts the new total in front of it, so a
        ' view never holds more than two titles. Trace: starting with no titles, the first call
        ' leaves [T1], the second [T2, T1], the third [T3, T1]; whatever title sits last stays.
        Dim seriesView = CType(ChartControlEncourFondPlacement.Series(0).View, PieSeriesView)
        Dim myTitle = New SeriesTitle()
        myTitle.Text = "Total : " & FormaterMontant(decTotalFondsPlacement, 2) & " €"
        myTitle.Dock = ChartTitleDockStyle.Bottom
        While seriesView.Titles.Count > 1
            seriesView.Titles.RemoveAt(0)
        End While
        seriesView.Titles.Insert(0, myTitle)

        seriesView = CType(ChartControlEncourFondPlacement.Series(1).View, PieSeriesView)
        myTitle = New SeriesTitle()
        ' Quantities are formatted with 0 decimals and no currency.
        myTitle.Text = "Total : " & FormaterMontant(decTotalQte, 0)
        myTitle.Dock = ChartTitleDockStyle.Bottom
        While seriesView.Titles.Count > 1
            seriesView.Titles.RemoveAt(0)
        End While
        seriesView.Titles.Insert(0, myTitle)

        seriesView = CType(ChartControlEncourFondPlacement.Series(2).View, PieSeriesView)
        myTitle = New SeriesTitle()
        ' The total of unit prices is a plain sum of each fund's price, with no weighting by
        ' units.
        myTitle.Text = "Total : " & FormaterMontant(decTotalPrixUnit, 2) & " €"
        myTitle.Dock = ChartTitleDockStyle.Bottom
        While seriesView.Titles.Count > 1
            seriesView.Titles.RemoveAt(0)
        End While
        seriesView.Titles.Insert(0, myTitle)

        Dim serieTemplate As Series = If(ChartControlEvolutionSicav.Series.Count > 0, ChartControlEvolutionSicav.Series(0), Nothing)
        ' Clearing all series makes reloads start empty. The collection is then filled in fund
        ' order: n price lines, then n hidden amount lines, then n hidden quantity lines.
        ChartControlEvolutionSicav.Series.Clear()
        ' Incremented only in the price loop, so it ends up equal to the number of price series at
        ' the front of the collection.
        intNbSeriesEvolutionSicav = 0

        For Each sop In Trésorerie.PortefeuilleCourant.ListeSolutionDePlacement
            If intGroupCourant = -1 OrElse sop.IdGroupe = intGroupCourant Then
                ' One query per fund, with the fund id concatenated into the SQL text.
                Dim dt As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT DATE_UPD,PRIX FROM HISTORIQUE_PORTEFEUILLE WHERE ID_SICAV = " & sop.Id & " ORDER BY DATE_UPD ASC", AccesModules.ListeModule.ModuleReleve.BDD(), True, Nothing, -1, Nothing, Nothing)

                Dim serieCourante As New Series(sop.Name, ViewType.Line)
                Dim lineView As New LineSeriesView()
                lineView.LineMarkerOptions.Visible = False
                serieCourante.View = lineView
                serieCourante.Label.LineVisible = False
                serieCourante.Label.Visible = False

                Dim list As New List(Of SeriesPoint)
                Dim lastPrix As Decimal = 0
                ' Nothing is Date.MinValue here. With no history rows it differs from today, so
                ' the series gets a single point for today at price 0.
                Dim lastDate As Date = Nothing

                For Each dr As DataRow In dt.Rows
                    list.Add(New SeriesPoint(TransformeCDateTime(dr("DATE_UPD")).ToShortDateString, New Object() {dr("PRIX")}))
                    lastPrix = TransformeCDec(dr("PRIX"), Decimal.Zero)
                    lastDate = TransformeCDateTime(dr("DATE_UPD"))
                Next

                ' Extends the line to today with the last known price when the latest row is from
                ' an earlier day. For example, a last row three days ago at 102.3 adds a point
                ' today at 102.3. Days are compared as short date strings.
                If lastDate.ToShortDateString <> Now.ToShortDateString Then list.Add(New SeriesPoint(Now.ToShortDateString, New Double() {lastPrix}))

                serieCourante.Points.AddRange(list.ToArray)
                intNbSeriesEvolutionSicav += 1
                ChartControlEvolutionSicav.Series.Add(serieCourante)
            End If
        Next

        ' Builds the cumulative invested amount per fund: each row adds units × price, and a
        ' "Rachat" row subtracts it.
        For Each sop In Trésorerie.PortefeuilleCourant.ListeSolutionDePlacement
            If intGroupCourant = -1 OrElse sop.IdGroupe = intGroupCourant Then
                Dim dt As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT DATE_ENTREE,NB_ACHAT,PRIX,TYPE_OPE FROM HISTO_SICAV WHERE ID_SICAV = " & sop.Id & " ORDER BY DATE_ENTREE ASC", AccesModules.ListeModule.ModuleReleve.BDD(), True, Nothing, -1, Nothing, Nothing)

                Dim list As New List(Of SeriesPoint)
                Dim lastPrix As Decimal = 0
                Dim lastDate As Date = Nothing

                Dim serieCourante As New Series(sop.Name, ViewType.Line)
                Dim lineView As New LineSeriesView()
                lineView.LineMarkerOptions.Visible = False
                serieCourante.View = lineView
                serieCourante.Label.LineVisible = False
                serieCourante.Label.Visible = False

                For Each dr As DataRow In dt.Rows
                    ' The point value is the running total after this row, which equals the value
                    ' lastPrix takes on the next line. Example: a purchase of 10 at 100 gives
                    ' 1000, then a Rachat of 4 at 110 gives 1000 − 440 = 560. Here lastPrix holds
                    ' an amount, not a price.
                    list.Add(New SeriesPoint(TransformeCDateTime(dr("DATE_ENTREE")).ToShortDateString, New Double() {(lastPrix + (TransformeCInt(dr("NB_ACHAT"), Decimal.Zero) * TransformeCDec(dr("PRIX"), Decimal.Zero) * If(TransformeCStr(dr("TYPE_OPE"), False, True) = "Rachat", -1, 1)))}))
                    lastPrix = lastPrix + ((TransformeCInt(dr("NB_ACHAT"), Decimal.Zero) * TransformeCDec(dr("PRIX"), Decimal.Zero) * If(TransformeCStr(dr("TYPE_OPE"), False, True) = "Rachat", -1, 1)))
                    lastDate = TransformeCDateTime(dr("DATE_ENTREE"))
                Next

                If lastDate.ToShortDateString <> Now.ToShortDateString Then list.Add(New SeriesPoint(Now.ToShortDateString, New Double() {lastPrix}))

                serieCourante.Points.AddRange(list.ToArray)
                ' Added hidden; only the price lines are visible after loading.
                serieCourante.Visible = False
                ChartControlEvolutionSicav.Series.Add(serieCourante)
            End If
        Next

        ' Same pattern as the amount series, but it accumulates units. Example: buying 10 and then
        ' a Rachat of 4 gives points at 10 and 6.
        For Each sop In Trésorerie.PortefeuilleCourant.ListeSolutionDePlacement
            If intGroupCourant = -1 OrElse sop.IdGroupe = intGroupCourant Then
                Dim dt As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT DATE_ENTREE,NB_ACHAT,TYPE_OPE FROM HISTO_SICAV WHERE ID_SICAV = " & sop.Id & " ORDER BY DATE_ENTREE ASC", AccesModules.ListeModule.ModuleReleve.BDD(), True, Nothing, -1, Nothing, Nothing)

                Dim list As New List(Of SeriesPoint)
                Dim lastQte As Integer = 0
                Dim lastDate As Date = Nothing

                Dim serieCourante As New Series(sop.Name, ViewType.Line)
                Dim lineView As New LineSeriesView()
                lineView.LineMarkerOptions.Visible = False
                serieCourante.View = lineView
                serieCourante.Label.LineVisible = False
                serieCourante.Label.Visible = False

                For Each dr As DataRow In dt.Rows
                    list.Add(New SeriesPoint(TransformeCDateTime(dr("DATE_ENTREE")).ToShortDateString, New Double() {(lastQte + (TransformeCInt(dr("NB_ACHAT"), Decimal.Zero) * If(TransformeCStr(dr("TYPE_OPE"), False, True) = "Rachat", -1, 1)))}))
                    lastQte = lastQte + (TransformeCInt(dr("NB_ACHAT"), Decimal.Zero) * If(TransformeCStr(dr("TYPE_OPE"), False, True) = "Rachat", -1, 1))
                    lastDate = TransformeCDateTime(dr("DATE_ENTREE"))
                Next

                If lastDate.ToShortDateString <> Now.ToShortDateString Then list.Add(New SeriesPoint(Now.ToShortDateString, New Double() {lastQte}))

                serieCourante.Points.AddRange(list.ToArray)
                serieCourante.Visible = False
                ChartControlEvolutionSicav.Series.Add(serieCourante)
            End If
        Next

        ' Runs only after every series exists, because these calls act on the series just built.
        LoadEncoursFondPlacement()
        LoadEvolutionEncoursFondPlacement()

        ' The resize handler is called directly with Nothing arguments to lay the charts out again
        ' after their content changes.
        FormReporting_Resize(Nothing, Nothing)
        ' Set last, so the flag is raised only once the whole load has gone through without an
        ' exception.
        blnEncoursLoad = True
    End Sub

    ''' <summary>
    ''' Shows one fund pie according to the combo selection: -1 or 1 shows the amount pie, 0 units,
    ''' 2 unit price, and 3 all three with only the amount pie in the legend. Any other index leaves
    ''' visibility unchanged, and hidden series keep their previous ShowInLegend value.
    ''' </summary>
    Public Sub LoadEncoursFondPlacement()
        Select Case ComboBoxEditPieComparerPar.SelectedIndex
            Case -1, 1
                ChartControlEncourFondPlacement.Series(0).Visible = True
                ChartControlEncourFondPlacement.Series(0).ShowInLegend = True
                ChartControlEncourFondPlacement.Series(1).Visible = False
                ChartControlEncourFondPlacement.Series(2).Visible = False
            Case 0
                ChartControlEncourFondPlacement.Series(0).Visible = False
                ChartControlEncourFondPlacement.Series(1).Visible = True
                ChartControlEncourFondPlacement.Series(1).ShowInLegend = True
                ChartControlEncourFondPlacement.Series(2).Visible = False
            Case 2
                ChartControlEncourFondPlacement.Series(0).Visible = False
                ChartControlEncourFondPlacement.Series(1).Visible = False
                ChartControlEncourFondPlacement.Series(2).Visible = True
                ChartControlEncourFondPlacement.Series(2).ShowInLegend = True
            ' With all three pies visible, the legend is kept on series 0 only, since all three
            ' share the same fund-name arguments.
            Case 3
                ChartControlEncourFondPlacement.Series(0).Visible = True
                ChartControlEncourFondPlacement.Series(0).ShowInLegend = True
                ChartControlEncourFondPlacement.Series(1).Visible = True
                ChartControlEncourFondPlacement.Series(1).ShowInLegend = False
                ChartControlEncourFondPlacement.Series(2).Visible = True
                ChartControlEncourFondPlacement.Series(2).ShowInLegend = False
        End Select
    End Sub

#End Region

#Region "Diagramme de Gannt"
#End Region

#Region "Commun"
#End Region

#Region "Groupe"
#End Region
End Class
