' Builds the DevExpress report stored in Rapport for SEPA credit transfers that are not yet
' remitted, choosing a branch from strEtatSpecial and blnElementSelectionne. With no special
' state, a selected transfer gives a detail report from one CREDIT_TRANSFERT row with country
' names added. Otherwise a list report is built from the search panel's query or from the
' company's unremitted transfers. "PrepRemise" prints the grid's table, "VirAExecution" hands off
' to another builder, and "RemiseVirement" loads the remittance and issuer domiciliation for a
' slip or falls back to the history report. When required data is missing, Rapport is set to
' Nothing before the sub exits.
Imports SuiteEntreprise.General

Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.Preview
Imports DevExpress.XtraReports
Imports DevExpress.XtraReports.UserDesigner
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraReports.Design

Imports System.Data
Imports System.Data.SqlClient
Imports TurboDLL

Partial Module Impression

    'objTableDonnees sert lorsque l'on est sur un rapport de consultation, il contient l'entête (ex : le contact en cours)


    Private Sub CreerReportDocumentSCT_EN_ATTENTE()

        Dim strTable As String = "SE_SEPA_CT.accdb"

        ' A Nothing state means an ordinary consultation. Any non-Nothing value is matched against
        ' the special report names in the Else part, and an unknown name leaves Rapport untouched.
        If strEtatSpecial Is Nothing Then

            'CONSULTATION D'UN ORDRE DE VIREMENT

            If blnElementSelectionne = True Then

                Dim strRequeteSQL As String

                ' The numeric id is concatenated straight into the WHERE clause, so the query
                ' returns at most the rows of that one CT_NUM. The code below only reads row 0.
                strRequeteSQL = "SELECT CREDIT_TRANSFERT.* " & _
                                "FROM CREDIT_TRANSFERT " & _
                                "WHERE CREDIT_TRANSFERT.CT_NUM = " & gintIdElementSelectionne & ";"

                Dim dtRemise_2 As DataTable = New DataTable

                dtRemise_2 = Nothing

                dtRemise_2 = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD())

                ' Both a failed query and an empty result clear Rapport and stop here. This guard
                ' is what makes the later Rows(0) accesses valid.
                If dtRemise_2 Is Nothing OrElse Not dtRemise_2 Is Nothing AndAlso dtRemise_2.Rows.Count = 0 Then
                    Rapport = Nothing
                    Exit Sub
                End If


                ' ajout colonne pour affichage pays 
                If dtRemise_2.Columns.Contains("CT_PAYS_BENEF") = False Then
                    ' Each display column is added only when absent, because DataTable.Columns.Add
                    ' throws on a duplicate column name.
                    Dim objcolPaysBenef As DataColumn = New DataColumn("CT_PAYS_BENEF")
                    dtRemise_2.Columns.Add(objcolPaysBenef)
                End If
                If dtRemise_2.Columns.Contains("CT_PAYS_BANQUE") = False Then
                    Dim objcolPaysBanque As DataColumn = New DataColumn("CT_PAYS_BANQUE")
                    dtRemise_2.Columns.Add(objcolPaysBanque)
                End If

                ' insert pays beneficiaire et pays banque
                Dim dtPaysDevise As DataTable = New DataTable()
                ' Country names come from the separate PAYSDEVISE database, not the SEPA credit
                ' transfer database used for the transfer itself.
                Dim requeteSelectPaysDevise = "SELECT DEV_ISO_PAYS, DEV_INTITULE_PAYS FROM PAYS ORDER BY DEV_ISO_PAYS;"
                dtPaysDevise = TurboDLL.BaseDeDonnees.RecupererDonneesBase(requeteSelectPaysDevise, TurboDLL.BaseDeDonnees.ListeBDD.PAYSDEVISE)
                Dim dvPaysDevise As DataView = New DataView(dtPaysDevise)
                dvPaysDevise.Sort = "DEV_ISO_PAYS"
                Dim rowTrouvee() As DataRow
                ' When the country table is empty, both added columns stay DBNull and the report
                ' is still built.
                If (dvPaysDevise.Table.Rows.Count > 0) Then
                    rowTrouvee = Nothing
                    ' Example: if CT_BENEF_CODEPAYS holds FR, the filter is DEV_ISO_PAYS = 'FR',
                    ' and the first matching DEV_INTITULE_PAYS is copied into CT_PAYS_BENEF. With
                    ' no match the column stays DBNull.
                    rowTrouvee = dtPaysDevise.Select("DEV_ISO_PAYS = '" + dtRemise_2.Rows(0)("CT_BENEF_CODEPAYS").ToString + "'", "DEV_ISO_PAYS")
                    If rowTrouvee.Length() <> 0 Then
                        dtRemise_2.Rows(0).Item("CT_PAYS_BENEF") = rowTrouvee(0).Item("DEV_INTITULE_PAYS")
                    End If
                    rowTrouvee = Nothing
                    ' Same lookup keyed on the bank's country code, filling CT_PAYS_BANQUE of the
                    ' single transfer row.
                    rowTrouvee = dtPaysDevise.Select("DEV_ISO_PAYS = '" + dtRemise_2.Rows(0)("CT_BQE_CODEPAYS").ToString + "'", "DEV_ISO_PAYS")
                    If rowTrouvee.Length() <> 0 Then
                        dtRemise_2.Rows(0).Item("CT_PAYS_BANQUE") = rowTrouvee(0).Item("DEV_INTITULE_PAYS")
                    End If
                End If

                ' The detail report receives the enriched table together with the selected company
                ' name and the equivalent-display flag.
                Rapport = New XR_SCT_VirementsStockDetail(dtRemise_2, gstrSocieteSelectionne, gblnAfficherEquivalent)

                ' Export from the preview skips the options dialog and saves to the default path.
                ' Every report built in this sub gets these same two settings.
                Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingDefaultPath

            Else

                ' The one-element default keeps RequeteSQL_strParam(0) valid for the report
                ' constructor when no search panel supplies its own elements.
                Dim RequeteSQL_strParam() As Object = {""}

                Dim dt_Result As DataTable
                dt_Result = Nothing

                ' When a search panel is present, its SQL and its search elements replace the
                ' default query and the empty parameter.
                If RecherchePanelRecherchePresent() Then

                    dt_Result = TurboDLL.BaseDeDonnees.RecupererDonneesBase(RechercheRecupererRequeteSQL, TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD())
                    RequeteSQL_strParam = RechercheRecupererElementRecherche()


                Else


                    Dim strRequeteSQL As String
                    ' Fallback query: transfers of the selected company with RECT_NUM IS NULL,
                    ' meaning not attached to any remittance. The LEFT JOIN matches
                    ' ULTIMATE_CREDITOR on both beneficiary id and name, so transfers without a
                    ' match keep their row and get null _OPERANT_BIS columns.
                    strRequeteSQL = " SELECT CREDIT_TRANSFERT.*, " & _
                                                                " ULTIMATE_CREDITOR.*, " & _
                                                                " CREDIT_TRANSFERT.ID_BENEF AS ID_BENEF, " & _
                                                                " ULTIMATE_CREDITOR.ULTCDT_RS AS NOM_OPERANT_BIS, " & _
                                                                " CREDIT_TRANSFERT.ULTCDT_RS AS ULTCDT_RS, " & _
                                                                " ULTIMATE_CREDITOR.ULTCDT_AD1 AS ADRESSE1_OPERANT_BIS, " & _
                                                                " ULTIMATE_CREDITOR.ULTCDT_AD2 AS ADRESSE2_OPERANT_BIS, " & _
                                                                " ULTIMATE_CREDITOR.ULTCDT_IDENT AS IDENTIFIANT_OPERANT_BIS " & _
                                                " FROM CREDIT_TRANSFERT" & _
                                                                " LEFT JOIN ULTIMATE_CREDITOR ON " & _
                                                                " (ULTIMATE_CREDITOR.ID_BENEF = CREDIT_TRANSFERT.ID_BENEF AND CREDIT_TRANSFERT.ULTCDT_RS = ULTIMATE_CREDITOR.ULTCDT_RS) " & _
                                                                " WHERE CREDIT_TRANSFERT.SOC_CODE = " & gintSocieteSelectionne & " AND CREDIT_TRANSFERT.RECT_NUM IS NULL; "

                    dt_Result = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD())
                End If

                ' Only a failed query stops here. An empty table still produces a list report with
                ' no lines.
                If dt_Result Is Nothing Then
                    Rapport = Nothing
                    Exit Sub
                End If

                ' 22102019
                If dt_Result.Columns.Contains("CT_IBAN2") = False Then
                    ' CT_IBAN2 holds the formatted IBAN shown by the report. It is added only when
                    ' missing, so a table that already carries it does not throw.
                    Dim objcolIban2 As DataColumn = New DataColumn("CT_IBAN2")
                    dt_Result.Columns.Add(objcolIban2)
                End If

                ' A row is formatted only when CT_IBAN and CT_BQE_CODEPAYS are both non-null and
                ' the IBAN text is non-empty. Other rows keep CT_IBAN2 as DBNull. The "1" sits in
                ' the argument slot that receives DOS_TYPE2 in the remittance branch.
                For Each row As DataRow In dt_Result.Rows
                    If row("CT_IBAN") IsNot DBNull.Value Then
                        If row("CT_BQE_CODEPAYS") IsNot DBNull.Value Then
                            If (row("CT_IBAN").ToString <> "") Then
                                ' 22102019
                                row("CT_IBAN2") = GeneralFormaterIbanBban(row("CT_IBAN"), "1", row("CT_BQE_CODEPAYS"))

                            End If
                        End If
                    End If
                Next

                'recuperer le sens dans les options de consultation
                RecupererTriFrame2()

                ' Dim x(2) in VB allocates indices 0 to 2, giving three sort levels: the chosen
                ' field plus two fixed tie-breakers.
                Dim strSensTriRapport(2) As String
                Dim objSensTriDevExpressRapport(2) As DevExpress.XtraReports.UI.XRColumnSortOrder

                ' The first level always uses strChampTri with direction SensTriDevExpress. The
                ' second and third levels depend on the case. Example: CT_MONTANT sorts by amount
                ' in the user's direction, then CT_EXECUTION descending, then BENEF_CODE
                ' ascending.
                Select Case strChampTri

                    Case "CT_MONTANT"
                        Dim sngChampTri() As String = {strChampTri, "CT_EXECUTION", "BENEF_CODE"}

                        strSensTriRapport(0) = strChampTri
                        strSensTriRapport(1) = "CT_EXECUTION"
                        strSensTriRapport(2) = "BENEF_CODE"

                        objSensTriDevExpressRapport(0) = SensTriDevExpress
                        objSensTriDevExpressRapport(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                        objSensTriDevExpressRapport(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending

                    ' For these reference and bank fields the tie-breakers are BENEF_CODE
                    ' ascending, then CT_MONTANT descending.
                    Case "CT_REF_ID", "CT_BQE_NOM", "CT_RI"

                        Dim sngChampTri() As String = {strChampTri, "BENEF_CODE", "CT_MONTANT"}

                        strSensTriRapport(0) = strChampTri
                        strSensTriRapport(1) = "BENEF_CODE"
                        strSensTriRapport(2) = "CT_MONTANT"

                        objSensTriDevExpressRapport(0) = SensTriDevExpress
                        objSensTriDevExpressRapport(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                        objSensTriDevExpressRapport(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending

                    ' For BENEF_CODE the third level repeats the first key, so in practice only
                    ' CT_MONTANT descending breaks ties.
                    Case "BENEF_CODE", "CT_RS"

                        Dim sngChampTri() As String = {strChampTri, "CT_MONTANT", "BENEF_CODE"}

                        strSensTriRapport(0) = strChampTri
                        strSensTriRapport(1) = "CT_MONTANT"
                        strSensTriRapport(2) = "BENEF_CODE"

                        objSensTriDevExpressRapport(0) = SensTriDevExpress
                        objSensTriDevExpressRapport(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                        objSensTriDevExpressRapport(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending

                    Case Else

                        ' Any unrecognised sort field is replaced by CT_EXECUTION. strChampTri is
                        ' not declared in this sub, so the new value outlives the call and is also
                        ' the one passed to the report.
                        strChampTri = "CT_EXECUTION"

                        Dim sngChampTri() As String = {strChampTri, "CT_MONTANT", "BENEF_CODE"}

                        strSensTriRapport(0) = strChampTri
                        strSensTriRapport(1) = "CT_MONTANT"
                        strSensTriRapport(2) = "BENEF_CODE"

                        objSensTriDevExpressRapport(0) = SensTriDevExpress
                        objSensTriDevExpressRapport(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                        objSensTriDevExpressRapport(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                End Select

                ' The list report gets the table, company name, equivalent flag and first search
                ' element, plus the sort field and direction and the three-level key and order
                ' arrays built above.
                Rapport = New XR_SCT_VirementsStockListe(dt_Result, gstrSocieteSelectionne, gblnAfficherEquivalent, RequeteSQL_strParam(0), strChampTri, strSensTri, strSensTriRapport, objSensTriDevExpressRapport)

                Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingDefaultPath

            End If


        Else ' strEtatSpecial doit contenir le nom de l'etat spécial a traiter

            ' Each recognised special state builds or delegates its own report. A value that
            ' matches no case leaves Rapport as it was.
            Select Case strEtatSpecial

                Case "PrepRemise"

                    Dim dtTableRevesGrid As DataTable
                    ' PrepRemise runs no database query: the rows come from the table returned by
                    ' the grid, which gains CT_IBAN2 here.
                    dtTableRevesGrid = DataGrid1.DataGridRecupererTable

                    ' 21102019
                    If dtTableRevesGrid.Columns.Contains("CT_IBAN2") = False Then
                        Dim objcolIban2 As DataColumn = New DataColumn("CT_IBAN2")
                        dtTableRevesGrid.Columns.Add(objcolIban2)
                    End If

                    For Each row As DataRow In dtTableRevesGrid.Rows
                        ' Same IBAN formatting rule as the list branch: non-null IBAN, non-null
                        ' bank country, non-empty IBAN text.
                        If row("CT_IBAN") IsNot DBNull.Value Then
                            If row("CT_BQE_CODEPAYS") IsNot DBNull.Value Then
                                If (row("CT_IBAN").ToString <> "") Then
                                    ' 22102019
                                    row("CT_IBAN2") = GeneralFormaterIbanBban(row("CT_IBAN"), "1", row("CT_BQE_CODEPAYS"))

                                End If
                            End If
                        End If
                    Next

                    'recuperer le sens dans les options de consultation
                    RecupererTriFrame2()

                    Dim strSensTriRapport(2) As String
                    Dim objSensTriDevExpressRapport(2) As DevExpress.XtraReports.UI.XRColumnSortOrder

                    ' Same three-level sort as the list branch, except in Case Else. There the
                    ' tie-breakers are BENEF_CODE ascending then CT_MONTANT descending, instead of
                    ' CT_MONTANT descending then BENEF_CODE ascending.
                    Select Case strChampTri

                        Case "CT_MONTANT"
                            Dim sngChampTri() As String = {strChampTri, "CT_EXECUTION", "BENEF_CODE"}

                            strSensTriRapport(0) = strChampTri
                            strSensTriRapport(1) = "CT_EXECUTION"
                            strSensTriRapport(2) = "BENEF_CODE"

                            objSensTriDevExpressRapport(0) = SensTriDevExpress
                            objSensTriDevExpressRapport(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                            objSensTriDevExpressRapport(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending

                        Case "CT_REF_ID", "CT_BQE_NOM", "CT_RI"

                            Dim sngChampTri() As String = {strChampTri, "BENEF_CODE", "CT_MONTANT"}

                            strSensTriRapport(0) = strChampTri
                            strSensTriRapport(1) = "BENEF_CODE"
                            strSensTriRapport(2) = "CT_MONTANT"

                            objSensTriDevExpressRapport(0) = SensTriDevExpress
                            objSensTriDevExpressRapport(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                            objSensTriDevExpressRapport(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending

                        Case "BENEF_CODE", "CT_RS"

                            Dim sngChampTri() As String = {strChampTri, "CT_MONTANT", "BENEF_CODE"}

                            strSensTriRapport(0) = strChampTri
                            strSensTriRapport(1) = "CT_MONTANT"
                            strSensTriRapport(2) = "BENEF_CODE"

                            objSensTriDevExpressRapport(0) = SensTriDevExpress
                            objSensTriDevExpressRapport(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                            objSensTriDevExpressRapport(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending

                        Case Else

                            ' As in the list branch, an unknown field falls back to CT_EXECUTION
                            ' and strChampTri keeps that value after the call.
                            strChampTri = "CT_EXECUTION"

                            Dim sngChampTri() As String = {strChampTri, "BENEF_CODE", "CT_MONTANT"}

                            strSensTriRapport(0) = strChampTri
                            strSensTriRapport(1) = "BENEF_CODE"
                            strSensTriRapport(2) = "CT_MONTANT"

                            objSensTriDevExpressRapport(0) = SensTriDevExpress
                            objSensTriDevExpressRapport(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                            objSensTriDevExpressRapport(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                    End Select


                    ' There is no search criterion for a grid print, so an empty string takes the
                    ' search-element slot.
                    Rapport = New XR_SCT_VirementsStockListe(dtTableRevesGrid, gstrSocieteSelectionne, gblnAfficherEquivalent, "", strChampTri, strSensTri, strSensTriRapport, objSensTriDevExpressRapport)


                    Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                    Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingDefaultPath

                Case "VirAExecution"

                    ' VirAExecution hands the whole report building over to
                    ' CreerReportDocumentSCT_ARRIVANT_A_EXECUTION.
                    CreerReportDocumentSCT_ARRIVANT_A_EXECUTION()

                Case "RemiseVirement"

                    ' The header table is treated as a remittance only when it has a RECT_NUM
                    ' column. Without it, the Else part redirects to the history report.
                    If objTableDonnees.Columns.Contains("RECT_NUM") Then

                        ' Row 0 must exist. Its RECT_NUM is converted implicitly to Integer and
                        ' then concatenated into the remittance query.
                        Dim intIdRemise As Integer = objTableDonnees.Rows(0).Item("RECT_NUM")

                        Dim dtTE2 As DataTable
                        Dim strRequeteSQLTE2 As String

                        Dim strSqlRecherchePrenominationEmetteur As String

                        Dim dtDomiciliationEmetteur_2 As DataTable

                        Dim societe_dos_code As Integer


                        ' Reads the remittance's issuing domiciliation code together with the
                        ' ultimate debtor name and address, the category purpose and the priority
                        ' flag.
                        strRequeteSQLTE2 = "SELECT REMISE_CT.DOS_CODE, " & _
                                            "ULTDEB_RS, " & _
                                            "ULTDEB_AD1, " & _
                                            "ULTDEB_AD2, " & _
                                            "CATEGORY_PURPOSE, " & _
                                            "HIGH_PRIORITY " & _
                                            " FROM REMISE_CT " & _
                                            " WHERE REMISE_CT.RECT_NUM = " & intIdRemise & ";"

                        dtTE2 = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQLTE2, TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD())

                        ' A failed query and an empty result are checked separately, but both
                        ' clear Rapport and exit before Rows(0) is read.
                        If dtTE2 Is Nothing Then
                            Rapport = Nothing
                            Exit Sub
                        End If

                        If dtTE2.Rows.Count = 0 Then
                            Rapport = Nothing
                            Exit Sub
                        End If

                        'récupérer l'emetteur de la remise
                        societe_dos_code = dtTE2.Rows(0).Item("DOS_CODE")

                        ' on rajoute les deux colonnes, code BIC et nom de la banque
                        strSqlRecherchePrenominationEmetteur = "SELECT DISTINCTROW SOCIETE.SOC_NOM, " & _
                                                              "SOCIETE.SOC_SIRET, " & _
                                                              "DOMICILIATION_SOCIETE.DOS_IBAN, " & _
                                                              "DOMICILIATION_SOCIETE.DOS_BANQUE, " & _
                                                              " IIF(DOMICILIATION_SOCIETE.DOS_TYPE IS NULL, '" & 1 & "', DOMICILIATION_SOCIETE.DOS_TYPE) AS DOS_TYPE2, " & _
                                                              "DOMICILIATION_SOCIETE.DOS_CODEPAYS, DOMICILIATION_SOCIETE.DOS_INTITULE, " & _
                                                              " IIF(DOMICILIATION_SOCIETE.DOS_AGENCE Is NULL OR DOMICILIATION_SOCIETE.DOS_AGENCE = '' , DOMICILIATION_SOCIETE.DOS_INTITULE, DOMICILIATION_SOCIETE.DOS_AGENCE) AS DOS_AGENCE," & _
                                                              " DOMICILIATION_SOCIETE.DOS_DEVISE, " & _
                                                              "DOMICILIATION_SOCIETE.DOS_NUMFAX, " & _
                                                              "NO_EMETTEUR.DOS_EMETTEUR, " & _
                                                              " CONTACT.CTC_NOM AS CONTACT, " & _
                                                              "CONTACT.CTC_TEL, " & _
                                                              "CONTACT.CTC_FAX " & _
                                                              " FROM ((SOCIETE LEFT JOIN CONTACT ON SOCIETE.ID_CONTACT = CONTACT.ID_CONTACT) INNER JOIN DOMICILIATION_SOCIETE ON SOCIETE.SOC_CODE = DOMICILIATION_SOCIETE.SOC_CODE) INNER JOIN NO_EMETTEUR ON DOMICILIATION_SOCIETE.DOS_CODE = NO_EMETTEUR.DOS_CODE " & _
                                                              " WHERE DOMICILIATION_SOCIETE.DOS_CODE =  " & societe_dos_code.ToString & " AND NO_EMETTEUR.APPL_CODE = 'SCT' ;"


                        dtDomiciliationEmetteur_2 = New DataTable

                        ' The issuer query runs against the company module database. Because the
                        ' domiciliation and the SCT issuer number are inner joins, a domiciliation
                        ' without an SCT issuer row returns nothing. DOS_TYPE2 defaults to 1 when
                        ' DOS_TYPE is null, and DOS_AGENCE falls back to DOS_INTITULE when it is
                        ' null or empty.
                        dtDomiciliationEmetteur_2 = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSqlRecherchePrenominationEmetteur, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD())

                        ' Without an issuer row the slip cannot be filled, so no report is
                        ' produced.
                        If dtDomiciliationEmetteur_2 Is Nothing OrElse Not dtDomiciliationEmetteur_2 Is Nothing AndAlso dtDomiciliationEmetteur_2.Rows.Count = 0 Then
                            Rapport = Nothing
                            Exit Sub
                        End If


                        'recupere le sens du tri dans les options
                        Dim strChampTri1 As String = "CT_MONTANT"
                        ' Both configurable sort keys default to CT_MONTANT when their selector
                        ' character is neither "1" nor "2".
                        Dim strChampTri2 As String = "CT_MONTANT"

                        ' gstrTriBordereaux is read by position: character 0 picks key 1,
                        ' character 1 its direction, character 2 picks key 2, character 3 its
                        ' direction. The string needs at least four characters, otherwise
                        ' Substring throws. Example: "1020" gives CT_RS ascending, then
                        ' CT_EXECUTION ascending.
                        If gstrTriBordereaux.Substring(0, 1) = "1" Then
                            strChampTri1 = "CT_RS"
                        Else
                            If gstrTriBordereaux.Substring(0, 1) = "2" Then
                                strChampTri1 = "CT_EXECUTION"
                            End If
                        End If

                        If gstrTriBordereaux.Substring(2, 1) = "1" Then
                            strChampTri2 = "CT_RS"
                        Else
                            If gstrTriBordereaux.Substring(2, 1) = "2" Then
                                strChampTri2 = "CT_EXECUTION"
                            End If
                        End If

                        Dim strSensTriRapport() As String = {strChampTri1, strChampTri2}

                        Dim sngChampTri(2) As String
                        Dim objSensTriDevExpressRapport(2) As DevExpress.XtraReports.UI.XRColumnSortOrder

                        ' The slip always sorts first on CT_EXECUTION ascending. The two
                        ' configured keys only order rows within the same CT_EXECUTION value.
                        sngChampTri(0) = "CT_EXECUTION"
                        sngChampTri(1) = strChampTri1
                        sngChampTri(2) = strChampTri2

                        objSensTriDevExpressRapport(0) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                        ' "0" means ascending, and any other character means descending.
                        objSensTriDevExpressRapport(1) = IIf(gstrTriBordereaux.Substring(1, 1) = "0", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending, DevExpress.XtraReports.UI.XRColumnSortOrder.Descending)
                        objSensTriDevExpressRapport(2) = IIf(gstrTriBordereaux.Substring(3, 1) = "0", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending, DevExpress.XtraReports.UI.XRColumnSortOrder.Descending)

                        ' Only the first issuer row is used, even if the joins return several.
                        Dim drValeur As DataRow = dtDomiciliationEmetteur_2.Rows(0)
                        Dim strCategoryPurpose As String = String.Empty

                        Dim impressionVirementsSalaires_b As Boolean
                        impressionVirementsSalaires_b = False

                        ' CATEGORY_PURPOSE stays an empty string when IsEmpty reports it as empty.
                        If (Not IsEmpty(dtTE2.Rows(0)("CATEGORY_PURPOSE"), True)) Then
                            strCategoryPurpose = dtTE2.Rows(0)("CATEGORY_PURPOSE")
                        End If

                        ' The flag becomes True only when the current profile is not authorised
                        ' for salary transfers and the remittance's category purpose is exactly
                        ' "SALA". It is then passed to the report constructor.
                        If (isProfilAutoriseVisuVirementsSalaire() = False) Then
                            If (strCategoryPurpose = "SALA") Then
                                impressionVirementsSalaires_b = True
                            End If
                        End If

                        ' Every nullable column reaches the report as an empty string instead of
                        ' DBNull. The issuer IBAN is formatted with DOS_TYPE2 and DOS_CODEPAYS.
                        ' HIGH_PRIORITY and DOS_INTITULE are converted with TransformeCStr. The
                        ' sort arrays built above are passed last.
                        Rapport = New XR_SCT_RemiseVirements(IIf(dtTE2.Rows(0)("CATEGORY_PURPOSE") Is DBNull.Value, "", dtTE2.Rows(0)("CATEGORY_PURPOSE")), objTableDonnees, IIf(drValeur("SOC_NOM") Is DBNull.Value, "", drValeur.Item("SOC_NOM")), IIf(drValeur("DOS_DEVISE") Is DBNull.Value, "", drValeur.Item("DOS_DEVISE")), IIf(drValeur("SOC_SIRET") Is DBNull.Value, "", drValeur.Item("SOC_SIRET")), IIf(drValeur("DOS_AGENCE") Is DBNull.Value, "", drValeur.Item("DOS_AGENCE")), IIf(drValeur("DOS_IBAN") Is DBNull.Value, "", GeneralFormaterIbanBban(drValeur.Item("DOS_IBAN"), drValeur.Item("DOS_TYPE2"), drValeur.Item("DOS_CODEPAYS"))), IIf(drValeur("DOS_NUMFAX") Is DBNull.Value, "", drValeur.Item("DOS_NUMFAX")), IIf(drValeur("DOS_EMETTEUR") Is DBNull.Value, "", drValeur.Item("DOS_EMETTEUR")), IIf(drValeur("CONTACT") Is DBNull.Value, "", drValeur.Item("CONTACT")), IIf(drValeur("CTC_TEL") Is DBNull.Value, "", drValeur.Item("CTC_TEL")), IIf(drValeur("CTC_FAX") Is DBNull.Value, "", drValeur.Item("CTC_FAX")), IIf(drValeur("DOS_BANQUE") Is DBNull.Value, "", drValeur.Item("DOS_BANQUE")), IIf(objTableDonnees.Rows(0)("RECT_REF_ID") Is DBNull.Value, "", objTableDonnees.Rows(0)("RECT_REF_ID")), gintMediaUtilise, IIf(dtTE2.Rows(0)("ULTDEB_RS") Is DBNull.Value, "", dtTE2.Rows(0)("ULTDEB_RS")), IIf(dtTE2.Rows(0)("ULTDEB_AD1") Is DBNull.Value, "", dtTE2.Rows(0)("ULTDEB_AD1")), IIf(dtTE2.Rows(0)("ULTDEB_AD2") Is DBNull.Value, "", dtTE2.Rows(0)("ULTDEB_AD2")), sngChampTri, objSensTriDevExpressRapport, impressionVirementsSalaires_b, TransformeCStr(dtTE2.Rows(0)("HIGH_PRIORITY"), False, True), TransformeCStr(drValeur("DOS_INTITULE"), False, True))


                        Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                        Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingDefaultPath
                    Else

                        ' Clearing the special state and taking REV_NUM from the first header row
                        ' means the history builder runs as an ordinary consultation of that
                        ' element. The header table therefore needs a REV_NUM column and at least
                        ' one row.
                        strEtatSpecial = Nothing
                        gintIdElementSelectionne = objTableDonnees.Rows(0)("REV_NUM")
                        CreerReportDocumentSCT_HISTORIQUE()
                    End If

            End Select


        End If

    End Sub

End Module
