' Builds DevExpress reports for payment requests nearing their execution date and for recipient
' listings, and stores the result in the module-level Rapport.
' CreerReportDocumentSMR_DESTINATAIRES does the dispatching. When strEtatSpecial is Nothing, it
' builds either a one-recipient detail report or a filtered, sorted recipient list. Otherwise it
' calls one of the two execution-date builders or builds a client history. Each builder reads
' DataTables through BaseDeDonnees.RecupererDonneesBase, adds lookup values (company name, country
' name, formatted IBAN) in memory, then passes the table to a report class and sets the same
' preview export options. Rapport is set to Nothing when a needed lookup or query yields nothing.
#Region "Imports"

Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraReports
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.BarCode

Imports System.Data.SqlTypes
Imports System.Data.SqlClient
Imports System.Data.OleDb

Imports TurboDLL
#End Region


Partial Module Impression


#Region "SMR"

    ''' <summary>
    ''' Builds the list of payment requests with no REDRE_NUM whose execution date falls within
    ''' gintDelaiRappel days, and labels each row with its company name. Company names come from a
    ''' separate database, so they are joined in memory rather than in SQL.
    ''' </summary>
    Private Sub CreerReportDocumentSMR_ARRIVANT_A_EXECUTION()
        Dim strRequeteSQL As String
        Dim requeteNomSociete As String
        Dim dataTableLigneSociete As DataTable
        Dim requeteFiltreSociete As String
        Dim dataRowResultatRecherche() As DataRow
        Dim dataRowSociete As DataRow
        Dim DataTableSociete As DataTable

        'On crée la datatable source pour la requete principale
        strRequeteSQL = "SELECT SOC_CODE, SOC_NOM " & _
                            "FROM SOCIETE "

        ' gstrListeSocietes is pasted into IN (...) as is, so it must already be a comma-separated
        ' list of numeric codes. The same restriction is applied to both queries, so every request
        ' row should find its company.
        If gblnRestreindreSociete Then strRequeteSQL = strRequeteSQL & " WHERE SOCIETE.SOC_CODE IN (" & gstrListeSocietes & ") "
        strRequeteSQL = strRequeteSQL & ";"

        DataTableSociete = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, AccesModules.ListeModule.ModuleSociete.BDD())

        ' DateDiff('d', Date(), DRE_EXECUTION) counts days from today to the execution date. With
        ' gintDelaiRappel = 5, a date 3 days ahead gives 3 <= 5 and is kept. A date 2 days in the
        ' past gives -2 and is also kept, because there is no lower bound. The currency is a
        ' constant 'EUR' column, not a stored value.
        requeteNomSociete = "SELECT DISTINCTROW DEMANDE_REGLEMENT.SOC_CODE, DEMANDE_REGLEMENT.DRE_NUM, DEMANDE_REGLEMENT.DEST_CODE, " & _
                             " DEMANDE_REGLEMENT.DRE_MONTANT, 'EUR' AS DRE_DEVISE , " & _
                             " DEMANDE_REGLEMENT.DRE_EXECUTION, DEMANDE_REGLEMENT.DRE_RS " & _
                             "FROM DEMANDE_REGLEMENT " & _
                             " WHERE DEMANDE_REGLEMENT.REDRE_NUM IS NULL" & _
                             " AND DateDiff('d', Date(), DEMANDE_REGLEMENT.DRE_EXECUTION) <= " & gintDelaiRappel & " "

        If gblnRestreindreSociete Then requeteNomSociete = requeteNomSociete & " AND DEMANDE_REGLEMENT.SOC_CODE IN (" & gstrListeSocietes & ") "

        requeteNomSociete = requeteNomSociete & " ORDER BY SOC_CODE ASC;"
        dataTableLigneSociete = BaseDeDonnees.RecupererDonneesBase(requeteNomSociete, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD)

        ' SOC_NOM does not exist in the request database, so an empty column is added here and
        ' filled row by row from DataTableSociete.
        dataTableLigneSociete.Columns.Add(New DataColumn("SOC_NOM"))
        For Each dataRowSource As DataRow In dataTableLigneSociete.Rows
            ' The filter is unquoted, which relies on SOC_CODE being numeric. A text code would
            ' make the filter expression invalid.
            requeteFiltreSociete = "SOC_CODE = " & dataRowSource("SOC_CODE").ToString()
            dataRowResultatRecherche = DataTableSociete.Select(requeteFiltreSociete, "", DataViewRowState.CurrentRows)

            ' A single request whose company is missing from DataTableSociete (for example, one
            ' excluded by the company restriction) abandons the whole report. Rapport is left as
            ' Nothing, and no partial report is built.
            If dataRowResultatRecherche.Length = 0 Then
                Rapport = Nothing
                Exit Sub
            Else
                dataRowSource("SOC_NOM") = dataRowResultatRecherche(0)("SOC_NOM")
            End If
        Next dataRowSource

        ' The title is built from two translated fragments around the delay. With gintDelaiRappel
        ' = 7, it reads "<translated text> 7 <translated days>".
        Rapport = New XR_SMR_DREAExec(dataTableLigneSociete, TurboDLL.General.Traduire("Liste des demandes règlement dont la date d'exécution est prévue dans moins de") & " " & gintDelaiRappel & " " & TurboDLL.General.Traduire("jours"), gblnAfficherEquivalent, False)

        ' Turns off the export options dialog and makes saving go through a file dialog. Every
        ' builder here repeats this pair of settings.
        Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
        Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog
    End Sub


    ''' <summary>
    ''' Unlike the other builders, this one runs no request query. It works on the rows already held
    ''' in objTableDonnees and writes company names into that table's existing SOC_NOM column, which
    ''' must already be present.
    ''' </summary>
    Sub CreerReportDocumentSMR_AUTO_ARRIVANT_A_EXECUTION()
        Dim strRequeteSocieteNom As String
        Dim dataRowSource As DataRow
        Dim dataTableSociete As DataTable
        Dim requeteFiltreSociete As String
        Dim requeteSortSociete As String
        Dim intCommandeSociete As Integer
        Dim strNomSociete As String
        Dim dataRowResultatRecherche() As DataRow

        strRequeteSocieteNom = "SELECT DISTINCTROW SOC_CODE, SOC_NOM " & _
                           "FROM SOCIETE "

        If gblnRestreindreSociete Then strRequeteSocieteNom = strRequeteSocieteNom & " WHERE SOCIETE.SOC_CODE IN (" & gstrListeSocietes & ") "
        strRequeteSocieteNom = strRequeteSocieteNom & ";"

        dataTableSociete = BaseDeDonnees.RecupererDonneesBase(strRequeteSocieteNom, AccesModules.ListeModule.ModuleSociete.BDD())

        ' intCommandeSociete caches the last company code looked up, so consecutive rows with the
        ' same code reuse strNomSociete without another Select. This only saves lookups when the
        ' rows are grouped by SOC_CODE. A leading row whose code is 0 matches the start value, so
        ' it keeps the empty name without a lookup.
        intCommandeSociete = 0
        strNomSociete = ""

        For Each dataRowSource In objTableDonnees.Rows
            If dataRowSource("SOC_CODE").ToString() <> intCommandeSociete Then
                ' DirectCast requires SOC_CODE to be stored as a boxed Integer; any other numeric
                ' type throws an InvalidCastException here.
                requeteFiltreSociete = "SOC_CODE = " & DirectCast(dataRowSource("SOC_CODE"), Integer).ToString()
                requeteSortSociete = "SOC_CODE"
                dataRowResultatRecherche = dataTableSociete.Select(requeteFiltreSociete, requeteSortSociete, DataViewRowState.CurrentRows)
                ' As in the non-automatic builder, one unknown company code abandons the report
                ' with Rapport = Nothing. Rows already processed keep the SOC_NOM values written
                ' so far.
                If dataRowResultatRecherche.Length = 0 Then
                    Rapport = Nothing
                    Exit Sub
                Else
                    intCommandeSociete = CInt(dataRowSource("SOC_CODE"))
                    strNomSociete = dataRowResultatRecherche(0)("SOC_NOM")
                End If
            End If
            dataRowSource("SOC_NOM") = strNomSociete
        Next dataRowSource

        ' gintDelaiRappelPrelAuto is passed to the report, but the rows were not filtered by it
        ' here; whatever objTableDonnees contains is printed.
        Rapport = New XR_SMR_DREAutoAEcheance(objTableDonnees, gintDelaiRappelPrelAuto)
        Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
        Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog
    End Sub


    ''' <summary>
    ''' Chooses and builds the report. With no strEtatSpecial, it builds either the detail of the
    ''' recipient selected in the grid or a list of the current company's recipients narrowed by the
    ''' search panel. Otherwise it dispatches on strEtatSpecial.
    ''' </summary>
    Private Sub CreerReportDocumentSMR_DESTINATAIRES()
        Dim strNomFichier As String
        Dim DataTableDest As DataTable
        Dim dataview_DonneesPays As DataView
        Dim arow() As DataRow
        Dim rowDest As DataRow
        Dim dataTableDonneesPays As DataTable, strRequeteSQL As String, strFiltre As String
        Dim DataTableResultat As DataTable
        Dim varTampon() As Object
        Dim strRequeteMultiBanque As String
        Dim strValeurRecherche As String
        Dim dataRow0 As DataRow
        Dim row As DataRow
        Dim dbTotalMontantDest As Double
        Dim dataRowLigne As DataRow
        Dim tabOrderBy() As String
        Dim tabSens() As XRColumnSortOrder
        Dim tmptabOrderBy() As String

        strNomFichier = "SE_SMR.accdb"

        If strEtatSpecial Is Nothing Then
            If blnElementSelectionne Then
                ' Uses LEFT JOINs, so a recipient with no domiciliation, bank or reference still
                ' returns one row with nulls in those columns. A recipient with several
                ' domiciliations and references returns one row per combination.
                strRequeteSQL = "SELECT DESTINATAIRE.ID_DEST, DESTINATAIRE.DEST_CODE, DESTINATAIRE.DEST_RS, " & _
                                "DESTINATAIRE.DEST_CODEPAYS, DESTINATAIRE.DEST_REF, " & _
                                " DESTINATAIRE.DEST_AD1, DESTINATAIRE.DEST_AD2, DESTINATAIRE.DEST_MAIL, " & _
                                " DOMICILIATION_DESTINATAIRE.DOD_CODE, DOMICILIATION_DESTINATAIRE.DOD_IBAN, " & _
                                " DOMICILIATION_DESTINATAIRE.DOD_AGENCE , REPERE_DESTINATAIRE.DEST_REPERE, REPERE_DESTINATAIRE.DEST_MONTANT, " & _
                                "REPERE_DESTINATAIRE.DEST_DEVISE, " & _
                                " REPERE_DESTINATAIRE.DEST_REF_ID, '1' AS DOD_TYPE, REPERE_DESTINATAIRE.DEST_RI, " & _
                                " BANQUE.BQE_NOM, BANQUE.BQE_BIC, BANQUE.BQE_CODEPAYS, DOMICILIATION_DESTINATAIRE.DOD_QXBAN " & _
                                 " FROM DESTINATAIRE " & _
                                 " LEFT JOIN ((DOMICILIATION_DESTINATAIRE LEFT JOIN BANQUE ON DOMICILIATION_DESTINATAIRE.ID_BANQUE=BANQUE.ID_BANQUE) " & _
                                 " LEFT JOIN REPERE_DESTINATAIRE ON DOMICILIATION_DESTINATAIRE.DOD_CODE = REPERE_DESTINATAIRE.DOD_CODE) ON DESTINATAIRE.ID_DEST=DOMICILIATION_DESTINATAIRE.ID_DEST " & _
                                 " WHERE DESTINATAIRE.ID_DEST = " & gintIdElementSelectionne & _
                                 " ORDER BY DOMICILIATION_DESTINATAIRE.DOD_AGENCE, REPERE_DESTINATAIRE.DEST_REPERE ;"
                DataTableDest = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD)

                ' An unknown ID or a failed query yields no report rather than an empty one.
                If DataTableDest Is Nothing OrElse DataTableDest.Rows.Count = 0 Then
                    Rapport = Nothing
                    Exit Sub
                End If

                ' The added columns are filled only in memory. Contains guards against adding a
                ' column the query already returned.
                If Not DataTableDest.Columns.Contains("DOD_IBAN2") Then DataTableDest.Columns.Add(New DataColumn("DOD_IBAN2"))
                If Not DataTableDest.Columns.Contains("PAYS_DEST") Then DataTableDest.Columns.Add(New DataColumn("PAYS_DEST"))
                If Not DataTableDest.Columns.Contains("PAYS_BANQUE") Then DataTableDest.Columns.Add(New DataColumn("PAYS_BANQUE"))

                dataTableDonneesPays = New DataTable
                strRequeteSQL = "SELECT DEV_ISO_PAYS, DEV_INTITULE_PAYS " & _
                                 "FROM PAYS ORDER BY DEV_ISO_PAYS;"
                ' Country names live in a separate database (PAYSDEVISE), so ISO codes from the
                ' recipient rows are translated by in-memory Select lookups. The sorted DataView
                ' is only used below to test whether any countries were loaded.
                dataTableDonneesPays = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, BaseDeDonnees.ListeBDD.PAYSDEVISE)
                dataview_DonneesPays = New DataView(dataTableDonneesPays)
                dataview_DonneesPays.Sort = "DEV_ISO_PAYS"


                'RQ : dans la table des rubis, il n'y a pas l'intitule des pays mais un code
                'on ajoute un champ dans la table DataTableDest

                'Fill Pays_dest via la base PAYDEVISE.mdb

                arow = Nothing
                ' The recipient's country is resolved once from the first row. All rows share the
                ' same recipient because the query filters on a single ID_DEST, and the loop below
                ' copies this value into every row.
                arow = dataTableDonneesPays.Select("DEV_ISO_PAYS = '" & DataTableDest.Rows(0)("DEST_CODEPAYS").ToString & "'", "DEV_ISO_PAYS")
                If arow.Length Then
                    DataTableDest.Rows(0)("PAYS_DEST") = arow(0)("DEV_INTITULE_PAYS")
                End If

                rowDest = Nothing
                For Each rowDest In DataTableDest.Rows

                    'Creation du champs DOD_IBAN2 qui contient l'iban formaté

                    If rowDest("DOD_IBAN") Is DBNull.Value OrElse rowDest("DOD_TYPE") Is DBNull.Value OrElse rowDest("BQE_CODEPAYS") Is DBNull.Value Then GoTo CONTINUER
                    ' Rows with no IBAN, no type or no bank country skip IBAN formatting. They
                    ' still go through the country-name fill after CONTINUER. DOD_TYPE is always
                    ' '1', because the query returns it as a constant.
                    If rowDest("DOD_IBAN").ToString = "" OrElse rowDest("DOD_TYPE").ToString = "" Then GoTo CONTINUER
                    rowDest("DOD_IBAN2") = General.GeneralFormaterIbanBban(rowDest("DOD_IBAN"), rowDest("DOD_TYPE"), rowDest("BQE_CODEPAYS"))

CONTINUER:
                    If dataview_DonneesPays.Table.Rows.Count > 0 Then
                        arow = Nothing
                        ' A null BQE_CODEPAYS becomes an empty string, which matches no country,
                        ' so PAYS_BANQUE stays empty for that row.
                        arow = dataTableDonneesPays.Select("DEV_ISO_PAYS = '" & rowDest("BQE_CODEPAYS").ToString & "'", "DEV_ISO_PAYS")
                        If arow.Length Then
                            rowDest("PAYS_BANQUE") = arow(0)("DEV_INTITULE_PAYS")
                        End If
                        rowDest("PAYS_DEST") = DataTableDest.Rows(0)("PAYS_DEST")
                    End If
                Next rowDest

                ' After the loop, rowDest still refers to the last row, which is why it can supply
                ' DEST_CODE. Any row would give the same code, since all rows belong to the one
                ' selected recipient.
                Rapport = New XR_SMR_DestinatairesDetail(DataTableDest, TurboDLL.General.TransformeCStr(rowDest("DEST_CODE"), False, True), TurboDLL.General.gstrSocieteSelectionne, strChampTri)

                Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog

            Else
                'Ajout de la valeur du champ de recherche pour la requete si elle est active
                varTampon = New Object() {"", "", "", "", "", "", "", ""}

                strValeurRecherche = ""

                If RecherchePanelRecherchePresent() Then
                    varTampon = RechercheRecupererElementRecherche()
                End If

                'donnees agences
                strRequeteSQL = "SELECT SOCIETE_DESTINATAIRE.SOC_CODE, DESTINATAIRE.ID_DEST, DESTINATAIRE.DEST_CODE, DESTINATAIRE.DEST_RS, " & _
                                "DESTINATAIRE.DEST_CODEPAYS, DESTINATAIRE.DEST_REF, " & _
                                " DESTINATAIRE.DEST_AD1, DESTINATAIRE.DEST_AD2, " & _
                                " DOMICILIATION_DESTINATAIRE.DOD_CODE, DOMICILIATION_DESTINATAIRE.DOD_IBAN, '1' AS DOD_TYPE, " & _
                                " DOMICILIATION_DESTINATAIRE.DOD_AGENCE , REPERE_DESTINATAIRE.DEST_REPERE, REPERE_DESTINATAIRE.DEST_MONTANT, " & _
                                " BANQUE.BQE_NOM, BANQUE.BQE_BIC, BANQUE.BQE_CODEPAYS, DOMICILIATION_DESTINATAIRE.DOD_QXBAN " & _
                                " FROM (DESTINATAIRE INNER JOIN SOCIETE_DESTINATAIRE ON DESTINATAIRE.ID_DEST=SOCIETE_DESTINATAIRE.ID_DEST) " & _
                                " LEFT JOIN ((DOMICILIATION_DESTINATAIRE LEFT JOIN BANQUE ON DOMICILIATION_DESTINATAIRE.ID_BANQUE=BANQUE.ID_BANQUE) " & _
                                " LEFT JOIN REPERE_DESTINATAIRE ON DOMICILIATION_DESTINATAIRE.DOD_CODE = REPERE_DESTINATAIRE.DOD_CODE) ON DESTINATAIRE.ID_DEST=DOMICILIATION_DESTINATAIRE.ID_DEST " & _
                                " WHERE SOCIETE_DESTINATAIRE.SOC_CODE = " & gintSocieteSelectionne.ToString

                ' Each non-empty bound adds an inclusive string comparison (>= or <=), with single
                ' quotes doubled. For example, bank bounds "A" and "C" keep names from "A" up to
                ' exactly "C", which excludes "Credit...", since that sorts after "C".
                If RecherchePanelRecherchePresent() Then
                    If DirectCast(varTampon(0), Boolean) Then
                        strRequeteSQL = strRequeteSQL & " AND REPERE_DESTINATAIRE.DEST_REPERE='" & varTampon(1).ToString.Replace("'", "''") & "'"
                        strValeurRecherche = varTampon(1)
                    End If
                    If DirectCast(varTampon(6), String) <> "" Then
                        strRequeteSQL = strRequeteSQL & " AND DESTINATAIRE.DEST_CODE>='" & varTampon(6).ToString.Replace("'", "''") & "'"
                    End If
                    If DirectCast(varTampon(7), String) <> "" Then
                        strRequeteSQL = strRequeteSQL & " AND DESTINATAIRE.DEST_CODE<='" & varTampon(7).ToString.Replace("'", "''") & "'"
                    End If
                    If DirectCast(varTampon(4), String) <> "" Then
                        strRequeteSQL = strRequeteSQL & " AND DESTINATAIRE.DEST_RS>='" & varTampon(4).ToString.Replace("'", "''") & "'"
                    End If
                    If DirectCast(varTampon(5), String) <> "" Then
                        strRequeteSQL = strRequeteSQL & " AND DESTINATAIRE.DEST_RS<='" & varTampon(5).ToString.Replace("'", "''") & "'"
                    End If
                    If DirectCast(varTampon(2), String) <> "" Then
                        strRequeteSQL = strRequeteSQL & " AND BANQUE.BQE_NOM>='" & varTampon(2).ToString.Replace("'", "''") & "'"
                    End If
                    If DirectCast(varTampon(3), String) <> "" Then
                        strRequeteSQL = strRequeteSQL & " AND BANQUE.BQE_NOM<='" & varTampon(3).ToString.Replace("'", "''") & "'"
                    End If
                End If
                ' This SQL order only fixes the row order in the DataTable. The report receives
                ' its own sort keys in tabOrderBy and tabSens.
                strRequeteSQL = strRequeteSQL & " ORDER BY DESTINATAIRE.DEST_RS, DOMICILIATION_DESTINATAIRE.DOD_AGENCE, REPERE_DESTINATAIRE.DEST_REPERE ;"

                DataTableDest = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD)

                If Not DataTableDest.Columns.Contains("DOD_IBAN2") Then DataTableDest.Columns.Add(New DataColumn("DOD_IBAN2"))

                ' Same IBAN formatting rule as in the detail branch, but without any country-name
                ' lookups. The list report gets only DOD_IBAN2 added.
                For Each dataRowLigne In DataTableDest.Rows

                    'Creation du champs DOD_IBAN2 qui contient l'iban formaté
                    If dataRowLigne("DOD_IBAN") Is DBNull.Value OrElse dataRowLigne("DOD_TYPE") Is DBNull.Value OrElse dataRowLigne("BQE_CODEPAYS") Is DBNull.Value Then GoTo CONTINUER2
                    If dataRowLigne("DOD_IBAN").ToString = "" OrElse dataRowLigne("DOD_TYPE").ToString = "" Then GoTo CONTINUER2
                    dataRowLigne("DOD_IBAN2") = General.GeneralFormaterIbanBban(dataRowLigne("DOD_IBAN"), dataRowLigne("DOD_TYPE"), dataRowLigne("BQE_CODEPAYS"))
CONTINUER2:
                Next

                'Recuperation de la requete de tri
                RecupererTriFrame2()

                ReDim tabOrderBy(1)
                ReDim tabSens(1)
                ' The chosen field becomes the primary sort key, with the user's direction, and
                ' DEST_CODE ascending breaks ties. Any other field, for example "DOD_AGENCE", is
                ' replaced by DEST_CODE with DEST_RS as the tie-breaker. Overwriting strChampTri
                ' also changes the module-level value seen by later code.
                Select Case strChampTri
                    Case "DEST_RS", "BQE_NOM", "DEST_CODEPAYS"
                        tmptabOrderBy = New String() {strChampTri, "DEST_CODE"}
                        tabOrderBy(0) = strChampTri
                        tabOrderBy(1) = "DEST_CODE"
                        tabSens(0) = SensTriDevExpress
                        tabSens(1) = XRColumnSortOrder.Ascending
                    Case Else
                        strChampTri = "DEST_CODE"
                        tmptabOrderBy = New String() {strChampTri, "DEST_RS"}
                        tabOrderBy(0) = strChampTri
                        tabOrderBy(1) = "DEST_RS"
                        tabSens(0) = SensTriDevExpress
                        tabSens(1) = XRColumnSortOrder.Ascending
                End Select

                ' The three range pairs and the reference value are passed through
                ' RecupererSelection so the report can show the active search criteria.
                ' RecherchePanelRecherchePresent is passed as its current result.
                Rapport = New XR_SMR_DestinatairesListe(DataTableDest, TurboDLL.General.gstrSocieteSelectionne, strTri, RecherchePanelRecherchePresent, RecupererSelection(DirectCast(varTampon(2), String), varTampon(3).ToString), RecupererSelection(DirectCast(varTampon(4), String), varTampon(5).ToString), RecupererSelection(DirectCast(varTampon(6), String), varTampon(7).ToString), RecupererSelection(strValeurRecherche), tabOrderBy, tabSens)

                Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog
            End If

        Else
            ' Values other than the three cases below leave Rapport unchanged.
            Select Case strEtatSpecial
                Case "SMRAutoEcheance"
                    CreerReportDocumentSMR_AUTO_ARRIVANT_A_EXECUTION()
                Case "SMRAExecution"
                    CreerReportDocumentSMR_ARRIVANT_A_EXECUTION()
                Case "HistoriqueClient"
                    ' Sums MONTANT over all rows of objTableDonnees; for rows of 10.5 and 4.5 the
                    ' total is 15. A null MONTANT would make CDbl throw.
                    dbTotalMontantDest = 0
                    For Each row In objTableDonnees.Rows
                        dbTotalMontantDest = dbTotalMontantDest + CDbl(row("MONTANT"))
                    Next
                    ' The client code is read from the first row, so objTableDonnees must contain
                    ' at least one row here.
                    Rapport = New XR_PORT_HistoriqueClient(objTableDonnees, dbTotalMontantDest, objTableDonnees.Rows(0).Item("CODE_CLIENT"), False)
                    Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                    Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog
            End Select
        End If

    End Sub


#End Region

End Module
