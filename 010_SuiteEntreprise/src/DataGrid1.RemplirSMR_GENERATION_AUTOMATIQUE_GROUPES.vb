' Two routines fill DevExpress grids whose data source is a DataView, by appending rows to its
' underlying table. The first turns recurring payment-request schedules into one grid row per due
' date, up to a cutoff date. The second copies group rows across one for one. Each routine takes
' an optional SQL query that it runs against the ModuleSEPAmailRUBIS database. Both add rows
' between BeginLoadData and EndLoadData, give each row a running DRE_NUM, and focus the row whose
' DRE_NUM matches gintIdElementSelectionne. They then show the row count and amount total in the
' status bar, or show the empty panel when the table has no rows.
Imports TurboDLL
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.AccesModules
Imports TurboDLL.General
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

Partial Module DataGrid1

    ''' <summary>
    ''' For each schedule row, the routine works out lngNumTraite, the last index of the generation
    ''' loop, so lngNumTraite + 1 dated rows are added. It uses DEST_PREMIER_DRE as the anchor and
    ''' DEST_PERIODICITE as a step in months. It starts after the last executed date DEST_TOP_DATE
    ''' when there is one. The run is capped by the end date DEST_FIN_DRE or by the count
    ''' DEST_NB_DRE, and it stops at the cutoff datDernierDREATraiter.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridSMR_GENERATION_AUTOMATIQUE(Optional ByVal strRequeteSQL As String = Nothing)

        Dim strStatusBar As String
        ' Index 0 counts the generated rows and index 1 sums their amounts; both feed the status
        ' bar text at the end.
        Dim dblTabTotal() As Double = {0, 0}
        Dim lngIncr As Integer = 0
        Dim drLigne As DataRow
        Dim datDateRemisePrevue As DateTime
        Dim lngNumTraite As Integer
        Dim lngNumLigneSelectionnee As Integer
        Dim blnLigneSelectionnee As Boolean
        Dim objTab(1) As Object
        Dim dtTraite As New DataTable

        Dim lngPeriodicite As Integer
        Dim strSql As String
        Dim dtSociete As DataTable
        Dim intPremier As Integer
        Dim intDernier As Integer
        Dim dtDateDernierDRE, dtDateFinExecution As Date
        Dim dtDatePremierDRE As DateTime
        Dim intPeriodesentrePremierDREtFinExecution As Integer
        Dim datDernierDREATraiter As DateTime

        Dim lngNbDre As Integer
        Dim datExecution As DateTime
        Dim bImportationExpiree As Boolean
        Dim dvSociete As DataView
        Dim strSoc_Nom As String
        Dim intIndex As Integer

        ' Users cannot quickly hide columns of this view from the column header menu.
        gvFrame2SMRGeneAuto.OptionsCustomization.AllowQuickHideColumns = False

        Dim bTrouvé As Boolean = False

        '------------------------------------------------------------
        'Recherche de la ligne sélectionnée
        '------------------------------------------------------------
        Dim bLigneTrouve As Boolean

        Dim lngNumLigneAncienneSelection As Integer

        ' In VB a string compared with Nothing is compared as an empty string, so both Nothing and
        ' "" skip the query. dtTraite then stays an empty table, and the loop adds no rows.
        If strRequeteSQL <> Nothing Then
            dtTraite = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, ListeModule.ModuleSEPAmailRUBIS.BDD, True)
        End If

        ' Element 0 of the search result becomes the cutoff date when generation is not running at
        ' startup.
        objTab = RechercheRecupererElementRecherche()

        If Not dtTraite Is Nothing Then

            'Boucle sur tous les enregistrements de la datatable,
            'qui correspond à la requete SQL
            'A CHAQUE INTERATION on va créer autant de DRE qu'il faut
            '(en fonction de la périodicité)

            If gblnFaireGenerationAutoAuDemarrage Then
                'date de récupération = date du jour + 1 mois
                datDernierDREATraiter = Today.AddMonths(1)
            Else
                ' Every date generated below must fall before this cutoff, at month granularity.
                datDernierDREATraiter = objTab(0)
            End If

            ' This value is not reassigned in this routine, so the later comparison only tells a
            ' real top date apart from the default empty date.
            dtDateDernierDRE = New Date

            bImportationExpiree = False
            lngNumTraite = 0
            ' This is a running counter over all schedules, so DRE_NUM values in one fill start at
            ' 0 and never repeat.
            lngNumLigneAncienneSelection = 0

            dtSociete = New DataTable

            strSql = "SELECT Societe.SOC_NOM, Societe.SOC_CODE " & _
                     "FROM Societe;"

            ' The company names are loaded once before the loop instead of once per schedule.
            dtSociete = BaseDeDonnees.RecupererDonneesBase(strSql, ListeModule.ModuleSociete.BDD, True)

            dvSociete = New DataView(dtSociete)
            ' DataView.Find at the lookup below searches on the sort key, so this sort on SOC_CODE
            ' is required for it to work.
            dvSociete.Sort = "SOC_CODE"

            For Each drLigne In dtTraite.Rows
                ' Expiry is decided separately for each schedule.
                bImportationExpiree = False
                If drLigne("DEST_FIN_DRE") IsNot DBNull.Value Then
                    dtDateFinExecution = drLigne("DEST_FIN_DRE")
                Else
                    ' An empty end date becomes the default DateTime, and comparisons with New
                    ' Date below treat that value as "no end date".
                    dtDateFinExecution = New DateTime
                End If

                dtDatePremierDRE = drLigne("DEST_PREMIER_DRE")

                lngPeriodicite = drLigne("DEST_PERIODICITE")

                ' A null or zero count both give 0, which means "no count limit" in the branches
                ' below.
                If drLigne("DEST_NB_DRE") IsNot DBNull.Value Then
                    If CInt(drLigne("DEST_NB_DRE")) <> 0 Then
                        lngNbDre = drLigne("DEST_NB_DRE")
                    Else
                        lngNbDre = 0
                    End If
                Else
                    lngNbDre = 0
                End If

                If drLigne("DEST_TOP_DATE") IsNot DBNull.Value Then
                    datExecution = drLigne("DEST_TOP_DATE")
                    ' This snaps the top date down to the latest occurrence on the schedule. For
                    ' example, with a first date of 15 Jan, a period of 3 and a top date of 20
                    ' Aug, the month difference is 7. Then 7/3 is truncated to 2, times 3 gives 6,
                    ' and the result is 15 Jul.
                    datExecution = dtDatePremierDRE.AddMonths(Fix(DateDiff(DateInterval.Month, dtDatePremierDRE, datExecution) / lngPeriodicite) * lngPeriodicite)
                    ' A top date earlier than the first due date is treated as if there were no
                    ' top date.
                    If datExecution < dtDatePremierDRE Then
                        datExecution = New DateTime
                    End If
                Else
                    datExecution = New DateTime
                End If

                'condition pour valider l'importation du DRE
                'date de récupération-date de premiere date du dest >= périodicité
                If CInt(Fix(IIf(DateDiff(DateInterval.Month, dtDatePremierDRE, datDernierDREATraiter) = 0, 1, DateDiff(DateInterval.Month, dtDatePremierDRE, datDernierDREATraiter)))) < 0 Then
                    'importation expirée
                    bImportationExpiree = True
                End If

                'on ne génère pas automatiquement un DRE à partir d'une top date qui est la même date que le dernier DRE
                If datExecution <> dtDateDernierDRE Then
                    'importation expirée
                    If DateDiff(DateInterval.Month, datExecution, datDernierDREATraiter) <= 0 Then
                        ' This branch is reached when the cutoff is not at least one calendar
                        ' month after the snapped top date. For example, a top date of 15 Jul and
                        ' a cutoff of 30 Jul give 0, so nothing is generated. The earlier check
                        ' flags expiry only when the cutoff falls in a month before the first due
                        ' date; there, a zero difference counts as 1, so the same month still
                        ' passes.
                        bImportationExpiree = True
                    End If
                End If

                ' The end-date case: the number of rows is limited by how many occurrences fit
                ' between the first date and DEST_FIN_DRE.
                If dtDateFinExecution <> New Date And Not bImportationExpiree Then
                    'DEST_FIN_DRE n'est pas vide et importation non expirée
                    If datExecution <> New Date Then
                        'il y a une dernière topdate
                        intPeriodesentrePremierDREtFinExecution = Fix(DateDiff(DateInterval.Month, dtDatePremierDRE, dtDateFinExecution) / lngPeriodicite) + 1
                        ' This is the 1-based position of the snapped top date in the schedule;
                        ' for a first date of 15 Jan, a period of 3 and a top date of 15 Jul, it
                        ' is 3.
                        intPremier = Fix(DateDiff(DateInterval.Month, dtDatePremierDRE, datExecution) / lngPeriodicite) + 1

                        ' For a top date of 15 Jul, a cutoff of 15 Jan the next year and a period
                        ' of 3: 6/3 - 1 = 1. The loop then adds two rows, dated 15 Oct and 15 Jan.
                        lngNumTraite = Fix(DateDiff(DateInterval.Month, datExecution, datDernierDREATraiter) / lngPeriodicite) - 1

                        ' The end date allows (months to end / period) + 1 occurrences. For
                        ' example, 15 Jan to 15 Dec with a period of 3 gives 4 occurrences, and a
                        ' top date at position 3 leaves 4 - 3 - 1 = 0, which is one row (15 Oct).
                        If intPremier + lngNumTraite > intPeriodesentrePremierDREtFinExecution - 1 Then
                            lngNumTraite = (intPeriodesentrePremierDREtFinExecution - intPremier) - 1
                        End If

                    Else
                        'il n'y a pas de dernière topdate
                        lngNumTraite = Fix(DateDiff(DateInterval.Month, dtDatePremierDRE, datDernierDREATraiter) / lngPeriodicite)
                        ' With no top date, index 0 is the first date itself. For a first date of
                        ' 15 Jan, a cutoff of 20 Jun and a period of 2, the value is Fix(2.5) = 2,
                        ' giving rows for Jan, Mar and May. The result is then capped by the same
                        ' count measured up to the end date.
                        If lngNumTraite > Fix(DateDiff(DateInterval.Month, dtDatePremierDRE, dtDateFinExecution) / lngPeriodicite) Then
                            lngNumTraite = Fix(DateDiff(DateInterval.Month, dtDatePremierDRE, dtDateFinExecution) / lngPeriodicite)
                        End If
                    End If
                End If

                'condition pour traiter l'importation
                'DEST_FIN_DRE est vide + pas d'importation expirée
                If dtDateFinExecution = New DateTime And lngNbDre = 0 And Not bImportationExpiree Then
                    If datExecution <> New DateTime Then
                        ' With no end date and no count, only the cutoff limits the run; the "- 1"
                        ' skips the top date, which has already been executed.
                        lngNumTraite = Fix(DateDiff(DateInterval.Month, datExecution, datDernierDREATraiter) / lngPeriodicite) - 1
                    Else
                        lngNumTraite = Fix(DateDiff(DateInterval.Month, dtDatePremierDRE, datDernierDREATraiter) / lngPeriodicite)
                    End If
                End If
                'condition pour traiter DRE à partir d'une date d'execution
                If dtDateFinExecution = New DateTime And lngNbDre <> 0 And lngNbDre <> 0 And Not bImportationExpiree Then
                    If datExecution <> New DateTime Then
                        ' This is the 1-based position of the snapped top date, so that
                        ' occurrences already executed are counted against DEST_NB_DRE.
                        intDernier = Fix(DateDiff(DateInterval.Month, dtDatePremierDRE, datExecution) / lngPeriodicite) + 1
                        lngNumTraite = Fix(DateDiff(DateInterval.Month, datExecution, datDernierDREATraiter) / lngPeriodicite) - 1

                        If lngNumTraite + intDernier > lngNbDre - 1 Then
                            ' For a count of 5 with the top date at position 3, the value is 5 - 1
                            ' - 3 = 1, so two rows are added (occurrences 4 and 5). When the count
                            ' has already been used up, the result is negative and the loop adds
                            ' nothing.
                            lngNumTraite = lngNbDre - 1 - intDernier
                        End If
                    Else
                        lngNumTraite = Fix(DateDiff(DateInterval.Month, dtDatePremierDRE, datDernierDREATraiter) / lngPeriodicite)
                        If lngNumTraite > lngNbDre - 1 Then
                            ' Without a top date, generation starts at occurrence 1, so an index
                            ' of lngNbDre - 1 gives exactly lngNbDre rows.
                            lngNumTraite = lngNbDre - 1
                        End If
                    End If
                End If

                'importation du DRE
                bLigneTrouve = False
                If datExecution <> New DateTime Then
                    ' The first generated row is the occurrence after the snapped top date, or the
                    ' first due date when there is no top date.
                    datDateRemisePrevue = datExecution.AddMonths(lngPeriodicite)
                Else
                    datDateRemisePrevue = dtDatePremierDRE
                End If

                If datDateRemisePrevue.Day <> dtDatePremierDRE.Day Then
                    ' AddMonths moves a day such as the 31st back to the end of a shorter month.
                    ' This line puts back the original day where the month allows it. For example,
                    ' a first date of 31 Jan gives 30 Apr, which becomes 30 Jul after adding 3
                    ' months and is corrected here to 31 Jul.
                    datDateRemisePrevue = New DateTime(datDateRemisePrevue.Year, datDateRemisePrevue.Month, Math.Min(DateTime.DaysInMonth(datDateRemisePrevue.Year, datDateRemisePrevue.Month), dtDatePremierDRE.Day))
                End If

                ' datExecution now holds the date of the row being generated, not the top date.
                datExecution = datDateRemisePrevue

                ' An expired schedule adds no rows, but its dates have still been computed above.
                If Not bImportationExpiree Then
                    'Récupération Raison sociale dans la table Société
                    strSoc_Nom = ""
                    intIndex = -1
                    If dtSociete.Rows.Count <> 0 Then
                        ' If the code is not found, the name stays empty. "Non disponible" is used
                        ' only when the company table has no rows at all.
                        intIndex = dvSociete.Find(drLigne("SOC_CODE"))
                        If intIndex <> -1 Then
                            strSoc_Nom = dvSociete(intIndex)("SOC_NOM")
                        End If
                    Else
                        strSoc_Nom = "Non disponible"
                    End If

                    '------------------------------------------------------------------------------------------------------
                    'Boucle sur le nb d'occurences de DRE à importer en fonction de la périodicité et  des différents cas
                    '------------------------------------------------------------------------------------------------------
                    TryCast(gcFrame2SMRGeneAuto.DataSource, DataView).Table.BeginLoadData()
                    ' Other code can read this flag to tell a bulk fill apart from user edits. It
                    ' is cleared after EndLoadData, once all schedules are done.
                    blnGrilleEnCoursDeChargement = True

                    ' A negative lngNumTraite makes this loop run zero times.
                    For lngIncr = 0 To lngNumTraite
                        Dim drNew As DataRow = TryCast(gcFrame2SMRGeneAuto.DataSource, DataView).Table.NewRow
                        dblTabTotal(0) += 1


                        'cercle de l'image à afficher seulement en mode détaillé
                        drNew("DRE_NUM") = lngNumLigneAncienneSelection
                        drNew("IMAGE") = 0


                        drNew("SOC_NOM") = strSoc_Nom
                        drNew("DEST_CODE") = drLigne("DEST_CODE")
                        drNew("DRE_RS") = drLigne("DEST_RS")
                        drNew("DRE_EXECUTION") = datExecution
                        drNew("DRE_MONTANT") = drLigne("DEST_MONTANT")
                        drNew("DRE_REPERE") = drLigne("DEST_REPERE")
                        drNew("DRE_AGENCE") = drLigne("DOD_AGENCE")
                        ' The formatted IBAN is for display, and the raw value is kept separately
                        ' in DRE_IBAN.
                        drNew("DRE_IBAN_FORMAT") = GeneralFormaterIbanBban(CStr(drLigne("DOD_IBAN")), 1, "FR")
                        drNew("DRE_IBAN") = drLigne("DOD_IBAN")
                        drNew("DRE_QXBAN") = drLigne("DOD_QXBAN")
                        drNew("ID_DEST") = drLigne("ID_DEST")
                        drNew("DRE_AD1") = drLigne("DEST_AD1")
                        drNew("DRE_AD2") = drLigne("DEST_AD2")
                        drNew("SOC_CODE") = drLigne("SOC_CODE")
                        drNew("DOD_CODE") = drLigne("DOD_CODE")
                        drNew("DRE_DEST_MAIL") = drLigne("DEST_MAIL")
                        drNew("DRE_DEST_REF") = drLigne("DEST_REF")
                        drNew("DRE_REF_ID") = drLigne("DEST_REF_ID")
                        drNew("DRE_BQE_NOM") = drLigne("BQE_NOM")
                        drNew("DRE_DEST_CODEPAYS") = drLigne("DEST_CODEPAYS")

                        drNew("DRE_RI") = drLigne("DEST_RI")
                        drNew("DRE_BQE_BIC") = drLigne("BQE_BIC")
                        drNew("DRE_BQE_CODEPAYS") = drLigne("BQE_CODEPAYS")

                        'Ajout de l'id de la banque qui est utile
                        'lors de l'apparition de la fenetre de sélection de la banque destinataire pour le SMR
                        drNew("ID_BANQUE") = drLigne("ID_BANQUE")
                        drNew("DRE_ECO") = drLigne("DEST_ECO")
                        drNew("DRE_CODEPAYS_BDF") = drLigne("DEST_CODEPAYS_BDF")
                        drNew("MODIF_MONTANT_ACCEPTEE") = drLigne("MODIF_MONTANT_ACCEPTEE")
                        drNew("PAIEMENT_IMMEDIAT") = drLigne("PAIEMENT_IMMEDIAT")
                        ' Each generated occurrence adds the full schedule amount to the total.
                        dblTabTotal(1) += CDbl(drLigne("DEST_MONTANT"))

                        ' DRE_NUM is the row identifier that the selection is matched on.
                        lngNumLigneAncienneSelection = lngNumLigneAncienneSelection + 1

                        TryCast(gcFrame2SMRGeneAuto.DataSource, DataView).Table.Rows.Add(drNew)

                        ' Each date is recomputed from the starting date rather than chained from
                        ' the previous one, so month-end clamping does not build up. With a start
                        ' of 31 Jan and a period of 1, the third row is 31 Mar, not 28 Mar.
                        datExecution = datDateRemisePrevue.AddMonths(lngPeriodicite * (lngIncr + 1))

                        If CInt(drNew("DRE_NUM")) = gintIdElementSelectionne Then
                            ' The table index found here is turned into a view row handle when the
                            ' row is focused after the load.
                            lngNumLigneSelectionnee = TryCast(gcFrame2SMRGeneAuto.DataSource, DataView).Table.Rows.IndexOf(drNew)
                            blnLigneSelectionnee = True
                        End If
                    Next lngIncr

                End If
            Next drLigne

            ' EndLoadData is called once, after every schedule has been added, to close the bulk
            ' load.
            TryCast(gcFrame2SMRGeneAuto.DataSource, DataView).Table.EndLoadData()
            blnGrilleEnCoursDeChargement = False
        End If

        ' The count covers the whole bound table, including any rows it held before this call.
        If TryCast(gcFrame2SMRGeneAuto.DataSource, DataView).Table.Rows.Count = 0 Then
            DataGridAfficherPanelAucunElements(True, gcFrame2SMRGeneAuto, "Aucun élément sélectionné.", True)
            gintIdElementSelectionne = -1
            ' With no rows, the selection id is reset to -1 and remittance creation is disabled.
            ToolbarActiverBouton("CREER_REMISE", False)
            StatusBarChangerTexte(Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)

            Exit Sub
        Else
            DataGridAfficherPanelAucunElements(False, gcFrame2SMRGeneAuto, "Aucun élément sélectionné.", True)

            If gintIdElementSelectionne = -1 Then
                ' With no previous selection, the first visible row is focused instead.
                DataGridSelectionnerPremiereLigneVisible(gvFrame2SMRGeneAuto)
            Else
                If blnLigneSelectionnee Then
                    ' GetRowHandle maps the data-source index to the view's handle, which can
                    ' differ once the view is sorted or filtered.
                    gvFrame2SMRGeneAuto.FocusedRowHandle = gvFrame2SMRGeneAuto.GetRowHandle(lngNumLigneSelectionnee)
                    gvFrame2SMRGeneAuto.SelectRow(gvFrame2SMRGeneAuto.GetRowHandle(lngNumLigneSelectionnee))
                End If
            End If

            ' The focused row's DRE_NUM becomes the stored selection id for the next refresh.
            gintIdElementSelectionne = gvFrame2SMRGeneAuto.GetFocusedRowCellValue("DRE_NUM")

            '------------------------------------------------------------------
            'Affichage des totaux dans la status bar
            '------------------------------------------------------------------

            strStatusBar = CStr(dblTabTotal(0)) & " " & _
                                 Traduire("demande(s) de règlement en attente pour un montant total de") & " " & _
                                 FormaterMontant(CStr(dblTabTotal(1)), 2) & " EUR. "

            ' When enabled, the EUR total is multiplied by ValeurEuro and shown as a FRF
            ' equivalent.
            If gblnAfficherEquivalent Then
                strStatusBar = strStatusBar & Traduire("Equivalent à") & " " & _
                               FormaterMontant(CStr(dblTabTotal(1) * ValeurEuro), 2) & " FRF."
            End If

            StatusBarChangerTexte(strStatusBar, Brushes.Black, Nothing, False, False)

        End If

    End Sub

    ''' <summary>
    ''' Each row of the query becomes exactly one grid row, with no schedule expansion. SOC_NOM is
    ''' given a fixed label, and selection and totals are handled as in the previous routine.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridSMR_GROUPES(Optional ByVal strRequeteSQL As String = Nothing)

        Dim strStatusBar As String
        Dim dblTabTotal() As Double = {0, 0}
        Dim lngIncr As Integer = 0
        Dim drLigne As DataRow
        Dim lngNumLigneSelectionnee As Integer
        Dim strSoc_Nom As String

        Dim bTrouvé As Boolean = False

        '------------------------------------------------------------
        'Recherche de la ligne sélectionnée
        '------------------------------------------------------------
        Dim lngNumLigneAncienneSelection As Integer

        Dim dtTableFrais As DataTable
        Dim blnLigneSelectionnee As Boolean
        Dim intTotalGrille As Integer

        ' The same fixed label is written into SOC_NOM for every row; no lookup in the Societe
        ' table is done here.
        strSoc_Nom = "Societe"

        dtTableFrais = New DataTable

        ' As in the previous routine, both Nothing and "" skip the query and leave an empty table.
        If strRequeteSQL <> Nothing Then
            dtTableFrais = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, ListeModule.ModuleSEPAmailRUBIS.BDD, True)
        End If

        ' This call is made before the Nothing check, so it runs whether or not a query was given.
        DatagridRestaurerMontantsGroupes(dtTableFrais)

        If Not dtTableFrais Is Nothing Then
            TryCast(gcFrame2SMRGroupes.DataSource, DataView).Table.BeginLoadData()
            blnGrilleEnCoursDeChargement = True

            For Each drLigne In dtTableFrais.Rows

                Dim drNew As DataRow = TryCast(gcFrame2SMRGroupes.DataSource, DataView).Table.NewRow

                dblTabTotal(0) += 1


                'cercle de l'image à afficher seulement en mode détaillé

                drNew("DRE_NUM") = lngNumLigneAncienneSelection
                drNew("IMAGE") = 0

                drNew("SOC_NOM") = strSoc_Nom
                drNew("DEST_CODE") = drLigne("DEST_CODE")
                drNew("DRE_RS") = drLigne("DEST_RS")
                ' The displayed amount goes through TransformerMontant with 2 decimals, while the
                ' total below sums the raw DEST_MONTANT value.
                drNew("DRE_MONTANT") = CDbl(TransformerMontant(CStr(drLigne("DEST_MONTANT")), True, 2))
                drNew("DRE_REPERE") = drLigne("DEST_REPERE")
                drNew("DRE_AGENCE") = drLigne("DOD_AGENCE")
                drNew("DRE_IBAN_FORMAT") = GeneralFormaterIbanBban(CStr(drLigne("DOD_IBAN")), 1, "FR")
                drNew("DRE_IBAN") = drLigne("DOD_IBAN")
                drNew("DRE_QXBAN") = drLigne("DOD_QXBAN")
                drNew("ID_DEST") = drLigne("ID_DEST")
                drNew("DRE_AD1") = drLigne("DEST_AD1")
                drNew("DRE_AD2") = drLigne("DEST_AD2")
                drNew("SOC_CODE") = drLigne("SOC_CODE")
                drNew("DOD_CODE") = drLigne("DOD_CODE")
                drNew("DRE_DEST_MAIL") = drLigne("DEST_MAIL")
                drNew("DRE_DEST_REF") = drLigne("DEST_REF")
                drNew("DRE_REF_ID") = drLigne("DEST_REF_ID")
                drNew("DRE_BQE_NOM") = drLigne("BQE_NOM")
                drNew("DRE_DEST_CODEPAYS") = drLigne("DEST_CODEPAYS")

                drNew("DRE_RI") = drLigne("DEST_RI")
                drNew("DRE_BQE_BIC") = drLigne("BQE_BIC")
                drNew("DRE_BQE_CODEPAYS") = drLigne("BQE_CODEPAYS")

                'Ajout de l'id de la banque qui est utile
                'lors de l'apparition de la fenetre de sélection de la banque destinataire pour le SMR
                drNew("ID_BANQUE") = drLigne("ID_BANQUE")
                drNew("DRE_ECO") = drLigne("DEST_ECO")
                ' In this routine, DEST_CODEPAYS fills DRE_CODEPAYS_BDF.
                drNew("DRE_CODEPAYS_BDF") = drLigne("DEST_CODEPAYS")

                ' A blank or all-space country code is stored as DBNull, so an empty value always
                ' has the same form.
                If drNew("DRE_CODEPAYS_BDF") Is DBNull.Value OrElse drNew("DRE_CODEPAYS_BDF").ToString.Trim = "" Then
                    drNew("DRE_CODEPAYS_BDF") = DBNull.Value
                End If
                drNew("MODIF_MONTANT_ACCEPTEE") = drLigne("MODIF_MONTANT_ACCEPTEE")
                drNew("PAIEMENT_IMMEDIAT") = drLigne("PAIEMENT_IMMEDIAT")
                ' Unlike the previous routine, each row also carries the number of days left
                ' before expiry.
                drNew("NB_JOURS_AVANT_EXPIRATION") = drLigne("NB_JOURS_AVANT_EXPIRATION")

                dblTabTotal(1) += CDbl(drLigne("DEST_MONTANT"))

                lngNumLigneAncienneSelection = lngNumLigneAncienneSelection + 1

                TryCast(gcFrame2SMRGroupes.DataSource, DataView).Table.Rows.Add(drNew)

                ' The selection id is matched by position, since DRE_NUM starts again from 0 on
                ' each fill.
                If CInt(drNew("DRE_NUM")) = gintIdElementSelectionne Then
                    lngNumLigneSelectionnee = TryCast(gcFrame2SMRGroupes.DataSource, DataView).Table.Rows.IndexOf(drNew)
                    blnLigneSelectionnee = True
                End If
            Next drLigne

            TryCast(gcFrame2SMRGroupes.DataSource, DataView).Table.EndLoadData()
            blnGrilleEnCoursDeChargement = False

        End If

        ' With no rows, the panel is shown and the selection id is reset; no toolbar button is
        ' changed here.
        If TryCast(gcFrame2SMRGroupes.DataSource, DataView).Table.Rows.Count = 0 Then
            DataGridAfficherPanelAucunElements(True, gcFrame2SMRGroupes, "Aucun élément sélectionné.", True)
            gintIdElementSelectionne = -1
            StatusBarChangerTexte(Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)
            Exit Sub
        Else
            DataGridAfficherPanelAucunElements(False, gcFrame2SMRGroupes, "Aucun élément sélectionné.", True)

            If bTrouvé Then
                StatusBarChangerTexte(Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)
                Exit Sub
            Else
                If gintIdElementSelectionne = -1 Then
                    DataGridSelectionnerPremiereLigneVisible(gvFrame2SMRGroupes)
                Else
                    If blnLigneSelectionnee Then
                        gvFrame2SMRGroupes.FocusedRowHandle = gvFrame2SMRGroupes.GetRowHandle(lngNumLigneSelectionnee)
                        gvFrame2SMRGroupes.SelectRow(gvFrame2SMRGroupes.GetRowHandle(lngNumLigneSelectionnee))
                    End If
                End If
            End If

            ' The focused row's DRE_NUM is stored as the selection id for the next refresh.
            gintIdElementSelectionne = gvFrame2SMRGroupes.GetFocusedRowCellValue("DRE_NUM")

            '------------------------------------------------------------------
            'Affichage des totaux dans la status bar
            '------------------------------------------------------------------

            intTotalGrille = dblTabTotal(0)

            strStatusBar = CStr(intTotalGrille) & " " & _
                                 Traduire("demande(s) de règlement en attente pour un montant total de") & " " & _
                                FormaterMontant(CStr(dblTabTotal(1)), 2) & " EUR. "

            ' The optional FRF equivalent uses the same ValeurEuro factor as the previous routine.
            If gblnAfficherEquivalent Then
                strStatusBar = strStatusBar & Traduire("Equivalent à") & " " & _
                               FormaterMontant(CStr(dblTabTotal(1) * ValeurEuro), 2) & " FRF."
            End If

            StatusBarChangerTexte(strStatusBar, Brushes.Black, Nothing, False, False)

        End If

    End Sub

End Module
