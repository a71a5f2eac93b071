' Builds the DevExpress report for each transfer-module print screen and stores it in the shared
' Rapport field. Each routine first checks the shared strEtatSpecial: when it is Nothing, the
' report for the current screen is built from a database query, the grid's table or the search
' criteria; otherwise the call is passed to another report builder chosen by the state name. Sort
' settings are read after RecupererTriFrame2 from strChampTri and SensTriDevExpress and expanded
' into a field array and a matching direction array, with fixed secondary keys for each primary
' field. Each report constructed in this file has its print-preview export set to skip the options
' dialog and save through a file dialog.
Imports TurboDLL

Partial Module Impression

    '=====================================================================================================
    '   VARIABLES GLOBALES
    '=====================================================================================================

    ''' <summary>Permet de créer un rapport sur un virement en attente</summary>
    Private Sub CreerReportDocumentVIREUR_VIREMENT_EN_ATTENTE()

        '0.Initialisation des variables
        Dim strDBVIR As String = "SE_VIRINTW.accdb"
        ' Filled from one of three sources: the search panel's query, the default query for
        ' pending transfers, or the grid's own table when the state is "PrepRemise".
        Dim tableVirementsEnAttente As DataTable


        '1.Creation et remplissage du DataSet contenant les données
        If strEtatSpecial Is Nothing Then
            ' With a selected element, the detail report is built without passing it any table or
            ' sort settings.
            If blnElementSelectionne Then
                Rapport = New XR_VIREUR_VirementsStockDetail()
                ' Export options are set the same way after every report construction in this
                ' module, so exporting from preview opens a save dialog directly.
                Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog
            Else
                ' Starts as a one-element array holding an empty string, so that i(0) is valid for
                ' the list report even when no search panel is present.
                Dim i As Object() = {""}
                tableVirementsEnAttente = Nothing
                ' When a search panel is shown, both the SQL and the criteria array come from it,
                ' so the printed list matches what the search selected.
                If Recherche.RecherchePanelRecherchePresent() Then
                    tableVirementsEnAttente = BaseDeDonnees.RecupererDonneesBase(Recherche.RechercheRecupererRequeteSQL(), AccesModules.ListeModule.ModuleVIREUR.BDD())
                    i = Recherche.RechercheRecupererElementRecherche
                Else
                    ' Default selection: transfers of the selected company with no REV_NUM and
                    ' VIR_MODULE equal to 1. The company code is joined in as a number, e.g.
                    ' company 3 gives "SOC_CODE = 3".
                    Dim strSQL As String = "SELECT * FROM VIREMENT WHERE VIREMENT.SOC_CODE = " & gintSocieteSelectionne & " AND VIREMENT.REV_NUM IS NULL  AND VIREMENT.VIR_MODULE = 1;"
                    tableVirementsEnAttente = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleVIREUR.BDD())
                End If

                ' Called before strChampTri, strSensTri and SensTriDevExpress are read below.
                RecupererTriFrame2()
                ' Both arrays have three slots (upper bound 2); the direction at index k applies
                ' to the field at index k, so the two must be changed together.
                Dim tTrisRapport2(2) As String
                Dim SensTris() As DevExpress.XtraReports.UI.XRColumnSortOrder = New DevExpress.XtraReports.UI.XRColumnSortOrder(2) {}
                ' The primary key is always strChampTri with the user's direction
                ' SensTriDevExpress; only the secondary keys and their directions depend on the
                ' chosen field.
                Select Case strChampTri
                    ' Amount first, then execution date descending, then beneficiary code
                    ' ascending.
                    Case "VIR_MONTANT"
                        Dim tTrisRapport As String() = {strChampTri, "VIR_EXECUTION", "BENEF_CODE"}
                        tTrisRapport2(0) = strChampTri
                        tTrisRapport2(1) = "VIR_EXECUTION"
                        tTrisRapport2(2) = "BENEF_CODE"
                        SensTris(0) = SensTriDevExpress
                        SensTris(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                        SensTris(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                    ' Reference or bank name first, then beneficiary code ascending and amount
                    ' descending.
                    Case "VIR_REF_OPE", "VIR_BQE_NOM"
                        Dim tTrisRapport As String() = {strChampTri, "BENEF_CODE", "VIR_MONTANT"}
                        tTrisRapport2(0) = strChampTri
                        tTrisRapport2(1) = "BENEF_CODE"
                        tTrisRapport2(2) = "VIR_MONTANT"
                        SensTris(0) = SensTriDevExpress
                        SensTris(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                        SensTris(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                    ' Beneficiary code or company name first, then amount descending and
                    ' beneficiary code ascending.
                    Case "BENEF_CODE", "VIR_RS"
                        Dim tTrisRapport As String() = {strChampTri, "VIR_MONTANT", "BENEF_CODE"}
                        tTrisRapport2(0) = strChampTri
                        tTrisRapport2(1) = "VIR_MONTANT"
                        tTrisRapport2(2) = "BENEF_CODE"
                        SensTris(0) = SensTriDevExpress
                        SensTris(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                        SensTris(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                    ' An unlisted field falls back to VIR_EXECUTION. strChampTri is not local, so
                    ' this reset is still visible after the routine returns. Example: an empty
                    ' sort field gives VIR_EXECUTION (user's direction), VIR_MONTANT (Descending),
                    ' BENEF_CODE (Ascending).
                    Case Else : strChampTri = "VIR_EXECUTION"
                        Dim tTrisRapport As String() = {strChampTri, "VIR_MONTANT", "BENEF_CODE"}
                        tTrisRapport2(0) = strChampTri
                        tTrisRapport2(1) = "VIR_MONTANT"
                        tTrisRapport2(2) = "BENEF_CODE"
                        SensTris(0) = SensTriDevExpress
                        SensTris(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                        SensTris(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                End Select
                ' The list report receives the table, company name, equivalence flag, the sort
                ' field and direction, the first search criterion and both sort arrays.
                Rapport = New XR_VIREUR_VirementsStockListe(tableVirementsEnAttente, TurboDLL.General.gstrSocieteSelectionne, gblnAfficherEquivalent, strChampTri, strSensTri, i(0), tTrisRapport2, SensTris)
                Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog
            End If

        Else
            ' Any other state value not listed here leaves Rapport untouched by this routine.
            Select Case strEtatSpecial

                ' "PrepRemise" prints the rows already in the grid instead of querying, then
                ' applies the same sort mapping as above.
                Case "PrepRemise" : tableVirementsEnAttente = DataGrid1.DataGridRecupererTable
                    RecupererTriFrame2()
                    Dim tTrisRapport2(2) As String
                    Dim SensTris() As DevExpress.XtraReports.UI.XRColumnSortOrder = New DevExpress.XtraReports.UI.XRColumnSortOrder(2) {}
                    Select Case strChampTri
                        Case "VIR_MONTANT"
                            Dim tTrisRapport As String() = {strChampTri, "VIR_EXECUTION", "BENEF_CODE"}
                            tTrisRapport2(0) = strChampTri
                            tTrisRapport2(1) = "VIR_EXECUTION"
                            tTrisRapport2(2) = "BENEF_CODE"
                            SensTris(0) = SensTriDevExpress
                            SensTris(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                            SensTris(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                        Case "VIR_REF_OPE", "VIR_BQE_NOM"
                            Dim tTrisRapport As String() = {strChampTri, "BENEF_CODE", "VIR_MONTANT"}
                            tTrisRapport2(0) = strChampTri
                            tTrisRapport2(1) = "BENEF_CODE"
                            tTrisRapport2(2) = "VIR_MONTANT"
                            SensTris(0) = SensTriDevExpress
                            SensTris(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                            SensTris(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                        Case "BENEF_CODE", "VIR_RS"
                            Dim tTrisRapport As String() = {strChampTri, "VIR_MONTANT", "BENEF_CODE"}
                            tTrisRapport2(0) = strChampTri
                            tTrisRapport2(1) = "VIR_MONTANT"
                            tTrisRapport2(2) = "BENEF_CODE"
                            SensTris(0) = SensTriDevExpress
                            SensTris(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                            SensTris(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                        ' Unlike the non-special branch, the fallback here sorts by beneficiary
                        ' code ascending and then amount descending after the execution date.
                        Case Else : strChampTri = "VIR_EXECUTION"
                            Dim tTrisRapport As String() = {strChampTri, "BENEF_CODE", "VIR_MONTANT"}
                            tTrisRapport2(0) = strChampTri
                            tTrisRapport2(1) = "BENEF_CODE"
                            tTrisRapport2(2) = "VIR_MONTANT"
                            SensTris(0) = SensTriDevExpress
                            SensTris(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                            SensTris(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                    End Select
                    ' A different report class is used here; the equivalence flag is passed as its
                    ' string form and the search criterion as an empty string.
                    Rapport = New XR_VIR_VirementsStockListe(tableVirementsEnAttente, TurboDLL.General.gstrSocieteSelectionne, gblnAfficherEquivalent.ToString, strChampTri, strSensTri, "", tTrisRapport2, SensTris)
                    Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                    Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog
                ' These two states hand the whole job to other builders, which set Rapport
                ' themselves.
                Case "VirAExecution" : CreerReportDocumentVIREUR_ARRIVANT_A_EXECUTION()
                Case "RemiseVirement" : CreerReportDocumentVIRINT_VIREMENT_EN_ATTENTE()
            End Select
        End If
    End Sub

    ''' <summary>Permet de créer un rapport sur les virements historisés</summary>
    Private Sub CreerReportDocumentVIREUR_HISTORIQUE()

        ' This routine builds no report of its own: with no special state it delegates to the
        ' VIRINT history builder, and only "VirAExecution" is handled otherwise.
        If strEtatSpecial Is Nothing Then
            '4.Impression du rapport
            CreerReportDocumentVIRINT_HISTORIQUE()

        Else
            Select Case strEtatSpecial
                Case "VirAExecution" : CreerReportDocumentVIREUR_ARRIVANT_A_EXECUTION()
            End Select
        End If

    End Sub

    ''' <summary>Permet de créer un rapport sur un groupe de bénéficiaires</summary>
    Private Sub CreerReportDocumentVIREUR_GROUPE_BENEF()

        '0.Initialisation des variables
        Dim strDBVIR As String = "SE_VIRINTW.accdb"

        ' Two paths with no special state: a detail report for the grid's selected row, or a list
        ' filtered by the search criteria.
        If strEtatSpecial Is Nothing Then
            '1.Creation et remplissage du DataSet contenant les données
            If blnElementSelectionne Then

                ' The selected grid row provides the DOB_CODE and VIR_REPERE used to filter the
                ' detail query.
                Dim gridview As DevExpress.XtraGrid.Views.Grid.GridView = DataGrid1.DatagridRecupererView()
                Dim row As DataRow = DataGrid1.DataGridRecupererLigneSelectionnee(gridview)
                ' Joins beneficiary, bank domiciliation, reference and bank, limited to the
                ' selected beneficiary, domiciliation and reference in EUR with a non-empty BIC.
                ' Single quotes in the reference are doubled, so A'B becomes 'A''B'. DOB_CODE must
                ' hold a boxed Integer, or DirectCast throws InvalidCastException.
                Dim strReqSql As String = "SELECT BENEFICIAIRE.ID_BENEF," _
                    & "  BENEFICIAIRE.BENEF_CODE," _
                    & "  BENEFICIAIRE.BENEF_RS," _
                    & "  BENEFICIAIRE.BENEF_AD1," _
                    & "  BENEFICIAIRE.BENEF_AD2," _
                    & "  BENEFICIAIRE.BENEF_AD3," _
                    & "  BENEFICIAIRE.BENEF_TEL," _
                    & "  BENEFICIAIRE.BENEF_CODEPAYS AS BENEF_CODEPAYS," _
                    & "  BENEFICIAIRE.BENEF_IDNAT AS BENEF_IDNAT," _
                    & "  DOMICILIATION_BENEFICIAIRE.DOB_CODE," _
                    & "  DOMICILIATION_BENEFICIAIRE.DOB_IBAN," _
                    & "  DOMICILIATION_BENEFICIAIRE.DOB_AGENCE ," _
                    & "  REPERE_BENEFICIAIRE.BENEF_MONTANT," _
                    & "  REPERE_BENEFICIAIRE.BENEF_REF_OPE," _
                    & "  REPERE_BENEFICIAIRE.BENEF_PERIODICITE," _
                    & "  REPERE_BENEFICIAIRE.BENEF_PREMIER_VIR," _
                    & "  REPERE_BENEFICIAIRE.BENEF_NB_VIR," _
                    & " REPERE_BENEFICIAIRE.BENEF_FIN_VIR," _
                    & " REPERE_BENEFICIAIRE.BENEF_TOP_DATE," _
                    & "  BANQUE.BQE_NOM," _
                    & "  BANQUE.BQE_BIC," _
                    & "  BANQUE.BQE_CODEPAYS " _
                    & " FROM BENEFICIAIRE INNER JOIN ((DOMICILIATION_BENEFICIAIRE " _
                    & " LEFT JOIN REPERE_BENEFICIAIRE ON DOMICILIATION_BENEFICIAIRE.DOB_CODE = REPERE_BENEFICIAIRE.DOB_CODE)" _
                    & "  INNER JOIN BANQUE ON BANQUE.ID_BANQUE = DOMICILIATION_BENEFICIAIRE.ID_BANQUE) ON DOMICILIATION_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF " _
                    & " WHERE BENEFICIAIRE.ID_BENEF = " & gintIdElementSelectionne.ToString _
                    & " AND DOMICILIATION_BENEFICIAIRE.DOB_CODE = " & DirectCast(row.Item("DOB_CODE"), Integer) _
                    & " AND REPERE_BENEFICIAIRE.BENEF_REPERE = '" & row.Item("VIR_REPERE").ToString.Replace("'", "''") & "' " _
                    & " AND REPERE_BENEFICIAIRE.BENEF_DEVISE = '" & "EUR" & "' " _
                    & " AND BANQUE.BQE_BIC IS NOT NULL AND BANQUE.BQE_BIC <> '' " _
                    & " ORDER BY DOMICILIATION_BENEFICIAIRE.DOB_AGENCE, REPERE_BENEFICIAIRE.BENEF_REPERE ;"


                ' The query runs against the transfer module's database, like every query in this
                ' module.
                Dim tableGroupeBeneficiaires As DataTable = BaseDeDonnees.RecupererDonneesBase(strReqSql, AccesModules.ListeModule.ModuleVIREUR.BDD())
                ' IIf evaluates both branches; a DBNull reference is passed to the report as an
                ' empty string, matching the empty text DBNull.ToString gives in the query.
                Rapport = New XR_VIREUR_GroupeBeneficiairesDetail(tableGroupeBeneficiaires, TurboDLL.General.gstrSocieteSelectionne, IIf(row.Item("VIR_REPERE") Is DBNull.Value, "", row.Item("VIR_REPERE")))
                Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog

            Else
                ' The search array is read by position: 0 is the reference, 1 and 2 the code
                ' range, 3 and 4 the name range, 5 and 6 the bank-name range, so it needs at least
                ' seven elements.
                Dim i As Object() = Recherche.RechercheRecupererElementRecherche()

                ' Stays False here, so the clause requiring a reference and periodicity is not
                ' appended, and the report receives False.
                Dim blnTypeSepa As Boolean = False

                ' Selects the company's beneficiaries with domiciliation type '1', the searched
                ' reference, EUR, a non-empty BIC, and both bank and beneficiary country in
                ' gstrListePaysEuropeens. That list is inserted unquoted inside the parentheses,
                ' so it must already be a comma-separated SQL value list.
                Dim strReqSql As String = "SELECT SOCIETE_BENEFICIAIRE.SOC_CODE," _
                    & "  BENEFICIAIRE.BENEF_CODEPAYS," _
                    & " BENEFICIAIRE.BENEF_CODE," _
                    & " BENEFICIAIRE.BENEF_RS," _
                    & "  BENEFICIAIRE.BENEF_AD1," _
                    & " BENEFICIAIRE.BENEF_AD2," _
                    & " BENEFICIAIRE.BENEF_AD3," _
                    & " BENEFICIAIRE.BENEF_TEL," _
                    & "  DOMICILIATION_BENEFICIAIRE.DOB_CODE," _
                    & " DOMICILIATION_BENEFICIAIRE.DOB_IBAN," _
                    & "  DOMICILIATION_BENEFICIAIRE.DOB_AGENCE ," _
                    & " REPERE_BENEFICIAIRE.BENEF_REPERE," _
                    & " REPERE_BENEFICIAIRE.BENEF_MONTANT," _
                    & " REPERE_BENEFICIAIRE.BENEF_AUTO," _
                    & "  REPERE_BENEFICIAIRE.BENEF_REF_OPE," _
                    & " REPERE_BENEFICIAIRE.BENEF_PERIODICITE," _
                    & " REPERE_BENEFICIAIRE.BENEF_PREMIER_VIR," _
                    & " REPERE_BENEFICIAIRE.BENEF_NB_VIR," _
                    & " REPERE_BENEFICIAIRE.BENEF_FIN_VIR," _
                    & " REPERE_BENEFICIAIRE.BENEF_TOP_DATE," _
                    & "  BANQUE.BQE_NOM," _
                    & " BANQUE.BQE_BIC," _
                    & " BANQUE.BQE_CODEPAYS " _
                    & " FROM (BENEFICIAIRE INNER JOIN ((DOMICILIATION_BENEFICIAIRE " _
                    & " INNER JOIN REPERE_BENEFICIAIRE ON DOMICILIATION_BENEFICIAIRE.DOB_CODE = REPERE_BENEFICIAIRE.DOB_CODE)" _
                    & "  INNER JOIN BANQUE ON BANQUE.ID_BANQUE = DOMICILIATION_BENEFICIAIRE.ID_BANQUE) ON DOMICILIATION_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF) " _
                    & " INNER JOIN SOCIETE_BENEFICIAIRE ON SOCIETE_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF " _
                    & " WHERE SOCIETE_BENEFICIAIRE.SOC_CODE = " & gintSocieteSelectionne.ToString _
                    & " AND DOMICILIATION_BENEFICIAIRE.DOB_TYPE = '1' " _
                    & " AND REPERE_BENEFICIAIRE.BENEF_REPERE='" & i(0).ToString.Replace("'", "''") & "'" _
                    & " AND BANQUE.BQE_BIC IS NOT NULL AND BANQUE.BQE_BIC <> '' " _
                    & " AND REPERE_BENEFICIAIRE.BENEF_DEVISE = 'EUR' " _
                    & " AND BANQUE.BQE_CODEPAYS IN " _
                    & " (" & gstrListePaysEuropeens & ") " _
                    & " AND BENEFICIAIRE.BENEF_CODEPAYS IN " _
                    & " (" & gstrListePaysEuropeens & ") "

                ' Each non-empty bound adds an inclusive comparison; a Nothing element compares
                ' equal to "" in Visual Basic and is skipped. Example: i(1) = "B100" and i(2) = ""
                ' add only BENEF_CODE>='B100'.
                If DirectCast(i(1), String) <> "" Then strReqSql += " AND BENEFICIAIRE.BENEF_CODE>='" & i(1).ToString.Replace("'", "''") & "'"
                If DirectCast(i(2), String) <> "" Then strReqSql += " AND BENEFICIAIRE.BENEF_CODE<='" & i(2).ToString.Replace("'", "''") & "'"
                If DirectCast(i(3), String) <> "" Then strReqSql += " AND BENEFICIAIRE.BENEF_RS>='" & i(3).ToString.Replace("'", "''") & "'"
                If DirectCast(i(4), String) <> "" Then strReqSql += " AND BENEFICIAIRE.BENEF_RS<='" & i(4).ToString.Replace("'", "''") & "'"

                ' The bank-name range works the same way, with quotes doubled before insertion.
                If DirectCast(i(5), String) <> "" Then strReqSql += " AND BANQUE.BQE_NOM>='" & i(5).ToString.Replace("'", "''") & "'"
                If DirectCast(i(6), String) <> "" Then strReqSql += " AND BANQUE.BQE_NOM<='" & i(6).ToString.Replace("'", "''") & "'"

                If blnTypeSepa Then strReqSql += " AND REPERE_BENEFICIAIRE.BENEF_REPERE IS NOT NULL AND BENEF_PERIODICITE IS NOT NULL "
                ' The query orders by name, agency and reference; the report is also given the
                ' sort arrays built below.
                strReqSql += " ORDER BY BENEFICIAIRE.BENEF_RS, DOMICILIATION_BENEFICIAIRE.DOB_AGENCE, REPERE_BENEFICIAIRE.BENEF_REPERE ;"

                Dim tableGroupeBeneficiaires As DataTable = BaseDeDonnees.RecupererDonneesBase(strReqSql, AccesModules.ListeModule.ModuleVIREUR.BDD())

                '3.Creation d'un report avec le dataset et l'affectation des propriétes du report (Titre,Société,Position,...)
                '=======================================================================================================

                RecupererTriFrame2()
                ' Same three-slot field and direction arrays as in the pending-transfer report.
                Dim tTrisRapport2(2) As String
                Dim SensTris() As DevExpress.XtraReports.UI.XRColumnSortOrder = New DevExpress.XtraReports.UI.XRColumnSortOrder(2) {}
                ' The sort frame gives VIR_ field names, which are rewritten to the BENEF_ columns
                ' this query returns; the rewritten strChampTri is also passed to the report.
                Select Case strChampTri
                    Case "VIR_MONTANT"
                        ' Example: VIR_MONTANT becomes BENEF_MONTANT, followed by BENEF_RS and
                        ' BENEF_CODE, both ascending.
                        strChampTri = "BENEF_MONTANT"
                        Dim tTrisRapport As String() = {strChampTri, "BENEF_RS", "BENEF_CODE"}
                        tTrisRapport2(0) = strChampTri
                        tTrisRapport2(1) = "BENEF_RS"
                        tTrisRapport2(2) = "BENEF_CODE"
                        SensTris(0) = SensTriDevExpress
                        SensTris(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                        SensTris(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending

                    ' Label and reference sorts are both followed by code ascending and amount
                    ' descending.
                    Case "VIR_LIBELLE"
                        strChampTri = "BENEF_LIBELLE"
                        Dim tTrisRapport As String() = {strChampTri, "BENEF_CODE", "BENEF_MONTANT"}
                        tTrisRapport2(0) = strChampTri
                        tTrisRapport2(1) = "BENEF_CODE"
                        tTrisRapport2(2) = "BENEF_MONTANT"
                        SensTris(0) = SensTriDevExpress
                        SensTris(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                        SensTris(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending

                    Case "VIR_REF"
                        strChampTri = "BENEF_REF"
                        Dim tTrisRapport As String() = {strChampTri, "BENEF_CODE", "BENEF_MONTANT"}
                        tTrisRapport2(0) = strChampTri
                        tTrisRapport2(1) = "BENEF_CODE"
                        tTrisRapport2(2) = "BENEF_MONTANT"
                        SensTris(0) = SensTriDevExpress
                        SensTris(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                        SensTris(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending

                    ' Company name first, then amount descending and code ascending.
                    Case "VIR_RS"
                        strChampTri = "BENEF_RS"
                        Dim tTrisRapport As String() = {strChampTri, "BENEF_MONTANT", "BENEF_CODE"}
                        tTrisRapport2(0) = strChampTri
                        tTrisRapport2(1) = "BENEF_MONTANT"
                        tTrisRapport2(2) = "BENEF_CODE"
                        SensTris(0) = SensTriDevExpress
                        SensTris(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                        SensTris(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending

                    ' Bank name and country are already column names here, so they are kept; only
                    ' two keys are used, and the third slot holds Nothing with direction None so
                    ' both arrays keep three entries.
                    Case "BQE_NOM", "BENEF_CODEPAYS"
                        Dim tTrisRapport As String() = {strChampTri, "BENEF_CODE"}
                        tTrisRapport2(0) = strChampTri
                        tTrisRapport2(1) = "BENEF_CODE"
                        tTrisRapport2(2) = Nothing
                        SensTris(0) = SensTriDevExpress
                        SensTris(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                        SensTris(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.None

                    ' Any other field falls back to the beneficiary code, then amount descending
                    ' and code ascending.
                    Case Else : strChampTri = "BENEF_CODE"
                        Dim tTrisRapport As String() = {strChampTri, "BENEF_MONTANT", "BENEF_CODE"}
                        tTrisRapport2(0) = strChampTri
                        tTrisRapport2(1) = "BENEF_MONTANT"
                        tTrisRapport2(2) = "BENEF_CODE"
                        SensTris(0) = SensTriDevExpress
                        SensTris(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                        SensTris(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending

                End Select

                ' The criteria are passed in the order name range, code range, bank range, which
                ' differs from their order in the array.
                Rapport = New XR_VIREUR_GroupeBeneficiairesListe(tableGroupeBeneficiaires, i(3), i(4), i(1), i(2), i(5), i(6), blnTypeSepa, i(0), TurboDLL.General.gstrSocieteSelectionne, strChampTri, strSensTri, tTrisRapport2, SensTris)
                Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog

            End If

        Else
            ' As in the other builders, only "VirAExecution" is handled when a special state is
            ' set.
            Select Case strEtatSpecial
                Case "VirAExecution" : CreerReportDocumentVIREUR_ARRIVANT_A_EXECUTION()
            End Select
        End If

    End Sub

    ''' <summary>Permet de créer un rapport sur les banques européennes</summary>
    Private Sub CreerReportDocumentVIREUR_BANQUE()
        ' The bank list prints the grid's current table, so it matches what the screen shows.
        If strEtatSpecial Is Nothing Then

            '0.Initialisation des variables
            Dim strDBVIR As String = "SE_VIRINTW.accdb"
            ' The new table is replaced by the grid's table on the next line.
            Dim TableBanqueEur As New DataTable
            TableBanqueEur = DataGrid1.DataGridRecupererTable


            '1.Parametres supplementaires à quelques rapports
            '=======================================================================================================

            RecupererTriFrame2()
            ' Banks use a single sort key, so both arrays hold one element.
            Dim tTrisRapport2(0) As String
            Dim SensTris() As DevExpress.XtraReports.UI.XRColumnSortOrder = New DevExpress.XtraReports.UI.XRColumnSortOrder(0) {}
            ' Only bank name or country are accepted; any other field becomes BQE_NOM.
            Select Case strChampTri
                Case "BQE_NOM", "BQE_PAYS"
                    Dim tTrisRapport As String() = {strChampTri}
                    tTrisRapport2(0) = strChampTri
                    SensTris(0) = SensTriDevExpress

                Case Else : strChampTri = "BQE_NOM"
                    Dim tTrisRapport As String() = {strChampTri}
                    tTrisRapport2(0) = strChampTri
                    SensTris(0) = SensTriDevExpress
            End Select

            '2.Creation d'un report avec le dataset et l'affectation des propriétes du report (Titre,Société,Position,...)
            '=======================================================================================================


            Rapport = New XR_VIRINT_BanquesListe(TableBanqueEur, TurboDLL.General.Traduire("Liste des banques européennes"), strTri, tTrisRapport2, SensTris)
            ' The banks report above gets a title passed through TurboDLL.General.Traduire and
            ' strTri, rather than strChampTri and strSensTri.
            Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
            Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog
        Else
            ' Only "VirAExecution" is handled when a special state is set.
            Select Case strEtatSpecial
                Case "VirAExecution" : CreerReportDocumentVIREUR_ARRIVANT_A_EXECUTION()
            End Select
        End If

    End Sub

    ''' <summary>Permet de créer un rapport sur les virements groupés</summary>
    Private Sub CreerReportDocumentVIREUR_VIREMENTS_GROUPES()

        '0.Initialisation des variables
        Dim strDBVIR As String = "SE_VIRINTW.accdb"

        ' Grouped transfers print the grid's table, labelled with the first search criterion.
        If strEtatSpecial Is Nothing Then
            '1.Creation et remplissage du DataSet contenant les données
            Dim tableVirementsGroupes As New DataTable
            tableVirementsGroupes = DataGrid1.DataGridRecupererTable

            ' The initial one-element array is replaced at once by the search criteria; only i(0)
            ' is used below.
            Dim i As Object() = {""}
            i = Recherche.RechercheRecupererElementRecherche


            '2.Parametres supplementaires à quelques rapports
            '=======================================================================================================
            RecupererTriFrame2()
            ' Three-slot arrays; for some fields only two keys are used, and the unused slot holds
            ' Nothing with direction None.
            Dim tTrisRapport2(2) As String
            Dim SensTris() As DevExpress.XtraReports.UI.XRColumnSortOrder = New DevExpress.XtraReports.UI.XRColumnSortOrder(2) {}
            Select Case strChampTri
                ' Amount first, then beneficiary code ascending; the third slot is left unused.
                Case "VIR_MONTANT"
                    Dim tTrisRapport As String() = {strChampTri, "BENEF_CODE"}
                    tTrisRapport2(0) = strChampTri
                    tTrisRapport2(1) = "BENEF_CODE"
                    tTrisRapport2(2) = Nothing
                    SensTris(0) = SensTriDevExpress
                    SensTris(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                    SensTris(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.None

                ' Bank name or reference first, then code and amount, both ascending.
                Case "VIR_BQE_NOM", "VIR_REF_OPE"
                    Dim tTrisRapport As String() = {strChampTri, "BENEF_CODE", "VIR_MONTANT"}
                    tTrisRapport2(0) = strChampTri
                    tTrisRapport2(1) = "BENEF_CODE"
                    tTrisRapport2(2) = "VIR_MONTANT"
                    SensTris(0) = SensTriDevExpress
                    SensTris(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                    SensTris(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending

                ' Company name first, then amount and code, both ascending.
                Case "VIR_RS"
                    Dim tTrisRapport As String() = {strChampTri, "VIR_MONTANT", "BENEF_CODE"}
                    tTrisRapport2(0) = strChampTri
                    tTrisRapport2(1) = "VIR_MONTANT"
                    tTrisRapport2(2) = "BENEF_CODE"
                    SensTris(0) = SensTriDevExpress
                    SensTris(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                    SensTris(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending

                ' Any other field falls back to the beneficiary code, then amount ascending.
                Case Else : strChampTri = "BENEF_CODE"
                    Dim tTrisRapport As String() = {strChampTri, "VIR_MONTANT"}
                    tTrisRapport2(0) = strChampTri
                    tTrisRapport2(1) = "VIR_MONTANT"
                    tTrisRapport2(2) = Nothing
                    SensTris(0) = SensTriDevExpress
                    SensTris(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                    SensTris(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.None
            End Select

            '3.Creation d'un report avec le dataset et l'affectation des propriétes du report (Titre,Société,Position,...)
            '=======================================================================================================

            Rapport = New XR_VIREUR_VirementsGroupes(tableVirementsGroupes, TurboDLL.General.gstrSocieteSelectionne, gblnAfficherEquivalent, strChampTri, strSensTri, i(0), tTrisRapport2, SensTris)
            ' The grouped-transfers report was built just above from the grid table, first
            ' criterion and sort arrays.
            Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
            Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog
        Else
            ' Any special state other than "VirAExecution", "PrepRemise" included, is rewritten to
            ' "RemiseVirement", and the pending-transfer builder then passes the call to the
            ' VIRINT builder. The shared state remains "RemiseVirement" after return.
            Select Case strEtatSpecial
                Case "VirAExecution" : CreerReportDocumentVIREUR_ARRIVANT_A_EXECUTION()
                Case Else : strEtatSpecial = "RemiseVirement" : CreerReportDocumentVIREUR_VIREMENT_EN_ATTENTE()
            End Select
        End If

    End Sub

End Module
