' Builds DevExpress print reports for pending internal transfers, SEPA direct debits and
' direct-debit recipients, and leaves the result in the shared Rapport field. Each builder runs
' Access SQL through TurboDLL.BaseDeDonnees.RecupererDonneesBase, adds display columns to the
' returned DataTable (formatted IBAN, two-decimal amount, company or country names), chooses the
' report's sort keys and directions, then creates the report and sets it to save through a file
' dialog with no export-options prompt. Module-level state picks the path: strEtatSpecial routes
' to a special report, blnElementSelectionne picks a single-record detail over a filtered list,
' and strChampTri with SensTriDevExpress supply the sort. When a required lookup fails, Rapport is
' set to Nothing and no report is built.
Imports TurboDLL.MessagesModule

Imports TurboDLL.General
Imports DevExpress.XtraReports.UI
Imports TurboDLL.LibelleModule

Partial Module Impression

    ''' <summary>
    ''' Builds the pending-transfer list report unless a special state or a selected element sends
    ''' control to another builder.
    ''' </summary>
    Private Sub CreerReportDocumentVIRINT_EN_COURS()
        Dim strRequeteSQL As String
        Dim drTemp As DataRow
        Dim strCheminBdd As String
        Dim objTableProduction As DataTable

        strCheminBdd = "SE_VIRINTW.accdb"
        ' A Nothing special state means the normal list or detail report; any other value is
        ' handled by the Select Case at the end.
        If strEtatSpecial Is Nothing Then
            If blnElementSelectionne Then
                CreerReportDocumentVIRINT_VIREMENT_EN_ATTENTE()
            Else
                ' The SQL comes from the search panel, so the rows already reflect the user's
                ' search criteria.
                strRequeteSQL = RechercheRecupererRequeteSQL()
                objTableProduction = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, TurboDLL.AccesModules.ListeModule.ModuleVIRINT.BDD(), True, Nothing, -1, Nothing, Nothing)

                ' The computed columns are added only when missing, because
                ' DataColumnCollection.Add throws on a duplicate column name.
                If Not objTableProduction.Columns.Contains("VIR_MONTANT2") Then objTableProduction.Columns.Add(New DataColumn("VIR_MONTANT2", System.Type.GetType("System.Double")))
                If Not objTableProduction.Columns.Contains("VIR_IBAN2") Then objTableProduction.Columns.Add(New DataColumn("VIR_IBAN2"))
                For Each drTemp In objTableProduction.Rows
                    ' The formatted IBAN is produced only when IBAN, type and bank country are
                    ' non-null and IBAN and type are non-empty. Otherwise VIR_IBAN2 stays DBNull.
                    ' The country may still be an empty string here.
                    If drTemp.Item("VIR_IBAN") IsNot System.DBNull.Value AndAlso drTemp.Item("VIR_TYPE") IsNot System.DBNull.Value AndAlso drTemp.Item("VIR_BQE_CODEPAYS") IsNot System.DBNull.Value AndAlso drTemp.Item("VIR_IBAN").ToString <> "" AndAlso drTemp.Item("VIR_TYPE").ToString <> "" Then
                        drTemp.Item("VIR_IBAN2") = General.GeneralFormaterIbanBban(drTemp.Item("VIR_IBAN"), drTemp.Item("VIR_TYPE"), drTemp.Item("VIR_BQE_CODEPAYS"))
                    End If
                    ' The raw amount is converted using the row's own VIR_NBDECIMALE and a target
                    ' of 2 decimals, then stored as a Double so the report can total and sort it
                    ' numerically.
                    If drTemp.Item("VIR_MONTANT") IsNot System.DBNull.Value Then drTemp.Item("VIR_MONTANT2") = CDbl(General.TransformerMontant(drTemp.Item("VIR_MONTANT"), drTemp.Item("VIR_NBDECIMALE"), 2))
                Next
                ' Only items 0, 1 and 5 of the search values are passed to the report below.
                Dim tbObjet As Object() = RechercheRecupererElementRecherche()

                ' Runs before strChampTri and SensTriDevExpress are read in the Select Case below.
                RecupererTriFrame2()
                Dim sensTriVIR() As DevExpress.XtraReports.UI.XRColumnSortOrder
                ' There are three sort levels: both arrays have indexes 0 to 2, and the same index
                ' in each gives a column and its direction.
                Dim strNomsTriVIR(2) As String
                ReDim sensTriVIR(2)

                Dim strTabVirTemp() As String
                Dim strTabBenef() As String
                Dim strTabVir3() As String

                ' Only the first key follows the user's direction, and the tie-breakers are fixed.
                ' Example: strChampTri = "VIR_RS" gives VIR_RS in the user's direction, then
                ' VIR_MONTANT descending, then BENEF_CODE ascending.
                Select Case strChampTri
                    Case "VIR_MONTANT", "VIR_BQE_NOM", "VIR_REF_OPE", "VIR_REPERE"
                        strTabVirTemp = {strChampTri, "VIR_EXECUTION", "BENEF_CODE"}
                        strNomsTriVIR(0) = strChampTri
                        strNomsTriVIR(1) = "VIR_EXECUTION"
                        strNomsTriVIR(2) = "BENEF_CODE"
                        sensTriVIR(0) = SensTriDevExpress
                        sensTriVIR(1) = XRColumnSortOrder.Ascending
                        sensTriVIR(2) = XRColumnSortOrder.Ascending
                    Case "BENEF_CODE", "VIR_RS"
                        strTabBenef = {strChampTri, "VIR_MONTANT", "BENEF_CODE"}
                        strNomsTriVIR(0) = strChampTri
                        strNomsTriVIR(1) = "VIR_MONTANT"
                        strNomsTriVIR(2) = "BENEF_CODE"
                        sensTriVIR(0) = SensTriDevExpress
                        sensTriVIR(1) = XRColumnSortOrder.Descending
                        sensTriVIR(2) = XRColumnSortOrder.Ascending
                    Case Else
                        ' An unrecognised sort field is replaced by VIR_EXECUTION. The replaced
                        ' value is also what the report constructor receives as strChampTri.
                        strChampTri = "VIR_EXECUTION"
                        strTabVir3 = {strChampTri, "VIR_MONTANT", "BENEF_CODE"}

                        strNomsTriVIR(0) = strChampTri
                        strNomsTriVIR(1) = "VIR_MONTANT"
                        strNomsTriVIR(2) = "BENEF_CODE"
                        sensTriVIR(0) = SensTriDevExpress
                        sensTriVIR(1) = XRColumnSortOrder.Descending
                        sensTriVIR(2) = XRColumnSortOrder.Ascending
                End Select

                ' The report gets the prepared table, the selected company, three search values,
                ' the sort and subtotal settings and both sort arrays.
                Rapport = New XR_VIRINT_EnCours(objTableProduction, TurboDLL.General.gstrSocieteSelectionne, tbObjet(0), tbObjet(1), tbObjet(5), strTri, strSousTotal, strChampTri, gblnModuleRFTEnCours, strNomsTriVIR, sensTriVIR)

                Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog
            End If
        Else
            ' Only "VirAExecution" is handled here. Any other special state leaves Rapport as it
            ' was.
            Select Case strEtatSpecial
                Case "VirAExecution"
                    CreerReportDocumentVIRINT_ARRIVANT_A_EXECUTION()
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Lists SEPA direct debits not yet attached to a remittance (REDD_NUM IS NULL) whose execution
    ''' date falls within gintDelaiRappel days. Each row gets its company name from a separate
    ''' SOCIETE query.
    ''' </summary>
    Private Sub CreerReportDocumentSDD_ARRIVANT_A_EXECUTION()
        Dim strRequeteSQL As String
        Dim strRequeteSQL2 As String

        Dim drTemp, drTemp2() As DataRow
        Dim strFiltre As String
        Dim strChamp As String

        Dim intCodeSociete As Integer
        Dim objNomSociete As Object = System.DBNull.Value

        Dim tblTemp As DataTable
        Dim tblDonnees As DataTable

        strRequeteSQL = "SELECT DISTINCTROW SOC_CODE, SOC_NOM FROM SOCIETE "
        ' gstrListeSocietes is inserted as-is into the IN clause, so it must already be a
        ' comma-separated list of codes.
        If gblnRestreindreSociete Then strRequeteSQL = strRequeteSQL & " WHERE SOCIETE.SOC_CODE IN (" & gstrListeSocietes & ") "
        strRequeteSQL = strRequeteSQL & ";"
        tblTemp = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)

        ' DateDiff counts days from today to DD_EXECUTION. With a delay of 5, a debit due in 3
        ' days gives 3 and is kept, one due in 8 days gives 8 and is dropped, and overdue debits
        ' give negative values and are kept.
        strRequeteSQL2 = "SELECT DISTINCTROW DEBIT_DIRECT.SOC_CODE, DEBIT_DIRECT.DD_NUM, " & _
                         "DEBIT_DIRECT.DEST_CODE,  DEBIT_DIRECT.DD_MONTANT, " & _
                         "'EUR' AS DD_DEVISE ,  DEBIT_DIRECT.DD_EXECUTION, DEBIT_DIRECT.DD_RS " & _
                         "FROM DEBIT_DIRECT  " & _
                         "WHERE DEBIT_DIRECT.REDD_NUM IS NULL AND DateDiff('d', Date(), DEBIT_DIRECT.DD_EXECUTION) <= " & gintDelaiRappel & " "
        If gblnRestreindreSociete Then strRequeteSQL2 = strRequeteSQL2 & " AND DEBIT_DIRECT.SOC_CODE IN (" & gstrListeSocietes & ") "
        ' Ordering by SOC_CODE groups each company's rows together, so the loop below looks up a
        ' name only when the code changes.
        strRequeteSQL2 = strRequeteSQL2 & " ORDER BY SOC_CODE, DEST_CODE, DD_EXECUTION, DD_MONTANT;"

        tblDonnees = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL2, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.BDD(), True, Nothing, -1, Nothing, Nothing)

        tblDonnees.Columns.Add(New DataColumn("SOC_NOM"))
        ' 0 acts as the "no company yet" marker. A row whose SOC_CODE is 0 therefore triggers no
        ' lookup and receives the initial DBNull name.
        intCodeSociete = 0
        For Each drTemp In tblDonnees.Rows
            ' The code is compared as a Double. A change starts a new lookup, and the name found
            ' is reused for the following rows of the same company.
            If CDbl(drTemp("SOC_CODE").ToString) <> intCodeSociete Then
                strFiltre = "SOC_CODE = " & drTemp("SOC_CODE").ToString
                strChamp = "SOC_CODE"
                Erase drTemp2
                drTemp2 = tblTemp.Select(strFiltre, strChamp, DataViewRowState.CurrentRows)
                ' If any company in the debits is missing from the SOCIETE result, for example
                ' because it falls outside the restricted list, the whole report is abandoned.
                If drTemp2.Length = 0 Then
                    Rapport = Nothing
                    Exit Sub
                Else
                    intCodeSociete = drTemp.Item("SOC_CODE")
                    objNomSociete = drTemp2(0).Item("SOC_NOM")
                End If
            End If
            ' Every row gets the name of the company currently being processed, including rows
            ' that needed no new lookup.
            drTemp.Item("SOC_NOM") = objNomSociete
        Next

        ' The title is assembled from translated fragments around the delay. With a delay of 5, it
        ' reads "…moins de 5 jours" in the current language. Both flags are passed as Boolean
        ' strings.
        Rapport = New XR_SDD_PrelevementsAExec(tblDonnees, TurboDLL.General.Traduire("Liste des prélèvements SEPA dont la date d'exécution est prévue dans moins de") & " " & CStr(gintDelaiRappel) & " " & TurboDLL.General.Traduire("jours"), CStr(gblnAfficherEquivalent), CStr(False))

        Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
        Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog
    End Sub

    ''' <summary>
    ''' Fills SOC_NOM in the shared objTableDonnees from SOCIETE, then builds the automatic
    ''' direct-debit due report. The table must already hold SOC_CODE and SOC_NOM columns, because
    ''' neither is added here.
    ''' </summary>
    Public Sub CreerReportDocumentSDD_AUTO_ARRIVANT_A_EXECUTION()

        Dim drTemp As DataRow
        Dim strRequeteSQL As String
        Dim tblTemp As DataTable
        Dim drTemp2() As DataRow

        Dim intCodeSociete As Integer
        Dim strNomSociete As String

        strRequeteSQL = "SELECT DISTINCTROW SOC_CODE, SOC_NOM FROM SOCIETE "
        If gblnRestreindreSociete Then strRequeteSQL = strRequeteSQL & " WHERE SOCIETE.SOC_CODE IN (" & gstrListeSocietes & ") "
        strRequeteSQL = strRequeteSQL & ";"
        tblTemp = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)

        intCodeSociete = 0
        ' The name starts as an empty string, not DBNull, so a leading row with SOC_CODE 0
        ' receives "".
        strNomSociete = ""
        For Each drTemp In objTableDonnees.Rows
            If CDbl(drTemp("SOC_CODE").ToString) <> intCodeSociete Then
                ' The code is converted with CInt before it goes into the filter, so the filter
                ' text is a plain integer.
                Dim strFiltre As String = "SOC_CODE = " & CInt(drTemp("SOC_CODE")).ToString
                Dim strChamp As String = "SOC_CODE"
                drTemp2 = tblTemp.Select(strFiltre, strChamp, DataViewRowState.CurrentRows)
                ' As in the manual direct-debit report, one unknown company code discards the
                ' whole report.
                If drTemp2.Length = 0 Then
                    Rapport = Nothing
                    Exit Sub
                Else
                    intCodeSociete = drTemp.Item("SOC_CODE")
                    strNomSociete = drTemp2(0).Item("SOC_NOM")
                End If
            End If
            drTemp.Item("SOC_NOM") = strNomSociete
        Next

        ' Only the table and the automatic-debit reminder delay, as a string, are passed to the
        ' report.
        Rapport = New XR_SDD_PrelAutoAEcheance(objTableDonnees, CStr(gintDelaiRappelPrelAuto))

        Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
        Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog

    End Sub

    ''' <summary>
    ''' Builds the direct-debit recipient report: a detail sheet for the selected recipient, a
    ''' filtered list for the selected company, or one of three special reports chosen by
    ''' strEtatSpecial.
    ''' </summary>
    Private Sub CreerReportDocumentSDD_DESTINATAIRES()
        Dim strRequeteSQL As String
        Dim strCheminBdd As String

        Dim drTemp, drTemp2() As DataRow
        Dim drTemp3 As DataRow

        Dim tblDevis As DataTable
        Dim vueDevis As DataView
        Dim tblDonnees As DataTable

        Dim objTemp() As Object

        Dim strTab() As String
        Dim dblTotal As Double

        strCheminBdd = "SE_SEPA_DD.accdb"
        If strEtatSpecial Is Nothing Then
            If blnElementSelectionne Then
                ' The LEFT JOINs keep a recipient that has no bank domiciliation, bank or
                ' reference, giving one row with nulls in those columns. DOD_TYPE is fixed to '1'
                ' for the IBAN formatting below.
                strRequeteSQL = "SELECT Destinataire.ID_DEST, Destinataire.DEST_CODE, Destinataire.DEST_RS, Destinataire.DEST_CODEPAYS, Destinataire.DEST_REF, " & _
                                " Destinataire.DEST_AD1, Destinataire.DEST_AD2, Destinataire.DEST_MAIL, " & _
                                " DOMICILIATION_Destinataire.DOD_CODE, DOMICILIATION_Destinataire.DOD_IBAN, " & _
                                " DOMICILIATION_Destinataire.DOD_AGENCE , REPERE_Destinataire.DEST_REPERE, REPERE_Destinataire.DEST_MONTANT, " & _
                                "REPERE_Destinataire.DEST_DEVISE, " & _
                                " REPERE_Destinataire.DEST_REF_ID, '1' AS DOD_TYPE, REPERE_Destinataire.DEST_RI, " & _
                                " BANQUE.BQE_NOM, BANQUE.BQE_BIC, BANQUE.BQE_CODEPAYS " & _
                                " FROM Destinataire " & _
                                " LEFT JOIN ((DOMICILIATION_Destinataire LEFT JOIN BANQUE ON DOMICILIATION_Destinataire.ID_BANQUE=BANQUE.ID_BANQUE) " & _
                                " LEFT JOIN REPERE_Destinataire ON DOMICILIATION_Destinataire.DOD_CODE = REPERE_Destinataire.DOD_CODE) " & _
                                "ON Destinataire.ID_DEST=DOMICILIATION_Destinataire.ID_DEST " & _
                                " WHERE Destinataire.ID_DEST = " & gintIdElementSelectionne & " ORDER BY DOMICILIATION_Destinataire.DOD_AGENCE, REPERE_Destinataire.DEST_REPERE ;"

                tblDonnees = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.BDD(), True, Nothing, -1, Nothing, Nothing)

                ' With no matching recipient there is nothing to print, so Rapport is cleared and
                ' the method returns.
                If tblDonnees Is Nothing OrElse tblDonnees.Rows.Count = 0 Then
                    Rapport = Nothing
                    Exit Sub
                End If

                ' These three columns receive the formatted IBAN and the recipient's and bank's
                ' country names.
                If Not tblDonnees.Columns.Contains("DOD_IBAN2") Then tblDonnees.Columns.Add(New DataColumn("DOD_IBAN2"))
                If Not tblDonnees.Columns.Contains("PAYS_DEST") Then tblDonnees.Columns.Add(New DataColumn("PAYS_DEST"))
                If Not tblDonnees.Columns.Contains("PAYS_BANQUE") Then tblDonnees.Columns.Add(New DataColumn("PAYS_BANQUE"))

                tblDevis = New DataTable
                strRequeteSQL = "SELECT DEV_ISO_PAYS, DEV_INTITULE_PAYS FROM PAYS ORDER BY DEV_ISO_PAYS;"
                ' Country names come from the separate PAYSDEVISE database. This result replaces
                ' the empty table created just above.
                tblDevis = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, TurboDLL.BaseDeDonnees.ListeBDD.PAYSDEVISE, True, Nothing, -1, Nothing, Nothing)

                vueDevis = New DataView(tblDevis)
                vueDevis.Sort = "DEV_ISO_PAYS"

                Erase drTemp2
                ' Every row belongs to the same recipient, so the recipient's country is looked up
                ' once on row 0 and copied to the other rows in the loop.
                drTemp2 = tblDevis.Select("DEV_ISO_PAYS = '" & tblDonnees.Rows(0).Item("DEST_CODEPAYS").ToString & "'", "DEV_ISO_PAYS")
                If drTemp2.Length <> 0 Then
                    tblDonnees.Rows(0).Item("PAYS_DEST") = drTemp2(0).Item("DEV_INTITULE_PAYS")
                End If

                drTemp3 = Nothing
                For Each drTemp3 In tblDonnees.Rows
                    If drTemp3.Item("DOD_IBAN") IsNot System.DBNull.Value AndAlso drTemp3.Item("DOD_TYPE") IsNot System.DBNull.Value AndAlso drTemp3.Item("BQE_CODEPAYS") IsNot System.DBNull.Value AndAlso drTemp3.Item("DOD_IBAN").ToString <> "" AndAlso drTemp3.Item("DOD_TYPE").ToString <> "" Then
                        drTemp3.Item("DOD_IBAN2") = General.GeneralFormaterIbanBban(drTemp3.Item("DOD_IBAN"), drTemp3.Item("DOD_TYPE"), drTemp3.Item("BQE_CODEPAYS"))
                    End If
                    ' The view is only used to check that the country table has rows. When it is
                    ' empty, no bank country is filled and only row 0 carries PAYS_DEST.
                    If vueDevis.Table.Rows.Count > 0 Then
                        Erase drTemp2
                        ' A DBNull bank country becomes an empty string in the filter. When
                        ' nothing matches, PAYS_BANQUE is left DBNull.
                        drTemp2 = tblDevis.Select("DEV_ISO_PAYS = '" & drTemp3.Item("BQE_CODEPAYS").ToString & "'", "DEV_ISO_PAYS")
                        If drTemp2.Length <> 0 Then
                            drTemp3.Item("PAYS_BANQUE") = drTemp2(0).Item("DEV_INTITULE_PAYS")
                        End If
                        drTemp3.Item("PAYS_DEST") = tblDonnees.Rows(0).Item("PAYS_DEST")
                    End If
                Next

                ' After the loop drTemp3 still refers to the last row. Its DEST_CODE is the
                ' selected recipient's, since all rows share one ID_DEST. The row count is passed
                ' as text.
                Rapport = New XR_SDD_DestinatairesDetail(tblDonnees, TurboDLL.General.TransformeCStr(drTemp3.Item("DEST_CODE"), False, True), TurboDLL.General.gstrSocieteSelectionne, CStr(tblDonnees.Rows.Count))

                Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog

            Else
                ' Eight empty strings keep indexes 0 to 7 valid when no search panel is present,
                ' so the later RecupererSelection calls still work.
                objTemp = {"", "", "", "", "", "", "", ""}

                Dim strTriEnCours As String = ""
                If RecherchePanelRecherchePresent() Then objTemp = RechercheRecupererElementRecherche()
                ' The INNER JOIN with SOCIETE_Destinataire limits the list to recipients linked to
                ' the selected company.
                strRequeteSQL = "SELECT SOCIETE_Destinataire.SOC_CODE, Destinataire.ID_DEST, Destinataire.DEST_CODE, Destinataire.DEST_RS, Destinataire.DEST_CODEPAYS, Destinataire.DEST_REF, " & _
                                        " Destinataire.DEST_AD1, Destinataire.DEST_AD2, " & _
                                        " DOMICILIATION_Destinataire.DOD_CODE, DOMICILIATION_Destinataire.DOD_IBAN, '1' AS DOD_TYPE, " & _
                                        " DOMICILIATION_Destinataire.DOD_AGENCE , REPERE_Destinataire.DEST_REPERE, REPERE_Destinataire.DEST_MONTANT, " & _
                                        " BANQUE.BQE_NOM, BANQUE.BQE_BIC, BANQUE.BQE_CODEPAYS " & _
                                        " FROM (Destinataire Destinataire INNER JOIN SOCIETE_Destinataire ON Destinataire.ID_DEST=SOCIETE_Destinataire.ID_DEST) " & _
                                        " LEFT JOIN ((DOMICILIATION_Destinataire LEFT JOIN BANQUE ON DOMICILIATION_Destinataire.ID_BANQUE=BANQUE.ID_BANQUE) " & _
                                        " LEFT JOIN REPERE_Destinataire ON DOMICILIATION_Destinataire.DOD_CODE = REPERE_Destinataire.DOD_CODE) " & _
                                        "ON Destinataire.ID_DEST=DOMICILIATION_Destinataire.ID_DEST " & _
                                        " WHERE SOCIETE_Destinataire.SOC_CODE = " & gintSocieteSelectionne.ToString
                If RecherchePanelRecherchePresent() Then
                    ' objTemp(0) enables an exact reference filter using objTemp(1). It is read
                    ' only when the panel exists, because CBool cannot convert the default empty
                    ' string.
                    If CBool(objTemp(0)) Then
                        ' Single quotes are doubled inside the literal, so O'Neil becomes
                        ' 'O''Neil'.
                        strRequeteSQL = strRequeteSQL & " AND REPERE_Destinataire.DEST_REPERE='" & objTemp(1).ToString.Replace("'", "''") & "'"
                        strTriEnCours = CStr(objTemp(1))
                    End If
                    ' Index pairs 6/7, 4/5 and 2/3 are inclusive lower and upper bounds on
                    ' recipient code, company name and bank name. Each bound is applied
                    ' independently, and an empty bound is skipped.
                    If CStr(objTemp(6)) <> "" Then strRequeteSQL = strRequeteSQL & " AND Destinataire.DEST_CODE>='" & objTemp(6).ToString.Replace("'", "''") & "'"
                    If CStr(objTemp(7)) <> "" Then strRequeteSQL = strRequeteSQL & " AND Destinataire.DEST_CODE<='" & objTemp(7).ToString.Replace("'", "''") & "'"
                    If CStr(objTemp(4)) <> "" Then strRequeteSQL = strRequeteSQL & " AND Destinataire.DEST_RS>='" & objTemp(4).ToString.Replace("'", "''") & "'"
                    If CStr(objTemp(5)) <> "" Then strRequeteSQL = strRequeteSQL & " AND Destinataire.DEST_RS<='" & objTemp(5).ToString.Replace("'", "''") & "'"
                    If CStr(objTemp(2)) <> "" Then strRequeteSQL = strRequeteSQL & " AND BANQUE.BQE_NOM>='" & objTemp(2).ToString.Replace("'", "''") & "'"
                    If CStr(objTemp(3)) <> "" Then strRequeteSQL = strRequeteSQL & " AND BANQUE.BQE_NOM<='" & objTemp(3).ToString.Replace("'", "''") & "'"
                End If
                ' This SQL ordering only fixes row order in the table. The report receives its own
                ' sort keys below.
                strRequeteSQL = strRequeteSQL & " ORDER BY Destinataire.DEST_RS, DOMICILIATION_Destinataire.DOD_AGENCE, REPERE_Destinataire.DEST_REPERE ;"

                tblDonnees = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.BDD(), True, Nothing, -1, Nothing, Nothing)

                If Not tblDonnees.Columns.Contains("DOD_IBAN2") Then tblDonnees.Columns.Add(New DataColumn("DOD_IBAN2"))
                For Each drTemp In tblDonnees.Rows
                    If drTemp.Item("DOD_IBAN") IsNot System.DBNull.Value AndAlso drTemp.Item("DOD_TYPE") IsNot System.DBNull.Value AndAlso drTemp.Item("BQE_CODEPAYS") IsNot System.DBNull.Value AndAlso drTemp.Item("DOD_IBAN").ToString <> "" AndAlso drTemp.Item("DOD_TYPE").ToString <> "" Then
                        drTemp.Item("DOD_IBAN2") = General.GeneralFormaterIbanBban(drTemp.Item("DOD_IBAN"), drTemp.Item("DOD_TYPE"), drTemp.Item("BQE_CODEPAYS"))
                    End If
                Next

                RecupererTriFrame2()

                Dim strNomsTriSDDD(1) As String
                Dim sensTriDevExp(1) As DevExpress.XtraReports.UI.XRColumnSortOrder

                ' Two sort levels are used. Example: "BQE_NOM" gives bank name in the user's
                ' direction, then DEST_CODE ascending. Any other field becomes DEST_CODE, then
                ' DEST_RS.
                Select Case strChampTri
                    Case "DEST_RS", "BQE_NOM", "DEST_CODEPAYS"
                        strTab = {strChampTri, "DEST_CODE"}
                        strNomsTriSDDD(0) = strChampTri
                        strNomsTriSDDD(1) = "DEST_CODE"
                        sensTriDevExp(0) = SensTriDevExpress
                        sensTriDevExp(1) = XRColumnSortOrder.Ascending
                    Case Else
                        strChampTri = "DEST_CODE"
                        strTab = {strChampTri, "DEST_RS"}
                        strNomsTriSDDD(0) = strChampTri
                        strNomsTriSDDD(1) = "DEST_RS"
                        sensTriDevExp(0) = SensTriDevExpress
                        sensTriDevExp(1) = XRColumnSortOrder.Ascending
                End Select

                ' Each search range is passed as a formatted selection for the report header,
                ' along with the exact-reference value, which is empty when that filter is unused.
                Rapport = New XR_SDD_DestinatairesListe(tblDonnees, TurboDLL.General.gstrSocieteSelectionne, strTri, CStr(RecherchePanelRecherchePresent()), RecupererSelection(CStr(objTemp(2)), objTemp(3).ToString), RecupererSelection(CStr(objTemp(4)), objTemp(5).ToString), RecupererSelection(CStr(objTemp(6)), objTemp(7).ToString), RecupererSelection(strTriEnCours), strNomsTriSDDD, sensTriDevExp)

                Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog

            End If

        Else
            ' Unlisted special states leave Rapport unchanged.
            Select Case strEtatSpecial
                Case "SDDAExecution"
                    CreerReportDocumentSDD_ARRIVANT_A_EXECUTION()
                Case "SDDAutoEcheance"
                    CreerReportDocumentSDD_AUTO_ARRIVANT_A_EXECUTION()
                Case "HistoriqueClient"
                    ' Sums MONTANT over all rows of the shared table. For example, 100.5 and 20
                    ' give "120.5" after CStr, which uses the current culture.
                    dblTotal = 0
                    For Each drTemp In objTableDonnees.Rows
                        dblTotal = dblTotal + CDbl(drTemp.Item("MONTANT"))
                    Next

                    ' CODE_CLIENT is read from the first row, so the shared table must contain at
                    ' least one row.
                    Rapport = New XR_PORT_HistoriqueClient(objTableDonnees, CStr(dblTotal), CStr(objTableDonnees.Rows(0).Item("CODE_CLIENT")), False)

                    Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                    Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog

            End Select

        End If

    End Sub

End Module
