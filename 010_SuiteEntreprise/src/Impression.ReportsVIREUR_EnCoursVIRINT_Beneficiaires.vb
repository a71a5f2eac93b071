' Builds the DevExpress print reports for pending European transfers, transfers nearing their
' execution date, and beneficiaries, and stores the finished report in the shared Rapport. Each
' builder reads shared state: strEtatSpecial chooses a special report, blnElementSelectionne
' chooses between one selected item and a search-filtered list, and strChampTri, strTri and
' SensTriDevExpress give the sort. Data is loaded through BaseDeDonnees.RecupererDonneesBase.
' Display columns such as formatted IBANs and amounts are then filled row by row before the table
' is handed to the report class. When a needed row is missing, Rapport is set to Nothing so that
' no report is produced.
Imports TurboDLL
Imports System.Runtime.InteropServices

Imports TurboDLL.General

Partial Module Impression

#Region "Fichiers de l'Etat de l'Emetteur à imprimer"
    ''' <summary>
    ''' Builds the pending European transfer report. With no special state it either delegates to
    ''' the single-selection report or lists the searched transfers with a three-level sort; the
    ''' "VirAExecution" state delegates to the due-date report.
    ''' </summary>
    Private Sub CreerReportDocumentVIREUR_EN_COURS()
        Dim strNomBDD As String = "SE_VIRINTW.accdb"
        Dim tableDonnees As DataTable

        If strEtatSpecial Is Nothing Then
            If blnElementSelectionne = True Then
                CreerReportDocumentVIREUR_VIREMENT_EN_ATTENTE()
            Else

                ' The search panel supplies both the SQL text and, below, the two search values
                ' printed in the report header.
                tableDonnees = BaseDeDonnees.RecupererDonneesBase(RechercheRecupererRequeteSQL(), AccesModules.ListeModule.ModuleVIREUR.BDD())

                Dim objListeElement() = RechercheRecupererElementRecherche()

                ' Called before strChampTri, strTri and SensTriDevExpress are read below, so the
                ' sort reflects the user's latest choice.
                RecupererTriFrame2()

                Dim inListColumn(2) As String
                Dim outColumnSortOrder(2) As DevExpress.XtraReports.UI.XRColumnSortOrder

                ' The user's field is always the primary sort, in the chosen direction, and fixed
                ' tie-breakers follow. For example, sorting by VIR_MONTANT descending gives amount
                ' descending, then execution date ascending, then beneficiary code ascending.
                Select Case strChampTri
                    Case "VIR_MONTANT", "VIR_BQE_NOM", "VIR_REF_OPE", "VIR_REPERE"
                        Dim strFields() As String = {strChampTri, "VIR_EXECUTION", "BENEF_CODE"}
                        inListColumn(0) = strChampTri
                        inListColumn(1) = "VIR_EXECUTION"
                        inListColumn(2) = "BENEF_CODE"

                        outColumnSortOrder(0) = SensTriDevExpress
                        ' Ascending is a shared enum member, so reading it through
                        ' SensTriDevExpress always gives Ascending, whatever the user chose.
                        outColumnSortOrder(1) = SensTriDevExpress.Ascending
                        outColumnSortOrder(2) = SensTriDevExpress.Ascending

                    ' For beneficiary code or company name, ties are broken by the largest amount
                    ' first, then by beneficiary code.
                    Case "BENEF_CODE", "VIR_RS"
                        Dim strFields() As String = {strChampTri, "VIR_MONTANT", "BENEF_CODE"}
                        inListColumn(0) = strChampTri
                        inListColumn(1) = "VIR_MONTANT"
                        inListColumn(2) = "BENEF_CODE"

                        outColumnSortOrder(0) = SensTriDevExpress
                        outColumnSortOrder(1) = SensTriDevExpress.Descending
                        outColumnSortOrder(2) = SensTriDevExpress.Ascending

                    Case Else
                        ' An unknown or empty field falls back to the execution date. strChampTri
                        ' is overwritten, so later readers of this shared field also see
                        ' VIR_EXECUTION.
                        strChampTri = "VIR_EXECUTION"
                        Dim strFields() As String = {strChampTri, "VIR_MONTANT", "BENEF_CODE"}

                        inListColumn(0) = strChampTri
                        inListColumn(1) = "VIR_MONTANT"
                        inListColumn(2) = "BENEF_CODE"

                        outColumnSortOrder(0) = SensTriDevExpress
                        outColumnSortOrder(1) = SensTriDevExpress.Descending
                        outColumnSortOrder(2) = SensTriDevExpress.Ascending

                End Select

                ' Only the first two search elements are passed, alongside the already prepared
                ' sort columns and directions.
                Rapport = New XR_VIREUR_EnCours(tableDonnees, gstrSocieteSelectionne, objListeElement(0), objListeElement(1), strTri, inListColumn, outColumnSortOrder)

                With Rapport.ExportOptions.PrintPreview
                    'Dans la fenêtre dans laquelle il y a la barre avec les pages, 
                    'les boutons etc, se trouvent aussi (et on ne veut pas l'afficher) les bouton 
                    'Save, Send, Print, Email, Fax etc... Pour les masquer, il suffit de mettre la
                    'propriété suivante à False:
                    .ShowOptionsBeforeExport = False
                    ' Saving from the preview goes through a file dialog.
                    .SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog
                End With
            End If

            '
            ' Dans le module Réglement: 
            '   si il faut imprimer le virements à exécution  déplacé
            '
        ElseIf strEtatSpecial = "VirAExecution" Then
            ' This due-date branch is reached only when strEtatSpecial holds exactly
            ' "VirAExecution". Any other non-Nothing value leaves Rapport untouched.
            Call CreerReportDocumentVIREUR_ARRIVANT_A_EXECUTION()

        End If

    End Sub

    ''' <summary>
    ''' Lists unsent transfers of the selected module whose execution date falls within
    ''' gintDelaiRappel days, grouped by company. The company name is taken from a separate SOCIETE
    ''' query, and a rounded amount column is derived for printing.
    ''' </summary>
    Private Sub CreerReportDocumentVIRINT_ARRIVANT_A_EXECUTION()
        Dim rowSociete As DataRow

        ' Récupération des adresses des sociétés.
        Dim strSQLSoc As String = "SELECT DISTINCTROW SOC_CODE, SOC_NOM FROM SOCIETE "
        ' gstrListeSocietes is inserted raw inside IN (...), so it must already be a
        ' comma-separated list of numeric codes.
        If gblnRestreindreSociete = True Then
            strSQLSoc = strSQLSoc & " WHERE SOCIETE.SOC_CODE IN (" & gstrListeSocietes & ") "
        End If
        strSQLSoc = strSQLSoc & ";"
        Dim rowsSoc() As DataRow
        Dim tableSocietes As DataTable = BaseDeDonnees.RecupererDonneesBase(strSQLSoc, AccesModules.ListeModule.ModuleSociete.BDD())


        ' ''Recupération des réglements de la table Virement
        Dim strSQL As String
        ' The empty VIR_MONTANT2 column is created by the query itself, so each row has a slot for
        ' the formatted amount written in the loop below.
        strSQL = "SELECT DISTINCTROW VIREMENT.SOC_CODE, VIREMENT.VIR_NUM, VIREMENT.BENEF_CODE, VIREMENT.VIR_MONTANT, '' as VIR_MONTANT2, VIR_NBDECIMALE,VIR_DEVISE, VIREMENT.VIR_EXECUTION, VIREMENT.VIR_RS FROM VIREMENT " &
                 " WHERE "
        ' The selected module maps to the stored VIR_MODULE code: MT101 to 2, VIREUR to 1 and
        ' VIRINT to 0.
        If gstrModuleSelectionne = AccesModules.ListeModule.ModuleMT101.ValeurModule() Then
            strSQL = strSQL & " VIREMENT.VIR_MODULE = 2 "
        ElseIf gstrModuleSelectionne = AccesModules.ListeModule.ModuleVIREUR.ValeurModule() Then
            strSQL = strSQL & " VIREMENT.VIR_MODULE = 1 "

        ElseIf gstrModuleSelectionne = AccesModules.ListeModule.ModuleVIRINT.ValeurModule() Then
            strSQL = strSQL & " VIREMENT.VIR_MODULE = 0 "
        End If

        ' REV_NUM IS NULL keeps transfers not yet attached to a REV_NUM. DateDiff counts days from
        ' today to execution. With gintDelaiRappel = 7, a transfer due in 5 days gives 5 <= 7 and
        ' is kept. Past-due transfers give negative values and are kept as well.
        strSQL = strSQL & " AND VIREMENT.REV_NUM IS NULL" &
                " AND DateDiff('d', Date(), Virement.VIR_EXECUTION) <= " & gintDelaiRappel & " "


        If gblnRestreindreSociete = True Then
            strSQL = strSQL & " AND VIREMENT.SOC_CODE IN (" & gstrListeSocietes & ") "
        End If

        ' Sorting by SOC_CODE first lets the loop below look up each company only once, when the
        ' code changes.
        strSQL = strSQL & " ORDER BY SOC_CODE, BENEF_CODE, VIR_EXECUTION, VIR_MONTANT;"

        Dim tableDonnees As DataTable = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleVIRINT.BDD())

        ' Définition du montant au même format que les versements
        If Not tableDonnees.Columns.Contains("VIR_MONTANT2") Then
            tableDonnees.Columns.Add(New DataColumn("SOC_NOM"))
        End If

        ' Ajout de l'adresse à la table.
        If Not tableDonnees.Columns.Contains("SOC_NOM") Then
            tableDonnees.Columns.Add(New DataColumn("SOC_NOM"))
        End If

        ' Starts at 0, so the first row always triggers a company lookup, unless its SOC_CODE is
        ' itself 0.
        Dim intCodeSoc As Integer = 0

        ' Parcours de la table des réglements
        For Each rowSociete In tableDonnees.Rows

            ' Début nouvelle société
            If CDbl(rowSociete("SOC_CODE").ToString) <> intCodeSoc Then

                ' Récupération des données de la société
                Dim strFiltre As String = "SOC_CODE = " & rowSociete("SOC_CODE").ToString
                Dim strTri As String = "SOC_CODE"
                rowsSoc = tableSocietes.Select(strFiltre, strTri, DataViewRowState.CurrentRows)

                ' A company code with no SOCIETE row (for example one excluded by the restriction
                ' list) aborts the whole report, not just that row.
                If rowsSoc.Length = 0 Then
                    Rapport = Nothing
                    Exit Sub
                End If

                intCodeSoc = CInt(rowSociete("SOC_CODE"))

                rowSociete("SOC_NOM") = rowsSoc(0).Item("SOC_NOM")

            End If

            ' Null amounts are skipped and leave VIR_MONTANT2 empty. Otherwise the raw amount, the
            ' VIR_NBDECIMALE flag and 2 go through TransformerMontant, and the result is stored as
            ' a Double.
            If rowSociete("VIR_MONTANT") IsNot DBNull.Value Then
                rowSociete("VIR_MONTANT2") = CDbl(General.TransformerMontant(CStr(rowSociete("VIR_MONTANT")), CBool(rowSociete("VIR_NBDECIMALE")), 2))
            End If

        Next

        ' The title stays empty if the selected module is none of the three transfer modules. The
        ' delay figure is inserted between the two translated phrases.
        Dim strTitre As String = ""

        ' Ventilation du module impacté
        If gstrModuleSelectionne = AccesModules.ListeModule.ModuleMT101.ValeurModule() Then
            strTitre = Traduire("Liste des virements internationaux à exécution déplacée dont la date d'exécution est prévue dans moins de") & " " & gintDelaiRappel & " " & Traduire("jours")
        ElseIf gstrModuleSelectionne = AccesModules.ListeModule.ModuleVIREUR.ValeurModule() Then
            strTitre = Traduire("Liste des virements européens dont la date d'exécution est prévue dans moins de") & " " & gintDelaiRappel & " " & Traduire("jours")
        ElseIf gstrModuleSelectionne = AccesModules.ListeModule.ModuleVIRINT.ValeurModule() Then
            strTitre = Traduire("Liste des virements internationaux dont la date d'exécution est prévue dans moins de") & " " & gintDelaiRappel & " " & Traduire("jours")
        End If

        ' The third argument is passed as True to this report constructor.
        Rapport = New XR_VIR_VirementsAExec(tableDonnees, strTitre, True)
        With Rapport.ExportOptions.PrintPreview
            .ShowOptionsBeforeExport = False
            .SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog
        End With


    End Sub
    ''' <summary>
    ''' Builds the beneficiary reports. A selected element gives a detail sheet for one beneficiary,
    ''' otherwise a company-wide list filtered by the search panel. The special states delegate to
    ''' the due-date report or print a client history from objTableDonnees.
    ''' </summary>
    Private Sub CreerReportDocumentVIRINT_BENEFICIAIRES()
        Dim strNomBDD As String = "SE_VIRINTW.accdb"
        Dim tableDonnees As DataTable


        If strEtatSpecial Is Nothing Then


            ''                      SI LA VARIABLE "ELEMENT SELECTIONNE" EST VIDE                       ''
            If blnElementSelectionne = True Then

                ' Récupération des règlements
                Dim strSQL As String
                ' The LEFT JOINs yield one row per domiciliation and repere pair. A beneficiary
                ' with no domiciliation still gives one row whose bank and repere columns are
                ' null.
                strSQL = "SELECT BENEFICIAIRE.ID_BENEF, BENEFICIAIRE.BENEF_CODE, BENEFICIAIRE.BENEF_RS, BENEFICIAIRE.BENEF_CODEPAYS, BENEFICIAIRE.BENEF_IDNAT, " &
                            " BENEFICIAIRE.BENEF_AD1, BENEFICIAIRE.BENEF_AD2, BENEFICIAIRE.BENEF_AD3, BENEFICIAIRE.BENEF_TEL, " &
                            " DOMICILIATION_BENEFICIAIRE.DOB_CODE, DOMICILIATION_BENEFICIAIRE.DOB_IBAN, DOMICILIATION_BENEFICIAIRE.DOB_TYPE, " &
                            " DOMICILIATION_BENEFICIAIRE.DOB_AGENCE , REPERE_BENEFICIAIRE.BENEF_REPERE, REPERE_BENEFICIAIRE.BENEF_MONTANT, REPERE_BENEFICIAIRE.BENEF_DEVISE, " &
                            " REPERE_BENEFICIAIRE.BENEF_NBDECIMALE, REPERE_BENEFICIAIRE.BENEF_AUTO, REPERE_BENEFICIAIRE.BENEF_REF_OPE, " &
                            " BANQUE.BQE_NOM, BANQUE.BQE_BIC, BANQUE.BQE_CODEPAYS " &
                            " FROM BENEFICIAIRE " &
                            " LEFT JOIN ((DOMICILIATION_BENEFICIAIRE LEFT JOIN BANQUE ON DOMICILIATION_BENEFICIAIRE.ID_BANQUE=BANQUE.ID_BANQUE) " &
                            " LEFT JOIN REPERE_BENEFICIAIRE ON DOMICILIATION_BENEFICIAIRE.DOB_CODE = REPERE_BENEFICIAIRE.DOB_CODE) ON BENEFICIAIRE.ID_BENEF=DOMICILIATION_BENEFICIAIRE.ID_BENEF " &
                            " WHERE BENEFICIAIRE.ID_BENEF = " & gintIdElementSelectionne &
                            " ORDER BY DOMICILIATION_BENEFICIAIRE.DOB_AGENCE, REPERE_BENEFICIAIRE.BENEF_REPERE ;"

                tableDonnees = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleVIRINT.BDD())

                ' An unknown beneficiary identifier leaves no report to print.
                If tableDonnees Is Nothing OrElse tableDonnees.Rows.Count = 0 Then
                    Rapport = Nothing
                    Exit Sub
                End If

                ' Added columns receive the display values computed below, next to the raw
                ' columns, which are kept.
                If Not tableDonnees.Columns.Contains("DOB_IBAN2") Then
                    tableDonnees.Columns.Add(New DataColumn("DOB_IBAN2"))
                End If

                If Not tableDonnees.Columns.Contains("BENEF_MONTANT2") Then
                    tableDonnees.Columns.Add(New DataColumn("BENEF_MONTANT2"))
                End If

                ' Parcours de la table des règlements.

                Dim rowBeneficiaire As DataRow = Nothing
                For Each rowBeneficiaire In tableDonnees.Rows

                    ' Format de l'IBAN
                    If rowBeneficiaire("DOB_IBAN") IsNot DBNull.Value AndAlso rowBeneficiaire("DOB_TYPE") IsNot DBNull.Value AndAlso rowBeneficiaire("BQE_CODEPAYS") IsNot DBNull.Value Then
                        If rowBeneficiaire("DOB_IBAN").ToString <> "" AndAlso rowBeneficiaire("DOB_TYPE").ToString <> "" Then
                            rowBeneficiaire("DOB_IBAN2") = General.GeneralFormaterIbanBban(CStr(rowBeneficiaire("DOB_IBAN")), CInt(rowBeneficiaire("DOB_TYPE")), CStr(rowBeneficiaire("BQE_CODEPAYS")))
                        End If
                    End If

                    ' Définition du montant au même format que les versements
                    If rowBeneficiaire("BENEF_MONTANT") IsNot DBNull.Value Then
                        ' Same amount conversion as the due-date report. Rows without a repere
                        ' amount keep BENEF_MONTANT2 empty.
                        rowBeneficiaire("BENEF_MONTANT2") = CDbl(General.TransformerMontant(CStr(rowBeneficiaire("BENEF_MONTANT")), CBool(rowBeneficiaire("BENEF_NBDECIMALE")), 2))
                    End If

                Next

                ' rowBeneficiaire still holds the last row of the loop. All rows share the same
                ' ID_BENEF, so its BENEF_CODE names the beneficiary. The row count is passed to
                ' the report.
                Rapport = New XR_VIRINT_BeneficiairesDetail(tableDonnees, Traduire("Détail du bénéficiaire") & " : " & rowBeneficiaire("BENEF_CODE").ToString, Traduire("Société") & " : " & gstrSocieteSelectionne, tableDonnees.Rows.Count)

                With Rapport.ExportOptions.PrintPreview
                    .ShowOptionsBeforeExport = False
                    .SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog
                End With


                ''                      SI ELLE N'EST PAS VIDE                          ''
            Else
                ' Eight empty defaults let the RecupererSelection calls below work when no search
                ' panel is shown. Index 0 is the repere flag and 1 its value; 2–3, 4–5 and 6–7 are
                ' the lower and upper bounds for bank name, company name and beneficiary code.
                Dim objListeElement() As Object = {"", "", "", "", "", "", "", ""}
                Dim strFiltre As String = ""

                'Récupération des benenficiaires
                Dim strSQL As String

                ' Récupération des éléments de recherche
                If RecherchePanelRecherchePresent() = True Then
                    objListeElement = RechercheRecupererElementRecherche()
                End If


                ' The INNER JOIN on SOCIETE_BENEFICIAIRE keeps only beneficiaries linked to the
                ' selected company. The repere scheduling columns are fetched for the list report.
                strSQL = "SELECT SOCIETE_BENEFICIAIRE.SOC_CODE, BENEFICIAIRE.ID_BENEF, BENEFICIAIRE.BENEF_CODE, BENEFICIAIRE.BENEF_RS, BENEFICIAIRE.BENEF_CODEPAYS, BENEFICIAIRE.BENEF_IDNAT, " &
                            " BENEFICIAIRE.BENEF_AD1, BENEFICIAIRE.BENEF_AD2, BENEFICIAIRE.BENEF_AD3, BENEFICIAIRE.BENEF_TEL, " &
                            " DOMICILIATION_BENEFICIAIRE.DOB_CODE, DOMICILIATION_BENEFICIAIRE.DOB_IBAN, DOMICILIATION_BENEFICIAIRE.DOB_TYPE, " &
                            " DOMICILIATION_BENEFICIAIRE.DOB_AGENCE , REPERE_BENEFICIAIRE.BENEF_REPERE, REPERE_BENEFICIAIRE.BENEF_MONTANT, REPERE_BENEFICIAIRE.BENEF_AUTO, " &
                            " REPERE_BENEFICIAIRE.BENEF_PERIODICITE, REPERE_BENEFICIAIRE.BENEF_PREMIER_VIR, REPERE_BENEFICIAIRE.BENEF_NB_VIR, REPERE_BENEFICIAIRE.BENEF_FIN_VIR, REPERE_BENEFICIAIRE.BENEF_TOP_DATE, " &
                            " BANQUE.BQE_NOM, BANQUE.BQE_BIC, BANQUE.BQE_CODEPAYS " &
                            " FROM (BENEFICIAIRE BENEFICIAIRE INNER JOIN SOCIETE_BENEFICIAIRE ON BENEFICIAIRE.ID_BENEF=SOCIETE_BENEFICIAIRE.ID_BENEF) " &
                            " LEFT JOIN ((DOMICILIATION_BENEFICIAIRE LEFT JOIN BANQUE ON DOMICILIATION_BENEFICIAIRE.ID_BANQUE=BANQUE.ID_BANQUE) " &
                            " LEFT JOIN REPERE_BENEFICIAIRE ON DOMICILIATION_BENEFICIAIRE.DOB_CODE = REPERE_BENEFICIAIRE.DOB_CODE) ON BENEFICIAIRE.ID_BENEF=DOMICILIATION_BENEFICIAIRE.ID_BENEF " &
                            " WHERE SOCIETE_BENEFICIAIRE.SOC_CODE = " & gintSocieteSelectionne.ToString

                ''                      FORMULAR RECHERCHE                                  ''
                If RecherchePanelRecherchePresent() Then

                    ''                        REPERE                                        ''
                    If CBool(objListeElement(0).ToString) Then
                        ' Single quotes are doubled to fit inside the SQL string literal.
                        ' strFiltre keeps the unescaped repere for the report header.
                        strSQL = strSQL & " AND REPERE_BENEFICIAIRE.BENEF_REPERE='" & objListeElement(1).ToString.Replace("'", "''") & "'"
                        strFiltre = objListeElement(1)
                    End If

                    ''                        CODE BENEF                              ''
                    If DirectCast(objListeElement(6), String) <> "" Then
                        ' Bounds are inclusive and independent. A lower bound "B" with no upper
                        ' bound keeps every code from "B" onward, and an equal pair selects
                        ' exactly that code.
                        strSQL = strSQL & " AND BENEFICIAIRE.BENEF_CODE>='" & objListeElement(6).ToString.Replace("'", "''") & "'"
                    End If

                    If DirectCast(objListeElement(7), String) <> "" Then
                        strSQL = strSQL & " AND BENEFICIAIRE.BENEF_CODE<='" & objListeElement(7).ToString.Replace("'", "''") & "'"
                    End If

                    ''                        RS                                      ''
                    If DirectCast(objListeElement(4), String) <> "" Then
                        strSQL = strSQL & " AND BENEFICIAIRE.BENEF_RS>='" & objListeElement(4).ToString.Replace("'", "''") & "'"
                    End If

                    If DirectCast(objListeElement(5), String) <> "" Then
                        strSQL = strSQL & " AND BENEFICIAIRE.BENEF_RS<='" & objListeElement(5).ToString.Replace("'", "''") & "'"
                    End If

                    ''                        BANQUE NOM                              ''
                    If DirectCast(objListeElement(2), String) <> "" Then
                        strSQL = strSQL & " AND BANQUE.BQE_NOM>='" & objListeElement(2).ToString.Replace("'", "''") & "'"
                    End If

                    If DirectCast(objListeElement(3), String) <> "" Then
                        strSQL = strSQL & " AND BANQUE.BQE_NOM<='" & objListeElement(3).ToString.Replace("'", "''") & "'"
                    End If

                End If

                ' This query order is the database order; the report applies its own sort from
                ' inListColumn below.
                strSQL = strSQL & " ORDER BY BENEFICIAIRE.BENEF_RS, DOMICILIATION_BENEFICIAIRE.DOB_AGENCE, REPERE_BENEFICIAIRE.BENEF_REPERE ;"

                tableDonnees = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleVIRINT.BDD())

                ''                                              FIN RECUPERATION DES BENEF                                              ''

                If Not tableDonnees.Columns.Contains("DOB_IBAN2") Then
                    tableDonnees.Columns.Add(New DataColumn("DOB_IBAN2"))
                End If

                ' Parcours de la table des règlements.
                Dim rowBeneficiaire As DataRow
                ' Only the IBAN is reformatted here; the list report gets no converted amount
                ' column.
                For Each rowBeneficiaire In tableDonnees.Rows

                    ' Format de l'IBAN
                    If rowBeneficiaire("DOB_IBAN") IsNot DBNull.Value AndAlso rowBeneficiaire("DOB_TYPE") IsNot DBNull.Value AndAlso rowBeneficiaire("BQE_CODEPAYS") IsNot DBNull.Value Then
                        If rowBeneficiaire("DOB_IBAN").ToString <> "" AndAlso rowBeneficiaire("DOB_TYPE").ToString <> "" Then
                            rowBeneficiaire("DOB_IBAN2") = General.GeneralFormaterIbanBban(CStr(rowBeneficiaire("DOB_IBAN")), CInt(rowBeneficiaire("DOB_TYPE")), CStr(rowBeneficiaire("BQE_CODEPAYS")))

                        End If
                    End If

                Next

                RecupererTriFrame2()

                ' Two sort levels: the chosen field, then a fixed tie-breaker in ascending order.
                Dim inListColumn(1) As String
                Dim outColumnSortOrder(1) As DevExpress.XtraReports.UI.XRColumnSortOrder

                Select Case strChampTri
                    ' Only company name, bank name and country code are accepted as primary sort.
                    ' Any other choice becomes beneficiary code, with company name as the
                    ' tie-breaker, and overwrites strChampTri.
                    Case "BENEF_RS", "BQE_NOM", "BENEF_CODEPAYS"
                        Dim strFields() As String = {strChampTri, "BENEF_CODE"}
                        inListColumn(0) = strChampTri
                        inListColumn(1) = "BENEF_CODE"

                        outColumnSortOrder(0) = SensTriDevExpress
                        outColumnSortOrder(1) = SensTriDevExpress.Ascending
                    Case Else
                        strChampTri = "BENEF_CODE"
                        Dim strFields() As String = {strChampTri, "BENEF_RS"}
                        inListColumn(0) = strChampTri
                        inListColumn(1) = "BENEF_RS"

                        outColumnSortOrder(0) = SensTriDevExpress
                        outColumnSortOrder(1) = SensTriDevExpress.Ascending
                End Select

                ' Each bound pair and the repere filter are turned into header text by
                ' RecupererSelection. The panel flag tells the report whether search criteria
                ' apply.
                Rapport = New XR_VIRINT_BeneficiairesListe(tableDonnees,
                                                           Traduire("Société") & " : " & gstrSocieteSelectionne,
                                                           strTri,
                                                           RecherchePanelRecherchePresent(),
                                                           RecupererSelection(DirectCast(objListeElement(2), String), objListeElement(3).ToString),
                                                           RecupererSelection(DirectCast(objListeElement(4), String), objListeElement(5).ToString),
                                                           RecupererSelection(DirectCast(objListeElement(6), String), objListeElement(7).ToString),
                                                           RecupererSelection(strFiltre),
                                                           inListColumn,
                                                           outColumnSortOrder)

                With Rapport.ExportOptions.PrintPreview
                    .ShowOptionsBeforeExport = False
                    .SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog
                End With


            End If

        ElseIf strEtatSpecial = "VirAExecution" Then

            Call CreerReportDocumentVIRINT_ARRIVANT_A_EXECUTION()


        ElseIf strEtatSpecial = "HistoriqueClient" Then
            ' The history report relies on objTableDonnees, filled before this call, with MONTANT
            ' and CODE_CLIENT columns.
            Dim rowHistorique As DataRow
            Dim montantTotal As Double

            montantTotal = 0
            ' Sums every MONTANT as a Double; for example, amounts 100.5 and 20 give a total of
            ' 120.5.
            For Each rowHistorique In objTableDonnees.Rows
                montantTotal = montantTotal + CDbl(rowHistorique("MONTANT"))
            Next

            ' The client code is read from the first row. The total is passed with it, and the
            ' last argument is False.
            Rapport = New XR_PORT_HistoriqueClient(objTableDonnees, montantTotal, objTableDonnees.Rows(0).Item("CODE_CLIENT"), False)
            With Rapport.ExportOptions.PrintPreview
                .ShowOptionsBeforeExport = False
                .SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog
            End With

        End If
    End Sub
#End Region

End Module
