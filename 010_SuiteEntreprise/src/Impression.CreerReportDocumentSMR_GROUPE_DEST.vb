' Builds the report for the SMR destinataire-group screen and stores it in the module-level
' Rapport, or, for a group schedule, shows it directly. Without a special state, it queries the
' SEPAmail RUBIS module database in one of two ways. It uses either the grid row selected, for a
' detail report, or the search-panel criteria, for a list report. It then adds a formatted IBAN
' column and, for the detail report, country-name columns, and maps the chosen sort column to
' report fields. With a special state, it hands off to other procedures or builds schedule reports
' here, merging the pages of several sub-reports into one XtraReport.
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraReports
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraExport
Imports System.Windows
Imports System.Windows.Forms
Imports DevExpress.XtraCharts
Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting
Imports System.ComponentModel.Design
Imports TurboDLL


Partial Friend Module Impression

    '************************************************************************
    Private Sub CreerReportDocumentSMR_GROUPE_DEST()
        '************************************************************************
        Dim strNomBase As String

        strNomBase = "SE_SMR.accdb"
        ' With no special state, the report comes from the destinataire-group screen itself. Any
        ' other value of strEtatSpecial goes to the Select Case at the end, and a value matching
        ' none of its cases builds nothing.
        If strEtatSpecial Is Nothing Then
            ' blnElementSelectionne chooses between the detail report for the one grid row
            ' selected and the list report driven by the search-panel criteria.
            If blnElementSelectionne Then
                Dim gridView As DevExpress.XtraGrid.Views.Grid.GridView

                ' *** Porte N°9 : Ajout du 12/11/2009 ***
                ' Recup Base de données
                Dim strs() As String

                ' The current view is fetched first because the selected row is read from it. That
                ' row must expose ID_DEST, DRE_REPERE and DEST_CODE, all of which are used below.
                gridView = DataGrid1.DatagridRecupererView

                ' feuil2 SMR Groupe de destinataires : utilisation de la grille pour lister les échéances par RUM [selectionne]
                Dim drSelect As DataRow = DataGrid1.DataGridRecupererLigneSelectionnee(gridView)
                ' The query is built as an array of pieces joined by String.Concat below. BANQUE
                ' is left-joined, so a domiciliation without a bank still returns a row with null
                ' bank columns. The repere value has its single quotes doubled to stay inside the
                ' SQL literal, so O'Brien becomes 'O''Brien'. ID_DEST is inserted unquoted, as a
                ' number.
                strs = New String() {"SELECT DESTINATAIRE.ID_DEST, DESTINATAIRE.DEST_CODE, DESTINATAIRE.DEST_RS, " & _
                                     " DESTINATAIRE.DEST_AD1, DESTINATAIRE.DEST_AD2, DESTINATAIRE.DEST_MAIL, " & _
                                     " DOMICILIATION_DESTINATAIRE.DOD_CODE, DOMICILIATION_DESTINATAIRE.DOD_IBAN, " & _
                                     " DOMICILIATION_DESTINATAIRE.DOD_AGENCE , REPERE_DESTINATAIRE.DEST_MONTANT, " & _
                                     " REPERE_DESTINATAIRE.DEST_REF_ID, REPERE_DESTINATAIRE.DEST_RI, " & _
                                     " BANQUE.BQE_NOM, BANQUE.BQE_BIC, BANQUE.BQE_CODEPAYS, DESTINATAIRE.DEST_REF, DESTINATAIRE.DEST_CODEPAYS, " & _
                                     " REPERE_DESTINATAIRE.DEST_DEVISE, DOMICILIATION_DESTINATAIRE.DOD_QXBAN " & _
                                     " FROM DESTINATAIRE " & _
                                     " INNER JOIN ((DOMICILIATION_DESTINATAIRE LEFT JOIN BANQUE ON DOMICILIATION_DESTINATAIRE.ID_BANQUE=BANQUE.ID_BANQUE) " & _
                                     " INNER JOIN REPERE_DESTINATAIRE ON DOMICILIATION_DESTINATAIRE.DOD_CODE = REPERE_DESTINATAIRE.DOD_CODE) ON DESTINATAIRE.ID_DEST=DOMICILIATION_DESTINATAIRE.ID_DEST " & _
                                     " WHERE DOMICILIATION_DESTINATAIRE.ID_DEST = ", _
                                     drSelect("ID_DEST").ToString, _
                                     " AND REPERE_DESTINATAIRE.DEST_REPERE = '", _
                                     drSelect("DRE_REPERE").ToString.Replace("'", "''"), _
                                     "'  ORDER BY DOMICILIATION_DESTINATAIRE.DOD_AGENCE, REPERE_DESTINATAIRE.DEST_REPERE ;"}

                ' feuil2 SMR Groupe de destinataires : utilisation de la grille pour lister les échéances par RUM
                Dim strSQL As String
                strSQL = String.Concat(strs)
                ' One row is returned per matching repere line of the destinataire's
                ' domiciliations for this group, ordered by agency and then repere.
                Dim dtRECOUPAZOF As DataTable = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD)

                ' Création et affectation de la Table
                If (Not dtRECOUPAZOF.Columns.Contains("DOD_IBAN2")) Then
                    dtRECOUPAZOF.Columns.Add(New DataColumn("DOD_IBAN2"))
                End If
                For Each row As DataRow In dtRECOUPAZOF.Rows
                    ' Formatting needs both the IBAN and the bank country. Through the left join,
                    ' a missing bank gives a null BQE_CODEPAYS; in that case, as with a null or
                    ' empty IBAN, DOD_IBAN2 stays DBNull.
                    If Not row("DOD_IBAN") Is DBNull.Value AndAlso Not row("BQE_CODEPAYS") Is DBNull.Value Then
                        If row("DOD_IBAN").ToString <> "" Then
                            row("DOD_IBAN2") = GeneralFormaterIbanBban(row("DOD_IBAN"), "1", row("BQE_CODEPAYS"))
                        End If
                    End If
                Next

                ' Country names for the destinataire and for its bank are added as display
                ' columns. They are filled from the PAYS table of the separate PAYSDEVISE
                ' database.
                If (Not dtRECOUPAZOF.Columns.Contains("PAYS_DEST")) Then
                    dtRECOUPAZOF.Columns.Add(New DataColumn("PAYS_DEST"))
                End If
                If (Not dtRECOUPAZOF.Columns.Contains("PAYS_BANQUE")) Then
                    dtRECOUPAZOF.Columns.Add(New DataColumn("PAYS_BANQUE"))
                End If
                Dim dtPays As New DataTable
                Dim req As String = "SELECT DEV_ISO_PAYS, DEV_INTITULE_PAYS FROM PAYS ORDER BY DEV_ISO_PAYS;"
                dtPays = TurboDLL.BaseDeDonnees.RecupererDonneesBase(req, BaseDeDonnees.ListeBDD.PAYSDEVISE)
                Dim dvListePaysDev As New DataView(dtPays)
                dvListePaysDev.Sort = "DEV_ISO_PAYS"
                ' Only the first result row receives the two country names, each looked up by ISO
                ' code. When a code has no match in PAYS, the column stays DBNull, and nothing is
                ' looked up at all if PAYS returns no rows.
                If dvListePaysDev.Table.Rows.Count > 0 Then
                    Dim drPaysTrouve() As DataRow = Nothing
                    drPaysTrouve = dtPays.Select("DEV_ISO_PAYS = '" & dtRECOUPAZOF.Rows(0)("DEST_CODEPAYS").ToString() & "'", "DEV_ISO_PAYS")
                    If drPaysTrouve.Length <> 0 Then
                        dtRECOUPAZOF.Rows(0)("PAYS_DEST") = drPaysTrouve(0)("DEV_INTITULE_PAYS")
                    End If
                    drPaysTrouve = Nothing
                    ' Same lookup for the bank country. It can be null when no bank is joined, and
                    ' then ToString yields an empty code for the filter.
                    drPaysTrouve = dtPays.Select("DEV_ISO_PAYS = '" & dtRECOUPAZOF.Rows(0)("BQE_CODEPAYS").ToString() & "'", "DEV_ISO_PAYS")
                    If drPaysTrouve.Length <> 0 Then
                        dtRECOUPAZOF.Rows(0)("PAYS_BANQUE") = drPaysTrouve(0)("DEV_INTITULE_PAYS")
                    End If
                End If

                ' The detail report receives the table and a translated title with the
                ' destinataire code. It also gets the selected company, a translated group label
                ' (empty text when DRE_REPERE is null) and the row count as text.
                Rapport = New XR_SMR_GroupeDestinatairesDetail(dtRECOUPAZOF, _
                                                               TurboDLL.General.Traduire("Détail du destinataire") + " : " + drSelect("DEST_CODE").ToString, _
                                                               TurboDLL.General.gstrSocieteSelectionne, _
                                                               TurboDLL.General.Traduire("Groupe") + " : " + IIf(drSelect("DRE_REPERE") Is DBNull.Value, "", drSelect("DRE_REPERE").ToString).ToString, _
                                                               CStr(dtRECOUPAZOF.Rows.Count))
                ' Export from the preview skips the options dialog and asks for the target file
                ' through a save dialog. The list report and the group schedule reports below get
                ' the same two settings.
                Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog
            Else
                Dim objRechercheRetour() As Object
                ' The search panel returns an array read by position. Element 0 is the group
                ' (repere), 1 and 2 bound DEST_CODE, 3 and 4 bound DEST_RS, and 5 and 6 bound
                ' BANQUE.BQE_NOM.
                objRechercheRetour = Recherche.RechercheRecupererElementRecherche
                Dim strs() As String
                Dim strSQLfiltreRecherche As String

                ' feuil2 SMR Groupe de destinataires : utilisation de la grille pour lister les échéances par RUM
                strs = New String() {"SELECT SOCIETE_DESTINATAIRE.SOC_CODE, " & _
                                " DESTINATAIRE.DEST_CODEPAYS, DESTINATAIRE.DEST_CODE, DESTINATAIRE.DEST_RS, " & _
                                " DESTINATAIRE.DEST_AD1, DESTINATAIRE.DEST_AD2, DESTINATAIRE.DEST_MAIL, " & _
                                " DOMICILIATION_DESTINATAIRE.DOD_CODE, DOMICILIATION_DESTINATAIRE.DOD_IBAN, " & _
                                " DOMICILIATION_DESTINATAIRE.DOD_AGENCE , REPERE_DESTINATAIRE.DEST_REPERE, REPERE_DESTINATAIRE.DEST_MONTANT, " & _
                                " REPERE_DESTINATAIRE.DEST_REF_ID, REPERE_DESTINATAIRE.DEST_RI, " & _
                                " BANQUE.BQE_NOM, BANQUE.BQE_BIC, BANQUE.BQE_CODEPAYS, REPERE_DESTINATAIRE.DEST_DEVISE, DOMICILIATION_DESTINATAIRE.DOD_QXBAN " & _
                                " FROM (DESTINATAIRE " & _
                                " INNER JOIN ((DOMICILIATION_DESTINATAIRE LEFT JOIN BANQUE ON DOMICILIATION_DESTINATAIRE.ID_BANQUE=BANQUE.ID_BANQUE) " & _
                                " INNER JOIN REPERE_DESTINATAIRE ON DOMICILIATION_DESTINATAIRE.DOD_CODE = REPERE_DESTINATAIRE.DOD_CODE) ON DESTINATAIRE.ID_DEST=DOMICILIATION_DESTINATAIRE.ID_DEST) " & _
                                " INNER JOIN SOCIETE_DESTINATAIRE ON DESTINATAIRE.ID_DEST = SOCIETE_DESTINATAIRE.ID_DEST " & _
                                " WHERE SOCIETE_DESTINATAIRE.SOC_CODE = ", General.gintSocieteSelectionne.ToString, _
                                         " AND REPERE_DESTINATAIRE.DEST_REPERE='", objRechercheRetour(0).ToString.Replace("'", "''"), "'"}
                strSQLfiltreRecherche = String.Concat(strs)
                Dim strSQLfiltreRechercheAGENCE As String = ""
                ' Each bound is added only when it is non-empty, and it is inclusive. With 'B' to
                ' 'D' on DEST_CODE, a code 'DA' sorts above 'D' and is excluded. DirectCast needs
                ' these elements to be strings; a Nothing value compares equal to an empty string
                ' in Visual Basic, so it adds no bound.
                If DirectCast(objRechercheRetour(1), String) <> "" Then
                    strSQLfiltreRecherche = strSQLfiltreRecherche & " AND DESTINATAIRE.DEST_CODE>='" & objRechercheRetour(1).ToString.Replace("'", "''") & "'"
                End If
                If DirectCast(objRechercheRetour(2), String) <> "" Then
                    strSQLfiltreRecherche = strSQLfiltreRecherche & " AND DESTINATAIRE.DEST_CODE<='" & objRechercheRetour(2).ToString.Replace("'", "''") & "'"
                End If
                If DirectCast(objRechercheRetour(3), String) <> "" Then
                    strSQLfiltreRecherche = strSQLfiltreRecherche & " AND DESTINATAIRE.DEST_RS>='" & objRechercheRetour(3).ToString.Replace("'", "''") & "'"
                End If
                If DirectCast(objRechercheRetour(4), String) <> "" Then
                    strSQLfiltreRecherche = strSQLfiltreRecherche & " AND DESTINATAIRE.DEST_RS<='" & objRechercheRetour(4).ToString.Replace("'", "''") & "'"
                End If
                If DirectCast(objRechercheRetour(5), String) <> "" Then
                    strSQLfiltreRecherche = strSQLfiltreRecherche & " AND BANQUE.BQE_NOM>='" & objRechercheRetour(5).ToString.Replace("'", "''") & "'"
                End If
                If DirectCast(objRechercheRetour(6), String) <> "" Then
                    strSQLfiltreRecherche = strSQLfiltreRecherche & " AND BANQUE.BQE_NOM<='" & objRechercheRetour(6).ToString.Replace("'", "''") & "'"
                End If
                ' ORDER BY is appended last, after all optional filters, because SQL requires it
                ' after the WHERE clause. The report also receives its own sort fields below.
                strSQLfiltreRecherche = strSQLfiltreRecherche & " ORDER BY DESTINATAIRE.DEST_RS, DOMICILIATION_DESTINATAIRE.DOD_AGENCE, REPERE_DESTINATAIRE.DEST_REPERE ;"
                Dim dtRECOUPAZOF As DataTable = BaseDeDonnees.RecupererDonneesBase(strSQLfiltreRecherche, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD)

                ' Création et affectation de la Table
                If (Not dtRECOUPAZOF.Columns.Contains("DEST_MONTANT2")) Then
                    dtRECOUPAZOF.Columns.Add(New DataColumn("DEST_MONTANT2"))
                End If
                If (Not dtRECOUPAZOF.Columns.Contains("DOD_IBAN2")) Then
                    dtRECOUPAZOF.Columns.Add(New DataColumn("DOD_IBAN2"))
                End If
                ' Same IBAN formatting rule as for the detail report, applied to every returned
                ' row.
                For Each row As DataRow In dtRECOUPAZOF.Rows
                    If Not row("DOD_IBAN") Is DBNull.Value AndAlso Not row("BQE_CODEPAYS") Is DBNull.Value Then
                        If row("DOD_IBAN").ToString <> "" Then
                            row("DOD_IBAN2") = GeneralFormaterIbanBban(row("DOD_IBAN"), "1", row("BQE_CODEPAYS"))
                        End If
                    End If
                Next
                ' Runs before the sort mapping, which reads strChampTri, SensTriDevExpress and
                ' strTri.
                RecupererTriFrame2()
                Dim strSortedByCurrency() As String
                Dim strSortedByLibelle() As String
                Dim strSortedByReference() As String
                Dim strSortedByRS() As String
                Dim strSortedByCOMPTE() As String
                Dim strSortedBymontant() As String
                Dim strSortedByCode() As String

                ' The report gets three sort levels: the chosen field in the direction from
                ' SensTriDevExpress, then two fixed tie-breakers. Both arrays must be indexed
                ' alike.
                Dim sortDevExpressBy(2) As String
                Dim tabSensTri(2) As DevExpress.XtraReports.UI.XRColumnSortOrder

                ' Sort columns chosen on the grid carry DRE_ names and are mapped to the field
                ' names of this query. For example, DRE_RS sorts by DEST_RS in the user's
                ' direction, then DEST_MONTANT descending, then DEST_CODE ascending. strChampTri
                ' is overwritten with the mapped name and keeps it afterwards.
                Select Case strChampTri
                    Case "DRE_MONTANT"
                        strChampTri = "DEST_MONTANT"
                        strSortedBymontant = {strChampTri, "DEST_RS", "DEST_CODE"}
                        sortDevExpressBy(0) = strChampTri
                        sortDevExpressBy(1) = "DEST_RS"
                        sortDevExpressBy(2) = "DEST_CODE"
                        tabSensTri(0) = SensTriDevExpress
                        tabSensTri(1) = XRColumnSortOrder.Ascending
                        tabSensTri(2) = XRColumnSortOrder.Ascending
                    Case "DRE_DEVISE"
                        strChampTri = "DEST_DEVISE"
                        strSortedByCurrency = {strChampTri, "DEST_RS", "DEST_CODE"}
                        sortDevExpressBy(0) = strChampTri
                        sortDevExpressBy(1) = "DEST_RS"
                        sortDevExpressBy(2) = "DEST_CODE"
                        tabSensTri(0) = SensTriDevExpress
                        tabSensTri(1) = XRColumnSortOrder.Ascending
                        tabSensTri(2) = XRColumnSortOrder.Ascending
                    Case "DRE_LIBELLE"
                        strChampTri = "DEST_RI"
                        strSortedByLibelle = {strChampTri, "DEST_CODE", "DEST_MONTANT"}
                        sortDevExpressBy(0) = strChampTri
                        sortDevExpressBy(1) = "DEST_CODE"
                        sortDevExpressBy(2) = "DEST_MONTANT"
                        tabSensTri(0) = SensTriDevExpress
                        tabSensTri(1) = XRColumnSortOrder.Ascending
                        tabSensTri(2) = XRColumnSortOrder.Descending
                    Case "DRE_REF"
                        strChampTri = "DEST_REF_ID"
                        strSortedByReference = {strChampTri, "DEST_CODE", "DEST_MONTANT"}
                        sortDevExpressBy(0) = strChampTri
                        sortDevExpressBy(1) = "DEST_CODE"
                        sortDevExpressBy(2) = "DEST_MONTANT"
                        tabSensTri(0) = SensTriDevExpress
                        tabSensTri(1) = XRColumnSortOrder.Ascending
                        tabSensTri(2) = XRColumnSortOrder.Descending
                    Case "DRE_RS"
                        strChampTri = "DEST_RS"
                        strSortedByRS = {strChampTri, "DEST_MONTANT", "DEST_CODE"}
                        sortDevExpressBy(0) = strChampTri
                        sortDevExpressBy(1) = "DEST_MONTANT"
                        sortDevExpressBy(2) = "DEST_CODE"
                        tabSensTri(0) = SensTriDevExpress
                        tabSensTri(1) = XRColumnSortOrder.Descending
                        tabSensTri(2) = XRColumnSortOrder.Ascending
                    ' BQE_NOM and DEST_CODEPAYS already exist under these names in the query, so
                    ' strChampTri is used unchanged.
                    Case "BQE_NOM", "DEST_CODEPAYS"
                        strSortedByCOMPTE = {strChampTri, "DEST_RS", "DEST_CODE"}
                        sortDevExpressBy(0) = strChampTri
                        sortDevExpressBy(1) = "DEST_RS"
                        sortDevExpressBy(2) = "DEST_CODE"
                        tabSensTri(0) = SensTriDevExpress
                        tabSensTri(1) = XRColumnSortOrder.Ascending
                        tabSensTri(2) = XRColumnSortOrder.Ascending
                    ' Any other or empty choice falls back to DEST_CODE. Its third level repeats
                    ' DEST_CODE, so only the first two levels affect the order.
                    Case Else
                        strChampTri = "DEST_CODE"
                        strSortedByCode = {strChampTri, "DEST_MONTANT", "DEST_CODE"}
                        sortDevExpressBy(0) = strChampTri
                        sortDevExpressBy(1) = "DEST_MONTANT"
                        sortDevExpressBy(2) = "DEST_CODE"
                        tabSensTri(0) = SensTriDevExpress
                        tabSensTri(1) = XRColumnSortOrder.Descending
                        tabSensTri(2) = XRColumnSortOrder.Ascending
                End Select
                ' The list report receives the table, the company, strTri and the search-panel
                ' presence flag as text. It also gets three range descriptions from
                ' RecupererSelection, built from the bank-name bounds (5, 6), name bounds (3, 4)
                ' and code bounds (1, 2). The translated group label and the two sort arrays
                ' complete the arguments.
                Rapport = New XR_SMR_GroupeDestinataireListe(dtRECOUPAZOF,
                                                             TurboDLL.General.gstrSocieteSelectionne,
                                                             strTri,
                                                             CStr(Recherche.RecherchePanelRecherchePresent),
                                                             RecupererSelection(DirectCast(objRechercheRetour(5), String), DirectCast(objRechercheRetour(6), String)),
                                                             RecupererSelection(DirectCast(objRechercheRetour(3), String), DirectCast(objRechercheRetour(4), String)),
                                                             RecupererSelection(DirectCast(objRechercheRetour(1), String), DirectCast(objRechercheRetour(2), String)),
                                                             TurboDLL.General.Traduire("Groupe") + " : " + objRechercheRetour(0).ToString,
                                                             sortDevExpressBy, tabSensTri)
                Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog
            End If
        Else
            Select Case strEtatSpecial
                ' SMRAExecution and SMRAutoEcheance are built entirely by other procedures of the
                ' module.
                Case "SMRAExecution" 'Etat traduit uniquement 
                    CreerReportDocumentSMR_ARRIVANT_A_EXECUTION()
                Case "SMRAutoEcheance"
                    CreerReportDocumentSMR_AUTO_ARRIVANT_A_EXECUTION()
                Case "EcheancierDest", "EcheancierDestGroupe"
                    strIndexAide = "#Echeancier"
                    ' EcheancierDest splits objTableDonnees into runs of consecutive rows sharing
                    ' the same ICQX, and renders each run as its own schedule report.
                    ' EcheancierDestGroupe builds the schedules from the grid selection instead.
                    If strEtatSpecial = "EcheancierDest" Then

                        ' pour chaque élement rajouter une page 
                        Dim rptfiche As New DevExpress.XtraReports.UI.XtraReport   ' report à imprimer
                        Rapport = New DevExpress.XtraReports.UI.XtraReport()

                        Dim nombrePage As Integer = 0
                        Dim IcqxActu As String = String.Empty
                        Dim dtTableDonneeGroupe As New DataTable
                        ' Copying and then clearing keeps the column schema of objTableDonnees
                        ' with no rows, so ImportRow below can take rows from it unchanged.
                        dtTableDonneeGroupe = objTableDonnees.Copy
                        dtTableDonneeGroupe.Clear()

                        blnProvientDePlusieursFichiers = True

                        For Each drTemp As DataRow In objTableDonnees.Rows

                            nombrePage = nombrePage + 1

                            If IcqxActu = String.Empty Then
                                IcqxActu = drTemp("ICQX").ToString
                            End If

                            ' Grouping follows consecutive runs, not distinct values. ICQX values
                            ' A, A, B, A give three reports of two, one and one rows, so rows must
                            ' arrive ordered by ICQX to get one report per value. A run's report
                            ' is created only when the next run starts.
                            If drTemp("ICQX").ToString = IcqxActu Then
                                dtTableDonneeGroupe.ImportRow(drTemp)
                            Else
                                ' etat à imprimer

                                Rapport = New XR_SMR_EcheancierDestinataire(dtTableDonneeGroupe)
                                ' CreateDocument has to run before Pages is read, because a report
                                ' has no generated pages until then.
                                Rapport.CreateDocument()

                                rptfiche.Pages.AddRange(Rapport.Pages)

                                ' Clearing and then importing the current row starts the next run
                                ' with the row that ended the previous one.
                                dtTableDonneeGroupe.Clear()

                                dtTableDonneeGroupe.ImportRow(drTemp)
                                IcqxActu = drTemp("ICQX")

                            End If
                        Next

                        ' etat à imprimer
                        Rapport = New XR_SMR_EcheancierDestinataire(dtTableDonneeGroupe)
                        ' The last run is rendered after the loop, since no later row triggers it.
                        ' An empty objTableDonnees still renders one report, from an empty table.
                        Rapport.CreateDocument()

                        rptfiche.Pages.AddRange(Rapport.Pages)
                        ' The merged report is left in Rapport, without the export settings
                        ' applied in the other branches.
                        Rapport = rptfiche


                    Else
                        ' Here Rapport serves only as a page container, and it is shown and
                        ' disposed within this branch.
                        Rapport = New DevExpress.XtraReports.UI.XtraReport()

                        Dim listeDest As New List(Of String)

                        Dim dtTableDonneesGroupe As New DataTable
                        ' Column set of the schedule table passed to
                        ' XR_SMR_EcheancierDestinataire. Only DEST_MONTANT is typed, as Double;
                        ' Columns.Add with just a name makes the others String.
                        dtTableDonneesGroupe.Columns.Add("DEST_RS")
                        dtTableDonneesGroupe.Columns.Add("DOD_RIB")
                        dtTableDonneesGroupe.Columns.Add("DOD_AGENCE")
                        dtTableDonneesGroupe.Columns.Add("DEST_MONTANT", Type.GetType("System.Double"))
                        dtTableDonneesGroupe.Columns.Add("DEST_LIBELLE")
                        dtTableDonneesGroupe.Columns.Add("DEST_REF")
                        dtTableDonneesGroupe.Columns.Add("DRE_PERMANENT")
                        dtTableDonneesGroupe.Columns.Add("DATE_DRE")
                        dtTableDonneesGroupe.Columns.Add("ICQX")

                        ' Each selected row of the group grid gets its own schedule report, whose
                        ' pages are appended to Rapport. GetSelectedRows returns view row handles,
                        ' which GetDataRow turns into DataRows.
                        For Each rowIndex As Integer In CType(DataGrid1.gvFrame2SMRGroupeDeDest, DevExpress.XtraGrid.Views.Base.ColumnView).GetSelectedRows
                            dtTableDonneesGroupe.Clear()
                            Dim rowExtract As DataRow = CType(DataGrid1.gvFrame2SMRGroupeDeDest, DevExpress.XtraGrid.Views.Base.ColumnView).GetDataRow(rowIndex)

                            ' The repere line is fetched by destinataire, domiciliation and group,
                            ' and the destinataire and domiciliation rows by their keys. ID_DEST
                            ' and DOD_CODE are inserted unquoted, as numbers.
                            Dim drRepere As DataRow = BaseDeDonnees.RecupererDonneesDataRow(String.Format("SELECT * FROM REPERE_DESTINATAIRE WHERE ID_DEST = {0} AND DOD_CODE = {1} AND DEST_REPERE = '{2}'", rowExtract("ID_DEST"), rowExtract("DOD_CODE"), rowExtract("DRE_REPERE").ToString.Replace("'", "''")), AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, , True)
                            Dim drDestinataire As DataRow = BaseDeDonnees.RecupererDonneesDataRow(String.Format("SELECT * FROM DESTINATAIRE WHERE ID_DEST = {0}", rowExtract("ID_DEST")), AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, , True)
                            Dim drDomicilliation As DataRow = BaseDeDonnees.RecupererDonneesDataRow(String.Format("SELECT * FROM DOMICILIATION_DESTINATAIRE WHERE DOD_CODE = {0}", rowExtract("DOD_CODE")), AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, , True)

                            ' Reads the selected company with its SMR emitter number. The first
                            ' row's DOS_EMETTEUR fills the ICQX column of every schedule line.
                            Dim strRequete2 As String = "SELECT * FROM SOCIETE, DOMICILIATION_SOCIETE, NO_EMETTEUR WHERE " & _
                                                        " SOCIETE.SOC_CODE=DOMICILIATION_SOCIETE.SOC_CODE AND " & _
                                                        " DOMICILIATION_SOCIETE.DOS_CODE=NO_EMETTEUR.DOS_CODE AND " & _
                                                        " NO_EMETTEUR.APPL_CODE='SMR' AND SOCIETE.SOC_CODE = " & General.gintSocieteSelectionne & ";"
                            Dim dtTemp2 As DataTable = BaseDeDonnees.RecupererDonneesBase(strRequete2, AccesModules.ListeModule.ModuleSociete.BDD)

                            ' Only automatic repere lines (DEST_AUTO true) produce a schedule. The
                            ' others are collected by destinataire name for the warning shown
                            ' after the loop.
                            If TurboDLL.General.TransformeCBool(drRepere("DEST_AUTO")) Then
                                ' Complétion de la table

                                Dim strEternel As String = "0"

                                Dim intPeriodicite As Integer = drRepere("DEST_PERIODICITE")
                                ' The start date is DEST_TOP_DATE when set, otherwise
                                ' DEST_PREMIER_DRE.
                                Dim dtDebut As Date = If(drRepere("DEST_TOP_DATE") Is DBNull.Value, drRepere("DEST_PREMIER_DRE"), drRepere("DEST_TOP_DATE"))

                                Dim intCount As Integer = 0

                                Dim dtFin As Date

                                ' The number of due dates comes from, in priority order, a
                                ' positive DEST_NB_DRE counted from DEST_PREMIER_DRE, then an end
                                ' date DEST_FIN_DRE (whole periods between start and end, plus
                                ' one), and otherwise 12 dates flagged permanent. With start 15
                                ' January, end 15 December and a 3-month period, DateDiff gives
                                ' 11, and 11 \ 3 = 3, plus 1 = 4 dates: January, April, July and
                                ' October. A periodicity of 0 with an end date gives one date.
                                If Not TurboDLL.General.IsEmpty(drRepere("DEST_NB_DRE"), True) AndAlso TurboDLL.General.TransformeCInt(drRepere("DEST_NB_DRE")) > 0 Then
                                    intCount = drRepere("DEST_NB_DRE")
                                    dtDebut = drRepere("DEST_PREMIER_DRE")
                                ElseIf Not TurboDLL.General.IsEmpty(drRepere("DEST_FIN_DRE"), True) Then
                                    dtFin = drRepere("DEST_FIN_DRE")
                                    intCount = If(intPeriodicite > 0, CInt(DateDiff(DateInterval.Month, dtDebut, dtFin)) \ intPeriodicite, 0) + 1
                                ElseIf intCount = 0 Then
                                    strEternel = "1"
                                    intCount = 12
                                End If


                                For i As Integer = 0 To intCount - 1

                                    ' dtFin is set only in the end-date case; a Date never
                                    ' assigned equals Nothing, so the check is skipped otherwise.
                                    ' A due date past dtFin in months stops the loop. Incrementing
                                    ' intCount does not lengthen the loop, because a For loop
                                    ' evaluates its upper bound once.
                                    If Not dtFin = Nothing Then
                                        If DateDiff(DateInterval.Month, dtDebut.AddMonths(intPeriodicite * i), dtFin) < 0 Then Exit For
                                        intCount = intCount + 1
                                    End If

                                    ' Complétion de la nouvelle table des échéances
                                    Dim drStoreGroupe As DataRow = dtTableDonneesGroupe.NewRow
                                    drStoreGroupe("DEST_RS") = drDestinataire("DEST_RS")
                                    ' This IBAN formatting call passes no bank country, unlike the
                                    ' calls in the query branches.
                                    drStoreGroupe("DOD_RIB") = GeneralFormaterIbanBban(drDomicilliation("DOD_IBAN"), 1)
                                    drStoreGroupe("DOD_AGENCE") = drDomicilliation("DOD_AGENCE")
                                    drStoreGroupe("DEST_MONTANT") = CDbl(drRepere("DEST_MONTANT"))
                                    drStoreGroupe("DEST_LIBELLE") = drRepere("DEST_RI")
                                    drStoreGroupe("DEST_REF") = drRepere("DEST_REF_ID")

                                    drStoreGroupe("DRE_PERMANENT") = strEternel
                                    ' Each date is the start date shifted by the periodicity times
                                    ' the index. AddMonths keeps the day but clamps it to shorter
                                    ' months, so 31 January plus one month gives 28 or 29
                                    ' February.
                                    drStoreGroupe("DATE_DRE") = dtDebut.AddMonths(intPeriodicite * i)

                                    drStoreGroupe("ICQX") = dtTemp2.Rows(0)("DOS_EMETTEUR")
                                    dtTableDonneesGroupe.Rows.Add(drStoreGroupe)
                                Next
                                ' Each selected row gets a separate report, so its schedule starts
                                ' on fresh pages. The table is cleared only after CreateDocument
                                ' has read it.
                                Dim dtTemp As XR_SMR_EcheancierDestinataire = New XR_SMR_EcheancierDestinataire(dtTableDonneesGroupe)
                                dtTemp.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                                dtTemp.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog
                                dtTemp.CreateDocument()
                                Rapport.Pages.AddRange(dtTemp.Pages)
                                dtTableDonneesGroupe.Clear()

                            Else
                                listeDest.Add(drDestinataire("DEST_RS"))
                            End If
                        Next

                        ' Warning 59292 gets the count of rows left out and at most two names,
                        ' followed by ',...' when more were left out. For example, five
                        ' non-automatic rows give 5 and the first two names with ',...'.
                        Dim intNbNonRetenu As Integer = listeDest.Count
                        If intNbNonRetenu > 0 Then
                            If listeDest.Count > 2 Then
                                listeDest.RemoveRange(2, listeDest.Count - 2)
                            End If

                            Alerte1.AlerteAfficherMessage(59292, intNbNonRetenu, TurboDLL.General.ListOfStringToListWithComma(listeDest, ", ", "", False) & If(intNbNonRetenu > 2, ",...", ""), "")
                        End If

                        ' When no selected row produced a schedule, Rapport has no pages, and
                        ' message 1133 is shown instead of an empty preview.
                        If Rapport.Pages.Count > 0 Then
                            Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                            Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog
                            Rapport.ShowPreviewMarginLines = False
                            Rapport.ShowPrintingWarnings = False
                            Rapport.ShowPreviewDialog()
                        Else
                            Alerte1.AlerteAfficherMessage(1133)
                        End If

                        ' ShowPreviewDialog is modal, so the report is disposed once the dialog
                        ' closes and Rapport is reset. This branch leaves no report in Rapport.
                        Rapport.Dispose()
                        Rapport = Nothing

                    End If
            End Select
        End If
    End Sub

End Module
