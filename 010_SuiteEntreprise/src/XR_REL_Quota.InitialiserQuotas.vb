' Builds the data behind a report of operation-group totals over a date range, with an expense
' section and a receipt section. InitialiserQuotas first resets the shared state: the lists, the
' totals, the label and total cells and the band repeat counts. It then sums amounts per operation
' group and account, keeps only accounts in the chosen currency, and tags each row as expense (1)
' or receipt (3) from the group table. A second pass over the same rows gives each group a label
' column. It finally counts banks to set how often the visible detail bands repeat, and stores the
' sorted expense and receipt rows in class-level arrays.
Imports TurboDLL

Partial Public Class XR_REL_Quota
    Inherits DevExpress.XtraReports.UI.XtraReport

#Region "Variables Privees --------------------------------------------------------------"

    'Recup des 2 sensibilités

    'Collection de correspondance code operation groupe //Index colonne

    'Collection qui va receuillir les totaux par type de détail
    ' entrée du code opération goupe // montant total

#End Region

#Region "Variables Publiques------------------------------------------------------------"


#End Region

#Region "Methodes Publiques ------------------------------------------------------------"

    Public Sub InitialiserQuotas()

        Dim strSql As String
        Dim rcdRelCollectif As DataTable
        Dim rcdDevise As DataTable
        Dim drDataRow() As DataRow
        Dim intBanque As Integer
        Dim intMax As Integer

        Dim itemRecettesMontantPourcHauteur As DevExpress.XtraReports.UI.DetailBand
        Dim intDepensesLigne As Int32
        Dim intRecettesLigne As Int32
        Dim intCodeOpeGroupeTraite As Int32

        Dim strWhereSociete As String

        Dim intLastOpeGroupe As Int32

        Dim blnSensChange As Boolean
        Dim decTotalCodeOpeGroupe As Decimal


        'DBANQUE
        Dim rcdDosBanque As DataTable
        Dim strWhereDosBanque As String
        Dim strSqlDosBanque As String
        Dim strBanqueLib As String = ""

        Dim strWhereGroupeOpe As String
        Dim rcdGroupeOpe As DataTable
        Dim lastDataRow() As DataRow

        'Date d'édition
        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")

        'Vider la datatable avant de la remplir
        If Not IsNothing(viewDataView.Table) Then
            ' Clearing inside BeginLoadData/EndLoadData empties the table from the previous run
            ' while notifications are held back until the end.
            viewDataView.Table.BeginLoadData()
            viewDataView.Table.Clear()
            viewDataView.Table.EndLoadData()
        End If

        ' These dictionaries are filled with Add further down, and Add throws on a key already
        ' present, so a second run of this method needs them empty.
        listeTotalParType.Clear()
        listeDepensesCodeOpeGroupe.Clear()
        listeRecettesCodeOpeGroupe.Clear()
        listeDepensesCodeOpeGroupePourc.Clear()
        listeRecettesCodeOpeGroupePourc.Clear()

        ' Reset to -1 together with the totals so that a new run starts from the same state as the
        ' first one.
        intRecettesLigneTraitee = -1
        intDepensesLigneTraitee = -1

        'A éffacer avant de relancer une edition
        decTotalDepenses = 0
        decTotalRecettes = 0

        ' All detail bands start with no repetition; only the bands chosen below get a count, so
        ' hidden or unused bands print nothing.
        Detail_Depenses_Montant_Only.RepeatCountOnEmptyDataSource = 0
        Detail_Depenses_Montant_Et_Pourcentage.RepeatCountOnEmptyDataSource = 0
        Detail_Depenses_Pourcentage_Only.RepeatCountOnEmptyDataSource = 0
        Detail_Recettes_Montant_Only.RepeatCountOnEmptyDataSource = 0
        Detail_Recettes_Montant_Et_Pourcentage.RepeatCountOnEmptyDataSource = 0
        Detail_Recettes_Pourcentage_Only.RepeatCountOnEmptyDataSource = 0

        'Effacer les libellés et les montants de l'édition précédente
        For intColonne As Int32 = 1 To xrtLibDepenses.Rows(0).Cells.Count - 2
            xrtLibDepenses.Rows(0).Cells(intColonne).Text = ""
        Next

        For intColonne As Int32 = 1 To xrtLibRecettes.Rows(0).Cells.Count - 2
            xrtLibRecettes.Rows(0).Cells(intColonne).Text = ""
        Next

        For Each xrCellule As DevExpress.XtraReports.UI.XRTableCell In xrtMPRecettes.Rows(0)
            xrCellule.Text = ""
        Next

        For Each xrCellule As DevExpress.XtraReports.UI.XRTableCell In xrtMORecettes.Rows(0)
            xrCellule.Text = ""
        Next

        For Each xrCellule As DevExpress.XtraReports.UI.XRTableCell In xrtMPDepenses.Rows(0)
            xrCellule.Text = ""
        Next

        For Each xrCellule As DevExpress.XtraReports.UI.XRTableCell In xrtMODepenses.Rows(0)
            xrCellule.Text = ""
        Next

        ' The total tables are cleared from the second cell to the end; only the first cell keeps
        ' its text.
        For intColonne As Int32 = 1 To xrtTotalDepenses.Rows(0).Cells.Count - 1
            xrtTotalDepenses.Rows(0).Cells(intColonne).Text = ""
        Next

        For intColonne As Int32 = 1 To xrtTotalRecettes.Rows(0).Cells.Count - 1
            xrtTotalRecettes.Rows(0).Cells(intColonne).Text = ""
        Next

        If blnPrevisionnel = True Then
            GroupHeaderPrevisionnel.Visible = True
        Else
            GroupHeaderPrevisionnel.Visible = False
        End If

        ' When neither amounts nor percentages are requested, the amount-only bands are shown once
        ' each and the method returns before any query, leaving the view empty.
        If blnAfficheMontants = False And blnAffichePourc = False Then
            Detail_Depenses_Montant_Et_Pourcentage.Visible = False
            Detail_Depenses_Montant_Only.Visible = True
            Detail_Depenses_Pourcentage_Only.Visible = False
            xrtTotalDepenses.Visible = True

            Detail_Depenses_Montant_Only.RepeatCountOnEmptyDataSource = 1
            Detail_Recettes_Montant_Et_Pourcentage.Visible = False
            Detail_Recettes_Montant_Only.Visible = True
            Detail_Recettes_Pourcentage_Only.Visible = False
            xrtTotalRecettes.Visible = True
            Detail_Recettes_Montant_Only.RepeatCountOnEmptyDataSource = 1
            Exit Sub

        End If


        'Initialisation de la requete SQL --------------------------------------------------
        strWhereSociete = ""

        If gblnRestreindreSociete = True Then
            ' The trailing AND lets this fragment sit directly before the date condition;
            ' gstrListeComptes is pasted into the SQL as is, so it must already be a
            ' comma-separated list of account codes.
            strWhereSociete = " DOS_CODE IN (" & gstrListeComptes & ") AND "

        End If
        If blnPrevisionnel = False Then
            strSql = "SELECT DOS_CODE, SUM(MONTANT_VALEUR) as MONTANT_VALEUR1, CODE_OPE_GROUPE, '' as DOS_BANQUE, 0 as DEBIT_CREDIT, "
        Else
            ' In forecast mode the forecast amount is added to the actual amount before summing.
            strSql = "SELECT DOS_CODE, SUM(MONTANT_VALEUR + MONTANT_VALEUR_PREV) as MONTANT_VALEUR1, CODE_OPE_GROUPE, '' as DOS_BANQUE, 0 as DEBIT_CREDIT, "
        End If

        ' DOS_BANQUE and DEBIT_CREDIT start as placeholder constants so that the loop below has
        ' columns to write the bank label and the direction code into.
        strSql = strSql & " 0 as CREDIT_DEBIT FROM TRESO_DETAILLEE_QUOTA WHERE " & strWhereSociete & " DATE_VALEUR >= " & FormaterDate(dtDebut, False) & " and  DATE_VALEUR <= " & FormaterDate(dtFin, False)

        If blnPrevisionnel = False Then
            strSql = strSql & " AND MONTANT_VALEUR <> 0 "
        Else
            ' Same expression as the SUM, so groups whose combined amount is zero are left out.
            strSql = strSql & " AND (MONTANT_VALEUR+MONTANT_VALEUR_PREV) <>0 "
        End If

        ' A company code of 0 or -1 means no company filter; otherwise only that company's
        ' accounts are kept.
        If intSOC_CODE <> 0 And intSOC_CODE <> -1 Then
            'Requete pour savoir les DOS_CODEs appartenant à la société
            strSqlDosBanque = "SELECT DISTINCTROW DOMICILIATION_SOCIETE.DOS_CODE FROM DOMICILIATION_SOCIETE "
            strSqlDosBanque = strSqlDosBanque & " WHERE " & strWhereSociete & " DOMICILIATION_SOCIETE.SOC_CODE IN (" & intSOC_CODE.ToString & ") "
            strSqlDosBanque = strSqlDosBanque & " ORDER BY DOMICILIATION_SOCIETE.DOS_CODE;"

            rcdDosBanque = BaseDeDonnees.RecupererDonneesBase(strSqlDosBanque, AccesModules.ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)

            ' If the company has no account, or the account query fails, a condition that is never
            ' true is added so the query returns no row.
            If Not rcdDosBanque Is Nothing Then
                If rcdDosBanque.Rows.Count > 0 Then
                    ' Builds an IN list from the account codes, for example rows 12, 15 and 20
                    ' give " and DOS_CODE IN( 12, 15, 20)".
                    strSql = strSql & " and DOS_CODE IN( " & rcdDosBanque.Rows(0).Item("DOS_CODE").ToString
                    For intBanque = 1 To rcdDosBanque.Rows.Count - 1
                        strSql = strSql & ", " & rcdDosBanque.Rows(intBanque).Item("DOS_CODE").ToString
                    Next intBanque
                    strSql = strSql & ")"
                Else
                    strSql = strSql & " and 1 = 0"
                End If
            Else
                strSql = strSql & " and 1 = 0"
            End If

        End If

        ' The ordering by group and then by account matters: the loop below detects a new group
        ' only by comparing with the previous row's code.
        strSql = strSql & " GROUP BY CODE_OPE_GROUPE, DOS_CODE" & " ORDER BY CODE_OPE_GROUPE, DOS_CODE;"

        'Execution de la requete

        rcdRelCollectif = BaseDeDonnees.RecupererDonneesBase(strSql, AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, -1, Nothing, Nothing)


        ' If the main query fails the method stops here; the view stays emptied and every band
        ' keeps a repeat count of 0.
        If rcdRelCollectif Is Nothing Then
            Exit Sub
        End If

        'Récupération de la devise des domiciliations
        strSql = "SELECT DOMICILIATION_SOCIETE.DOS_CODE, DOMICILIATION_SOCIETE.DOS_DEVISE FROM DOMICILIATION_SOCIETE LEFT JOIN SOCIETE ON DOMICILIATION_SOCIETE.SOC_CODE = SOCIETE.SOC_CODE ORDER BY DOMICILIATION_SOCIETE.DOS_CODE ;"
        rcdDevise = BaseDeDonnees.RecupererDonneesBase(strSql, AccesModules.ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)

        'Recuperation des libellés des banques

        strSql = "SELECT DISTINCTROW DOMICILIATION_SOCIETE.DOS_CODE , SOCIETE.SOC_CODE, SOCIETE.SOC_NOM, DOMICILIATION_SOCIETE.DOS_BANQUE" & _
                  " FROM DOMICILIATION_SOCIETE LEFT JOIN SOCIETE ON DOMICILIATION_SOCIETE.SOC_CODE = SOCIETE.SOC_CODE ORDER BY DOMICILIATION_SOCIETE.DOS_CODE ;"

        rcdDosBanque = BaseDeDonnees.RecupererDonneesBase(strSql, AccesModules.ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)

        'Requete pour savoir les libelle du type opération groupe
        strSql = "SELECT DISTINCTROW CODE_GROUPE_OPE, LIB_GROUPE_OPE, DEBIT_CREDIT FROM GROUPE_OPERATION ORDER BY CODE_GROUPE_OPE;"
        ' The third column, DEBIT_CREDIT, decides whether a group is an expense or a receipt.
        rcdGroupeOpe = BaseDeDonnees.RecupererDonneesBase(strSql, BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)

        intMax = 0

        intLastOpeGroupe = 0

        blnSensChange = False
        decTotalCodeOpeGroupe = 0
        For Each rowDetailOperation As DataRow In rcdRelCollectif.Rows


            intMax = intMax + 1

            'Recherche de la devise de la banque
            strWhereDosBanque = "DOS_CODE = " & rowDetailOperation.Item("DOS_CODE").ToString & " AND DOS_DEVISE = '" & strDevise & "'"

            lastDataRow = Nothing
            ' Only rows whose account uses the report currency strDevise go on; the others keep
            ' DEBIT_CREDIT 0, add to no total and end up in neither selection at the end of the
            ' method.
            lastDataRow = rcdDevise.Select(strWhereDosBanque, "DOS_CODE, DOS_DEVISE", DataViewRowState.CurrentRows)

            ' Length is converted to Boolean here, so any number of matches other than zero counts
            ' as true.
            If lastDataRow.Length Then
                strWhereDosBanque = "DOS_CODE = " & rowDetailOperation.Item("DOS_CODE").ToString
                lastDataRow = Nothing
                lastDataRow = rcdDosBanque.Select(strWhereDosBanque, "DOS_CODE", DataViewRowState.CurrentRows)

                If lastDataRow.Length Then
                    ' Copies the bank label onto the row so that rows can later be sorted and
                    ' counted by bank.
                    rowDetailOperation.Item("DOS_BANQUE") = lastDataRow(0).Item("DOS_BANQUE")
                End If

                ' On a new group code the running group total restarts and the group's direction
                ' is read once, then reused for the following rows of the same group.
                If CDbl(rowDetailOperation.Item("CODE_OPE_GROUPE").ToString) <> intLastOpeGroupe Then
                    decTotalCodeOpeGroupe = 0
                    'recherche du sens de cette opération groupe

                    'recherche de cette opération groupe dans table groupeoperation
                    strWhereGroupeOpe = "CODE_GROUPE_OPE = " & rowDetailOperation.Item("CODE_OPE_GROUPE").ToString
                    lastDataRow = Nothing
                    lastDataRow = rcdGroupeOpe.Select(strWhereGroupeOpe, "CODE_GROUPE_OPE", DataViewRowState.CurrentRows)
                    If lastDataRow.Length Then
                        intLastOpeGroupe = CInt(lastDataRow(0).Item(0))
                        ' A true DEBIT_CREDIT in the group table marks an expense group; false
                        ' marks a receipt group.
                        If CBool(lastDataRow(0).Item(2)) Then
                            blnSensChange = False
                        Else
                            blnSensChange = True
                        End If
                    End If

                End If

                If blnSensChange = False Then
                    ' Code 1 means expense and code 3 means receipt; the final selections filter
                    ' on exactly these two values.
                    rowDetailOperation.Item("DEBIT_CREDIT") = 1
                    decTotalDepenses = decTotalDepenses + CDec(rowDetailOperation.Item("MONTANT_VALEUR1"))
                Else
                    rowDetailOperation.Item("DEBIT_CREDIT") = 3
                    decTotalRecettes = decTotalRecettes + CDec(rowDetailOperation.Item("MONTANT_VALEUR1"))
                End If
                decTotalCodeOpeGroupe = decTotalCodeOpeGroupe + CDec(rowDetailOperation.Item("MONTANT_VALEUR1"))

                ' The dictionary entry is overwritten on each row, so it ends up holding the
                ' group's full total; for example, two rows of group 12 with 100 and 50 leave 150
                ' under key 12.
                If intLastOpeGroupe <> 0 Then
                    If listeTotalParType.ContainsKey(intLastOpeGroupe) = False Then
                        listeTotalParType.Add(intLastOpeGroupe, decTotalCodeOpeGroupe)
                    Else
                        listeTotalParType(intLastOpeGroupe) = decTotalCodeOpeGroupe
                    End If
                End If
            End If
        Next rowDetailOperation


        ' The view wraps the same table whose rows were just updated, so it carries the bank
        ' labels and direction codes.
        viewDataView = New DataView(rcdRelCollectif)

        'Permet de mettre en cache les libellés des opérations groupes
        'Permet de définir sur quelle colonne déterminer le libellé et la colonne à remplir
        intCodeOpeGroupeTraite = -1
        ' Sorting by DEBIT_CREDIT puts unmatched rows (0) first, then all expenses (1), then all
        ' receipts (3), so a group code is only seen as new once per section.
        drDataRow = viewDataView.Table.Select("CODE_OPE_GROUPE IS NOT NULL", "DEBIT_CREDIT,CODE_OPE_GROUPE")

        intDepensesLigne = 0
        intRecettesLigne = 0

        ' For Each reads drDataRow only once at the start, so reusing the variable for the label
        ' lookup inside the loop does not change what is iterated.
        For Each RowSource As DataRow In drDataRow

            'Cumul des dépenses
            If CInt(RowSource.Item("DEBIT_CREDIT")) = 1 Then
                If CInt(RowSource.Item("CODE_OPE_GROUPE")) <> intCodeOpeGroupeTraite Then

                    intCodeOpeGroupeTraite = CInt(RowSource.Item("CODE_OPE_GROUPE"))

                    ' Each new expense group takes the next label column, starting at 1, so the
                    ' number of distinct groups must not exceed the cells in the label row.
                    intDepensesLigne = intDepensesLigne + 1


                    drDataRow = rcdGroupeOpe.Select("CODE_GROUPE_OPE=" & intCodeOpeGroupeTraite)
                    ' The group is assumed to exist in the group table, since its direction was
                    ' read from there in the first loop.
                    xrtLibDepenses.Rows(0).Cells(intDepensesLigne).Text = drDataRow(0).Item("LIB_GROUPE_OPE").ToString

                    listeDepensesCodeOpeGroupe.Add(intCodeOpeGroupeTraite, intDepensesLigne)
                    ' The percentage layout uses odd cells only: label column 1 maps to cell 1,
                    ' column 2 to cell 3, column 3 to cell 5.
                    listeDepensesCodeOpeGroupePourc.Add(intCodeOpeGroupeTraite, (intDepensesLigne * 2) - 1)
                End If
            End If

            'cumul des recettes
            If CInt(RowSource.Item("DEBIT_CREDIT")) = 3 Then
                If CInt(RowSource.Item("CODE_OPE_GROUPE")) <> intCodeOpeGroupeTraite Then

                    intCodeOpeGroupeTraite = CInt(RowSource.Item("CODE_OPE_GROUPE"))

                    ' Receipt columns are numbered on their own counter, separate from the expense
                    ' columns.
                    intRecettesLigne = intRecettesLigne + 1

                    drDataRow = rcdGroupeOpe.Select("CODE_GROUPE_OPE=" & intCodeOpeGroupeTraite)

                    xrtLibRecettes.Rows(0).Cells(intRecettesLigne).Text = drDataRow(0).Item("LIB_GROUPE_OPE").ToString

                    listeRecettesCodeOpeGroupe.Add(intCodeOpeGroupeTraite, intRecettesLigne)
                    ' Same odd-cell rule as for expenses: receipt column n maps to percentage cell
                    ' 2n-1.
                    listeRecettesCodeOpeGroupePourc.Add(intCodeOpeGroupeTraite, (intRecettesLigne * 2) - 1)
                End If
            End If
        Next

        ' Sorting by bank label puts equal labels next to each other, which the counting loop
        ' below relies on.
        viewDataView.Sort = "DOS_BANQUE"

        'Parcours des banques pour gérer les GroupHeader

        strBanqueLib = ""

        intBanque = 0
        ' Counts the changes of bank label in sorted order, which gives the number of distinct
        ' banks; rows dropped by the currency filter still keep the query's placeholder value and
        ' take part in this count.
        For Each lastRowView As DataRowView In viewDataView
            If strBanqueLib <> lastRowView.Item("DOS_BANQUE").ToString Then
                strBanqueLib = lastRowView.Item("DOS_BANQUE").ToString
                intBanque = intBanque + 1
            End If
        Next
        itemRecettesMontantPourcHauteur = Nothing
        ' The receipt total row is hidden only in percentage-only mode.
        xrtTotalRecettes.Visible = True
        If blnAfficheMontants = True And blnAffichePourc = True Then
            Detail_Recettes_Montant_Only.Visible = False
            Detail_Recettes_Pourcentage_Only.Visible = False
            Detail_Recettes_Montant_Et_Pourcentage.Visible = True
            itemRecettesMontantPourcHauteur = Detail_Recettes_Montant_Et_Pourcentage
        ElseIf blnAfficheMontants = True And blnAffichePourc = False Then
            Detail_Recettes_Montant_Et_Pourcentage.Visible = False
            Detail_Recettes_Montant_Only.Visible = True
            Detail_Recettes_Pourcentage_Only.Visible = False
            itemRecettesMontantPourcHauteur = Detail_Recettes_Montant_Only
        ElseIf blnAfficheMontants = False And blnAffichePourc = True Then
            Detail_Recettes_Montant_Et_Pourcentage.Visible = False
            Detail_Recettes_Montant_Only.Visible = False
            Detail_Recettes_Pourcentage_Only.Visible = True
            xrtTotalRecettes.Visible = False
            itemRecettesMontantPourcHauteur = Detail_Recettes_Pourcentage_Only
        End If


        If IsNothing(itemRecettesMontantPourcHauteur) = False Then
            ' The chosen receipt band repeats once per bank counted above.
            itemRecettesMontantPourcHauteur.RepeatCountOnEmptyDataSource = intBanque
        End If

        'Cas des dépenses //////////////////////////////////////////////////////

        xrtTotalDepenses.Visible = True

        ' Same band choice for expenses; the variable is reused so it now points at the expense
        ' band.
        If blnAfficheMontants = True And blnAffichePourc = True Then
            Detail_Depenses_Montant_Only.Visible = False
            Detail_Depenses_Pourcentage_Only.Visible = False
            Detail_Depenses_Montant_Et_Pourcentage.Visible = True
            itemRecettesMontantPourcHauteur = Detail_Depenses_Montant_Et_Pourcentage
        ElseIf blnAfficheMontants = True And blnAffichePourc = False Then
            Detail_Depenses_Montant_Et_Pourcentage.Visible = False
            Detail_Depenses_Montant_Only.Visible = True
            Detail_Depenses_Pourcentage_Only.Visible = False
            itemRecettesMontantPourcHauteur = Detail_Depenses_Montant_Only
        ElseIf blnAfficheMontants = False And blnAffichePourc = True Then
            Detail_Depenses_Montant_Et_Pourcentage.Visible = False
            Detail_Depenses_Montant_Only.Visible = False
            Detail_Depenses_Pourcentage_Only.Visible = True
            xrtTotalDepenses.Visible = False
            itemRecettesMontantPourcHauteur = Detail_Depenses_Pourcentage_Only
        End If

        If IsNothing(itemRecettesMontantPourcHauteur) = False Then
            ' The chosen expense band also repeats once per bank.
            itemRecettesMontantPourcHauteur.RepeatCountOnEmptyDataSource = intBanque
        End If

        'Traitement de la partie Recettes
        drDataRowRecettes = viewDataView.Table.Select("DEBIT_CREDIT=3", "DOS_BANQUE, DOS_CODE,CODE_OPE_GROUPE")
        'Traitement de la partie Dépense
        drDataRowDepenses = viewDataView.Table.Select("DEBIT_CREDIT=1", "DOS_BANQUE, DOS_CODE,CODE_OPE_GROUPE")

    End Sub

#End Region

End Class
