' Builds the DevExpress report for the portfolio module and stores it in the module-level Rapport,
' choosing the report class from strEtatSpecial and, when that is Nothing, from
' blnElementSelectionne. The row data comes from one of several places: the search panel's SQL, a
' fallback query on EFFET, the grid's current table, objTableDonnees, or queries built inline. For
' list reports, the sort is expressed as two parallel arrays, one of column names and one of
' XRColumnSortOrder values, which are handed to the report constructor. Paths that cannot find
' their company or dossier data set Rapport to Nothing and exit early. Every report that is built
' gets the same export settings: no options dialog, and saving through a file dialog.
Imports System.Drawing.Printing
Imports DevExpress.XtraReports.UI

Partial Module Impression

    ''' <summary>
    ''' Takes no parameters and returns nothing. It reads and writes module or global state
    ''' (strChampTri, Rapport, objTableDonnees and the g-prefixed settings), so its result depends
    ''' on what earlier calls left in that state.
    ''' </summary>
    Private Sub CreerReportDocumentPORT_PORTEFEUILLE()
        Dim strBdd As String = "SE_PtfW.accdb"

        ' Nothing means the ordinary portfolio print. Any value means one of the special states
        ' handled in the Else branch.
        If strEtatSpecial Is Nothing Then
            If blnElementSelectionne Then
                ' The detail report is built without any data table being passed from here.
                Rapport = New XR_PORT_EffetsStockDetail
                Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog

            Else
                Dim strSource As String
                Dim tblEtat As DataTable
                ' These are three caption slots passed to the list report as its last text
                ' arguments. Slot 0 holds the date or amount filter, slot 1 the category and slot
                ' 2 the acceptance. A slot stays "" when its filter is not used.
                Dim tableauParam() As Object = {"", "", ""}
                tblEtat = Nothing
                If Recherche.RecherchePanelRecherchePresent = True Then
                    ' When the search panel is present, the report shows exactly the rows of the
                    ' search's own SQL, so printed rows match the search.
                    tblEtat = TurboDLL.BaseDeDonnees.RecupererDonneesBase(Recherche.RechercheRecupererRequeteSQL, TurboDLL.AccesModules.ListeModule.ModulePortefeuille.BDD, True, Nothing, -1, Nothing, Nothing)
                    Dim intCpt As Integer = 0

                    Dim RechercheParam() As Object

                    ' The element array is read by fixed position. Element 0 is compared to
                    ' "False", elements 1 to 3 drive slot 0, and elements 4 and 5 drive slots 1
                    ' and 2.
                    RechercheParam = Recherche.RechercheRecupererElementRecherche

                    ' Date and amount captions are built only when element 0's text is exactly
                    ' "False". Elements 1, 2 and 3 are tried in that order, and only the first
                    ' non-empty one is used.
                    If RechercheParam(0).ToString = "False" Then
                        If RechercheParam(1).ToString <> "" Then
                            ' The literal "Effet à vue" replaces the date text with a fixed
                            ' translated phrase instead of appending the value.
                            If RechercheParam(1).ToString = "Effet à vue" Then
                                tableauParam(0) = TurboDLL.General.Traduire("pour les effets à vue")
                            Else
                                tableauParam(0) = TurboDLL.General.Traduire("pour les effets à échéance du") & " " & RechercheParam(1).ToString()
                            End If
                        ElseIf RechercheParam(2).ToString <> "" Then
                            If RechercheParam(2).ToString = "Effet à vue" Then
                                tableauParam(0) = TurboDLL.General.Traduire("pour les effets à vue")
                            Else
                                tableauParam(0) = TurboDLL.General.Traduire("pour les effets jusqu'à l'échéance du") & " " & RechercheParam(2).ToString()
                            End If
                        ElseIf RechercheParam(3).ToString <> "" Then
                            ' Example: element 3 = "1500" gives the translated prefix followed by
                            ' " 1500 EUR".
                            tableauParam(0) = TurboDLL.General.Traduire("pour un montant total de") & " " & RechercheParam(3).ToString() & " EUR"
                        End If
                    End If

                    ' Category and acceptance captions do not depend on element 0, so they can
                    ' appear together with a date or amount caption.
                    If RechercheParam(4).ToString <> "" Then
                        tableauParam(1) = TurboDLL.General.Traduire("pour la categorie '") & RechercheParam(4).ToString() & TurboDLL.General.Traduire("' uniquement")
                    End If
                    If RechercheParam(5).ToString <> "" Then
                        tableauParam(2) = TurboDLL.General.Traduire("pour l'acceptation '") & RechercheParam(5).ToString() & TurboDLL.General.Traduire("' uniquement")
                    End If
                Else
                    ' Without a search panel, the report lists every EFFET row of the selected
                    ' company that has no REE_NUM. EFF_ACCEPT2 copies EFF_ACCEPT but turns '0'
                    ' into '4', so an ascending sort on codes '0', '1', '2' orders them as 1, 2,
                    ' 4.
                    strSource = "SELECT EFFET.*, " & _
                                "IIF(EFFET.EFF_ACCEPT = '0','4',EFF_ACCEPT) AS EFF_ACCEPT2" & _
                                " FROM EFFET " & _
                                "WHERE EFFET.SOC_CODE = " & gintSocieteSelectionne & _
                                " AND EFFET.REE_NUM IS NULL ;"
                    tblEtat = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSource, TurboDLL.AccesModules.ListeModule.ModulePortefeuille.BDD, True, Nothing, -1, Nothing, Nothing)
                End If

                ' This is called before strChampTri and SensTriDevExpress are read below, which is
                ' why it must stay ahead of the Select Case.
                RecupererTriFrame2()

                ' Pour champs zTri 1 ou 2
                Dim champZtri(3) As String
                ' Entry i of this array is the direction for the field in champZtri(i). Both
                ' arrays have four slots, and an unused slot holds Nothing paired with None.
                Dim champZtriensSenstri(3) As DevExpress.XtraReports.UI.XRColumnSortOrder
                ' The first key is always the chosen field with the user's direction. The keys
                ' after it are fixed per case. Example: CLI_CODE chosen descending sorts by
                ' CLI_CODE descending, then EFF_ECHEANCE ascending, EFF_MONTANT descending,
                ' EFF_ACCEPT2 ascending.
                Select Case strChampTri
                    Case "EFF_MONTANT", "CLI_CODE", "EFF_RS"
                        Dim lstChampsTri() As String = {strChampTri, "EFF_ECHEANCE", "EFF_MONTANT", "EFF_ACCEPT2"}
                        champZtri(0) = strChampTri
                        champZtri(1) = "EFF_ECHEANCE"
                        champZtri(2) = "EFF_MONTANT"
                        champZtri(3) = "EFF_ACCEPT2"
                        champZtriensSenstri(0) = SensTriDevExpress
                        champZtriensSenstri(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                        champZtriensSenstri(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                        champZtriensSenstri(3) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                    Case "EFF_CATEGORIE", "EFF_REFTIRE"
                        Dim lstChampsTri() As String = {strChampTri, "EFF_ACCEPT2", "CLI_CODE", "EFF_MONTANT"}
                        champZtri(0) = strChampTri
                        champZtri(1) = "EFF_ACCEPT2"
                        champZtri(2) = "CLI_CODE"
                        champZtri(3) = "EFF_MONTANT"
                        champZtriensSenstri(0) = SensTriDevExpress
                        champZtriensSenstri(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                        champZtriensSenstri(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                        champZtriensSenstri(3) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                    Case "EFF_ACCEPT"
                        ' EFF_ACCEPT is redirected to the computed EFF_ACCEPT2 column. strChampTri
                        ' is not declared in this method, so the rewritten value remains after the
                        ' call and is also what the report constructor receives.
                        strChampTri = "EFF_ACCEPT2"
                        Dim lstChampsTri() As String = {strChampTri, "CLI_CODE", "EFF_MONTANT"}
                        champZtri(0) = strChampTri
                        champZtri(1) = "CLI_CODE"
                        champZtri(2) = "EFF_MONTANT"
                        champZtri(3) = Nothing
                        champZtriensSenstri(0) = SensTriDevExpress
                        champZtriensSenstri(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                        champZtriensSenstri(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                        champZtriensSenstri(3) = DevExpress.XtraReports.UI.XRColumnSortOrder.None
                    Case Else
                        ' Any other value, including an empty one, falls back to the due date.
                        ' This also overwrites strChampTri for later use.
                        strChampTri = "EFF_ECHEANCE"
                        Dim lstChampsTri() As String = {strChampTri, "EFF_MONTANT", "EFF_ACCEPT2"}
                        champZtri(0) = strChampTri
                        champZtri(1) = "EFF_MONTANT"
                        champZtri(2) = "EFF_ACCEPT2"
                        champZtri(3) = Nothing
                        champZtriensSenstri(0) = SensTriDevExpress
                        champZtriensSenstri(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                        champZtriensSenstri(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                        champZtriensSenstri(3) = DevExpress.XtraReports.UI.XRColumnSortOrder.None
                End Select

                ' Both the raw strSensTri and the computed direction array are passed on, together
                ' with the three captions built above.
                Rapport = New XR_PORT_EffetsStockListe(tblEtat, TurboDLL.General.gstrSocieteSelectionne, gblnAfficherEquivalent, strChampTri, strSensTri, tableauParam(0), tableauParam(1), tableauParam(2), champZtri, champZtriensSenstri)
                Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog
            End If
        Else
            ' A value that matches no Case assigns nothing, so Rapport keeps whatever it held
            ' before this call.
            Select Case strEtatSpecial
                Case "PrepRemise"
                    Dim tblEtat As DataTable
                    ' No query is run here: the report prints the grid's current table as it
                    ' stands.
                    tblEtat = DataGrid1.DataGridRecupererTable

                    RecupererTriFrame2()
                    Dim champZtri(3) As String
                    Dim champZtriensSenstri(3) As DevExpress.XtraReports.UI.XRColumnSortOrder
                    ' The scheme is the same as the ordinary list, but the tie-breakers differ.
                    ' EFF_MONTANT is its own case using EFF_ECHEANCE descending then EFF_ACCEPT2.
                    ' CLI_CODE and EFF_RS use only three keys.
                    Select Case strChampTri
                        Case "EFF_MONTANT"
                            Dim lstChampsTri() As String = {strChampTri, "EFF_ECHEANCE", "EFF_ACCEPT2"}
                            champZtri(0) = strChampTri
                            champZtri(1) = "EFF_ECHEANCE"
                            champZtri(2) = "EFF_ACCEPT2"
                            champZtri(3) = Nothing
                            champZtriensSenstri(0) = SensTriDevExpress
                            champZtriensSenstri(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                            champZtriensSenstri(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                            champZtriensSenstri(3) = DevExpress.XtraReports.UI.XRColumnSortOrder.None
                        Case "EFF_CATEGORIE", "EFF_REFTIRE"
                            Dim lstChampsTri() As String = {strChampTri, "EFF_ACCEPT2", "CLI_CODE", "EFF_MONTANT"}
                            champZtri(0) = strChampTri
                            champZtri(1) = "EFF_ACCEPT2"
                            champZtri(2) = "CLI_CODE"
                            champZtri(3) = "EFF_MONTANT"
                            champZtriensSenstri(0) = SensTriDevExpress
                            champZtriensSenstri(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                            champZtriensSenstri(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                            champZtriensSenstri(3) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                        Case "CLI_CODE", "EFF_RS"
                            Dim lstChampsTri() As String = {strChampTri, "EFF_MONTANT", "EFF_ACCEPT2"}
                            champZtri(0) = strChampTri
                            champZtri(1) = "EFF_MONTANT"
                            champZtri(2) = "EFF_ACCEPT2"
                            champZtri(3) = Nothing
                            champZtriensSenstri(0) = SensTriDevExpress
                            champZtriensSenstri(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                            champZtriensSenstri(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                            champZtriensSenstri(3) = DevExpress.XtraReports.UI.XRColumnSortOrder.None
                        Case "EFF_ACCEPT"
                            strChampTri = "EFF_ACCEPT2"
                            Dim lstChampsTri() As String = {strChampTri, "CLI_CODE", "EFF_MONTANT"}
                            champZtri(0) = strChampTri
                            champZtri(1) = "CLI_CODE"
                            champZtri(2) = "EFF_MONTANT"
                            champZtri(3) = Nothing
                            champZtriensSenstri(0) = SensTriDevExpress
                            champZtriensSenstri(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                            champZtriensSenstri(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                            champZtriensSenstri(3) = DevExpress.XtraReports.UI.XRColumnSortOrder.None
                        Case Else
                            strChampTri = "EFF_ECHEANCE"
                            Dim lstChampsTri() As String = {strChampTri, "EFF_MONTANT", "EFF_ACCEPT2"}
                            champZtri(0) = strChampTri
                            champZtri(1) = "EFF_MONTANT"
                            champZtri(2) = "EFF_ACCEPT2"
                            champZtri(3) = Nothing
                            champZtriensSenstri(0) = SensTriDevExpress
                            champZtriensSenstri(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                            champZtriensSenstri(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                            champZtriensSenstri(3) = DevExpress.XtraReports.UI.XRColumnSortOrder.None
                    End Select
                    ' The caption slots are empty because this path builds no search description.
                    Rapport = New XR_PORT_EffetsStockListe(tblEtat, TurboDLL.General.gstrSocieteSelectionne, gblnAfficherEquivalent, strChampTri, strSensTri, "", "", "", champZtri, champZtriensSenstri)
                    Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                    Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog
                Case "EffetsAEcheance"
                    Dim strSource As String
                    Dim tblEtat As DataTable
                    Dim tblSociete As DataTable
                    ' This fetches company codes and names so that names can be attached to effect
                    ' rows below. When gblnRestreindreSociete is set, the same gstrListeSocietes
                    ' list limits both this query and the effect query.
                    strSource = "SELECT DISTINCTROW SOC_CODE, SOC_NOM " & _
                                "FROM SOCIETE "
                    If gblnRestreindreSociete Then strSource &= " WHERE SOCIETE.SOC_CODE IN (" & gstrListeSocietes & ") "
                    strSource &= ";"
                    tblSociete = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSource, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)

                    ' This keeps unremitted effects with no due date, or whose due date is at most
                    ' gintDelaiRappel days from today. DateDiff is negative for past dates, so
                    ' overdue effects are included. Example: with a delay of 10, an effect due in
                    ' 7 days (7) and one due 3 days ago (-3) both qualify.
                    strSource = "SELECT DISTINCTROW EFFET.SOC_CODE, EFFET.EFF_NUM, EFFET.CLI_CODE, EFFET.EFF_MONTANT, " & _
                                "EFFET.EFF_ECHEANCE, EFFET.EFF_RS, EFFET.EFF_ACCEPT " & _
                                "FROM CLIENT, EFFET " & _
                                "WHERE CLIENT.ID_CLIENT=EFFET.ID_CLIENT AND  EFFET.REE_NUM IS NULL" & _
                                " AND (Effet.EFF_ECHEANCE is NULL or " & _
                                    "DateDiff('d', Date(), Effet.EFF_ECHEANCE) <= " & gintDelaiRappel & ") "
                    If gblnRestreindreSociete Then strSource &= " AND EFFET.SOC_CODE IN (" & gstrListeSocietes & ") "
                    ' Ordering by SOC_CODE first groups the rows by company. The loop below relies
                    ' on that, because it only looks up a name when the code changes.
                    strSource &= "ORDER BY EFFET.SOC_CODE, EFFET.CLI_CODE, EFFET.EFF_ECHEANCE, EFFET.EFF_MONTANT;"
                    tblEtat = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSource, TurboDLL.AccesModules.ListeModule.ModulePortefeuille.BDD, True, Nothing, -1, Nothing, Nothing)
                    ' SOC_NOM is not in the effect query, so it is added here as an empty column
                    ' and filled row by row.
                    tblEtat.Columns.Add(New DataColumn("SOC_NOM"))
                    Dim rowbordereau As DataRow
                    ' The tracker starts at 0, so rows with SOC_CODE 0 that come before any other
                    ' code keep an empty name without any lookup.
                    Dim lngSocCode As Integer = 0
                    Dim strSocNom As String = ""

                    For Each rowbordereau In tblEtat.Rows
                        ' Codes are compared numerically after converting their text, so the
                        ' lookup runs once per company block rather than once per row.
                        If CDbl(rowbordereau("SOC_CODE").ToString) <> lngSocCode Then
                            Dim criterefiltre = "SOC_CODE = " & rowbordereau("SOC_CODE").ToString
                            Dim critereTriDataView = "SOC_CODE"
                            Dim rowsSociete() As DataRow = tblSociete.Select(criterefiltre, critereTriDataView, DataViewRowState.CurrentRows)
                            ' If a company code has no matching SOCIETE row, the whole report is
                            ' abandoned rather than printed with a blank name.
                            If rowsSociete.Length = 0 Then
                                Rapport = Nothing
                                Exit Sub
                            Else
                                lngSocCode = CInt(rowbordereau("SOC_CODE"))
                                strSocNom = rowsSociete(0)("SOC_NOM")
                            End If
                        End If
                        rowbordereau("SOC_NOM") = strSocNom
                    Next

                    ' The delay is passed along with the table, so the report receives the same
                    ' value that was used to filter the rows.
                    Rapport = New XR_PORT_EffetsAEcheance(tblEtat, gintDelaiRappel)
                    Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                    Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog

                Case "RemiseEffet"
                    Dim strSource As String
                    Dim tblDossier As DataTable
                    Dim tblSociete As DataTable
                    Dim lngNoDossier As Integer
                    Dim lngNoRemise As Integer
                    Dim strLigneAdresse As String
                    Dim lstStrTRI() As String
                    Dim dateAcceptation As Date

                    ' The remise number is taken from the first row, so objTableDonnees must hold
                    ' at least one row for this path.
                    lngNoRemise = objTableDonnees.Rows(0)("REE_NUM")
                    strSource = "SELECT REMISE_EFFET.DOS_CODE " & _
                         " FROM REMISE_EFFET " & _
                         " WHERE REMISE_EFFET.REE_NUM = " & lngNoRemise & ";"
                    ' This query only maps the remise to its DOS_CODE, which selects the bank
                    ' domiciliation printed on the slip.
                    tblDossier = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSource, TurboDLL.AccesModules.ListeModule.ModulePortefeuille.BDD, True, Nothing, -1, Nothing, Nothing)

                    ' Both a missing table and an empty table abandon the report.
                    If tblDossier Is Nothing Then
                        Rapport = Nothing
                        Exit Sub
                    End If

                    If tblDossier.Rows.Count = 0 Then
                        Rapport = Nothing
                        Exit Sub
                    Else
                        lngNoDossier = tblDossier.Rows(0)("DOS_CODE")

                        ' The inner joins require both a domiciliation row and an emitter row with
                        ' APPL_CODE 'TPFW'. The contact is left-joined, so a missing contact still
                        ' yields a row with null contact fields. RIB is four fields joined by
                        ' single spaces.
                        strSource = " SELECT DISTINCTROW SOCIETE.SOC_NOM, SOCIETE.SOC_AD1, SOCIETE.SOC_AD2, " & _
                                    "SOCIETE.SOC_CP, SOCIETE.SOC_VILLE, " & _
                                    " DOMICILIATION_SOCIETE.DOS_CB +' '+DOMICILIATION_SOCIETE.DOS_CG +' '+" & _
                                    " DOMICILIATION_SOCIETE.DOS_COMPTE +' '+" & _
                                    " DOMICILIATION_SOCIETE.DOS_CLERIB AS RIB, " & _
                                    "DOMICILIATION_SOCIETE.DOS_AGENCE, DOMICILIATION_SOCIETE.DOS_SIEGE, " & _
                                    "DOMICILIATION_SOCIETE.DOS_BANQUE, DOMICILIATION_SOCIETE.DOS_NUMFAX, " & _
                                    "NO_EMETTEUR.DOS_EMETTEUR, DOMICILIATION_SOCIETE.DOS_ACC, " & _
                                    "DOMICILIATION_SOCIETE.DOS_ACC_DATE, " & _
                                    " CONTACT.CTC_NOM AS CONTACT, CONTACT.CTC_TEL, CONTACT.CTC_FAX " & _
                                    " FROM ((SOCIETE LEFT JOIN CONTACT ON SOCIETE.ID_CONTACT = CONTACT.ID_CONTACT) " & _
                                    "INNER JOIN DOMICILIATION_SOCIETE ON SOCIETE.SOC_CODE = DOMICILIATION_SOCIETE.SOC_CODE) " & _
                                    "INNER JOIN NO_EMETTEUR ON DOMICILIATION_SOCIETE.DOS_CODE = NO_EMETTEUR.DOS_CODE " & _
                                    " WHERE DOMICILIATION_SOCIETE.DOS_CODE =  " & lngNoDossier & _
                                    " AND NO_EMETTEUR.APPL_CODE = 'TPFW' ;"

                        tblSociete = New DataTable
                        ' With no row for this dossier, Rapport is left as Nothing.
                        tblSociete = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSource, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)
                        If tblSociete Is Nothing OrElse tblSociete.Rows.Count = 0 Then
                            Rapport = Nothing
                            Exit Sub
                        End If

                        ' The address is built as AD1, then AD2 only when non-empty, each followed
                        ' by a line break, then postal code and city separated by a space.
                        ' Example: AD1 and city present, AD2 empty and postal code null gives AD1,
                        ' a line break, then the city.
                        strLigneAdresse = ""
                        If tblSociete.Rows(0)("SOC_AD1") IsNot DBNull.Value Then strLigneAdresse &= tblSociete.Rows(0)("SOC_AD1").ToString & vbCrLf
                        If tblSociete.Rows(0)("SOC_AD2") IsNot DBNull.Value AndAlso _
                            tblSociete.Rows(0)("SOC_AD2").ToString <> "" Then strLigneAdresse &= _
                                                                    tblSociete.Rows(0)("SOC_AD2").ToString _
                                                                    & vbCrLf
                        If tblSociete.Rows(0)("SOC_CP") IsNot DBNull.Value Then strLigneAdresse &= tblSociete.Rows(0)("SOC_CP").ToString & " "
                        If tblSociete.Rows(0)("SOC_VILLE") IsNot DBNull.Value Then strLigneAdresse &= tblSociete.Rows(0)("SOC_VILLE").ToString


                        Dim bordereauTri As String
                        Dim detailEffetTRI As String

                        bordereauTri = "EFF_ECHEANCE"

                        ' gstrTriBordereaux is read as four characters and must be at least that
                        ' long. Character 0 picks the first field (1 = EFF_RS, 2 = EFF_ECHEANCE, 0
                        ' = EFF_MONTANT, otherwise EFF_ECHEANCE), and character 1 is its
                        ' direction.
                        If gstrTriBordereaux.Substring(0, 1) = "1" Then
                            bordereauTri = "EFF_RS"
                        ElseIf gstrTriBordereaux.Substring(0, 1) = "2" Then
                            bordereauTri = "EFF_ECHEANCE"
                        ElseIf gstrTriBordereaux.Substring(0, 1) = "0" Then
                            bordereauTri = "EFF_MONTANT"
                        End If

                        detailEffetTRI = "EFF_RS"

                        ' Character 2 picks the second field in the same way, but the default for
                        ' any other character is EFF_RS. Character 3 is its direction. Example:
                        ' "1020" sorts by EFF_RS ascending, then eff_echeance ascending.
                        If gstrTriBordereaux.Substring(2, 1) = "1" Then
                            detailEffetTRI = "eff_rs"
                        ElseIf gstrTriBordereaux.Substring(2, 1) = "2" Then
                            detailEffetTRI = "eff_echeance"
                        ElseIf gstrTriBordereaux.Substring(2, 1) = "0" Then
                            detailEffetTRI = "EFF_MONTANT"
                        End If

                        lstStrTRI = {bordereauTri, detailEffetTRI}

                        Dim champZtri(1) As String
                        Dim champZtriensSenstri(1) As DevExpress.XtraReports.UI.XRColumnSortOrder
                        champZtri(0) = bordereauTri
                        champZtri(1) = detailEffetTRI
                        ' "0" means ascending and any other character means descending. IIf
                        ' returns Object, so the value goes through CInt before being stored as
                        ' the enum.
                        champZtriensSenstri(0) = CInt(IIf(gstrTriBordereaux.Substring(1, 1) = "0", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending, DevExpress.XtraReports.UI.XRColumnSortOrder.Descending))
                        champZtriensSenstri(1) = CInt(IIf(gstrTriBordereaux.Substring(3, 1) = "0", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending, DevExpress.XtraReports.UI.XRColumnSortOrder.Descending))

                        ' New Date equals Nothing for Date. The check against Nothing further down
                        ' therefore prints the blank placeholder whenever DOS_ACC_DATE is null.
                        dateAcceptation = New Date
                        If tblSociete.Rows(0)("DOS_ACC_DATE") IsNot DBNull.Value Then _
                            dateAcceptation = tblSociete.Rows(0)("DOS_ACC_DATE")
                        Dim dateEcheanceCourante As Date
                        Dim lstDateEcheance As List(Of DateTime)
                        lstDateEcheance = New List(Of DateTime)

                        Dim listePresqueComplete As Boolean = False

                        Dim REE_NUM As String = ""
                        ' This detects whether objTableDonnees mixes several REE_NUM values. Only
                        ' in that case is the output split by due date.
                        For Each rowHistorique As DataRow In objTableDonnees.Rows
                            If REE_NUM = "" Then
                                REE_NUM = rowHistorique("REE_NUM").ToString
                            Else
                                If REE_NUM <> rowHistorique("REE_NUM").ToString Then
                                    listePresqueComplete = True
                                    Exit For
                                End If
                            End If
                        Next

                        If listePresqueComplete Then
                            For Each rowHistorique As DataRow In objTableDonnees.Rows
                                ' A null due date is mapped to DateTime.MinValue, so such rows
                                ' form their own group. The Contains check keeps first-seen order
                                ' with no duplicate dates.
                                If lstDateEcheance.Contains(CDate(IIf(rowHistorique("EFF_ECHEANCE") Is DBNull.Value, DateTime.MinValue, rowHistorique("EFF_ECHEANCE")))) Then
                                Else
                                    lstDateEcheance.Add(CDate(IIf(rowHistorique("EFF_ECHEANCE") Is DBNull.Value, DateTime.MinValue, rowHistorique("EFF_ECHEANCE"))))
                                End If
                            Next
                        Else
                            ' Now only serves as a single entry so the loop runs once. With a
                            ' count of 1, the whole table is copied and the date itself is never
                            ' used.
                            lstDateEcheance.Add(Now)
                        End If

                        ' An empty container report is created here. Each sub-report's generated
                        ' pages are appended to it in due-date order.
                        Rapport = New DevExpress.XtraReports.UI.XtraReport
                        For Each dateEcheanceCourante In lstDateEcheance
                            Dim tbl As DataTable
                            If lstDateEcheance.Count = 1 Then
                                tbl = objTableDonnees.Copy
                            Else
                                Dim dtViewNouvelleTable As DataView
                                ' The MinValue group is filtered with IS NULL. Any other date is
                                ' compared for equality using the text from FormaterDate.
                                dtViewNouvelleTable = New DataView(objTableDonnees, "EFF_ECHEANCE " & IIf(dateEcheanceCourante = DateTime.MinValue, "IS NULL", " =" & TurboDLL.General.FormaterDate(dateEcheanceCourante, False)).ToString, "", DataViewRowState.CurrentRows)
                                tbl = dtViewNouvelleTable.ToTable.Copy
                            End If

                            ' Remise and value dates are taken from the first row of the group and
                            ' shown as short dates, or "" when null.
                            Dim DateRemise As String = ""
                            If tbl.Rows(0)("REE_DATE") IsNot DBNull.Value Then _
                            DateRemise = Date.Parse(tbl.Rows(0)("REE_DATE")).ToShortDateString

                            Dim DateVal As String = ""
                            If tbl.Rows(0)("REE_DATEVAL") IsNot DBNull.Value Then _
                                DateVal = Date.Parse(tbl.Rows(0)("REE_DATEVAL")).ToShortDateString

                            ' Null company and remise fields become "", and a null DOS_ACC becomes
                            ' "False". Boolean and numeric settings are passed as text through
                            ' CStr. The sort fields and directions computed above go in as the
                            ' last two arguments.
                            Dim rapportSaisie As DevExpress.XtraReports.UI.XtraReport = New XR_PORT_Historique(tbl, strLigneAdresse, CStr(gblnEditerBordereauSimplifie), _
                                                                        IIf(tblSociete.Rows(0)("SOC_NOM") Is DBNull.Value, "", tblSociete.Rows(0)("SOC_NOM")), _
                                                                        IIf(tblSociete.Rows(0)("DOS_NUMFAX") Is DBNull.Value, "", tblSociete.Rows(0)("DOS_NUMFAX")), _
                                                                        IIf(tblSociete.Rows(0)("DOS_AGENCE") Is DBNull.Value, "", tblSociete.Rows(0)("DOS_AGENCE")), _
                                                                        IIf(tblSociete.Rows(0)("RIB") Is DBNull.Value, "", tblSociete.Rows(0)("RIB")), _
                                                                        IIf(tblSociete.Rows(0)("DOS_BANQUE") Is DBNull.Value, "", tblSociete.Rows(0)("DOS_BANQUE")), _
                                                                        IIf(tblSociete.Rows(0)("DOS_SIEGE") Is DBNull.Value, "", tblSociete.Rows(0)("DOS_SIEGE")), _
                                                                        IIf(tblSociete.Rows(0)("DOS_EMETTEUR") Is DBNull.Value, "", tblSociete.Rows(0)("DOS_EMETTEUR")), _
                                                                        IIf(tblSociete.Rows(0)("CONTACT") Is DBNull.Value, "", tblSociete.Rows(0)("CONTACT")), _
                                                                        IIf(tblSociete.Rows(0)("CTC_TEL") Is DBNull.Value, "", tblSociete.Rows(0)("CTC_TEL")), _
                                                                        IIf(tblSociete.Rows(0)("CTC_FAX") Is DBNull.Value, "", tblSociete.Rows(0)("CTC_FAX")), _
                                                                        CStr(IIf(tblSociete.Rows(0)("DOS_ACC") Is DBNull.Value, False, tblSociete.Rows(0)("DOS_ACC"))), _
                                                                        IIf(tbl.Rows(0)("TYPE_LIBELLE") Is DBNull.Value, "", tbl.Rows(0)("TYPE_LIBELLE")), _
                                                                        IIf(tbl.Rows(0)("REE_REFERENCE") Is DBNull.Value, "", tbl.Rows(0)("REE_REFERENCE")), _
                                                                        CStr(gintMediaUtilise), _
                                                                        IIf(tbl.Rows(0)("MONTANT_TOTAL") Is DBNull.Value, "", tbl.Rows(0)("MONTANT_TOTAL")), _
                                                                        IIf(tbl.Rows(0)("NOMBRE_TOTAL") Is DBNull.Value, "", tbl.Rows(0)("NOMBRE_TOTAL")), _
                                                                        IIf(dateAcceptation = Nothing, "____/____/______", dateAcceptation.ToShortDateString), _
                                                                        DateRemise, DateVal, lstStrTRI, champZtriensSenstri)

                            ' CreateDocument has to run before Pages is read. Otherwise there
                            ' would be no generated pages to copy into the container.
                            rapportSaisie.CreateDocument()
                            Rapport.Pages.AddRange(rapportSaisie.Pages)

                        Next
                        ' This flag is set only on this path, after the merged report has been
                        ' assembled.
                        blnProvientDePlusieursFichiers = True
                        Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                        Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog
                    End If
                Case "ModifCoface"
                    ' The modification report receives objTableDonnees unchanged, with no query or
                    ' sorting done here.
                    Rapport = New XR_PORT_ModificationsCoface(objTableDonnees)
                    Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                    Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog
            End Select
        End If
    End Sub

End Module
