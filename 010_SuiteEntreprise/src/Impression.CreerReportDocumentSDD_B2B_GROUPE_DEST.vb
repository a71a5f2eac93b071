' Builds the DevExpress report for the SEPA B2B direct-debit recipient-group screen, choosing a
' branch from strEtatSpecial and blnElementSelectionne. With no special state, it queries the
' module database and post-processes the DataTable by adding formatted IBAN and country columns.
' It then either builds a detail report for the selected grid row or a list report filtered by the
' search panel and sorted by the module sort fields. Special states either delegate to other
' report builders or build payment schedules. Those schedules are built by rendering one
' sub-report per mandate or recipient and appending its pages into one combined report. Except for
' the group-schedule branch, which previews and disposes its own report, every branch leaves the
' result in the module-level Rapport.
Imports TurboDLL

Partial Module Impression

#Region "SEPAB2B_DD"
    Private Sub CreerReportDocumentSDD_B2B_GROUPE_DEST()

        Dim _BddNom As String = "SE_SEPA_DD.accdb"
        'Cas pour imprimer le détail d'un groupe de destinataire        
        If strEtatSpecial Is Nothing Then

            ' True prints the detail of the one recipient selected in the grid; False prints the
            ' whole group list using the search-panel criteria.
            If blnElementSelectionne = True Then
                ' On imprime le détail d'un groupe de destinataire
                Dim rowCource As DataRow
                ' C'est le première tableau qui prend les détails du destinataires 
                Dim objTableDetailDestinataires As DataTable
                Dim objTableInfoGroupeReperes As DataTable
                Dim objviewPays As DataView

                ' The selected row must expose ID_DEST, DD_REPERE and DEST_CODE, which feed the
                ' query filter and the report titles below.
                Dim oRow As DataRow = DataGrid1.DataGridRecupererLigneSelectionnee(DataGrid1.DatagridRecupererView)
                ' BANQUE is LEFT JOINed, so a domiciliation with no bank still returns a row with
                ' null bank columns. ID_DEST is inserted unquoted as a number, and single quotes
                ' in DD_REPERE are doubled so the value stays one SQL string literal.
                Dim strDD_DEST As String = "SELECT Destinataire.ID_DEST, Destinataire.DEST_CODE, Destinataire.DEST_RS, " & _
                                  " Destinataire.DEST_AD1, Destinataire.DEST_AD2, Destinataire.DEST_MAIL, " & _
                                  " DOMICILIATION_Destinataire.DOD_CODE, DOMICILIATION_Destinataire.DOD_IBAN, " & _
                                  " DOMICILIATION_Destinataire.DOD_AGENCE , REPERE_Destinataire.DEST_MONTANT, " & _
                                  " REPERE_Destinataire.DEST_REF_ID, REPERE_Destinataire.DEST_RI, " & _
                                  " BANQUE.BQE_NOM, BANQUE.BQE_BIC, BANQUE.BQE_CODEPAYS, Destinataire.DEST_REF, Destinataire.DEST_CODEPAYS, " & _
                                  " REPERE_Destinataire.DEST_DEVISE " & _
                                  " FROM Destinataire " & _
                                  " INNER JOIN ((DOMICILIATION_Destinataire LEFT JOIN BANQUE ON DOMICILIATION_Destinataire.ID_BANQUE=BANQUE.ID_BANQUE) " & _
                                  " INNER JOIN REPERE_Destinataire ON DOMICILIATION_Destinataire.DOD_CODE = REPERE_Destinataire.DOD_CODE) ON Destinataire.ID_DEST=DOMICILIATION_Destinataire.ID_DEST " & _
                                  " WHERE DOMICILIATION_Destinataire.ID_DEST = " & oRow("ID_DEST").ToString & _
                                  " AND REPERE_Destinataire.DEST_REPERE = '" & oRow("DD_REPERE").ToString.Replace("'", "''") & "' " & _
                                  " ORDER BY DOMICILIATION_Destinataire.DOD_AGENCE, REPERE_Destinataire.DEST_REPERE ;"

                ' Reads from the SEPA B2B direct-debit module database, not the country database
                ' used further down.
                objTableDetailDestinataires = BaseDeDonnees.RecupererDonneesBase(strDD_DEST, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD)

                ' on ajout la colonne DOD_IBAN2
                If objTableDetailDestinataires.Columns.Contains("DOD_IBAN2") = False Then
                    ' Columns are only added when absent, so the loop below can assign DOD_IBAN2
                    ' even if the query already returned one.
                    objTableDetailDestinataires.Columns.Add(New DataColumn("DOD_IBAN2"))
                End If

                ' remplissage de la colonne DOD_IBAN2
                For Each rowCource In objTableDetailDestinataires.Rows
                    ' Rows with a null or empty IBAN, or a null bank country (no matching BANQUE
                    ' row), are skipped and keep a null DOD_IBAN2.
                    If rowCource("DOD_IBAN") Is DBNull.Value = False AndAlso rowCource("BQE_CODEPAYS") Is DBNull.Value = False AndAlso rowCource("DOD_IBAN").ToString <> "" Then
                        rowCource("DOD_IBAN2") = General.GeneralFormaterIbanBban(rowCource("DOD_IBAN"), "1", rowCource("BQE_CODEPAYS"))
                    End If
                Next

                ' ajout des colonnes PAYS_DEST et PAYS_BANQUE

                If objTableDetailDestinataires.Columns.Contains("PAYS_DEST") = False Then
                    ' PAYS_DEST and PAYS_BANQUE receive full country names looked up from ISO
                    ' codes below.
                    objTableDetailDestinataires.Columns.Add(New DataColumn("PAYS_DEST"))
                End If
                If objTableDetailDestinataires.Columns.Contains("PAYS_BANQUE") = False Then
                    objTableDetailDestinataires.Columns.Add(New DataColumn("PAYS_BANQUE"))
                End If

                ' récupération des noms des pays
                objTableInfoGroupeReperes = New DataTable

                ' The country list comes from the separate PAYSDEVISE database and maps
                ' DEV_ISO_PAYS codes to DEV_INTITULE_PAYS names.
                Dim strSelectPays As String = "SELECT DEV_ISO_PAYS, DEV_INTITULE_PAYS " & _
                    "FROM PAYS ORDER BY DEV_ISO_PAYS;"

                objTableInfoGroupeReperes = TurboDLL.BaseDeDonnees.RecupererDonneesBase( _
                    strSelectPays, BaseDeDonnees.ListeBDD.PAYSDEVISE)

                objviewPays = New DataView(objTableInfoGroupeReperes)
                objviewPays.Sort = "DEV_ISO_PAYS"

                ' Lookups are attempted only when the country table has at least one row;
                ' otherwise both country columns stay null.
                If objviewPays.Table.Rows.Count > 0 Then
                    Dim tabResultats As DataRow()

                    tabResultats = Nothing
                    ' Only the first detail row gets country names. The match is an exact equality
                    ' on the ISO code, so an unknown code yields an empty array and leaves
                    ' PAYS_DEST null. If tabResultats.Length relies on VB converting a non-zero
                    ' count to True.
                    tabResultats = objTableInfoGroupeReperes.Select("DEV_ISO_PAYS = '" & objTableDetailDestinataires.Rows(0)("DEST_CODEPAYS").ToString & "'", "DEV_ISO_PAYS")
                    If tabResultats.Length Then
                        objTableDetailDestinataires.Rows(0)("PAYS_DEST") = tabResultats(0)("DEV_INTITULE_PAYS")
                    End If


                    tabResultats = Nothing
                    ' Same lookup for the bank country; BQE_CODEPAYS is null when the LEFT JOIN
                    ' found no bank, which matches nothing.
                    tabResultats = objTableInfoGroupeReperes.Select("DEV_ISO_PAYS = '" & objTableDetailDestinataires.Rows(0)("BQE_CODEPAYS").ToString & "'", "DEV_ISO_PAYS")
                    If tabResultats.Length Then
                        objTableDetailDestinataires.Rows(0)("PAYS_BANQUE") = tabResultats(0)("DEV_INTITULE_PAYS")
                    End If

                End If

                ' liste des destinataires

                Rapport = New XR_SDD_GroupeDestinatairesDetail(objTableDetailDestinataires, TurboDLL.General.Traduire("Détail du destinataire") & " : " & oRow("DEST_CODE").ToString, TurboDLL.General.gstrSocieteSelectionne, TurboDLL.General.Traduire("Groupe") & " : " & IIf(oRow("DD_REPERE") Is DBNull.Value, "", oRow("DD_REPERE").ToString).ToString, objTableDetailDestinataires.Rows.Count)
                ' The detail report above receives the recipient code in its title, the group
                ' label (empty text when DD_REPERE is null), and the detail row count. Export goes
                ' straight to a save-file dialog without the options prompt.
                Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog
            Else
                ' Impression de la liste des groupes de prélèvement
                Dim objTableGroupes As DataTable
                Dim tabNomsColonnes2(), tabNomsColonnes3(), tabNomsColonnes4(), tabNomsColonnes5(), tabNomsColonnes6(), tabNomsColonnes7(), tabNomsColonnes8() As String
                ' Search-panel values: index 0 is the group reference, then 1-2 bound DEST_CODE,
                ' 3-4 bound DEST_RS, and 5-6 bound BQE_NOM.
                Dim tabRapport() As Object = Recherche.RechercheRecupererElementRecherche

                ' Restricted to the selected company (gintSocieteSelectionne, unquoted) and the
                ' group reference from tabRapport(0), with single quotes doubled.
                Dim strSelectGroupesDest As String = "SELECT SOCIETE_Destinataire.SOC_CODE,  Destinataire.DEST_CODEPAYS, Destinataire.DEST_CODE, Destinataire.DEST_RS, " & _
                                  " Destinataire.DEST_AD1, Destinataire.DEST_AD2, Destinataire.DEST_MAIL, " & _
                                  " DOMICILIATION_Destinataire.DOD_CODE, DOMICILIATION_Destinataire.DOD_IBAN, " & _
                                  " DOMICILIATION_Destinataire.DOD_AGENCE , REPERE_Destinataire.DEST_REPERE, REPERE_Destinataire.DEST_MONTANT, " & _
                                  " REPERE_Destinataire.DEST_REF_ID, REPERE_Destinataire.DEST_RI, " & _
                                  " BANQUE.BQE_NOM, BANQUE.BQE_BIC, BANQUE.BQE_CODEPAYS, REPERE_Destinataire.DEST_DEVISE " & _
                                  " FROM (Destinataire " & _
                                  " INNER JOIN ((DOMICILIATION_Destinataire LEFT JOIN BANQUE ON DOMICILIATION_Destinataire.ID_BANQUE=BANQUE.ID_BANQUE) " & _
                                  " INNER JOIN REPERE_Destinataire ON DOMICILIATION_Destinataire.DOD_CODE = REPERE_Destinataire.DOD_CODE) ON Destinataire.ID_DEST=DOMICILIATION_Destinataire.ID_DEST) " & _
                                  " INNER JOIN SOCIETE_Destinataire ON Destinataire.ID_DEST = SOCIETE_Destinataire.ID_DEST " & _
                                  " WHERE SOCIETE_Destinataire.SOC_CODE = " & gintSocieteSelectionne.ToString & _
                                  " AND REPERE_Destinataire.DEST_REPERE='" & tabRapport(0).ToString.Replace("'", "''") & "'"
                Dim strFiltres As String = ""

                ' filtre
                ' DEST_CODE : destinataire
                ' DEST_RS : raison sociale
                ' BQE_NOM : nom de la banque

                If CStr(tabRapport(1)) <> "" Then
                    ' Each bound is added only when filled and compares strings inclusively, so an
                    ' empty field leaves that side of the range open.
                    strSelectGroupesDest &= " AND Destinataire.DEST_CODE>='" & tabRapport(1).ToString.Replace("'", "''") & "'"
                End If
                If CStr(tabRapport(2)) <> "" Then
                    ' Upper bounds compare whole strings: with DEST_CODE up to "D", the code "D"
                    ' passes but "DUPONT" fails because it sorts after "D".
                    strSelectGroupesDest &= " AND Destinataire.DEST_CODE<='" & tabRapport(2).ToString.Replace("'", "''") & "'"
                End If

                If CStr(tabRapport(3)) <> "" Then
                    strSelectGroupesDest &= " AND Destinataire.DEST_RS>='" & tabRapport(3).ToString.Replace("'", "''") & "'"
                End If

                If CStr(tabRapport(4)) <> "" Then
                    strSelectGroupesDest &= " AND Destinataire.DEST_RS<='" & tabRapport(4).ToString.Replace("'", "''") & "'"
                End If

                If CStr(tabRapport(5)) <> "" Then
                    ' BANQUE columns are null for recipients without a bank, so any bank-name
                    ' bound drops those rows.
                    strSelectGroupesDest &= " AND BANQUE.BQE_NOM>='" & tabRapport(5).ToString.Replace("'", "''") & "'"
                End If

                If CStr(tabRapport(6)) <> "" Then
                    strSelectGroupesDest &= " AND BANQUE.BQE_NOM<='" & tabRapport(6).ToString.Replace("'", "''") & "'"
                End If

                ' The SQL order only fixes the row order handed to the report; the report sort
                ' columns are chosen separately below.
                strSelectGroupesDest &= " ORDER BY Destinataire.DEST_RS, DOMICILIATION_Destinataire.DOD_AGENCE, REPERE_Destinataire.DEST_REPERE ;"
                objTableGroupes = BaseDeDonnees.RecupererDonneesBase(strSelectGroupesDest, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD)

                ' on ajoute la colonne DEST_MONTANT2
                If objTableGroupes.Columns.Contains("DEST_MONTANT2") = False Then
                    ' Added only if absent, as for DOD_IBAN2.
                    objTableGroupes.Columns.Add(New DataColumn("DEST_MONTANT2"))
                End If

                ' on ajout la colonne DOD_IBAN2
                If objTableGroupes.Columns.Contains("DOD_IBAN2") = False Then
                    objTableGroupes.Columns.Add(New DataColumn("DOD_IBAN2"))
                End If


                Dim rowCource As DataRow
                ' Same IBAN formatting rule as the detail branch: rows with a null or empty IBAN
                ' or a null bank country keep DOD_IBAN2 null.
                For Each rowCource In objTableGroupes.Rows
                    ' remplissage de la colonne DOD_IBAN2
                    If rowCource("DOD_IBAN") Is DBNull.Value = False AndAlso rowCource("BQE_CODEPAYS") Is DBNull.Value = False AndAlso rowCource("DOD_IBAN").ToString <> "" Then
                        rowCource("DOD_IBAN2") = General.GeneralFormaterIbanBban(rowCource("DOD_IBAN"), "1", rowCource("BQE_CODEPAYS"))
                    End If
                Next


                ' Called before the Select below, which reads the module-level strChampTri and
                ' SensTriDevExpress.
                RecupererTriFrame2()

                ' Three sort levels (indexes 0 to 2) passed to the list report together with their
                ' directions.
                Dim tabNomsColonnes(2) As String
                Dim tabSensTri(2) As DevExpress.XtraReports.UI.XRColumnSortOrder

                ' Maps the grid sort field to the query column name. The primary level uses the
                ' user's direction (SensTriDevExpress), and the two tie-breakers are fixed per
                ' case.
                Select Case strChampTri
                    ' Sorting by amount: ties fall back to company name, then code, both
                    ' ascending.
                    Case "DD_MONTANT"
                        strChampTri = "DEST_MONTANT"
                        tabNomsColonnes2 = {strChampTri, "DEST_RS", "DEST_CODE"}
                        tabNomsColonnes(0) = strChampTri
                        tabNomsColonnes(1) = "DEST_RS"
                        tabNomsColonnes(2) = "DEST_CODE"
                        tabSensTri(0) = SensTriDevExpress
                        tabSensTri(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                        tabSensTri(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                    Case "DD_DEVISE"
                        strChampTri = "DEST_DEVISE"
                        tabNomsColonnes3 = {strChampTri, "DEST_RS", "DEST_CODE"}
                        tabNomsColonnes(0) = strChampTri
                        tabNomsColonnes(1) = "DEST_RS"
                        tabNomsColonnes(2) = "DEST_CODE"
                        tabSensTri(0) = SensTriDevExpress
                        tabSensTri(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                        tabSensTri(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                    ' Label and RI both sort on DEST_RI; ties go by code ascending, then largest
                    ' amount first.
                    Case "DD_LIBELLE", "DD_RI"
                        strChampTri = "DEST_RI"
                        tabNomsColonnes4 = {strChampTri, "DEST_CODE", "DEST_MONTANT"}
                        tabNomsColonnes(0) = strChampTri
                        tabNomsColonnes(1) = "DEST_CODE"
                        tabNomsColonnes(2) = "DEST_MONTANT"
                        tabSensTri(0) = SensTriDevExpress
                        tabSensTri(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                        tabSensTri(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                    ' Both names map to DEST_REF_ID, with the same tie-breakers as the RI case.
                    Case "DD_REF", "DEST_REF_ID"
                        strChampTri = "DEST_REF_ID"
                        tabNomsColonnes5 = {strChampTri, "DEST_CODE", "DEST_MONTANT"}
                        tabNomsColonnes(0) = strChampTri
                        tabNomsColonnes(1) = "DEST_CODE"
                        tabNomsColonnes(2) = "DEST_MONTANT"
                        tabSensTri(0) = SensTriDevExpress
                        tabSensTri(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                        tabSensTri(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                    ' Sorting by company name: ties show the largest amount first, then code
                    ' ascending.
                    Case "DD_RS"
                        strChampTri = "DEST_RS"
                        tabNomsColonnes6 = {strChampTri, "DEST_MONTANT", "DEST_CODE"}
                        tabNomsColonnes(0) = strChampTri
                        tabNomsColonnes(1) = "DEST_MONTANT"
                        tabNomsColonnes(2) = "DEST_CODE"
                        tabSensTri(0) = SensTriDevExpress
                        tabSensTri(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                        tabSensTri(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                    ' These names already match query columns, so strChampTri is kept as is.
                    Case "BQE_NOM", "DEST_CODEPAYS"
                        tabNomsColonnes7 = {strChampTri, "DEST_RS", "DEST_CODE"}
                        tabNomsColonnes(0) = strChampTri
                        tabNomsColonnes(1) = "DEST_RS"
                        tabNomsColonnes(2) = "DEST_CODE"
                        tabSensTri(0) = SensTriDevExpress
                        tabSensTri(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                        tabSensTri(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                    ' Any other field, including an empty one, falls back to sorting by DEST_CODE;
                    ' the third level repeats DEST_CODE.
                    Case Else
                        strChampTri = "DEST_CODE"
                        tabNomsColonnes8 = {strChampTri, "DEST_MONTANT", "DEST_CODE"}
                        tabNomsColonnes(0) = strChampTri
                        tabNomsColonnes(1) = "DEST_MONTANT"
                        tabNomsColonnes(2) = "DEST_CODE"
                        tabSensTri(0) = SensTriDevExpress
                        tabSensTri(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                        tabSensTri(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                End Select
                ' Selection descriptions are passed in the order bank name, company name,
                ' recipient code, each built from its from/to pair.
                Rapport = New XR_SDD_GroupeDestinataireListe(objTableGroupes, TurboDLL.General.gstrSocieteSelectionne, strTri, Recherche.RecherchePanelRecherchePresent, RecupererSelection(CStr(tabRapport(5)), tabRapport(6).ToString), RecupererSelection(CStr(tabRapport(3)), tabRapport(4).ToString), RecupererSelection(CStr(tabRapport(1)), tabRapport(2).ToString), TurboDLL.General.Traduire("Groupe") & " : " & tabRapport(0).ToString, tabNomsColonnes, tabSensTri)
                Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog
            End If

        Else
            ' Only the three listed states do anything; any other non-Nothing value leaves Rapport
            ' untouched.
            Select Case strEtatSpecial
                Case "SDDAExecution" ' en cours affiche les éches non encore effectuée
                    CreerReportDocumentSDD_B2B_ARRIVANT_A_EXECUTION()
                Case "SDDAutoEcheance"
                    CreerReportDocumentSDD_B2B_AUTO_ARRIVANT_A_EXECUTION()
                Case "EcheancierDest", "EcheancierDestGroupe"
                    ' Both schedule states point the help topic to the schedule page.
                    strIndexAide = "#Echeancier"
                    If strEtatSpecial = "EcheancierDest" Then

                        ' rapportFinal collects the pages rendered for each mandate group so that
                        ' a single report is returned in Rapport.
                        Dim rapportFinal As DevExpress.XtraReports.UI.XtraReport = New DevExpress.XtraReports.UI.XtraReport
                        Rapport = New DevExpress.XtraReports.UI.XtraReport

                        Dim numeroTable As Integer = 0
                        Dim strMandatIcs As String = String.Empty
                        Dim strICS As String = String.Empty
                        Dim rowCopy As DataRow
                        Dim dtDestinataire As DataTable = New DataTable
                        ' Copying then clearing yields an empty table with the same columns as
                        ' objTableDonnees, so ImportRow can take its rows.
                        dtDestinataire = objTableDonnees.Copy
                        dtDestinataire.Clear()
                        blnProvientDePlusieursFichiers = True

                        ' Rows are grouped by consecutive runs of the same ICS and MANDAT_REF
                        ' pair. With keys A, A, B, A, the pages come out as A (2 rows), B, A (1
                        ' row), so rows must arrive already ordered by that pair to get one
                        ' schedule per mandate.
                        For Each rowCopy In objTableDonnees.Rows
                            numeroTable += 1
                            ' The first row fixes the starting key; while ICS stays empty, each
                            ' row resets the key from itself.
                            If strICS = String.Empty Then
                                strICS = rowCopy("ICS").ToString
                                strMandatIcs = rowCopy("MANDAT_REF").ToString
                            End If

                            If rowCopy("ICS").ToString = strICS AndAlso rowCopy("MANDAT_REF").ToString = strMandatIcs Then
                                dtDestinataire.ImportRow(rowCopy)
                            Else

                                ' On a key change, the finished run is rendered and its pages are
                                ' appended before the table is cleared. CreateDocument must run
                                ' first, because the same DataTable instance is reused for the
                                ' next run.
                                Rapport = New XR_SDD_EcheancierDestinataire(dtDestinataire)
                                Rapport.CreateDocument()
                                rapportFinal.Pages.AddRange(Rapport.Pages)

                                dtDestinataire.Clear()
                                ' The row that broke the run starts the next group.
                                dtDestinataire.ImportRow(rowCopy)
                                strMandatIcs = rowCopy("MANDAT_REF")
                                strICS = rowCopy("ICS")
                            End If
                        Next
                        ' Flushes the last run; with no input rows at all, this renders one report
                        ' over the empty table.
                        Rapport = New XR_SDD_EcheancierDestinataire(dtDestinataire)
                        Rapport.CreateDocument()
                        rapportFinal.Pages.AddRange(Rapport.Pages)

                        ' The combined report replaces Rapport; unlike the group-schedule branch,
                        ' it is not shown here.
                        Rapport = rapportFinal


                    Else

                        ' On imprime l'echeancier du destinataire

                        Rapport = New DevExpress.XtraReports.UI.XtraReport
                        ' Collects the company names of selected recipients with no automatic
                        ' schedule, for the warning shown at the end.
                        Dim eChecrAFaire As List(Of String) = New List(Of String)

                        ' Built by hand with the columns XR_SDD_EcheancierDestinataire reads;
                        ' DEST_MONTANT is typed Double so amounts stay numeric.
                        Dim dtRemises_Complet As DataTable = New DataTable
                        dtRemises_Complet.Columns.Add("DEST_RS")
                        dtRemises_Complet.Columns.Add("DOD_RIB")
                        dtRemises_Complet.Columns.Add("DOD_AGENCE")
                        dtRemises_Complet.Columns.Add("DEST_MONTANT", Type.GetType("System.Double"))
                        dtRemises_Complet.Columns.Add("DEST_LIBELLE")
                        dtRemises_Complet.Columns.Add("DEST_REF")
                        dtRemises_Complet.Columns.Add("PREL_PERMANENT")
                        dtRemises_Complet.Columns.Add("DATE_PREL")
                        dtRemises_Complet.Columns.Add("MANDAT_REF")
                        dtRemises_Complet.Columns.Add("ICS")

                        '' ajout
                        For Each intSelectedRow As Integer In DataGrid1.gvFrame2SDD_B2BGroupeDeDest.GetSelectedRows()
                            ' Cleared per selected row so each schedule holds one recipient; the
                            ' previous one's pages were already rendered by CreateDocument.
                            dtRemises_Complet.Clear()

                            Dim row_Selected As DataRow = DataGrid1.gvFrame2SDD_B2BGroupeDeDest.GetDataRow(intSelectedRow)

                            ' Three lookups per selection: the repere row for this recipient,
                            ' domiciliation and group, then the recipient row, then its
                            ' domiciliation. The repere row's DEST_AUTO decides whether a schedule
                            ' is generated.
                            Dim RowReperRemise As DataRow = BaseDeDonnees.RecupererDonneesDataRow(String.Format("SELECT * FROM REPERE_DESTINATAIRE WHERE ID_DEST = {0} AND DOD_CODE = {1} AND DEST_REPERE = '{2}'", row_Selected("ID_DEST"), row_Selected("DOD_CODE"), row_Selected("DD_REPERE").ToString.Replace("'", "''")), AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD)
                            Dim rowDestinataire As DataRow = BaseDeDonnees.RecupererDonneesDataRow(String.Format("SELECT * FROM DESTINATAIRE WHERE ID_DEST = {0}", row_Selected("ID_DEST")), AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD)
                            Dim RowBanque As DataRow = BaseDeDonnees.RecupererDonneesDataRow(String.Format("SELECT * FROM DOMICILIATION_DESTINATAIRE WHERE DOD_CODE = {0}", row_Selected("DOD_CODE")), AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD)

                            If TurboDLL.General.TransformeCBool(RowReperRemise("DEST_AUTO")) Then
                                ' "1" marks a schedule generated with the default count because
                                ' neither an instalment count nor an end date is set.
                                Dim PRELEVPERM As String = "0"
                                ' Date Nothing equals Date.MinValue, which the loop treats as no
                                ' end date.
                                Dim bFin As Date = Nothing
                                Dim periodicite As Integer = RowReperRemise("DEST_PERIODICITE")
                                ' DEST_TOP_DATE, when present, overrides DEST_PREMIER_AVP as the
                                ' first collection date; periodicite is the month step between
                                ' collections.
                                Dim datePremierPrevue As Date = If(RowReperRemise("DEST_TOP_DATE") Is DBNull.Value, RowReperRemise("DEST_PREMIER_AVP"), RowReperRemise("DEST_TOP_DATE"))
                                Dim intNombreRemises As Integer = 0
                                ' A positive DEST_NB_AVP gives a fixed number of instalments.
                                If TurboDLL.General.IsEmpty(RowReperRemise("DEST_NB_AVP")) = False AndAlso TurboDLL.General.TransformeCInt(RowReperRemise("DEST_NB_AVP"), 0D) > 0 Then
                                    intNombreRemises = RowReperRemise("DEST_NB_AVP")
                                Else

                                    If TurboDLL.General.IsEmpty(RowReperRemise("DEST_FIN_AVP")) = False Then
                                        bFin = RowReperRemise("DEST_FIN_AVP")
                                        ' With an end date, the count starts at 1 and the loop
                                        ' grows it until an instalment passes bFin.
                                        intNombreRemises = 1
                                    Else
                                        If intNombreRemises = 0 Then
                                            'Par défaut 1 an
                                            PRELEVPERM = "1"
                                            ' With no count and no end date, a year of instalments
                                            ' is generated: 12 entries spaced by periodicite
                                            ' months.
                                            intNombreRemises = 12
                                        End If
                                    End If
                                End If
                                Dim Index As Integer = 0
                                ' The mandate reference and creditor ICS come from the MANDAT row
                                ' linked by ID_MANDAT and are stamped on every instalment.
                                Dim MandatRef As String = TurboDLL.General.TransformeCStr(BaseDeDonnees.RecupererDonneeChamp(AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, "MANDAT", "MANDAT_REF", "ID_MANDAT = " & TurboDLL.General.TransformeCStr(RowReperRemise("ID_MANDAT"))))
                                Dim strICS As String = BaseDeDonnees.RecupererDonneeChamp(AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, "MANDAT", "MANDAT_ICS", "ID_MANDAT = " & TurboDLL.General.TransformeCStr(RowReperRemise("ID_MANDAT")))
                                Do While Index < intNombreRemises
                                    If bFin <> Date.MinValue Then
                                        ' DateDiff by month counts calendar-month boundaries and
                                        ' ignores days. For a first date of 15 Jan, a 3-month step
                                        ' and an end of 10 Jul, the instalments are Jan (diff 6),
                                        ' Apr (3) and Jul (0, kept although 15 Jul is after 10
                                        ' Jul). The loop stops at Oct (diff -3).
                                        If DateDiff(DateInterval.Month, datePremierPrevue.AddMonths(periodicite * Index), bFin) < 0 Then Exit Do
                                        ' Raising the count keeps the loop running until the
                                        ' end-date test exits it.
                                        intNombreRemises += 1
                                    End If

                                    Dim row As DataRow = dtRemises_Complet.NewRow
                                    row("DEST_RS") = rowDestinataire("DEST_RS")
                                    ' This IBAN formatting call passes no country code, unlike the
                                    ' group queries above.
                                    row("DOD_RIB") = General.GeneralFormaterIbanBban(RowBanque("DOD_IBAN"), 1)
                                    row("DOD_AGENCE") = RowBanque("DOD_AGENCE")
                                    row("DEST_MONTANT") = CDbl(RowReperRemise("DEST_MONTANT"))
                                    row("DEST_LIBELLE") = RowReperRemise("DEST_RI")
                                    row("DEST_REF") = RowReperRemise("DEST_REF_ID")
                                    row("PREL_PERMANENT") = PRELEVPERM
                                    ' Each instalment date is computed from the first date rather
                                    ' than chained, so index 2 with a 3-month step is the first
                                    ' date plus 6 months.
                                    row("DATE_PREL") = datePremierPrevue.AddMonths(periodicite * Index)
                                    row("MANDAT_REF") = MandatRef
                                    row("ICS") = strICS
                                    dtRemises_Complet.Rows.Add(row)
                                    Index += 1
                                Loop
                                Dim rowCage As XR_SDD_EcheancierDestinataire

                                ' One schedule report per selected recipient; its rendered pages
                                ' are appended to Rapport, which starts as an empty report.
                                rowCage = New XR_SDD_EcheancierDestinataire(dtRemises_Complet)
                                rowCage.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                                rowCage.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog
                                rowCage.CreateDocument()
                                Rapport.Pages.AddRange(rowCage.Pages)
                            Else
                                ' Recipients without DEST_AUTO get no schedule and are only
                                ' reported in the warning.
                                eChecrAFaire.Add(rowDestinataire("DEST_RS"))
                            End If
                        Next
                        Dim intNombreEcheanciersEnMoins As Integer = eChecrAFaire.Count
                        If intNombreEcheanciersEnMoins > 0 Then
                            ' Ils restent des echeanciers à voir
                            If eChecrAFaire.Count > 2 Then
                                ' Only the first two names are kept for the message. With 5
                                ' skipped recipients, the message gets count 5, the two names and
                                ' a trailing ",...".
                                eChecrAFaire.RemoveRange(2, eChecrAFaire.Count - 2)
                            End If
                            AlerteAfficherMessage(59292, intNombreEcheanciersEnMoins, TurboDLL.General.ListOfStringToListWithComma(eChecrAFaire, ", ", "", False) & If(intNombreEcheanciersEnMoins > 2, ",...", ""))
                        End If
                        ' The preview is shown only if at least one automatic schedule produced
                        ' pages; otherwise message 1133 is raised.
                        If Rapport.Pages.Count > 0 Then
                            Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                            Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog
                            Rapport.ShowPreviewMarginLines = False
                            Rapport.ShowPrintingWarnings = False
                            ' This branch shows the preview itself, then disposes the report and
                            ' sets Rapport to Nothing, so no report is left for later use.
                            Rapport.ShowPreviewDialog()
                        Else
                            AlerteAfficherMessage(1133)
                        End If
                        Rapport.Dispose()
                        Rapport = Nothing
                    End If

            End Select


        End If

    End Sub

#End Region


End Module
