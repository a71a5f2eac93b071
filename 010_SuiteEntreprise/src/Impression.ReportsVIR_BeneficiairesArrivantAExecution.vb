' Builds the print reports for the transfer module. Each path runs an SQL query, loads the result
' into a DataTable and passes it to a report class. CreerReportDocumentVIR_BENEFICIAIRES reads
' shared module state to choose its path: strEtatSpecial sends special cases elsewhere, and
' blnElementSelectionne chooses between a detail report for one beneficiary and a filtered list.
' CreerReportDocumentVIR_ARRIVANT_A_EXECUTION lists pending transfers that are due within
' gintDelaiRappel days and adds each company's name from a separate company database. Results go
' to the shared Rapport field, which callers read afterwards.
Imports TurboDLL
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports System.Data.SqlClient
Imports System.Data

Partial Module Impression

#Region "Remise (chèques...)"

#End Region

#Region "Virements"

    ''' <summary>
    ''' Builds the beneficiary report, or hands off to another report when strEtatSpecial is set;
    ''' every branch that builds a report stores it in Rapport and turns off the export options
    ''' dialog.
    ''' </summary>
    Private Sub CreerReportDocumentVIR_BENEFICIAIRES()
        If strEtatSpecial Is Nothing Then
            If blnElementSelectionne Then ' impression du bénéficiaire en cours
                ' The query starts from DOMICILIATION_BENEFICIAIRE and left-joins
                ' REPERE_BENEFICIAIRE, so a bank domiciliation with no repere still gives one row
                ' with null repere columns, while a beneficiary with no domiciliation gives none.
                ' DOB_RIB joins the four bank parts with spaces. The selected id is concatenated
                ' into the SQL text.
                Dim strSQL As String = "SELECT BENEFICIAIRE.ID_BENEF, BENEFICIAIRE.BENEF_CODE, BENEFICIAIRE.BENEF_RS, " & _
                                        " BENEFICIAIRE.BENEF_AD1, BENEFICIAIRE.BENEF_AD2, BENEFICIAIRE.BENEF_CP, BENEFICIAIRE.BENEF_VILLE, BENEFICIAIRE.BENEF_TEL, " & _
                                        " DOMICILIATION_BENEFICIAIRE.DOB_CODE, DOMICILIATION_BENEFICIAIRE.DOB_CB + ' ' + DOMICILIATION_BENEFICIAIRE.DOB_CG + ' ' + DOMICILIATION_BENEFICIAIRE.DOB_COMPTE  + ' ' + DOMICILIATION_BENEFICIAIRE.DOB_CLERIB AS DOB_RIB, " & _
                                        " DOMICILIATION_BENEFICIAIRE.DOB_AGENCE , REPERE_BENEFICIAIRE.BENEF_REPERE, REPERE_BENEFICIAIRE.BENEF_MONTANT, REPERE_BENEFICIAIRE.BENEF_AUTO " & _
                                        " FROM (DOMICILIATION_BENEFICIAIRE LEFT JOIN REPERE_BENEFICIAIRE ON DOMICILIATION_BENEFICIAIRE.DOB_CODE = REPERE_BENEFICIAIRE.DOB_CODE) INNER JOIN BENEFICIAIRE ON DOMICILIATION_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF " & _
                                        " WHERE DOMICILIATION_BENEFICIAIRE.ID_BENEF = " & gintIdElementSelectionne & " AND BENEFICIAIRE.ID_BENEF = " & gintIdElementSelectionne & " ORDER BY DOMICILIATION_BENEFICIAIRE.DOB_AGENCE, REPERE_BENEFICIAIRE.BENEF_REPERE ;"
                Dim objTableDonneesLocale As DataTable = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleVirement.BDD)

                Rapport = New XR_VIR_BeneficiairesDetail(objTableDonneesLocale, TurboDLL.General.gstrSocieteSelectionne)
                Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog
            Else
                ' Eight empty strings stand in for the search criteria, so the later ToString
                ' calls on indexes 2 to 7 still work when no search panel exists. Index 0 enables
                ' the repere filter, 1 holds the repere, and 2/3, 4/5 and 6/7 hold the lower and
                ' upper bounds for postcode, name and code.
                Dim varTabCriteresRecherche() As Object = New Object() {"", "", "", "", "", "", "", ""}
                Dim blnUniquementAuto As Boolean = False
                If RecherchePanelRecherchePresent() Then
                    varTabCriteresRecherche = RechercheRecupererElementRecherche()
                End If
                ' The join on SOCIETE_BENEFICIAIRE limits the list to beneficiaries of the company
                ' in gintSocieteSelectionne. This query also returns the periodicity and schedule
                ' columns of each repere.
                Dim strSQL As String = "SELECT SOCIETE_BENEFICIAIRE.SOC_CODE,  " + _
                                            "BENEFICIAIRE.ID_BENEF, BENEFICIAIRE.BENEF_CODE, BENEFICIAIRE.BENEF_RS, " + _
                                            " BENEFICIAIRE.BENEF_AD1, BENEFICIAIRE.BENEF_AD2, BENEFICIAIRE.BENEF_CP, BENEFICIAIRE.BENEF_VILLE, BENEFICIAIRE.BENEF_TEL, " + _
                                            " DOMICILIATION_BENEFICIAIRE.DOB_CODE, DOMICILIATION_BENEFICIAIRE.DOB_CB + ' ' + DOMICILIATION_BENEFICIAIRE.DOB_CG + ' ' + DOMICILIATION_BENEFICIAIRE.DOB_COMPTE  + ' ' + DOMICILIATION_BENEFICIAIRE.DOB_CLERIB AS DOB_RIB, " + _
                                            " DOMICILIATION_BENEFICIAIRE.DOB_AGENCE , REPERE_BENEFICIAIRE.BENEF_REPERE, REPERE_BENEFICIAIRE.BENEF_MONTANT, REPERE_BENEFICIAIRE.BENEF_AUTO, " + _
                                            " REPERE_BENEFICIAIRE.BENEF_PERIODICITE, REPERE_BENEFICIAIRE.BENEF_PREMIER_VIR, REPERE_BENEFICIAIRE.BENEF_NB_VIR, REPERE_BENEFICIAIRE.BENEF_FIN_VIR, REPERE_BENEFICIAIRE.BENEF_TOP_DATE " + _
                                        " FROM ((DOMICILIATION_BENEFICIAIRE LEFT JOIN REPERE_BENEFICIAIRE ON DOMICILIATION_BENEFICIAIRE.DOB_CODE = REPERE_BENEFICIAIRE.DOB_CODE) INNER JOIN BENEFICIAIRE ON DOMICILIATION_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF) INNER JOIN SOCIETE_BENEFICIAIRE ON BENEFICIAIRE.ID_BENEF = SOCIETE_BENEFICIAIRE.ID_BENEF " + _
                                        " WHERE SOCIETE_BENEFICIAIRE.SOC_CODE = " + General.gintSocieteSelectionne.ToString()
                Dim strTypeRepere As String = ""
                If RecherchePanelRecherchePresent() Then
                    ' Under late binding VB converts the text of element 0 to Boolean, so it must
                    ' hold text such as "True" or "False".
                    If varTabCriteresRecherche(0).ToString Then
                        ' Doubling each single quote keeps the value inside the SQL literal; for
                        ' example O'Neil becomes 'O''Neil'.
                        strSQL = strSQL & " AND REPERE_BENEFICIAIRE.BENEF_REPERE='" & varTabCriteresRecherche(1).ToString.Replace("'", "''") & "'"
                        strTypeRepere = varTabCriteresRecherche(1)
                    End If
                    ' recherche par code bénéficiare
                    If DirectCast(varTabCriteresRecherche(6), String) <> "" Then
                        strSQL = strSQL & " AND BENEFICIAIRE.BENEF_CODE>='" & varTabCriteresRecherche(6).ToString.Replace("'", "''") & "'"
                    End If
                    If DirectCast(varTabCriteresRecherche(7), String) <> "" Then
                        strSQL = strSQL & " AND BENEFICIAIRE.BENEF_CODE<='" & varTabCriteresRecherche(7).ToString.Replace("'", "''") & "'"
                    End If

                    ' Same inclusive bound pattern as for the code, applied to the company name.
                    If DirectCast(varTabCriteresRecherche(4), String) <> "" Then
                        strSQL = strSQL & " AND BENEFICIAIRE.BENEF_RS>='" & varTabCriteresRecherche(4).ToString.Replace("'", "''") & "'"
                    End If
                    If DirectCast(varTabCriteresRecherche(5), String) <> "" Then
                        strSQL = strSQL & " AND BENEFICIAIRE.BENEF_RS<='" & varTabCriteresRecherche(5).ToString.Replace("'", "''") & "'"
                    End If

                    ' Postcode bounds are also compared as text, not as numbers.
                    If DirectCast(varTabCriteresRecherche(2), String) <> "" Then
                        strSQL = strSQL & " AND BENEFICIAIRE.BENEF_CP>='" & varTabCriteresRecherche(2).ToString.Replace("'", "''") & "'"
                    End If
                    If DirectCast(varTabCriteresRecherche(3), String) <> "" Then
                        strSQL = strSQL & " AND BENEFICIAIRE.BENEF_CP<='" & varTabCriteresRecherche(3).ToString.Replace("'", "''") & "'"
                    End If

                    ' This adds the repere and periodicity conditions only when blnUniquementAuto
                    ' is True.
                    If blnUniquementAuto Then
                        strSQL = strSQL & " AND REPERE_BENEFICIAIRE.BENEF_REPERE IS NOT NULL AND BENEF_PERIODICITE IS NOT NULL "
                    End If

                End If
                ' ORDER BY is appended last, after every optional WHERE condition, because SQL
                ' requires it at the end.
                strSQL = strSQL + " ORDER BY BENEFICIAIRE.BENEF_RS, DOMICILIATION_BENEFICIAIRE.DOB_AGENCE, REPERE_BENEFICIAIRE.BENEF_REPERE ;"

                Dim objTableDonneesLocales As DataTable = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleVirement.BDD)


                ' This runs before strChampTri, strSensTri and SensTriDevExpress are read below,
                ' so the sort arrays are built from the values current at this point.
                RecupererTriFrame2()

                ' The report gets a two-level sort: the chosen field in the user's direction, then
                ' the other of code and name, always ascending. With BENEF_RS descending, names
                ' sort Z to A and ties fall back to the code. Any other value, including an empty
                ' one, is replaced by BENEF_CODE.
                Dim tabChampsTri(1) As String
                Dim tabSensTriDevExpress(1) As XRColumnSortOrder
                Select Case strChampTri
                    Case "BENEF_RS"
                        Dim tabListChampsUtilises() As String = New String() {strChampTri, "BENEF_CODE"}
                        tabChampsTri(0) = strChampTri
                        tabChampsTri(1) = "BENEF_CODE"
                        tabSensTriDevExpress(0) = SensTriDevExpress
                        tabSensTriDevExpress(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                    Case Else
                        strChampTri = "BENEF_CODE"
                        Dim tabListChampsUtilises() As String = New String() {strChampTri, "BENEF_RS"}
                        tabChampsTri(0) = strChampTri
                        tabChampsTri(1) = "BENEF_RS"
                        tabSensTriDevExpress(0) = SensTriDevExpress
                        tabSensTriDevExpress(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                End Select


                ' The raw bound strings, the repere and the sort settings go to the report along
                ' with the data, alongside the company name.
                Rapport = New XR_VIR_BeneficiairesListe(objTableDonneesLocales, varTabCriteresRecherche(2).ToString, varTabCriteresRecherche(3).ToString, varTabCriteresRecherche(4).ToString, varTabCriteresRecherche(5).ToString, varTabCriteresRecherche(6).ToString, varTabCriteresRecherche(7).ToString, strTypeRepere, blnUniquementAuto, TurboDLL.General.gstrSocieteSelectionne, strChampTri, strSensTri, tabChampsTri, tabSensTriDevExpress)
                Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog
            End If
        Else
            ' The special cases here create or delegate the report without running the beneficiary
            ' queries above.
            Select Case strEtatSpecial
                Case "VirAExecution"
                    CreerReportDocumentVIR_VIREMENT_EN_ATTENTE()

                Case "HistoriqueClient"
                    ' The total is summed from the module-level objTableDonnees already loaded by
                    ' the caller. CDbl needs every MONTANT to be convertible, and reading Rows(0)
                    ' needs at least one row for CODE_CLIENT.
                    Dim dblTotal As Double = 0
                    Dim row As DataRow
                    For Each row In objTableDonnees.Rows
                        dblTotal += CDbl(row("MONTANT"))
                    Next
                    Rapport = New XR_PORT_HistoriqueClient(objTableDonnees, dblTotal, objTableDonnees.Rows(0).Item("CODE_CLIENT"), False)
                    Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                    Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog

            End Select

        End If

    End Sub

    ''' <summary>
    ''' Lists transfers that are due soon, tagged with the company name, or sets Rapport to Nothing
    ''' when a company cannot be resolved.
    ''' </summary>
    Private Sub CreerReportDocumentVIR_ARRIVANT_A_EXECUTION()
        ' DISTINCTROW and DateDiff('d', Date(), ...) are Access/Jet SQL syntax. Company names come
        ' from the company module's database, not from the transfer database.
        Dim strSQLReference As String = "SELECT DISTINCTROW SOC_CODE, SOC_NOM FROM SOCIETE "
        ' gstrListeSocietes is pasted as-is into IN (...), so it must already be a comma-separated
        ' list of codes.
        If gblnRestreindreSociete Then
            strSQLReference = strSQLReference & " WHERE SOCIETE.SOC_CODE IN (" & gstrListeSocietes & ") "
        End If
        strSQLReference = strSQLReference & ";"

        Dim objTableDeReference As DataTable = BaseDeDonnees.RecupererDonneesBase(strSQLReference, AccesModules.ListeModule.ModuleSociete.BDD)


        Dim strSQL As String = "SELECT DISTINCTROW VIREMENT.SOC_CODE, VIREMENT.VIR_NUM, VIREMENT.BENEF_CODE, " & _
                                " VIREMENT.VIR_MONTANT, VIREMENT.VIR_MONTANT AS VIR_MONTANT2, 'EUR' AS VIR_DEVISE , " & _
                                " VIREMENT.VIR_EXECUTION, VIREMENT.VIR_RS " & _
                                " FROM VIREMENT "

        ' Only transfers with no REV_NUM are kept. DateDiff counts days from today to the
        ' execution date. With a delay of 5, a transfer due in 3 days gives 3 ≤ 5, and one due 2
        ' days ago gives -2; both are listed.
        strSQL = strSQL & " WHERE VIREMENT.REV_NUM IS NULL" & _
                " AND DateDiff('d', Date(), Virement.VIR_EXECUTION) <= " & gintDelaiRappel & " "
        If gblnRestreindreSociete Then
            strSQL = strSQL & " AND VIREMENT.SOC_CODE IN (" & gstrListeSocietes & ") "
        End If

        strSQL = strSQL & " ORDER BY SOC_CODE, BENEF_CODE, VIR_EXECUTION, VIR_MONTANT;"

        Dim objTableDonneesLocales As DataTable = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleVirement.BDD)

        ' The transfer query has no company names, so this column is filled row by row from the
        ' reference table.
        objTableDonneesLocales.Columns.Add(New DataColumn("SOC_NOM"))
        Dim longSocCodeCourant As Integer = 0
        Dim strSocNomCourant As String = ""

        ' Rows are ordered by SOC_CODE, so the lookup runs only when the code changes and the name
        ' is reused for the following rows. The starting value 0 means rows with code 0 are never
        ' looked up and keep an empty name.
        For Each row As DataRow In objTableDonneesLocales.Rows
            If Not CDbl(row("SOC_CODE").ToString()) = longSocCodeCourant Then

                Dim strFiltre As String = "SOC_CODE = " & row("SOC_CODE").ToString()
                Dim strSort As String = "SOC_CODE"
                Dim rows() As DataRow = _
                   objTableDeReference.Select(strFiltre, strSort, DataViewRowState.CurrentRows)
                ' If one transfer's company is missing from the reference table, for example
                ' because it is outside the restricted list, the whole report is abandoned and
                ' Rapport is Nothing.
                If rows.Length = 0 Then
                    Rapport = Nothing
                    Exit Sub
                Else
                    longSocCodeCourant = CInt(row("SOC_CODE"))
                    strSocNomCourant = CStr(rows(0)("SOC_NOM"))
                End If

            End If
            row("SOC_NOM") = strSocNomCourant
        Next

        ' The report title includes the gintDelaiRappel value used in the date filter.
        Rapport = New XR_VIR_VirementsAExec(objTableDonneesLocales, "Liste des virements dont la date d'exécution est prévue dans moins de " & gintDelaiRappel & " jours", False)
        Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
        Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog

    End Sub

#End Region

End Module
