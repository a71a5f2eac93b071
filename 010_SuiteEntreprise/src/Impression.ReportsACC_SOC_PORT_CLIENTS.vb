' Builds the DevExpress report object for the ACC, SOC and PORT_CLIENTS print jobs and stores it
' in the shared Rapport variable, each time with the same export settings. Each builder branches
' on strEtatSpecial. When it is Nothing, a standard listing is built from a fresh query. When it
' names a special state, the report uses rows already held in objTableDonnees or a query driven by
' the selected company and element. Selection globals and the search panel decide the WHERE
' clauses. In the client listing, optional Coface rating data is merged into the rows before the
' sort columns are chosen and the report is created.
Imports TurboDLL
Imports TurboDLL.AccesModules
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI

Partial Module Impression




#Region "ACHAT"

    ''' <summary>
    ''' Only the "EffetsForces" state produces a report, built from rows already loaded in
    ''' objTableDonnees. Any other value, including Nothing, leaves Rapport unchanged.
    ''' </summary>
    Private Sub CreerReportDocumentACC()

        Select Case strEtatSpecial

            Case "EffetsForces"
                Rapport = New XR_ACC_EffetsForces(objTableDonnees)
                ' Exporting from the preview goes straight to a save-file dialog, without showing
                ' the export options form first.
                Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog

        End Select

    End Sub

#End Region

