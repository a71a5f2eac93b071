' Fills two SEPA B2B direct-debit grids from database queries: one turns each mandate's schedule
' into pending debit rows up to a cut-off date, the other lists banks with their country name.
' Both methods follow the same pattern. They query into a DataTable, then append new rows to the
' DataTable behind the grid's DataView between BeginLoadData and EndLoadData while
' blnGrilleEnCoursDeChargement is raised. After that they either show the empty panel with a red
' status message, or restore focus on the row matching gintIdElementSelectionne and write a totals
' line to the status bar. gintIdElementSelectionne is read while filling and rewritten from the
' focused row afterwards, so the selection carries over between refreshes.
Imports TurboDLL.DLLTurboChorus
Imports TurboDLL
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI

Imports System.Drawing.Printing
Imports System.Environment
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraPrinting


Partial Module DataGrid1


    ''' <summary>
    ''' Builds the pending-debit list. It removes duplicate query rows by mandate key, then works
    ''' out for each mandate how many periodic debits fall between its last collection and the
    ''' cut-off month. It adds one grid row per debit with its own execution date. Rows are appended
    ''' to the grid's table, which is not cleared here.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridSDD_B2B_GENERATION_AUTOMATIQUE(Optional ByVal strRequeteSQL As String = Nothing)
        '******************************************************************************************************
        'But : Remplir un Datagrid à partir d'une requête SQL
        '******************************************************************************************************

        'Variables contenant les données à ajouter
        Dim dblTotaux() As Double = {0, 0}
        ' Running DD_NUM counter, reset to 0 below and incremented across all mandates, so
        ' generated rows are numbered 0, 1, 2 in order of creation.
        Dim intPositionColonne As Integer

        Dim tblResultatEuropeSql As DataTable
        Dim tblResultatSql As New DataTable

        Dim blnTroisiemeRowBloquee As Boolean

        ' Date de prélèvement
        Dim dtDate As DateTime

        Dim dobSelectedRow As Boolean = False

        Dim strEnteteOrdreEuro() As Object

        Dim strLibelleLigne As String

        ' Modif Bug 1516
        Dim dtDateEcheanceUsed, dtDateEcheanceAVP, dtDateLimite As DateTime
        Dim intRowSelected As Integer
        Dim drWorking As DataRow
        Dim intCounterMois As Integer
        Dim intCounterDataTable As Integer
        Dim intTotalIdeal As Integer
        Dim intTotalFinal As Integer
        Dim intMoisTotal As Integer
        Dim intPosition As Integer
        Dim blnAdd As Boolean

        Dim strSociete As String
        Dim tblSocieteSql As DataTable
        Dim dateDateBruteIdeale As DateTime
        Dim dateDateBruteNextAVP As DateTime
        Dim strNomSociete As String
        Dim intSocieteRowIndex As Integer
        Dim dvSocieteSql As DataView

        Dim drWorkNewGeneAuto As DataRow

        '****************
        'Remplir le datagrid avec les données demandées par strRequeteSQL
        '****************
        If strRequeteSQL <> Nothing Then
            ' Without a query, tblResultatSql stays an empty table with no rows, so nothing is
            ' generated below.
            tblResultatSql = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), True, Nothing, -1, Nothing, Nothing)

        End If

        'DO-930 Mise en place d'un regroupement sur la génération SDD Sur le nom du Mandat
        'On supprime les doublon: on duplique le datatable puis on le vide et on importe toutes les lignes sans doublons puis on réassigne le résultat au datatable de départ
        tblResultatEuropeSql = tblResultatSql.Copy
        ' Copy followed by Clear keeps the column schema, so ImportRow can take rows of the same
        ' shape.
        tblResultatEuropeSql.Clear()
        'On crée une liste de chaines de caractère qui est en fait la somme de: code destinatire+ Repere + IBAN, pour chaque ligne, on regarde si la liste contient déjà la chaine en question, si oui, on ignore la ligne sinon on l'importe et on ajoute la chaine dans la liste

        Dim lstRecupCodeDestRepereIban As New List(Of String)

        For Each drWorking In tblResultatSql.Rows
            ' The ### separator keeps keys distinct when text moves between fields, for example
            ' code "AB" with repère "C" versus code "A" with repère "BC".
            Dim strBuilderCodeDestRepereIban As New System.Text.StringBuilder
            strBuilderCodeDestRepereIban.Append(drWorking("DEST_CODE").ToString)
            strBuilderCodeDestRepereIban.Append("###")
            strBuilderCodeDestRepereIban.Append(drWorking("DEST_REPERE").ToString)
            strBuilderCodeDestRepereIban.Append("###")
            strBuilderCodeDestRepereIban.Append(drWorking("DOD_IBAN").ToString)
            Dim strCodeDestReperIban As String = strBuilderCodeDestRepereIban.ToString

            ' The first row met for a key is kept, so the query's ordering decides which duplicate
            ' survives; Contains scans the whole list, so the cost grows with the square of the
            ' row count.
            If Not lstRecupCodeDestRepereIban.Contains(strCodeDestReperIban) Then
                tblResultatEuropeSql.ImportRow(drWorking)
                lstRecupCodeDestRepereIban.Add(strCodeDestReperIban)
            End If
        Next
        tblResultatSql = tblResultatEuropeSql.Copy

        '---
        ' Modif bug 1516
        ' On calcule la date de prélèvement que l'on veut par rapport à la date du jour.

        ' Creation des filtres.
        ReDim strEnteteOrdreEuro(1)


        ' Element 0 of the search criteria holds the cut-off date used outside startup generation;
        ' this assignment replaces the array sized by the ReDim above.
        strEnteteOrdreEuro = RechercheRecupererElementRecherche()

        ' Generation only runs when the module-level DataTableGrid is set; this method does not
        ' assign it, and when it is Nothing the grid keeps only the rows it already had.
        If Not DataTableGrid Is Nothing Then


            ' Recupération des paramètres des filtres de la grid.
            If gblnFaireGenerationAutoAuDemarrage Then

                ' At startup the cut-off is one month from today, so debits falling in next month
                ' are produced.
                dtDateLimite = Today.AddMonths(1)

            Else

                ' CDate throws if the search element is not a valid date.
                dtDateLimite = CDate(strEnteteOrdreEuro(0))

            End If

            dtDateEcheanceUsed = Nothing
            dtDateEcheanceAVP = Nothing
            blnAdd = False

            ' Nothing assigned to an Integer or DateTime means 0 or DateTime.MinValue; the
            ' comparisons with Nothing below test for exactly those values.
            intCounterMois = Nothing
            intPositionColonne = Nothing

            tblSocieteSql = New DataTable

            strSociete = "SELECT Societe.SOC_NOM, Societe.SOC_CODE FROM Societe;"

            tblSocieteSql = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSociete, AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)

            dvSocieteSql = New DataView(tblSocieteSql)
            ' Sorting on SOC_CODE is required for the DataView.Find used later to get each
            ' mandate's company name.
            dvSocieteSql.Sort = "SOC_CODE"

            For Each drWorking In tblResultatSql.Rows

                blnAdd = False

                ' DEST_FIN_AVP is the optional end of the schedule; MinValue stands for no end
                ' date.
                If drWorking("DEST_FIN_AVP") IsNot DBNull.Value Then
                    dtDateEcheanceUsed = CDate(drWorking("DEST_FIN_AVP"))
                Else
                    dtDateEcheanceUsed = Nothing
                End If
                ' DEST_PREMIER_AVP anchors every computed date; CDate fails if it is null.
                dtDateEcheanceAVP = CDate(drWorking("DEST_PREMIER_AVP"))
                ' DEST_PERIODICITE is the number of months between two debits and divides every
                ' month span below.
                intPosition = CInt(drWorking("DEST_PERIODICITE"))
                ' A null or zero DEST_NB_AVP both give 0, meaning the number of debits is not
                ' limited by a count.
                If drWorking("DEST_NB_AVP") IsNot DBNull.Value Then
                    If CInt(drWorking("DEST_NB_AVP")) <> 0 Then
                        intTotalFinal = CInt(drWorking("DEST_NB_AVP"))
                    Else
                        intTotalFinal = Nothing
                    End If
                Else
                    intTotalFinal = Nothing
                End If

                If drWorking("DEST_TOP_DATE") IsNot DBNull.Value Then
                    dateDateBruteIdeale = CDate(drWorking("DEST_TOP_DATE"))

                    ' DEST_TOP_DATE is snapped back onto the schedule as whole periods since the
                    ' first date, truncated, times the period. Example: first 15 Jan, period 3,
                    ' top date 20 Aug gives 7 months, Fix(7/3)=2, so 6 months and 15 Jul.
                    dateDateBruteIdeale = dtDateEcheanceAVP.AddMonths((Fix(DateDiff(DateInterval.Month, dtDateEcheanceAVP, dateDateBruteIdeale) / intPosition) * intPosition))

                    ' A snapped date before the first debit is dropped, and the mandate is treated
                    ' as having nothing collected yet.
                    If dateDateBruteIdeale < dtDateEcheanceAVP Then
                        dateDateBruteIdeale = Nothing
                    End If

                Else
                    dateDateBruteIdeale = Nothing
                End If

                ' DateDiff in months counts calendar-month boundaries and ignores the day. A first
                ' debit in a later month than the cut-off gives a negative value and the mandate
                ' is skipped; only the sign of this value is used.
                intTotalIdeal = Fix(IIf(DateDiff(DateInterval.Month, dtDateEcheanceAVP, dtDateLimite) = 0, 1, DateDiff(DateInterval.Month, dtDateEcheanceAVP, dtDateLimite)))

                If intTotalIdeal < 0 Then
                    blnAdd = True
                End If

                'Si le prochain hypothétique prélèvement doit se passer avant la date du prochain prélèvement auto on passe.

                If dateDateBruteIdeale <> Nothing Then
                    ' If the last snapped debit is already in the cut-off month or later, nothing
                    ' new is due for this mandate.
                    If DateDiff(DateInterval.Month, dateDateBruteIdeale, dtDateLimite) <= 0 Then
                        blnAdd = True
                    End If
                End If

                'DEST_FIN_AVP OK
                If dtDateEcheanceUsed <> Nothing And blnAdd = False Then

                    If dateDateBruteIdeale <> Nothing Then
                        ' End date and last debit both known: intMoisTotal is the number of
                        ' scheduled debits up to the end date, intCounterDataTable how many are
                        ' already done, and intCounterMois the last loop index, so intCounterMois
                        ' + 1 rows are produced.
                        intMoisTotal = Fix(DateDiff(DateInterval.Month, dtDateEcheanceAVP, dtDateEcheanceUsed) / intPosition) + 1
                        intCounterDataTable = Fix(DateDiff(DateInterval.Month, dtDateEcheanceAVP, dateDateBruteIdeale) / intPosition) + 1
                        ' The minus one leaves out the last debit's own period. With last debit 15
                        ' Feb, period 1 and cut-off in April, Fix(2/1) - 1 = 1 gives two rows, for
                        ' March and April.
                        intCounterMois = Fix((DateDiff(DateInterval.Month, dateDateBruteIdeale, dtDateLimite)) / intPosition) - 1

                        ' Caps the index so done plus new debits does not exceed intMoisTotal.
                        ' With 6 scheduled and 5 done the index becomes 0, which gives a single
                        ' row. A negative index gives no row, because the For loop then does not
                        ' run.
                        If intCounterMois + intCounterDataTable > intMoisTotal - 1 Then
                            intCounterMois = intMoisTotal - intCounterDataTable - 1
                        End If
                    Else
                        ' Nothing collected yet, so the first debit itself is included. The index
                        ' is the number of whole periods from the first date to the cut-off,
                        ' capped at the periods up to the end date.
                        intCounterMois = Fix((DateDiff(DateInterval.Month, dtDateEcheanceAVP, dtDateLimite)) / intPosition)

                        If intCounterMois > Fix((DateDiff(DateInterval.Month, dtDateEcheanceAVP, dtDateEcheanceUsed)) / intPosition) Then
                            intCounterMois = Fix((DateDiff(DateInterval.Month, dtDateEcheanceAVP, dtDateEcheanceUsed)) / intPosition)
                        End If
                    End If

                End If

                ' Mandate with no end date and no count: only the cut-off limits the debits.
                If dtDateEcheanceUsed = Nothing And intTotalFinal = Nothing And blnAdd = False Then

                    If dateDateBruteIdeale <> Nothing Then
                        intCounterMois = Fix(DateDiff(DateInterval.Month, dateDateBruteIdeale, dtDateLimite) / intPosition) - 1
                    Else
                        ' Example: first 15 Jan, period 1, cut-off 10 Apr gives index 3, so four
                        ' rows dated 15 Jan, 15 Feb, 15 Mar and 15 Apr, since days are ignored.
                        intCounterMois = Fix(DateDiff(DateInterval.Month, dtDateEcheanceAVP, dtDateLimite) / intPosition)
                    End If

                End If

                'DEST_FIN_AVP ok il y'a un prochain avp sup
                If dtDateEcheanceUsed = Nothing And (intTotalFinal <> Nothing And intTotalFinal <> 0) And blnAdd = False Then

                    ' Fixed number of debits: same arithmetic as the end-date case, with
                    ' intTotalFinal as the total.
                    If dateDateBruteIdeale <> Nothing Then
                        intCounterDataTable = Fix(DateDiff(DateInterval.Month, dtDateEcheanceAVP, dateDateBruteIdeale) / intPosition) + 1
                        intCounterMois = Fix(DateDiff(DateInterval.Month, dateDateBruteIdeale, dtDateLimite) / intPosition) - 1

                        ' With 12 debits planned and 11 done, the index becomes 0, so only the
                        ' twelfth debit is added.
                        If intCounterMois + intCounterDataTable > intTotalFinal - 1 Then
                            intCounterMois = intTotalFinal - 1 - intCounterDataTable
                        End If

                    Else
                        ' Capped at intTotalFinal - 1 so that at most intTotalFinal rows are
                        ' produced from the first date.
                        intCounterMois = Fix(DateDiff(DateInterval.Month, dtDateEcheanceAVP, dtDateLimite) / intPosition)

                        If intCounterMois > intTotalFinal - 1 Then
                            intCounterMois = intTotalFinal - 1
                        End If
                    End If


                End If

                ' Recherche du prochain prélévement.

                blnTroisiemeRowBloquee = False


                ' The first generated debit is one period after the snapped last debit, or the
                ' first scheduled date when none was collected.
                If dateDateBruteIdeale <> Nothing Then
                    dateDateBruteNextAVP = dateDateBruteIdeale.AddMonths(intPosition)
                Else
                    dateDateBruteNextAVP = dtDateEcheanceAVP
                End If

                ' AddMonths clips to the month's last day, so a schedule on the 31st that drifted
                ' is set back. From 28 Feb with first day 31, next is 28 Mar, rebuilt as 31 Mar;
                ' shorter months keep their last day.
                If dateDateBruteNextAVP.Day <> dtDateEcheanceAVP.Day Then
                    dateDateBruteNextAVP = New DateTime((dateDateBruteNextAVP.Year), (dateDateBruteNextAVP.Month), Math.Min(DateTime.DaysInMonth(dateDateBruteNextAVP.Year, dateDateBruteNextAVP.Month), dtDateEcheanceAVP.Day))
                End If

                ' dtDate holds the execution date of the row being added and is recomputed from
                ' dateDateBruteNextAVP after each row, so clipping in one month does not carry
                ' into later months.
                dtDate = dateDateBruteNextAVP

                If Not blnAdd Then

                    strNomSociete = ""

                    intSocieteRowIndex = -1

                    ' An empty company table shows "Non disponible", while a code missing from a
                    ' non-empty table leaves the name empty.
                    If tblSocieteSql.Rows.Count <> 0 Then

                        intSocieteRowIndex = dvSocieteSql.Find(drWorking("SOC_CODE"))

                        If intSocieteRowIndex <> -1 Then
                            strNomSociete = dvSocieteSql(intSocieteRowIndex)("SOC_NOM")
                        End If
                    Else
                        strNomSociete = "Non disponible"
                    End If

                    TryCast(gcFrame2SDD_B2BGeneAuto.DataSource, DataView).Table.BeginLoadData()

                    ' On passe le blnGrilleEnCoursDeChargement = true on modifie le fonctionnement de refresh de la grille account.RefocusedRow est appellé à chaque sélection de ligne ce qui ralentit l'affichage
                    blnGrilleEnCoursDeChargement = True

                    ' One row per due debit. The loop reuses intCounterDataTable, whose earlier
                    ' count of debits already done is no longer needed at this point.
                    For intCounterDataTable = 0 To intCounterMois

                        drWorkNewGeneAuto = TryCast(gcFrame2SDD_B2BGeneAuto.DataSource, DataView).Table.NewRow

                        dblTotaux(0) = dblTotaux(0) + 1

                        ' DD_NUM comes from the running counter, not from the database, so it only
                        ' identifies the row within this fill.
                        drWorkNewGeneAuto("DD_NUM") = intPositionColonne

                        drWorkNewGeneAuto("IMAGE") = 0

                        drWorkNewGeneAuto("SOC_NOM") = strNomSociete

                        drWorkNewGeneAuto("DEST_CODE") = drWorking("DEST_CODE")
                        drWorkNewGeneAuto("DD_RS") = drWorking("DEST_RS")
                        drWorkNewGeneAuto("DD_EXECUTION") = dtDate
                        drWorkNewGeneAuto("DD_MONTANT") = drWorking("DEST_MONTANT")
                        drWorkNewGeneAuto("DD_REPERE") = drWorking("DEST_REPERE")
                        drWorkNewGeneAuto("DD_AGENCE") = drWorking("DOD_AGENCE")
                        ' The grid shows the IBAN formatted by GeneralFormaterIbanBban, while
                        ' DD_IBAN keeps the raw value.
                        drWorkNewGeneAuto("DD_IBAN_FORMAT") = GeneralFormaterIbanBban(CStr(drWorking("DOD_IBAN")), 1, "FR")
                        drWorkNewGeneAuto("DD_IBAN") = drWorking("DOD_IBAN")
                        drWorkNewGeneAuto("ID_DEST") = drWorking("ID_DEST")
                        drWorkNewGeneAuto("DD_AD1") = drWorking("DEST_AD1")
                        drWorkNewGeneAuto("DD_AD2") = drWorking("DEST_AD2")
                        drWorkNewGeneAuto("SOC_CODE") = drWorking("SOC_CODE")
                        drWorkNewGeneAuto("DOD_CODE") = drWorking("DOD_CODE")
                        drWorkNewGeneAuto("DD_DEST_MAIL") = drWorking("DEST_MAIL")
                        drWorkNewGeneAuto("DD_DEST_REF") = drWorking("DEST_REF")
                        drWorkNewGeneAuto("DD_REF_ID") = drWorking("DEST_REF_ID")
                        drWorkNewGeneAuto("DD_BQE_NOM") = drWorking("BQE_NOM")
                        drWorkNewGeneAuto("DD_DEST_CODEPAYS") = drWorking("DEST_CODEPAYS")
                        drWorkNewGeneAuto("DD_RI") = drWorking("DEST_RI")
                        drWorkNewGeneAuto("DD_BQE_BIC") = drWorking("BQE_BIC")
                        drWorkNewGeneAuto("DD_BQE_CODEPAYS") = drWorking("BQE_CODEPAYS")
                        drWorkNewGeneAuto("ID_BANQUE") = drWorking("ID_BANQUE")
                        drWorkNewGeneAuto("DD_ECO") = drWorking("DEST_ECO")
                        drWorkNewGeneAuto("DD_CODEPAYS_BDF") = drWorking("DEST_CODEPAYS_BDF")
                        drWorkNewGeneAuto("DD_MANDAT_REF") = drWorking("MANDAT_REF")
                        drWorkNewGeneAuto("DD_ETAT_MANDAT") = drWorking("ETAT_MANDAT")
                        drWorkNewGeneAuto("DD_MANDAT_DATE_SIGN") = drWorking("MANDAT_DATE_SIGN")
                        drWorkNewGeneAuto("DD_DEST_TYPE_JURIDIQUE") = drWorking("DEST_TYPE_JURIDIQUE")
                        drWorkNewGeneAuto("DD_MIGRATION") = drWorking("MIGRATION")
                        drWorkNewGeneAuto("DD_MIGRATION_EFFECTUEE") = drWorking("MIGRATION_EFFECTUEE")
                        drWorkNewGeneAuto("MANDAT_ICS") = drWorking("MANDAT_ICS")

                        ' The mandate amount is added once per generated debit; CDbl fails on a
                        ' null amount.
                        dblTotaux(1) = dblTotaux(1) + CDbl(drWorking("DEST_MONTANT"))

                        intPositionColonne = intPositionColonne + 1

                        TryCast(gcFrame2SDD_B2BGeneAuto.DataSource, DataView).Table.Rows.Add(drWorkNewGeneAuto)

                        ' After row i the next date is dateDateBruteNextAVP plus (i + 1) periods,
                        ' counted from that fixed base rather than from the previous date, e.g. 31
                        ' Mar, 30 Apr, 31 May for a monthly schedule.
                        dtDate = dateDateBruteNextAVP.AddMonths(intPosition * (intCounterDataTable + 1))

                        ' Remembers the table index of the row whose DD_NUM equals the previously
                        ' selected number, so it can be focused after the fill.
                        If CInt(drWorkNewGeneAuto("DD_NUM")) = gintIdElementSelectionne Then
                            intRowSelected = TryCast(gcFrame2SDD_B2BGeneAuto.DataSource, DataView).Table.Rows.IndexOf(drWorkNewGeneAuto)
                            dobSelectedRow = True
                        End If
                    Next

                End If

            Next drWorking

            ' On re set le flag qui permet de modifier le fonctionnement de refresh de la grille account.
            ' RefocusedRow est appellé à chaque sélection de ligne ce qui ralentit l'affichage du total
            TryCast(gcFrame2SDD_B2BGeneAuto.DataSource, DataView).Table.EndLoadData()
            blnGrilleEnCoursDeChargement = False

        End If

        ''
        If TryCast(gcFrame2SDD_B2BGeneAuto.DataSource, DataView).Table.Rows.Count = 0 Then
            ' Empty grid: the panel is shown, the selection is reset, remise creation is disabled
            ' and the status bar turns red before returning.
            DataGridAfficherPanelAucunElements(True, gcFrame2SDD_B2BGeneAuto, "Aucun élément sélectionné.", True)

            gintIdElementSelectionne = -1
            '
            Toolbar1.ToolbarActiverBouton("CREER_REMISE", False)
            '
            StatusBar.StatusBarChangerTexte(Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)
            '
            Exit Sub
        End If

        DataGridAfficherPanelAucunElements(False, gcFrame2SDD_B2BGeneAuto, "Aucun élément sélectionné.", True)

        ''
        If gintIdElementSelectionne = -1 Then
            ' With no previous selection the first visible row gets focus; if the previous number
            ' was not regenerated, focus stays where the grid put it.
            DataGridSelectionnerPremiereLigneVisible(gvFrame2SDD_B2BGeneAuto)
        Else
            If dobSelectedRow Then
                ' GetRowHandle converts the data source index into the view's row handle, which
                ' can differ when the view is sorted or grouped.
                gvFrame2SDD_B2BGeneAuto.FocusedRowHandle = gvFrame2SDD_B2BGeneAuto.GetRowHandle(intRowSelected)
                gvFrame2SDD_B2BGeneAuto.SelectRow(gvFrame2SDD_B2BGeneAuto.GetRowHandle(intRowSelected))
            End If

        End If

        ' The selection number is refreshed from the focused row so that the next fill can restore
        ' it.
        gintIdElementSelectionne = gvFrame2SDD_B2BGeneAuto.GetFocusedRowCellValue("DD_NUM")

        strLibelleLigne = CStr(dblTotaux(0)) & " " & Traduire("prélèvement(s) SEPA en attente pour un montant total de") & " " & _
                          FormaterMontant(dblTotaux(1), 2) & " EUR. "
        '
        '
        If gblnAfficherEquivalent = True Then
            ' The euro total times ValeurEuro gives the franc equivalent, shown when
            ' gblnAfficherEquivalent is set.
            strLibelleLigne = strLibelleLigne & Traduire("Equivalent à") & " " & FormaterMontant((dblTotaux(1) * ValeurEuro), 2) & " FRF."
        End If
        '
        ''
        StatusBar.StatusBarChangerTexte(strLibelleLigne, Brushes.Black, Nothing, False, False)

    End Sub


    ''' <summary>
    ''' Lists banks and adds each bank's country label from the country table. It then restores the
    ''' selection by ID_BANQUE and writes the bank count. Finally it enables PREPARER_REMISE and
    ''' refreshes the detail through DetailMAJDetail.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridSDD_B2B_BANQUE(Optional ByVal strRequeteSQL As String = Nothing)
        '******************************************************************************************************
        'But : Remplir un Datagrid à partir d'une requête SQL
        '******************************************************************************************************

        'Variables contenant les données à ajouter
        Dim drDataRow, drDataPays As DataRow
        Dim dblTotaux() As Double = {0, 0}
        Dim strLibelleTotaux As String

        Dim intRowSelected As Integer
        Dim boolFind As Boolean = False

        Dim tblResultatSqlPaysSql As DataTable
        Dim dvPaysSql As DataView
        Dim intPaysPosition As Integer

        intRowSelected = -1

        '****************
        'Remplir le datagrid avec les données demandées par strRequeteSQL
        '****************
        If strRequeteSQL = Nothing Then
            ' The default query keeps only banks with a non-empty, non-null BIC, ordered by name.
            strRequeteSQL = "SELECT * FROM BANQUE WHERE BANQUE.BQE_BIC<>"""" AND Not BANQUE.BQE_BIC IS NULL ORDER BY BANQUE.BQE_NOM;"
        End If

        If strRequeteSQL = Nothing Then
            '
            DataTableGrid = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), True, Nothing, -1, Nothing, Nothing)
        Else

            'Executer une requête SQL. On recupere une datatable de résultat
            DataTableGrid = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), True, Nothing, -1, Nothing, Nothing)

        End If


        strRequeteSQL = "SELECT * FROM CODE_PAYS;"
        ' Country labels come from the BPEURO database rather than from the module's own database.
        tblResultatSqlPaysSql = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, TurboDLL.BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)

        dvPaysSql = New DataView(tblResultatSqlPaysSql)
        ' Sorted on FOR_CODE so that Find can match each bank's BQE_CODEPAYS.
        dvPaysSql.Sort = "FOR_CODE"

        If Not DataTableGrid Is Nothing Then
            'Début chargement
            TryCast(gcFrame2SDD_B2BBanques.DataSource, DataView).Table.BeginLoadData()
            blnGrilleEnCoursDeChargement = True
            'Ajouter les données
            For Each drDataRow In DataTableGrid.Rows
                '
                drDataPays = TryCast(gcFrame2SDD_B2BBanques.DataSource, DataView).Table.NewRow

                drDataPays("ID_BANQUE") = drDataRow("ID_BANQUE")

                drDataPays("IMAGE") = 0

                drDataPays("BQE_NOM") = drDataRow("BQE_NOM")

                drDataPays("BQE_CODEPAYS") = drDataRow("BQE_CODEPAYS")

                drDataPays("BQE_BIC") = drDataRow("BQE_BIC")

                intPaysPosition = dvPaysSql.Find(drDataRow("BQE_CODEPAYS"))

                ' An unknown country code leaves BQE_PAYS at its column default.
                If intPaysPosition <> -1 Then
                    drDataPays("BQE_PAYS") = dvPaysSql(intPaysPosition)("FOR_LIBELLE")
                End If

                TryCast(gcFrame2SDD_B2BBanques.DataSource, DataView).Table.Rows.Add(drDataPays)
                '
                If CInt(drDataPays("ID_BANQUE")) = gintIdElementSelectionne Then
                    ' Index of the previously selected bank in the grid's table, turned into a row
                    ' handle after loading.
                    intRowSelected = TryCast(gcFrame2SDD_B2BBanques.DataSource, DataView).Table.Rows.IndexOf(drDataPays)
                    boolFind = True
                End If

            Next

            'Fin chargement
            TryCast(gcFrame2SDD_B2BBanques.DataSource, DataView).Table.EndLoadData()
            blnGrilleEnCoursDeChargement = False
        End If
        ''
        If TryCast(gcFrame2SDD_B2BBanques.DataSource, DataView).Table.Rows.Count = 0 Then
            ' No bank rows: the empty panel and a red message are shown, and the method returns
            ' before PREPARER_REMISE is enabled or the detail is refreshed.
            DataGridAfficherPanelAucunElements(True, gcFrame2SDD_B2BBanques, "Aucun élément sélectionné.", True)

            gintIdElementSelectionne = -1
            '
            StatusBar.StatusBarChangerTexte(Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)
            '
            Exit Sub
        End If

        DataGridAfficherPanelAucunElements(False, gcFrame2SDD_B2BBanques, "Aucun élément sélectionné.", True)

        ''
        If gintIdElementSelectionne = -1 Then
            DataGridSelectionnerPremiereLigneVisible(gvFrame2SDD_B2BBanques)
        Else
            If boolFind = True Then
                gvFrame2SDD_B2BBanques.FocusedRowHandle = gvFrame2SDD_B2BBanques.GetRowHandle(intRowSelected)
                gvFrame2SDD_B2BBanques.SelectRow(gvFrame2SDD_B2BBanques.GetRowHandle(intRowSelected))
            End If

        End If

        '
        gintIdElementSelectionne = gvFrame2SDD_B2BBanques.GetFocusedRowCellValue("ID_BANQUE")

        ' The count is read from DataViewGrid's table, not from the banks grid's data source.
        strLibelleTotaux = CStr(DataViewGrid.Table.Rows.Count) & " " & Traduire("banque(s).")
        '
        'Changer libellé status bar
        StatusBar.StatusBarChangerTexte(strLibelleTotaux, Brushes.Black, Nothing, False, False)

        ' Activer le bouton pour permettre le passage d'un ordre
        Toolbar1.ToolbarActiverBouton("PREPARER_REMISE", True)

        ' Runs after the focus is set, so the detail reflects the bank selected above.
        DetailMAJDetail()

    End Sub
End Module
