' Builds the DevExpress report objects for three credit-transfer screens: the beneficiaries of one
' group, the grouped transfers, and the transfers in progress. Each routine first checks the
' module-level strEtatSpecial; a non-Nothing value sends it to a special report routine instead.
' Otherwise it gets rows from a SQL query on the SEPA credit transfer database, from the search
' panel's own query, or from the grid's table. It then adds display columns holding formatted
' IBANs. After RecupererTriFrame2 runs, it turns strChampTri into three report sort fields with
' sort orders. The built report goes into the shared Rapport, with export options set.
Imports ComponentFactory.Krypton.Toolkit
Imports System.Data.SqlClient
Imports DevExpress
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports TurboDLL.General

Partial Module Impression

#Region "SCT"

    ''' <summary>
    ''' Builds either the detail of the selected beneficiary within its group, or the list of the
    ''' group's beneficiaries for the selected company filtered by the search panel ranges.
    ''' </summary>
    Private Sub CreerReportDocumentSCT_GROUPE_BENEF()

        Dim strNomBase As String = "SE_SEPA_CT.accdb"

        ' Nothing means the normal report; any other value means a special report, handled at the
        ' end of this routine.
        If strEtatSpecial Is Nothing Then
            ' With a grid row selected, the report covers only that beneficiary and group, read
            ' from the row's ID_BENEF and CT_REPERE.
            If blnElementSelectionne Then
                'On récupère uniquement la sélection de la ligne du datagrid
                Dim dataGridView As DevExpress.XtraGrid.Views.Grid.GridView = DataGrid1.DatagridRecupererView()
                Dim datarowDatagrid1 As System.Data.DataRow = DataGrid1.DataGridRecupererLigneSelectionnee(dataGridView)

                ' BANQUE is LEFT JOINed, so a domiciliation with no bank still gives a row, with
                ' null bank columns. ID_BENEF is inserted without quotes, as a number. In the
                ' group value, each single quote is doubled so it stays inside the SQL string
                ' literal.
                Dim strRequete As String = "SELECT BENEFICIAIRE.ID_BENEF, BENEFICIAIRE.BENEF_CODE, BENEFICIAIRE.BENEF_RS, " &
                                  " BENEFICIAIRE.BENEF_AD1, BENEFICIAIRE.BENEF_AD2, BENEFICIAIRE.BENEF_MAIL, " &
                                  " DOMICILIATION_BENEFICIAIRE.DOB_CODE, DOMICILIATION_BENEFICIAIRE.DOB_IBAN, " &
                                  " DOMICILIATION_BENEFICIAIRE.DOB_AGENCE , REPERE_BENEFICIAIRE.BENEF_MONTANT, " &
                                  " REPERE_BENEFICIAIRE.BENEF_REF_ID, REPERE_BENEFICIAIRE.BENEF_RI, " &
                                  " BANQUE.BQE_NOM, BANQUE.BQE_BIC, BANQUE.BQE_CODEPAYS, BENEFICIAIRE.BENEF_REF, BENEFICIAIRE.BENEF_CODEPAYS, " &
                                  " REPERE_BENEFICIAIRE.BENEF_DEVISE " &
                                  " FROM BENEFICIAIRE " &
                                  " INNER JOIN ((DOMICILIATION_BENEFICIAIRE LEFT JOIN BANQUE ON DOMICILIATION_BENEFICIAIRE.ID_BANQUE=BANQUE.ID_BANQUE) " &
                                  " INNER JOIN REPERE_BENEFICIAIRE ON DOMICILIATION_BENEFICIAIRE.DOB_CODE = REPERE_BENEFICIAIRE.DOB_CODE) ON BENEFICIAIRE.ID_BENEF=DOMICILIATION_BENEFICIAIRE.ID_BENEF " &
                                  " WHERE DOMICILIATION_BENEFICIAIRE.ID_BENEF = " & datarowDatagrid1("ID_BENEF").ToString() & " AND REPERE_BENEFICIAIRE.BENEF_REPERE = '" & datarowDatagrid1("CT_REPERE").ToString().Replace("'", "''") & "' " &
                                  " ORDER BY DOMICILIATION_BENEFICIAIRE.DOB_AGENCE, REPERE_BENEFICIAIRE.BENEF_REPERE ;"

                ' The result has one row per matching domiciliation and group entry of this
                ' beneficiary, so several rows are possible.
                Dim dtb As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequete, TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD)

                ' DOB_IBAN keeps the raw value and DOB_IBAN2 receives the formatted one shown by
                ' the report.
                If dtb.Columns.Contains("DOB_IBAN2") = False Then
                    dtb.Columns.Add(New DataColumn("DOB_IBAN2"))
                End If

                For Each datarowDtb As DataRow In dtb.Rows
                    ' Rows with a null IBAN, or a null bank country (for example no bank through
                    ' the LEFT JOIN), or an empty IBAN keep DOB_IBAN2 null.
                    If datarowDtb("DOB_IBAN") IsNot DBNull.Value And datarowDtb("BQE_CODEPAYS") IsNot DBNull.Value Then
                        If datarowDtb("DOB_IBAN").ToString <> "" Then datarowDtb("DOB_IBAN2") = GeneralFormaterIbanBban(datarowDtb("DOB_IBAN"), "1", datarowDtb("BQE_CODEPAYS"))
                    End If
                Next

                ' Added columns for the country labels of the beneficiary and of its bank, filled
                ' from the country list below.
                If dtb.Columns.Contains("PAYS_BENEF") = False Then
                    dtb.Columns.Add(New DataColumn("PAYS_BENEF"))
                End If
                If dtb.Columns.Contains("PAYS_BANQUE") = False Then
                    dtb.Columns.Add(New DataColumn("PAYS_BANQUE"))
                End If

                Dim dtPays As New DataTable
                Dim strRequeteSQL As String

                strRequeteSQL = "SELECT DEV_ISO_PAYS, DEV_INTITULE_PAYS FROM PAYS ORDER BY DEV_ISO_PAYS;"
                ' The country list comes from the separate PAYSDEVISE database, not from the
                ' credit transfer database.
                dtPays = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, TurboDLL.BaseDeDonnees.ListeBDD.PAYSDEVISE)
                Dim dvPays As New DataView(dtPays)
                dvPays.Sort = "DEV_ISO_PAYS"

                ' Labels are looked up only when the country list has rows, and only the first
                ' result row is filled. The query filters on one ID_BENEF, so the beneficiary
                ' country is the same on every row, but the bank country is taken from the first
                ' domiciliation only.
                If dvPays.Table.Rows.Count > 0 Then
                    Dim lstDataRow() As DataRow = Nothing

                    ' The lookup uses dtPays.Select with an equality filter on the ISO code. For
                    ' example, BENEF_CODEPAYS "FR" gives the filter DEV_ISO_PAYS = 'FR'.
                    lstDataRow = dtPays.Select(
                             "DEV_ISO_PAYS = '" & dtb.Rows(0)("BENEF_CODEPAYS").ToString & "'",
                             "DEV_ISO_PAYS")
                    ' With no matching code the label column stays null. Without the length test,
                    ' indexing an empty array would throw.
                    If lstDataRow.Length <> 0 Then
                        dtb.Rows(0)("PAYS_BENEF") = lstDataRow(0)("DEV_INTITULE_PAYS")
                    End If

                    lstDataRow = Nothing
                    lstDataRow = dtPays.Select(
                             "DEV_ISO_PAYS = '" & dtb.Rows(0)("BQE_CODEPAYS").ToString & "'",
                             "DEV_ISO_PAYS")
                    If lstDataRow.Length <> 0 Then
                        dtb.Rows(0)("PAYS_BANQUE") = lstDataRow(0)("DEV_INTITULE_PAYS")
                    End If
                End If

                ' The title carries BENEF_CODE from the grid row. The group label falls back to an
                ' empty string when CT_REPERE is null. The last argument is the number of result
                ' rows.
                Rapport = New SuiteEntreprise.XR_SCT_GroupeBeneficiairesDetail(dtb, Traduire("Détail du bénéficiaire") & " : " & datarowDatagrid1("BENEF_CODE").ToString(),
                                gstrSocieteSelectionne, Traduire("Groupe") & " : " & IIf(datarowDatagrid1("CT_REPERE") Is DBNull.Value, "", datarowDatagrid1("CT_REPERE").ToString()).ToString(), dtb.Rows.Count)

                ' Export starts without the options dialog and asks for the target file through a
                ' save dialog.
                Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog
            Else
                ' Elements read by position: 0 is the group, 1 and 2 the BENEF_CODE range, 3 and 4
                ' the BENEF_RS range, 5 and 6 the BQE_NOM range.
                Dim ListeElementCritere() = Recherche.RechercheRecupererElementRecherche

                ' Base query: the selected company's beneficiaries that belong to the group in
                ' element 0, with their domiciliations and banks. The range filters are appended
                ' before ORDER BY.
                Dim strRequete As String = "SELECT SOCIETE_BENEFICIAIRE.SOC_CODE, " &
                                  " BENEFICIAIRE.BENEF_CODEPAYS, BENEFICIAIRE.BENEF_CODE, BENEFICIAIRE.BENEF_RS, " &
                                  " BENEFICIAIRE.BENEF_AD1, BENEFICIAIRE.BENEF_AD2, BENEFICIAIRE.BENEF_MAIL, " &
                                  " DOMICILIATION_BENEFICIAIRE.DOB_CODE, DOMICILIATION_BENEFICIAIRE.DOB_IBAN, " &
                                  " DOMICILIATION_BENEFICIAIRE.DOB_AGENCE , REPERE_BENEFICIAIRE.BENEF_REPERE, REPERE_BENEFICIAIRE.BENEF_MONTANT, " &
                                  " REPERE_BENEFICIAIRE.BENEF_REF_ID, REPERE_BENEFICIAIRE.BENEF_RI, " &
                                  " BANQUE.BQE_NOM, BANQUE.BQE_BIC, BANQUE.BQE_CODEPAYS, REPERE_BENEFICIAIRE.BENEF_DEVISE " &
                                  " FROM (BENEFICIAIRE " &
                                  " INNER JOIN ((DOMICILIATION_BENEFICIAIRE LEFT JOIN BANQUE ON DOMICILIATION_BENEFICIAIRE.ID_BANQUE=BANQUE.ID_BANQUE) " &
                                  " INNER JOIN REPERE_BENEFICIAIRE ON DOMICILIATION_BENEFICIAIRE.DOB_CODE = REPERE_BENEFICIAIRE.DOB_CODE) ON BENEFICIAIRE.ID_BENEF=DOMICILIATION_BENEFICIAIRE.ID_BENEF) " &
                                  " INNER JOIN SOCIETE_BENEFICIAIRE ON BENEFICIAIRE.ID_BENEF = SOCIETE_BENEFICIAIRE.ID_BENEF " &
                                  " WHERE SOCIETE_BENEFICIAIRE.SOC_CODE = " & gintSocieteSelectionne.ToString & " AND REPERE_BENEFICIAIRE.BENEF_REPERE='" & ListeElementCritere(0).ToString.Replace("'", "''") & "'"

                Dim strCritereListe As String = ""

                ' Each bound is applied only when non-empty, so one side of a range can be left
                ' open. For example, element 1 "A" and element 2 empty append only
                ' BENEF_CODE>='A'. Quotes are doubled as in the group value.
                If ListeElementCritere(1) <> "" Then strRequete += " AND BENEFICIAIRE.BENEF_CODE>='" & ListeElementCritere(1).ToString.Replace("'", "''") & "'"
                If ListeElementCritere(2) <> "" Then strRequete += " AND BENEFICIAIRE.BENEF_CODE<='" & ListeElementCritere(2).ToString.Replace("'", "''") & "'"

                If ListeElementCritere(3) <> "" Then strRequete += " AND BENEFICIAIRE.BENEF_RS>='" & ListeElementCritere(3).ToString.Replace("'", "''") & "'"
                If ListeElementCritere(4) <> "" Then strRequete += " AND BENEFICIAIRE.BENEF_RS<='" & ListeElementCritere(4).ToString.Replace("'", "''") & "'"

                If ListeElementCritere(5) <> "" Then strRequete += " AND BANQUE.BQE_NOM>='" & ListeElementCritere(5).ToString.Replace("'", "''") & "'"
                If ListeElementCritere(6) <> "" Then strRequete += " AND BANQUE.BQE_NOM<='" & ListeElementCritere(6).ToString.Replace("'", "''") & "'"

                strRequete += " ORDER BY BENEFICIAIRE.BENEF_RS, DOMICILIATION_BENEFICIAIRE.DOB_AGENCE, REPERE_BENEFICIAIRE.BENEF_REPERE ;"

                Dim dtb As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequete, TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD)

                ' BENEF_MONTANT2 is added empty; no code here fills it.
                If dtb.Columns.Contains("BENEF_MONTANT2") = False Then
                    dtb.Columns.Add(New DataColumn("BENEF_MONTANT2"))
                End If

                If dtb.Columns.Contains("DOB_IBAN2") = False Then
                    dtb.Columns.Add(New DataColumn("DOB_IBAN2"))
                End If

                ' Same IBAN formatting rule as the single-beneficiary branch: null IBAN or null
                ' bank country, or an empty IBAN, leaves DOB_IBAN2 null.
                For Each datarowDtb As DataRow In dtb.Rows
                    If datarowDtb("DOB_IBAN") IsNot DBNull.Value And datarowDtb("BQE_CODEPAYS") IsNot DBNull.Value Then
                        If datarowDtb("DOB_IBAN").ToString <> "" Then datarowDtb("DOB_IBAN2") = GeneralFormaterIbanBban(datarowDtb("DOB_IBAN"), "1", datarowDtb("BQE_CODEPAYS"))
                    End If
                Next

                ' Called before strChampTri, SensTriDevExpress and strTri are read below.
                RecupererTriFrame2()

                Dim ListeChampCritereSQL(2) As String
                Dim ListeElementCriteret(2) As XtraReports.UI.XRColumnSortOrder
                ' Maps the grid's sort column to the report column and adds two tiebreak sorts.
                ' Only the first sort uses SensTriDevExpress. strChampTri is module state and is
                ' overwritten with the mapped name. For example, CT_MONTANT becomes BENEF_MONTANT,
                ' then BENEF_RS ascending, then BENEF_CODE ascending.
                Select Case strChampTri
                    Case "CT_MONTANT"
                        strChampTri = "BENEF_MONTANT"
                        ListeChampCritereSQL(0) = strChampTri
                        ListeChampCritereSQL(1) = "BENEF_RS"
                        ListeChampCritereSQL(2) = "BENEF_CODE"
                        ListeElementCriteret(0) = SensTriDevExpress
                        ListeElementCriteret(1) = XtraReports.UI.XRColumnSortOrder.Ascending
                        ListeElementCriteret(2) = XtraReports.UI.XRColumnSortOrder.Ascending

                    Case "CT_DEVISE"
                        strChampTri = "BENEF_DEVISE"
                        ListeChampCritereSQL(0) = strChampTri
                        ListeChampCritereSQL(1) = "BENEF_RS"
                        ListeChampCritereSQL(2) = "BENEF_CODE"
                        ListeElementCriteret(0) = SensTriDevExpress
                        ListeElementCriteret(1) = XtraReports.UI.XRColumnSortOrder.Ascending
                        ListeElementCriteret(2) = XtraReports.UI.XRColumnSortOrder.Ascending

                    Case "CT_LIBELLE"
                        strChampTri = "BENEF_LIBELLE"
                        ListeChampCritereSQL(0) = strChampTri
                        ListeChampCritereSQL(1) = "BENEF_CODE"
                        ListeChampCritereSQL(2) = "BENEF_MONTANT"
                        ListeElementCriteret(0) = SensTriDevExpress
                        ListeElementCriteret(1) = XtraReports.UI.XRColumnSortOrder.Ascending
                        ListeElementCriteret(2) = XtraReports.UI.XRColumnSortOrder.Descending

                    Case "CT_REF"
                        strChampTri = "BENEF_REF"
                        ListeChampCritereSQL(0) = strChampTri
                        ListeChampCritereSQL(1) = "BENEF_CODE"
                        ListeChampCritereSQL(2) = "BENEF_MONTANT"
                        ListeElementCriteret(0) = SensTriDevExpress
                        ListeElementCriteret(1) = XtraReports.UI.XRColumnSortOrder.Ascending
                        ListeElementCriteret(2) = XtraReports.UI.XRColumnSortOrder.Descending

                    Case "CT_RS"
                        strChampTri = "BENEF_RS"
                        ListeChampCritereSQL(0) = strChampTri
                        ListeChampCritereSQL(1) = "BENEF_MONTANT"
                        ListeChampCritereSQL(2) = "BENEF_CODE"
                        ListeElementCriteret(0) = SensTriDevExpress
                        ListeElementCriteret(1) = XtraReports.UI.XRColumnSortOrder.Descending
                        ListeElementCriteret(2) = XtraReports.UI.XRColumnSortOrder.Ascending

                    ' These names already match the query's columns, so strChampTri is kept as is.
                    Case "BQE_NOM", "BENEF_CODEPAYS"
                        ListeChampCritereSQL(0) = strChampTri
                        ListeChampCritereSQL(1) = "BENEF_RS"
                        ListeChampCritereSQL(2) = "BENEF_CODE"
                        ListeElementCriteret(0) = SensTriDevExpress
                        ListeElementCriteret(1) = XtraReports.UI.XRColumnSortOrder.Ascending
                        ListeElementCriteret(2) = XtraReports.UI.XRColumnSortOrder.Ascending

                    ' Any other value, including an empty one, sorts by BENEF_CODE. The next field
                    ' is BENEF_MONTANT descending, and BENEF_CODE ascending is then repeated as
                    ' the third.
                    Case Else
                        strChampTri = "BENEF_CODE"
                        ListeChampCritereSQL(0) = strChampTri
                        ListeChampCritereSQL(1) = "BENEF_MONTANT"
                        ListeChampCritereSQL(2) = "BENEF_CODE"
                        ListeElementCriteret(0) = SensTriDevExpress
                        ListeElementCriteret(1) = XtraReports.UI.XRColumnSortOrder.Descending
                        ListeElementCriteret(2) = XtraReports.UI.XRColumnSortOrder.Ascending

                End Select

                ' The selection texts are passed in the order bank range, BENEF_RS range,
                ' BENEF_CODE range, which is the reverse of the element order.
                Rapport = New SuiteEntreprise.XR_SCT_GroupeBeneficiaireListe(dtb,
                                                                                gstrSocieteSelectionne,
                                                                                strTri,
                                                                                Recherche.RecherchePanelRecherchePresent,
                                                                                RecupererSelection(ListeElementCritere(5), ListeElementCritere(6).ToString),
                                                                                RecupererSelection(ListeElementCritere(3), ListeElementCritere(4).ToString),
                                                                                RecupererSelection(ListeElementCritere(1), ListeElementCritere(2).ToString),
                                                                                Traduire("Groupe") & " : " & ListeElementCritere(0).ToString(),
                                                                                ListeChampCritereSQL,
                                                                                ListeElementCriteret)

                Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog
            End If
        Else
            ' Only VirAExecution produces a report here; any other special value leaves Rapport
            ' unchanged.
            Select Case strEtatSpecial
                Case "VirAExecution"
                    CreerReportDocumentSCT_ARRIVANT_A_EXECUTION()
            End Select

            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Builds the grouped transfers report from the rows already loaded in the grid, not from a new
    ''' query.
    ''' </summary>
    Private Sub CreerReportDocumentSCT_GROUPES()

        Dim strNomBase As String = "SE_SEPA_CT.accdb"

        If strEtatSpecial Is Nothing Then
            Dim dtb As New DataTable

            ' When the grid has no table, formatting is skipped and Nothing is still passed to the
            ' report below.
            dtb = DataGrid1.DataGridRecupererTable
            If dtb IsNot Nothing Then
                ' CT_IBAN2 receives the display form of CT_IBAN, using the row's CT_BQE_CODEPAYS
                ' as country. Rows with null or empty values keep CT_IBAN2 null.
                If dtb.Columns.Contains("CT_IBAN2") = False Then
                    dtb.Columns.Add(New DataColumn("CT_IBAN2"))
                End If

                For Each datarowDtb As DataRow In dtb.Rows
                    If datarowDtb("CT_IBAN") IsNot DBNull.Value And datarowDtb("CT_BQE_CODEPAYS") IsNot DBNull.Value Then
                        If datarowDtb("CT_IBAN").ToString <> "" Then datarowDtb("CT_IBAN2") = GeneralFormaterIbanBban(datarowDtb("CT_IBAN"), "1", datarowDtb("CT_BQE_CODEPAYS"))
                    End If
                Next
            End If

            Dim ListeCritere(0) As Object
            ' The initial one-element array is replaced at once by the search panel elements. Only
            ' element 0, the group, is used, for the group label.
            ListeCritere(0) = ""

            ListeCritere = Recherche.RechercheRecupererElementRecherche

            ' Called before strChampTri, SensTriDevExpress and strTri are read below.
            RecupererTriFrame2()

            Dim ListeChampCritereSQL(2) As String
            Dim ListeElementCriteret(2) As XtraReports.UI.XRColumnSortOrder
            ' Grid column names are used directly as report sort fields here. A Nothing field with
            ' order None in the third slot gives only two sort levels.
            Select Case strChampTri
                Case "CT_MONTANT"
                    ListeChampCritereSQL(0) = strChampTri
                    ListeChampCritereSQL(1) = "BENEF_CODE"
                    ListeChampCritereSQL(2) = Nothing
                    ListeElementCriteret(0) = SensTriDevExpress
                    ListeElementCriteret(1) = XtraReports.UI.XRColumnSortOrder.Ascending
                    ListeElementCriteret(2) = XtraReports.UI.XRColumnSortOrder.None

                ' These three columns sort first, then by BENEF_CODE and CT_MONTANT, both
                ' ascending.
                Case "CT_BQE_NOM", "CT_REF_ID", "CT_DEVISE"
                    ListeChampCritereSQL(0) = strChampTri
                    ListeChampCritereSQL(1) = "BENEF_CODE"
                    ListeChampCritereSQL(2) = "CT_MONTANT"

                    ListeElementCriteret(0) = SensTriDevExpress
                    ListeElementCriteret(1) = XtraReports.UI.XRColumnSortOrder.Ascending
                    ListeElementCriteret(2) = XtraReports.UI.XRColumnSortOrder.Ascending

                ' Sorting on CT_RS puts ties in ascending amount, then beneficiary code.
                Case "CT_RS"
                    ListeChampCritereSQL(0) = strChampTri
                    ListeChampCritereSQL(1) = "CT_MONTANT"
                    ListeChampCritereSQL(2) = "BENEF_CODE"

                    ListeElementCriteret(0) = SensTriDevExpress
                    ListeElementCriteret(1) = XtraReports.UI.XRColumnSortOrder.Ascending
                    ListeElementCriteret(2) = XtraReports.UI.XRColumnSortOrder.Ascending

                ' Any other value falls back to BENEF_CODE then CT_MONTANT ascending, and
                ' strChampTri is overwritten with BENEF_CODE.
                Case Else
                    strChampTri = "BENEF_CODE"
                    ListeChampCritereSQL(0) = strChampTri
                    ListeChampCritereSQL(1) = "CT_MONTANT"
                    ListeChampCritereSQL(2) = Nothing

                    ListeElementCriteret(0) = SensTriDevExpress
                    ListeElementCriteret(1) = XtraReports.UI.XRColumnSortOrder.Ascending
                    ListeElementCriteret(2) = XtraReports.UI.XRColumnSortOrder.None

            End Select

            Rapport = New SuiteEntreprise.XR_SCT_VirementsGroupes(dtb,
                                                                                gstrSocieteSelectionne,
                                                                                strTri,
                                                                                Traduire("Groupe") & " : " & ListeCritere(0).ToString(),
                                                                                ListeChampCritereSQL,
                                                                                ListeElementCriteret)

            Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
            Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog
        Else
            ' VirAExecution goes to the arrival report. Any other special value is first replaced
            ' by RemiseVirement in the module-level strEtatSpecial, then the pending report is
            ' built. The new value is still in place after this routine returns.
            Select Case strEtatSpecial
                Case "VirAExecution"
                    CreerReportDocumentSCT_ARRIVANT_A_EXECUTION()
                Case Else
                    strEtatSpecial = "RemiseVirement"
                    CreerReportDocumentSCT_EN_ATTENTE()
            End Select

            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Builds the in-progress transfers report. With a grid row selected it uses the pending report
    ''' routine; otherwise it uses the search panel's query.
    ''' </summary>
    Private Sub CreerReportDocumentSCT_EN_COURS()

        Dim strNomBase As String = "SE_SEPA_CT.accdb"

        If strEtatSpecial Is Nothing Then
            If blnElementSelectionne Then
                ' strEtatSpecial is still Nothing at this point, unlike the delegation in
                ' CreerReportDocumentSCT_GROUPES.
                CreerReportDocumentSCT_EN_ATTENTE()
            Else
                ' Uses the SQL text prepared by the search panel as is, run against the credit
                ' transfer database.
                Dim dtb As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(Recherche.RechercheRecupererRequeteSQL, TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD)

                ' Same CT_IBAN2 rule as the grouped report: a formatted copy only where the IBAN
                ' and bank country are non-null and the IBAN is non-empty.
                If dtb.Columns.Contains("CT_IBAN2") = False Then
                    dtb.Columns.Add(New DataColumn("CT_IBAN2"))
                End If

                For Each datarowDtb As DataRow In dtb.Rows
                    If datarowDtb("CT_IBAN") IsNot DBNull.Value And datarowDtb("CT_BQE_CODEPAYS") IsNot DBNull.Value Then
                        If datarowDtb("CT_IBAN").ToString <> "" Then datarowDtb("CT_IBAN2") = GeneralFormaterIbanBban(datarowDtb("CT_IBAN"), "1", datarowDtb("CT_BQE_CODEPAYS"))
                    End If
                Next

                ' Elements 0 and 1 are passed directly to the report below.
                Dim ListeCritere() = Recherche.RechercheRecupererElementRecherche

                ' Called before strChampTri, SensTriDevExpress, strTri and strSousTotal are read
                ' below.
                RecupererTriFrame2()

                Dim ListeChampCritereSQL() As String
                Dim ListeElementCriteret(2) As XtraReports.UI.XRColumnSortOrder
                ' Every case yields three fields. The array literal already holds the values that
                ' the indexed assignments set again.
                Select Case strChampTri
                    ' These columns sort first, then by execution date and beneficiary code, both
                    ' ascending.
                    Case "CT_MONTANT", "CT_BQE_NOM", "CT_REF_ID", "CT_REPERE"
                        ListeChampCritereSQL = {strChampTri, "CT_EXECUTION", "BENEF_CODE"}
                        ListeChampCritereSQL(0) = strChampTri
                        ListeChampCritereSQL(1) = "CT_EXECUTION"
                        ListeChampCritereSQL(2) = "BENEF_CODE"
                        ListeElementCriteret(0) = SensTriDevExpress
                        ListeElementCriteret(1) = XtraReports.UI.XRColumnSortOrder.Ascending
                        ListeElementCriteret(2) = XtraReports.UI.XRColumnSortOrder.Ascending

                    ' Sorting on code or company name puts ties in descending amount.
                    Case "BENEF_CODE", "CT_RS"
                        ListeChampCritereSQL = {strChampTri, "CT_MONTANT", "BENEF_CODE"}
                        ListeChampCritereSQL(0) = strChampTri
                        ListeChampCritereSQL(1) = "CT_MONTANT"
                        ListeChampCritereSQL(2) = "BENEF_CODE"
                        ListeElementCriteret(0) = SensTriDevExpress
                        ListeElementCriteret(1) = XtraReports.UI.XRColumnSortOrder.Descending
                        ListeElementCriteret(2) = XtraReports.UI.XRColumnSortOrder.Ascending

                    ' Any other value sorts by CT_EXECUTION, and strChampTri is overwritten with
                    ' it. For example, an empty value gives CT_EXECUTION, then CT_MONTANT
                    ' descending, then BENEF_CODE ascending.
                    Case Else
                        strChampTri = "CT_EXECUTION"
                        ListeChampCritereSQL = {strChampTri, "CT_MONTANT", "BENEF_CODE"}
                        ListeChampCritereSQL(0) = strChampTri
                        ListeChampCritereSQL(1) = "CT_MONTANT"
                        ListeChampCritereSQL(2) = "BENEF_CODE"
                        ListeElementCriteret(0) = SensTriDevExpress
                        ListeElementCriteret(1) = XtraReports.UI.XRColumnSortOrder.Descending
                        ListeElementCriteret(2) = XtraReports.UI.XRColumnSortOrder.Ascending

                End Select

                ' strSousTotal is passed with strTri; both are module state read after
                ' RecupererTriFrame2.
                Rapport = New SuiteEntreprise.XR_SCT_EnCours(dtb,
                                                                        gstrSocieteSelectionne,
                                                                        ListeCritere(0),
                                                                        ListeCritere(1),
                                                                        strTri,
                                                                        strSousTotal,
                                                                        ListeChampCritereSQL,
                                                                        ListeElementCriteret)

                Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog
            End If
        Else
            ' Only VirAExecution is handled; other special values exit without building a report.
            Select Case strEtatSpecial
                Case "VirAExecution"
                    CreerReportDocumentSCT_ARRIVANT_A_EXECUTION()
            End Select

            Exit Sub
        End If
    End Sub

#End Region

End Module