#Region "SOCIETES"

    ''' <summary>
    ''' With no special state, lists SOCIETE rows with their bank domiciliations and any linked
    ''' COMPTE_RFT account. "RIBEMETTEUR" prints one domiciliation of the company named in
    ''' gstrSocieteSelectionne. "ModifCoface" reuses objTableDonnees.
    ''' </summary>
    Private Sub CreerReportDocumentSOC()

        If strEtatSpecial Is Nothing Then
            Dim Table As DataTable
            Dim Row1 As DataRow
            ' The nested LEFT JOINs keep companies with no domiciliation and domiciliations with
            ' no COMPTE_RFT row, so those columns can come back as DBNull. DOS_TYPE2 classifies
            ' each row: '1' for country FR with currency EUR or empty and no RFT bank, '2' for any
            ' other row without an RFT bank, and '3' when an RFT bank exists. For example, FR with
            ' USD and no RFT gives '2'.
            Dim strSQL As String = "SELECT SOCIETE.SOC_CODE, SOCIETE.SOC_NOM, SOCIETE.SOC_AD1, " _
            & "SOCIETE.SOC_AD2, SOCIETE.SOC_CP, SOCIETE.SOC_VILLE, SOCIETE.SOC_SIRET , " _
            & " `DOMICILIATION_SOCIETE`.`DOS_CB` + ' ' + `DOMICILIATION_SOCIETE`.`DOS_CG` + ' ' + `DOMICILIATION_SOCIETE`.`DOS_COMPTE` + ' ' + `DOMICILIATION_SOCIETE`.`DOS_CLERIB` AS DOS_RIB, " _
            & "DOMICILIATIOn_SOCIETE.DOS_TYPE, DOMICILIATIOn_SOCIETE.DOS_IBAN, " _
            & " `DOMICILIATION_SOCIETE`.`DOS_AGENCE`, `DOMICILIATION_SOCIETE`.`DOS_BANQUE`, `DOMICILIATION_SOCIETE`.`DOS_SIEGE`, DOMICILIATION_SOCIETE.DOS_AD1, " _
            & "DOMICILIATION_SOCIETE.DOS_AD2, DOMICILIATION_SOCIETE.DOS_AD3, DOMICILIATION_SOCIETE.DOS_CODEPAYS, " _
            & " `DOMICILIATION_SOCIETE`.`DOS_NOMFIC`, `DOMICILIATION_SOCIETE`.`DOS_INTITULE`, DOMICILIATION_SOCIETE.DOS_BIC, DOMICILIATION_SOCIETE.DOS_DEVISE, " _
            & " IIF(DOS_CODEPAYS = 'FR' and (DOS_DEVISE = 'EUR' or DOS_DEVISE = '') AND COMPTE_RFT.DOS_BANQUE_RFT is NULL, '1', IIF(COMPTE_RFT.DOS_BANQUE_RFT is NULL, '2', '3')) AS DOS_TYPE2, " _
            & " COMPTE_RFT.DOS_BANQUE_RFT, COMPTE_RFT.DOS_CODEPAYS_RFT, COMPTE_RFT.DOS_DEVISE_RFT, COMPTE_RFT.DOS_BIC_RFT, COMPTE_RFT.DOS_IBAN_RFT,COMPTE_RFT.DOS_TYPE_RFT " _
            & " FROM SOCIETE LEFT JOIN (DOMICILIATION_SOCIETE LEFT JOIN COMPTE_RFT ON DOMICILIATION_SOCIETE.DOS_CODE = COMPTE_RFT.DOS_CODE) ON SOCIETE.SOC_CODE=DOMICILIATION_SOCIETE.SOC_CODE " _
            & " "
            ' The account restriction takes priority over a single selected company.
            ' gstrListeComptes is inserted verbatim, so it must already be a valid comma-separated
            ' list of DOS_CODE values.
            If gblnRestreindreSociete Then
                strSQL = strSQL + " WHERE DOMICILIATION_SOCIETE.DOS_CODE IN (" + gstrListeComptes + ") "
            ElseIf blnElementSelectionne Then
                strSQL = strSQL + " WHERE SOCIETE.SOC_CODE = " & gintSocieteSelectionne
            End If

            ' Rows arrive sorted by company name, then bank, then account label.
            strSQL = strSQL + " ORDER BY SOCIETE.SOC_NOM, DOMICILIATION_SOCIETE.DOS_BANQUE, DOMICILIATION_SOCIETE.DOS_INTITULE;"


            Table = BaseDeDonnees.RecupererDonneesBase(strSQL, ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)

            ' IBANs are reformatted in place before the table reaches the report. A row is touched
            ' only when the value, its type and its country are all non-null, since CInt and CStr
            ' on DBNull would throw.
            For Each Row1 In Table.Rows
                If Not Row1("DOS_IBAN") Is System.DBNull.Value AndAlso Not Row1("DOS_TYPE") Is System.DBNull.Value AndAlso Not Row1("DOS_CODEPAYS") Is System.DBNull.Value Then
                    Row1("DOS_IBAN") = GeneralFormaterIbanBban(CStr(Row1("DOS_IBAN")), CInt(Row1("DOS_TYPE")), CStr(Row1("DOS_CODEPAYS")))
                End If

                ' The RFT account is checked separately, because the left join can leave every RFT
                ' column null while the main domiciliation is filled.
                If Not Row1("DOS_IBAN_RFT") Is System.DBNull.Value AndAlso Not Row1("DOS_TYPE_RFT") Is System.DBNull.Value AndAlso Not Row1("DOS_CODEPAYS_RFT") Is System.DBNull.Value Then
                    Row1("DOS_IBAN_RFT") = GeneralFormaterIbanBban(CStr(Row1("DOS_IBAN_RFT")), CInt(Row1("DOS_TYPE_RFT")), CStr(Row1("DOS_CODEPAYS_RFT")))
                End If
            Next Row1

            'Selection du rapport
            Rapport = New XR_SOC_SocietesComptes(Table)
            Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
            Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog
        Else
            Select Case strEtatSpecial

                ' Two queries are run: one for the domiciliation matching both the company name
                ' and gintIdElementSelectionne, then one for that company's address and SIRET.
                ' Single quotes in the name are doubled so the SQL literal stays well formed.
                Case "RIBEMETTEUR"

                    Dim strRequete As String
                    Dim Table As DataTable
                    Dim strAdresse, strSiret As String
                    Dim tableAdresseSiret As DataTable

                    strRequete = "SELECT DOS_CODE, DOS_BANQUE, DOS_BIC, DOS_AD1, DOS_AD2, DOS_AD3, " _
                    & "DOS_NUMFAX, DOS_CODEPAYS, DOS_INTITULE, DOS_AGENCE, DOS_SIEGE, DOS_DEVISE, " _
                    & "DOS_CB, DOS_CG, DOS_COMPTE, DOS_CLERIB, DOS_IBAN, DOS_TYPE, DOS_MAIL FROM (DOMICILIATION_SOCIETE) " _
                    & "WHERE SOC_CODE =(SELECT SOC_CODE FROM SOCIETE WHERE SOC_NOM = '" & Replace(TurboDLL.General.gstrSocieteSelectionne, "'", "''") & "') " _
                    & " AND DOS_CODE = " & General.gintIdElementSelectionne.ToString & ";"

                    Table = BaseDeDonnees.RecupererDonneesBase(strRequete, ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)

                    strRequete = "SELECT SOC_AD1, SOC_AD2, SOC_CP, SOC_VILLE, SOC_SIRET  FROM SOCIETE WHERE SOC_NOM = '" & Replace(TurboDLL.General.gstrSocieteSelectionne, "'", "''") & "'"
                    tableAdresseSiret = BaseDeDonnees.RecupererDonneesBase(strRequete, ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)

                    ' Joins the non-empty address parts: a line feed follows AD1 and AD2, and a
                    ' space follows the postal code. For example, AD1 "1 rue X", empty AD2, CP
                    ' "75001" and VILLE "Paris" give "1 rue X", a line feed, then "75001 Paris".
                    ' Rows(0) assumes the company name matches a SOCIETE row.
                    strAdresse = IIf(Not tableAdresseSiret.Rows(0).Item("SOC_AD1").ToString = "", tableAdresseSiret.Rows(0).Item("SOC_AD1").ToString & Chr(10), "").ToString _
                    & IIf(Not tableAdresseSiret.Rows(0).Item("SOC_AD2").ToString = "", tableAdresseSiret.Rows(0).Item("SOC_AD2").ToString & Chr(10), "").ToString _
                    & IIf(Not tableAdresseSiret.Rows(0).Item("SOC_CP").ToString = "", tableAdresseSiret.Rows(0).Item("SOC_CP").ToString & " ", "").ToString _
                    & IIf(Not tableAdresseSiret.Rows(0).Item("SOC_VILLE").ToString = "", tableAdresseSiret.Rows(0).Item("SOC_VILLE").ToString, "").ToString

                    strSiret = tableAdresseSiret.Rows(0).Item("SOC_SIRET").ToString

                    ' The report receives the domiciliation table plus the company name, the
                    ' formatted address and the SIRET as separate values.
                    Rapport = New XR_SOC_RIB(Table, TurboDLL.General.gstrSocieteSelectionne, strAdresse, strSiret)
                    Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                    Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog
                    ' The state is reset after this report so the next call takes the standard
                    ' listing path. The "ModifCoface" branch leaves strEtatSpecial as it is.
                    strEtatSpecial = Nothing

                ' Same report as the portfolio "ModifCoface" state, fed from objTableDonnees
                ' rather than a query.
                Case "ModifCoface"
                    Rapport = New XR_PORT_ModificationsCoface(objTableDonnees)
                    Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                    Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog

            End Select
        End If

    End Sub
#End Region

#Region "PORTEFEUILLES"
    ''' <summary>
    ''' With an element selected, builds a detail report for one client. Otherwise it lists the
    ''' clients of gintSocieteSelectionne, filtered by the search panel ranges, optionally enriched
    ''' with Coface ratings, and sorted by the chosen field. The special states reuse
    ''' objTableDonnees or delegate to the portfolio builder.
    ''' </summary>
    Private Sub CreerReportDocumentPORT_CLIENTS()

        Dim PtfW As String = "SE_PtfW.accdb"

        Dim Table As DataTable
        Dim strSQL As String
        Dim ParamVide As Boolean
        Dim Table1 As DataTable
        ' Starts as eight empty strings so the report constructors receive empty bounds when no
        ' search panel exists. The entries pair as lower and upper bounds: 0-1 CLI_CODE, 2-3
        ' CLI_RS, 4-5 CLI_REFTIRE, 6-7 CLI_CP.
        Dim ElementsRecherche() = {"", "", "", "", "", "", "", ""}
        Dim strChampTriFinalColumns() As String
        Dim strChampTriFinalVirtualPage() As XRColumnSortOrder

        If strEtatSpecial Is Nothing Then
            If blnElementSelectionne Then
                'NumeroDossier,CodeClient, (Adresse) RIB OU Domi Mandant, SiretS

                strSQL = "SELECT CLIENT.ID_CLIENT, CLIENT.CLI_CODE, CLIENT.CLI_RS, " _
                 & " CLIENT.CLI_AD1, CLIENT.CLI_AD2, CLIENT.CLI_CP, CLIENT.CLI_VILLE, CLIENT.CLI_TEL, " _
                 & " DOMICILIATION_CLIENT.DOC_CODE, DOMICILIATION_CLIENT.DOC_CB + ' ' + DOMICILIATION_CLIENT.DOC_CG + ' ' + DOMICILIATION_CLIENT.DOC_COMPTE  + ' ' + DOMICILIATION_CLIENT.DOC_CLERIB AS DOC_RIB, " _
                 & " DOMICILIATION_CLIENT.DOC_AGENCE, CLIENT.CLI_REFTIRE, CLIENT.CLI_SIREN " _
                 & " FROM CLIENT, DOMICILIATION_CLIENT " _
                 & " WHERE CLIENT.ID_CLIENT = " & General.gintIdElementSelectionne.ToString & " AND DOMICILIATION_CLIENT.ID_CLIENT = CLIENT.ID_CLIENT " _
                 & " ORDER BY DOMICILIATION_CLIENT.DOC_AGENCE ;"

                ' The join is written in the WHERE clause, so a client with no
                ' DOMICILIATION_CLIENT row produces no rows at all. The report then gets an empty
                ' table.
                Table = BaseDeDonnees.RecupererDonneesBase(strSQL, ListeModule.ModulePortefeuille.BDD(), True, Nothing, -1, Nothing, Nothing)

                Rapport = New XR_PORT_ClientsDetail(Table, TurboDLL.General.gstrSocieteSelectionne)
                Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog

            Else
                ' ParamVide becomes True whenever the search panel is present, even if every bound
                ' is empty. It tracks the panel's presence, not whether filters were entered.
                ParamVide = False

                strSQL = "SELECT SOCIETE_CLIENT.SOC_CODE, CLIENT.ID_CLIENT, CLIENT.CLI_CODE, CLIENT.CLI_RS, " _
                 & " CLIENT.CLI_AD1, CLIENT.CLI_AD2, CLIENT.CLI_CP, CLIENT.CLI_VILLE, CLIENT.CLI_TEL, CLIENT.CLI_SIREN, CLIENT.CLI_REFTIRE, " _
                 & " DOMICILIATION_CLIENT.DOC_CODE, DOMICILIATION_CLIENT.DOC_CB + ' ' + DOMICILIATION_CLIENT.DOC_CG + ' ' + DOMICILIATION_CLIENT.DOC_COMPTE  + ' ' + DOMICILIATION_CLIENT.DOC_CLERIB AS DOC_RIB, " _
                 & " DOMICILIATION_CLIENT.DOC_AGENCE " _
                 & " FROM DOMICILIATION_CLIENT, CLIENT, SOCIETE_CLIENT " _
                 & " WHERE SOCIETE_CLIENT.SOC_CODE = " & gintSocieteSelectionne & " AND DOMICILIATION_CLIENT.ID_CLIENT = CLIENT.ID_CLIENT " _
                 & " AND CLIENT.ID_CLIENT = SOCIETE_CLIENT.ID_CLIENT "
                ' Each bound is added only when filled, so a range can be open on either side. The
                ' comparisons are text comparisons, including CLI_CP: a lower bound "75" also
                ' admits "750" and "8".
                If RecherchePanelRecherchePresent() Then
                    ElementsRecherche = RechercheRecupererElementRecherche()
                    ParamVide = True
                    If ElementsRecherche(0) <> "" Then
                        strSQL = strSQL & " AND CLIENT.CLI_CODE>='" & Replace(ElementsRecherche(0).ToString, "'", "''") & "'"
                    End If
                    If ElementsRecherche(1) <> "" Then
                        strSQL = strSQL & " AND CLIENT.CLI_CODE<='" & Replace(ElementsRecherche(1).ToString, "'", "''") & "'"
                    End If
                    If ElementsRecherche(2) <> "" Then
                        strSQL = strSQL & " AND CLIENT.CLI_RS>='" & Replace(ElementsRecherche(2).ToString, "'", "''") & "'"
                    End If
                    If ElementsRecherche(3) <> "" Then
                        strSQL = strSQL & " AND CLIENT.CLI_RS<='" & Replace(ElementsRecherche(3).ToString, "'", "''") & "'"
                    End If
                    If ElementsRecherche(4) <> "" Then
                        strSQL = strSQL & " AND CLIENT.CLI_REFTIRE>='" & Replace(ElementsRecherche(4).ToString, "'", "''") & "'"
                    End If
                    If ElementsRecherche(5) <> "" Then
                        strSQL = strSQL & " AND CLIENT.CLI_REFTIRE<='" & Replace(ElementsRecherche(5).ToString, "'", "''") & "'"
                    End If
                    If ElementsRecherche(6) <> "" Then
                        strSQL = strSQL & " AND CLIENT.CLI_CP>='" & Replace(ElementsRecherche(6).ToString, "'", "''") & "'"
                    End If
                    If ElementsRecherche(7) <> "" Then
                        strSQL = strSQL & " AND CLIENT.CLI_CP<='" & Replace(ElementsRecherche(7).ToString, "'", "''") & "'"
                    End If
                End If
                ' The result is sorted by company name, then agency. The report's own sort columns
                ' are set separately below.
                strSQL = strSQL & " ORDER BY CLIENT.CLI_RS, DOMICILIATION_CLIENT.DOC_AGENCE ;"

                Table = BaseDeDonnees.RecupererDonneesBase(strSQL, ListeModule.ModulePortefeuille.BDD(), True, Nothing, -1, Nothing, Nothing)

                ' sous eval car gain en performances exponentiels
                If gintActiverCofaceRating = 1 Then
                    ' Two text columns are added to the client table and filled from the separate
                    ' COFACERATING database, matched on CLI_SIREN.
                    Table.Columns.Add("CLI_RATING", System.Type.GetType("System.String"))
                    Table.Columns.Add("CLI_TENDANCE", System.Type.GetType("System.String"))

                    Dim table2 As DataTable

                    Dim strSql2 As String
                    Dim view As DataView
                    Dim ind As Integer = 0

                    strSql2 = "SELECT CLI_SIREN, CLI_TENDANCE, CLI_RATING FROM Rating ORDER BY CLI_SIREN;"
                    table2 = New DataTable

                    table2 = BaseDeDonnees.RecupererDonneesBase(strSql2, BaseDeDonnees.ListeBDD.COFACERATING, True, Nothing, -1, Nothing, Nothing)

                    ' DataView.Find needs Sort set on the key column. It returns the index of a
                    ' matching row, or -1 when the SIREN is absent.
                    view = New DataView(table2)
                    view.Sort = "CLI_SIREN"

                    For Each Row As DataRow In Table.Rows
                        ind = view.Find(Row.Item("CLI_SIREN"))
                        If ind <> -1 AndAlso view.Item(ind)("CLI_RATING") IsNot System.DBNull.Value Then


                            ' Numeric ratings get a "NUM" prefix, and single digits are
                            ' zero-padded so they sort as text in numeric order: 7 gives "NUM07"
                            ' and 12 gives "NUM12". Other ratings get "ALPHA", so "B" becomes
                            ' "ALPHAB" and sorts before every NUM value.
                            If IsNumeric(view.Item(ind)("CLI_RATING")) = True Then
                                If CStr(view.Item(ind)("CLI_RATING")).Length = 1 Then
                                    Row.Item("CLI_RATING") = "NUM0" + CStr(view.Item(ind)("CLI_RATING"))
                                Else
                                    Row.Item("CLI_RATING") = "NUM" + CStr(view.Item(ind)("CLI_RATING"))
                                End If
                            Else
                                Row.Item("CLI_RATING") = "ALPHA" + CStr(view.Item(ind)("CLI_RATING"))
                            End If
                            ' The trend is copied only when it is non-null. Otherwise the column
                            ' is set to Nothing.
                            Row.Item("CLI_TENDANCE") = If(view.Item(ind).Item("CLI_TENDANCE") Is System.DBNull.Value, Nothing, CStr(view.Item(ind).Item("CLI_TENDANCE")))
                        Else
                            ' With no matching SIREN or a null rating, both columns are cleared,
                            ' even if the rating table holds a trend for that client.
                            Row.Item("CLI_TENDANCE") = Nothing
                            Row.Item("CLI_RATING") = Nothing
                        End If
                    Next
                End If


                ' Runs before the sort selection, which reads strChampTri and SensTriDevExpress.
                RecupererTriFrame2()

                ' Two slots: the chosen field in the chosen direction, then a tie-breaker that is
                ' always ascending.
                ReDim strChampTriFinalColumns(1)
                ReDim strChampTriFinalVirtualPage(1)

                ' Rating and trend sorts are allowed only when Coface rating is active, because
                ' only then do those columns exist. In every other case, including unknown fields,
                ' the sort falls back to CLI_CODE then CLI_RS, and strChampTri itself is
                ' overwritten, so the report receives the fallback field.
                Select Case strChampTri
                    Case "CLI_RS", "CLI_REFTIRE"

                        ' For these fields, CLI_CODE breaks ties between clients with equal names
                        ' or references.
                        Dim strTemp As String() = {strChampTri, "CLI_CODE"}

                        strChampTriFinalColumns(0) = strChampTri
                        strChampTriFinalColumns(1) = "CLI_CODE"
                        strChampTriFinalVirtualPage(0) = SensTriDevExpress
                        strChampTriFinalVirtualPage(1) = XRColumnSortOrder.Ascending


                    Case "CLI_TENDANCE"
                        If gintActiverCofaceRating = 1 Then
                            ' Here the tie-breaker repeats the primary column, so rows with equal
                            ' trends keep no defined secondary order.
                            Dim strTemp As String() = {strChampTri, "CLI_TENDANCE"}

                            strChampTriFinalColumns(0) = strChampTri
                            strChampTriFinalColumns(1) = "CLI_TENDANCE"
                            strChampTriFinalVirtualPage(0) = SensTriDevExpress
                            strChampTriFinalVirtualPage(1) = XRColumnSortOrder.Ascending

                        Else
                            strChampTri = "CLI_CODE"

                            Dim strTemp As String() = {strChampTri, "CLI_RS"}

                            strChampTriFinalColumns(0) = strChampTri
                            strChampTriFinalColumns(1) = "CLI_RS"
                            strChampTriFinalVirtualPage(0) = SensTriDevExpress
                            strChampTriFinalVirtualPage(1) = XRColumnSortOrder.Ascending
                        End If
                    Case "CLI_RATING"
                        If gintActiverCofaceRating = 1 Then
                            ' As with the trend, the secondary column repeats the primary one.
                            Dim strTemp As String() = {strChampTri, "CLI_RATING"}

                            strChampTriFinalColumns(0) = strChampTri
                            strChampTriFinalColumns(1) = "CLI_RATING"
                            strChampTriFinalVirtualPage(0) = SensTriDevExpress
                            strChampTriFinalVirtualPage(1) = XRColumnSortOrder.Ascending
                        Else
                            strChampTri = "CLI_CODE"

                            Dim strTemp As String() = {strChampTri, "CLI_RS"}

                            strChampTriFinalColumns(0) = strChampTri
                            strChampTriFinalColumns(1) = "CLI_RS"
                            strChampTriFinalVirtualPage(0) = SensTriDevExpress
                            strChampTriFinalVirtualPage(1) = XRColumnSortOrder.Ascending
                        End If

                    Case Else

                        strChampTri = "CLI_CODE"

                        Dim strTemp As String() = {strChampTri, "CLI_RS"}

                        strChampTriFinalColumns(0) = strChampTri
                        strChampTriFinalColumns(1) = "CLI_RS"
                        strChampTriFinalVirtualPage(0) = SensTriDevExpress
                        strChampTriFinalVirtualPage(1) = XRColumnSortOrder.Ascending
                End Select
                ' Both report classes receive identical arguments. The Coface variant is chosen
                ' exactly when the rating columns were added above.
                If gintActiverCofaceRating = 1 Then
                    Rapport = New XR_PORT_ClientsListeCofaceRating(Table, ParamVide, ElementsRecherche(0).ToString, ElementsRecherche(1).ToString, ElementsRecherche(2).ToString, ElementsRecherche(3).ToString,
                                                                       ElementsRecherche(4).ToString, ElementsRecherche(5).ToString, ElementsRecherche(6).ToString, ElementsRecherche(7).ToString, TurboDLL.General.gstrSocieteSelectionne, strChampTri, strSensTri, strChampTriFinalColumns, strChampTriFinalVirtualPage)
                    Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                    Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog
                ElseIf gintActiverCofaceRating <> 1 Then
                    Rapport = New XR_PORT_ClientsListe(Table, ParamVide, ElementsRecherche(0).ToString, ElementsRecherche(1).ToString, ElementsRecherche(2).ToString, ElementsRecherche(3).ToString,
                                                                       ElementsRecherche(4).ToString, ElementsRecherche(5).ToString, ElementsRecherche(6).ToString, ElementsRecherche(7).ToString, TurboDLL.General.gstrSocieteSelectionne, strChampTri, strSensTri, strChampTriFinalColumns, strChampTriFinalVirtualPage)
                    Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                    Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog
                End If
            End If

        Else
            Select Case strEtatSpecial

                Case "ModifCoface"
                    Rapport = New XR_PORT_ModificationsCoface(objTableDonnees)
                    Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                    Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog

                ' Sums EFF_MONTANT over every row of objTableDonnees and takes CLI_CODE from the
                ' first row. This needs at least one row and non-null amounts, since CDbl on
                ' DBNull throws. For example, amounts 100 and 250.5 give a total of 350.5.
                Case "HistoriqueClient"
                    Dim TotalCredit As Double = 0

                    For Each Row As DataRow In objTableDonnees.Rows
                        TotalCredit += CDbl(Row.Item("EFF_MONTANT"))
                    Next
                    Rapport = New XR_PORT_HistoriqueClient(objTableDonnees, TotalCredit, CStr(objTableDonnees.Rows(0).Item("CLI_CODE")), True)
                    Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                    Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog

                ' Report creation for this state is left entirely to
                ' CreerReportDocumentPORT_PORTEFEUILLE.
                Case "EffetsAEcheance"
                    CreerReportDocumentPORT_PORTEFEUILLE()

            End Select

        End If

    End Sub

#End Region

End Module
